' Turns the text in Port01, a two-digit hex value from 70 to 7F, into the on and off state of
' eight bit indicators on the form. Each bit index from 0 to 7 has a pair of controls, one in
' LED_ON_PORT_01 and one in LED_OFF_PORT_01. Every matched Case shows one control of each pair and
' hides the other, so after a match exactly one of each pair is visible. PORT_01 is indexed the
' same way, and only its items 4 and 6 are touched, only to set their background colour. The
' method reads shared form state, returns nothing and needs all three collections to hold items up
' to index 7. Because it sets control properties, it has to run on the thread that owns the form.
Option Strict Off
Option Explicit On
Imports System.IO.Ports
Imports System.Threading.Thread
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
	'PUERTO_B
	'VARIABLE QUE GUARDA EL VALOR DE LA POSICION DE LOS DIPS 7 AL 0
	
	
    ''' <summary>
    ''' Decodes Port01, read as two hex digits from "70" to "7F", into the eight LED pairs. The high
    ''' digit 7 is binary 0111, so bits 4 to 6 are always on and bit 7 always off. Only the low
    ''' digit varies bits 0 to 3. Any other text matches no Case and leaves every LED and colour as
    ''' it was. That includes Nothing, an empty string, a value outside the range, or a value with
    ''' spaces or extra digits.
    ''' </summary>
    Sub Read_PortB_70_7F()
        ' Matching is on exact text, not numeric value. "070" or "7" selects nothing. Unless
        ' Option Compare Text is set for the project, lowercase "7a" selects nothing either.
        Select Case Port01
            ' "70" is 0111 0000, so bits 0 to 3 are off, bits 4 to 6 are on and bit 7 is off.
            ' Every Case writes all eight pairs, so no LED keeps its state from the previous
            ' value.
            Case "70"
                ' In the "70" branch the low digit 0 clears bits 0 to 3, so for each of these
                ' indices the OFF control is shown and the ON control hidden. Both members of a
                ' pair are always set together, so a pair is never left with both or neither
                ' visible once the branch finishes.
                LED_OFF_PORT_01.Item(0).Visible = True
                LED_ON_PORT_01.Item(0).Visible = False
                LED_OFF_PORT_01.Item(1).Visible = True
                LED_ON_PORT_01.Item(1).Visible = False
                LED_OFF_PORT_01.Item(2).Visible = True
                LED_ON_PORT_01.Item(2).Visible = False
                LED_OFF_PORT_01.Item(3).Visible = True
                LED_ON_PORT_01.Item(3).Visible = False
                ' Bits 4, 5 and 6 come from the high digit 7, so every Case turns these three on.
                LED_ON_PORT_01.Item(4).Visible = True
                ' For a set bit the order inside the pair is reversed: ON is shown before OFF is
                ' hidden. The order has no effect on the end state, since both assignments finish
                ' before the method returns.
                LED_OFF_PORT_01.Item(4).Visible = False
                ' FromOle reads the number as 0x00BBGGRR, giving red FF, green 80 and blue 80.
                ' Boxes 4 and 6 get this colour for every value in the range. Nothing in this
                ' method sets any other colour on them, so the highlight stays after later calls.
                PORT_01.Item(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                ' Bit 5 is the middle 1 of the high digit 0111, so like bits 4 and 6 it is on in
                ' all sixteen branches.
                LED_ON_PORT_01.Item(5).Visible = True
                LED_OFF_PORT_01.Item(5).Visible = False
                LED_ON_PORT_01.Item(6).Visible = True
                LED_OFF_PORT_01.Item(6).Visible = False
                ' Only boxes 4 and 6 are recoloured. Box 5 keeps whatever BackColor it already
                ' had, even though its bit is also always on, and no other PORT_01 item is
                ' touched.
                PORT_01.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                ' Bit 7 is the top bit of the digit 7 (0111), which is clear, so every Case turns
                ' it off.
                LED_OFF_PORT_01.Item(7).Visible = True
                ' Each collection needs an item at index 7. This pair is set last in every branch,
                ' so all lower indices are already written when it is reached.
                LED_ON_PORT_01.Item(7).Visible = False
            Case "71"
                ' "71" is 0111 0001. Only bit 0 differs from "70", so this is the first index to
                ' turn on.
                LED_ON_PORT_01.Item(0).Visible = True
                LED_OFF_PORT_01.Item(0).Visible = False
                ' With low digit 1 (0001), bits 1, 2 and 3 stay off, the same as in "70".
                LED_OFF_PORT_01.Item(1).Visible = True
                LED_ON_PORT_01.Item(1).Visible = False
                LED_OFF_PORT_01.Item(2).Visible = True
                LED_ON_PORT_01.Item(2).Visible = False
                LED_OFF_PORT_01.Item(3).Visible = True
                LED_ON_PORT_01.Item(3).Visible = False
                LED_ON_PORT_01.Item(4).Visible = True
                LED_OFF_PORT_01.Item(4).Visible = False
                PORT_01.Item(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_01.Item(5).Visible = True
                LED_OFF_PORT_01.Item(5).Visible = False
                LED_ON_PORT_01.Item(6).Visible = True
                LED_OFF_PORT_01.Item(6).Visible = False
                PORT_01.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01.Item(7).Visible = True
                LED_ON_PORT_01.Item(7).Visible = False
            ' The low digit 2 is 0010, so of bits 0 to 3 only bit 1 is set.
            Case "72"
                LED_OFF_PORT_01.Item(0).Visible = True
                LED_ON_PORT_01.Item(0).Visible = False
                ' "72" is 0111 0010, so bit 1 is on and bit 0 is off.
                LED_ON_PORT_01.Item(1).Visible = True
                LED_OFF_PORT_01.Item(1).Visible = False
                LED_OFF_PORT_01.Item(2).Visible = True
                LED_ON_PORT_01.Item(2).Visible = False
                LED_OFF_PORT_01.Item(3).Visible = True
                LED_ON_PORT_01.Item(3).Visible = False
                ' Indices 4 to 7 and the two colours are written identically in all sixteen
                ' branches. Only the first eight assignments of a branch, for indices 0 to 3,
                ' differ from one value to the next.
                LED_ON_PORT_01.Item(4).Visible = True
                LED_OFF_PORT_01.Item(4).Visible = False
                PORT_01.Item(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_01.Item(5).Visible = True
                LED_OFF_PORT_01.Item(5).Visible = False
                LED_ON_PORT_01.Item(6).Visible = True
                LED_OFF_PORT_01.Item(6).Visible = False
                PORT_01.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01.Item(7).Visible = True
                LED_ON_PORT_01.Item(7).Visible = False
            ' "73" is 0111 0011. The low digit 3 = 2 + 1 sets bits 0 and 1 and leaves bits 2 and 3
            ' off.
            Case "73"
                LED_ON_PORT_01.Item(0).Visible = True
                LED_OFF_PORT_01.Item(0).Visible = False
                LED_ON_PORT_01.Item(1).Visible = True
                LED_OFF_PORT_01.Item(1).Visible = False
                LED_OFF_PORT_01.Item(2).Visible = True
                LED_ON_PORT_01.Item(2).Visible = False
                LED_OFF_PORT_01.Item(3).Visible = True
                LED_ON_PORT_01.Item(3).Visible = False
                LED_ON_PORT_01.Item(4).Visible = True
                LED_OFF_PORT_01.Item(4).Visible = False
                PORT_01.Item(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_01.Item(5).Visible = True
                LED_OFF_PORT_01.Item(5).Visible = False
                LED_ON_PORT_01.Item(6).Visible = True
                LED_OFF_PORT_01.Item(6).Visible = False
                PORT_01.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01.Item(7).Visible = True
                LED_ON_PORT_01.Item(7).Visible = False
            ' "74" is 0111 0100. The low digit 4 sets only bit 2, so index 2 is the only low index
            ' whose ON control is shown.
            Case "74"
                LED_OFF_PORT_01.Item(0).Visible = True
                LED_ON_PORT_01.Item(0).Visible = False
                LED_OFF_PORT_01.Item(1).Visible = True
                LED_ON_PORT_01.Item(1).Visible = False
                LED_ON_PORT_01.Item(2).Visible = True
                LED_OFF_PORT_01.Item(2).Visible = False
                LED_OFF_PORT_01.Item(3).Visible = True
                LED_ON_PORT_01.Item(3).Visible = False
                ' No shared code sets the pairs, so any change to how a bit is shown has to be
                ' repeated in each of the sixteen branches to keep them consistent.
                LED_ON_PORT_01.Item(4).Visible = True
                LED_OFF_PORT_01.Item(4).Visible = False
                PORT_01.Item(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_01.Item(5).Visible = True
                LED_OFF_PORT_01.Item(5).Visible = False
                LED_ON_PORT_01.Item(6).Visible = True
                LED_OFF_PORT_01.Item(6).Visible = False
                PORT_01.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01.Item(7).Visible = True
                LED_ON_PORT_01.Item(7).Visible = False
            ' "75" is 0111 0101, so bits 0, 2, 4, 5 and 6 are on and bits 1, 3 and 7 are off.
            Case "75"
                LED_ON_PORT_01.Item(0).Visible = True
                LED_OFF_PORT_01.Item(0).Visible = False
                LED_OFF_PORT_01.Item(1).Visible = True
                LED_ON_PORT_01.Item(1).Visible = False
                LED_ON_PORT_01.Item(2).Visible = True
                LED_OFF_PORT_01.Item(2).Visible = False
                LED_OFF_PORT_01.Item(3).Visible = True
                LED_ON_PORT_01.Item(3).Visible = False
                LED_ON_PORT_01.Item(4).Visible = True
                LED_OFF_PORT_01.Item(4).Visible = False
                PORT_01.Item(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_01.Item(5).Visible = True
                LED_OFF_PORT_01.Item(5).Visible = False
                LED_ON_PORT_01.Item(6).Visible = True
                LED_OFF_PORT_01.Item(6).Visible = False
                PORT_01.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01.Item(7).Visible = True
                LED_ON_PORT_01.Item(7).Visible = False
            ' "76" is 0111 0110. 6 = 4 + 2 sets bits 1 and 2, while bits 0 and 3 stay off.
            Case "76"
                LED_OFF_PORT_01.Item(0).Visible = True
                LED_ON_PORT_01.Item(0).Visible = False
                LED_ON_PORT_01.Item(1).Visible = True
                LED_OFF_PORT_01.Item(1).Visible = False
                LED_ON_PORT_01.Item(2).Visible = True
                LED_OFF_PORT_01.Item(2).Visible = False
                LED_OFF_PORT_01.Item(3).Visible = True
                LED_ON_PORT_01.Item(3).Visible = False
                LED_ON_PORT_01.Item(4).Visible = True
                LED_OFF_PORT_01.Item(4).Visible = False
                PORT_01.Item(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_01.Item(5).Visible = True
                LED_OFF_PORT_01.Item(5).Visible = False
                LED_ON_PORT_01.Item(6).Visible = True
                LED_OFF_PORT_01.Item(6).Visible = False
                PORT_01.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01.Item(7).Visible = True
                LED_ON_PORT_01.Item(7).Visible = False
            ' "77" is 0111 0111. The low digit repeats the high digit's pattern, so bits 0, 1, 2,
            ' 4, 5 and 6 are on and only bits 3 and 7 are off.
            Case "77"
                LED_ON_PORT_01.Item(0).Visible = True
                LED_OFF_PORT_01.Item(0).Visible = False
                LED_ON_PORT_01.Item(1).Visible = True
                LED_OFF_PORT_01.Item(1).Visible = False
                LED_ON_PORT_01.Item(2).Visible = True
                LED_OFF_PORT_01.Item(2).Visible = False
                LED_OFF_PORT_01.Item(3).Visible = True
                LED_ON_PORT_01.Item(3).Visible = False
                LED_ON_PORT_01.Item(4).Visible = True
                LED_OFF_PORT_01.Item(4).Visible = False
                PORT_01.Item(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_01.Item(5).Visible = True
                LED_OFF_PORT_01.Item(5).Visible = False
                LED_ON_PORT_01.Item(6).Visible = True
                LED_OFF_PORT_01.Item(6).Visible = False
                PORT_01.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01.Item(7).Visible = True
                LED_ON_PORT_01.Item(7).Visible = False
            ' "78" is 0111 1000. This is the first value with bit 3 set, and bit 3 stays on
            ' through "7F".
            Case "78"
                ' The low digit 8 is 1000, so indices 0, 1 and 2 show OFF, matching "70" in the
                ' low three bits.
                LED_OFF_PORT_01.Item(0).Visible = True
                LED_ON_PORT_01.Item(0).Visible = False
                LED_OFF_PORT_01.Item(1).Visible = True
                LED_ON_PORT_01.Item(1).Visible = False
                LED_OFF_PORT_01.Item(2).Visible = True
                LED_ON_PORT_01.Item(2).Visible = False
                LED_ON_PORT_01.Item(3).Visible = True
                LED_OFF_PORT_01.Item(3).Visible = False
                LED_ON_PORT_01.Item(4).Visible = True
                LED_OFF_PORT_01.Item(4).Visible = False
                PORT_01.Item(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_01.Item(5).Visible = True
                LED_OFF_PORT_01.Item(5).Visible = False
                LED_ON_PORT_01.Item(6).Visible = True
                LED_OFF_PORT_01.Item(6).Visible = False
                PORT_01.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01.Item(7).Visible = True
                LED_ON_PORT_01.Item(7).Visible = False
            ' "79" is 0111 1001. 9 = 8 + 1 sets bits 0 and 3. From "78" upward each branch equals
            ' the branch eight values below it, with index 3 switched to ON.
            Case "79"
                LED_ON_PORT_01.Item(0).Visible = True
                LED_OFF_PORT_01.Item(0).Visible = False
                LED_OFF_PORT_01.Item(1).Visible = True
                LED_ON_PORT_01.Item(1).Visible = False
                LED_OFF_PORT_01.Item(2).Visible = True
                LED_ON_PORT_01.Item(2).Visible = False
                LED_ON_PORT_01.Item(3).Visible = True
                LED_OFF_PORT_01.Item(3).Visible = False
                LED_ON_PORT_01.Item(4).Visible = True
                LED_OFF_PORT_01.Item(4).Visible = False
                PORT_01.Item(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_01.Item(5).Visible = True
                LED_OFF_PORT_01.Item(5).Visible = False
                LED_ON_PORT_01.Item(6).Visible = True
                LED_OFF_PORT_01.Item(6).Visible = False
                PORT_01.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01.Item(7).Visible = True
                LED_ON_PORT_01.Item(7).Visible = False
            ' The hex letters must be uppercase as written here. "7A" is 0111 1010, so bits 1 and
            ' 3 are on in the low digit.
            Case "7A"
                ' With A = 10 = 8 + 2, index 0 shows OFF and index 1 ON. The low three bits match
                ' "72".
                LED_OFF_PORT_01.Item(0).Visible = True
                LED_ON_PORT_01.Item(0).Visible = False
                LED_ON_PORT_01.Item(1).Visible = True
                LED_OFF_PORT_01.Item(1).Visible = False
                LED_OFF_PORT_01.Item(2).Visible = True
                LED_ON_PORT_01.Item(2).Visible = False
                LED_ON_PORT_01.Item(3).Visible = True
                LED_OFF_PORT_01.Item(3).Visible = False
                LED_ON_PORT_01.Item(4).Visible = True
                LED_OFF_PORT_01.Item(4).Visible = False
                PORT_01.Item(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_01.Item(5).Visible = True
                LED_OFF_PORT_01.Item(5).Visible = False
                LED_ON_PORT_01.Item(6).Visible = True
                LED_OFF_PORT_01.Item(6).Visible = False
                PORT_01.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01.Item(7).Visible = True
                LED_ON_PORT_01.Item(7).Visible = False
            ' "7B" is 0111 1011. B = 11 = 8 + 2 + 1 sets bits 0, 1 and 3 and leaves bit 2 off.
            Case "7B"
                LED_ON_PORT_01.Item(0).Visible = True
                LED_OFF_PORT_01.Item(0).Visible = False
                LED_ON_PORT_01.Item(1).Visible = True
                LED_OFF_PORT_01.Item(1).Visible = False
                LED_OFF_PORT_01.Item(2).Visible = True
                LED_ON_PORT_01.Item(2).Visible = False
                LED_ON_PORT_01.Item(3).Visible = True
                LED_OFF_PORT_01.Item(3).Visible = False
                LED_ON_PORT_01.Item(4).Visible = True
                LED_OFF_PORT_01.Item(4).Visible = False
                PORT_01.Item(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_01.Item(5).Visible = True
                LED_OFF_PORT_01.Item(5).Visible = False
                LED_ON_PORT_01.Item(6).Visible = True
                LED_OFF_PORT_01.Item(6).Visible = False
                PORT_01.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01.Item(7).Visible = True
                LED_ON_PORT_01.Item(7).Visible = False
            ' "7C" is 0111 1100. C = 12 = 8 + 4 sets bits 2 and 3, so indices 0 and 1 show OFF.
            Case "7C"
                LED_OFF_PORT_01.Item(0).Visible = True
                LED_ON_PORT_01.Item(0).Visible = False
                LED_OFF_PORT_01.Item(1).Visible = True
                LED_ON_PORT_01.Item(1).Visible = False
                LED_ON_PORT_01.Item(2).Visible = True
                LED_OFF_PORT_01.Item(2).Visible = False
                LED_ON_PORT_01.Item(3).Visible = True
                LED_OFF_PORT_01.Item(3).Visible = False
                LED_ON_PORT_01.Item(4).Visible = True
                LED_OFF_PORT_01.Item(4).Visible = False
                PORT_01.Item(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_01.Item(5).Visible = True
                LED_OFF_PORT_01.Item(5).Visible = False
                LED_ON_PORT_01.Item(6).Visible = True
                LED_OFF_PORT_01.Item(6).Visible = False
                PORT_01.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01.Item(7).Visible = True
                LED_ON_PORT_01.Item(7).Visible = False
            ' "7D" is 0111 1101. D = 13 = 8 + 4 + 1 sets bits 0, 2 and 3, so bit 1 is the only low
            ' bit left off.
            Case "7D"
                LED_ON_PORT_01.Item(0).Visible = True
                LED_OFF_PORT_01.Item(0).Visible = False
                LED_OFF_PORT_01.Item(1).Visible = True
                LED_ON_PORT_01.Item(1).Visible = False
                LED_ON_PORT_01.Item(2).Visible = True
                LED_OFF_PORT_01.Item(2).Visible = False
                LED_ON_PORT_01.Item(3).Visible = True
                LED_OFF_PORT_01.Item(3).Visible = False
                LED_ON_PORT_01.Item(4).Visible = True
                LED_OFF_PORT_01.Item(4).Visible = False
                PORT_01.Item(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_01.Item(5).Visible = True
                LED_OFF_PORT_01.Item(5).Visible = False
                LED_ON_PORT_01.Item(6).Visible = True
                LED_OFF_PORT_01.Item(6).Visible = False
                PORT_01.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01.Item(7).Visible = True
                LED_ON_PORT_01.Item(7).Visible = False
            ' "7E" is 0111 1110. E = 14 = 8 + 4 + 2 sets bits 1, 2 and 3, so bit 0 is the only one
            ' of the low four shown OFF.
            Case "7E"
                LED_OFF_PORT_01.Item(0).Visible = True
                LED_ON_PORT_01.Item(0).Visible = False
                LED_ON_PORT_01.Item(1).Visible = True
                LED_OFF_PORT_01.Item(1).Visible = False
                LED_ON_PORT_01.Item(2).Visible = True
                LED_OFF_PORT_01.Item(2).Visible = False
                LED_ON_PORT_01.Item(3).Visible = True
                LED_OFF_PORT_01.Item(3).Visible = False
                LED_ON_PORT_01.Item(4).Visible = True
                LED_OFF_PORT_01.Item(4).Visible = False
                PORT_01.Item(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_01.Item(5).Visible = True
                LED_OFF_PORT_01.Item(5).Visible = False
                LED_ON_PORT_01.Item(6).Visible = True
                LED_OFF_PORT_01.Item(6).Visible = False
                PORT_01.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01.Item(7).Visible = True
                LED_ON_PORT_01.Item(7).Visible = False
            ' "7F" is 0111 1111, so every LED except bit 7 is on.
            Case "7F"
                LED_ON_PORT_01.Item(0).Visible = True
                LED_OFF_PORT_01.Item(0).Visible = False
                LED_ON_PORT_01.Item(1).Visible = True
                LED_OFF_PORT_01.Item(1).Visible = False
                LED_ON_PORT_01.Item(2).Visible = True
                LED_OFF_PORT_01.Item(2).Visible = False
                LED_ON_PORT_01.Item(3).Visible = True
                LED_OFF_PORT_01.Item(3).Visible = False
                LED_ON_PORT_01.Item(4).Visible = True
                LED_OFF_PORT_01.Item(4).Visible = False
                ' Boxes 4 and 6 receive the same colour here as in "70", so the highlight does not
                ' depend on the low digit at all.
                PORT_01.Item(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_01.Item(5).Visible = True
                LED_OFF_PORT_01.Item(5).Visible = False
                LED_ON_PORT_01.Item(6).Visible = True
                LED_OFF_PORT_01.Item(6).Visible = False
                PORT_01.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                ' Even at "7F", the top of the range, bit 7 stays off, so no value this method
                ' matches ever shows the ON control at index 7.
                LED_OFF_PORT_01.Item(7).Visible = True
                LED_ON_PORT_01.Item(7).Visible = False
        End Select
    End Sub
End Class
