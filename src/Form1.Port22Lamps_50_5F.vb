' Redraws eight lamps on the form from the hex text held in Port22, but only for the values 50 to
' 5F. Each lamp is a pair of images, one from LED_ON_PORT_22 and one from LED_OFF_PORT_22. For
' every bit, its Case shows one image of the pair and hides the other, and it also tints box 6 of
' PORT_22. The method takes no argument and reads Port22 when it is called, so a caller must store
' the new value in Port22 first. Nothing is returned; the only result is the visibility and color
' of the form's controls.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Redraws the eight lamps from Port22. Index i of each array is bit i of the value, so lamp 0
    ''' is the least significant bit. Every value handled here has the high nibble 5 (binary 0101).
    ''' Bits 4 and 6 are therefore always lit and bits 5 and 7 always dark; only bits 0 to 3 differ
    ''' between the Cases.
    ''' </summary>
    Public Sub Read_PortB_22_50_5F()

        ' There is no Case Else. A value outside 50 to 5F leaves the lamps and the bit 6 tint
        ' exactly as the previous call set them.
        Select Case Port22
            ' 50 hex is 0101 0000, so only bits 4 and 6 are on.
            Case "50"
                ' Each bit sets both of its images, so any earlier pattern is fully overwritten.
                ' Dropping either assignment for a bit can leave both images, or neither, visible
                ' after a change of value.
                LED_OFF_PORT_22(0).Visible = True
                ' In 50 the low nibble is 0, so the pairs for bits 0 to 3 all show their off
                ' image. Across the sixteen Cases these eight lines are the only ones whose
                ' pattern changes.
                LED_ON_PORT_22(0).Visible = False
                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False
                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False
                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False
                ' Bit 4 comes from the high nibble 5, so it is on in every Case.
                LED_ON_PORT_22(4).Visible = True
                LED_OFF_PORT_22(4).Visible = False
                ' Bit 5 is the third digit of 0101 counted from the left, which is 0. This pair is
                ' therefore set to off in every Case, and so is the bit 7 pair further down.
                LED_OFF_PORT_22(5).Visible = True
                LED_ON_PORT_22(5).Visible = False
                ' Bit 6 also comes from the high nibble and is on in every Case. Its value box is
                ' tinted at the same time.
                LED_ON_PORT_22(6).Visible = True
                ' OLE colors are stored as &H00BBGGRR, so &H8080FF is red FF, green 80 and blue
                ' 80. Nothing in this method sets the box back to another color.
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                ' The tint sits between the two bit 6 assignments. Nothing reads these controls in
                ' between, so the lamp ends with only its on image visible whatever order the
                ' three lines run in.
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False

            ' 51 hex is 0101 0001, so bit 0 joins bits 4 and 6.
            Case "51"
                ' Compared with Case 50, only the two lines for bit 0 are swapped. The other
                ' fourteen visibility lines and the tint are the same.
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False
                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False
                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False
                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False
                LED_ON_PORT_22(4).Visible = True
                LED_OFF_PORT_22(4).Visible = False
                LED_OFF_PORT_22(5).Visible = True
                LED_ON_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                ' Every Case writes the same color, so once any Case has run, a later call leaves
                ' box 6 looking the same.
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False

            ' 52 hex is 0101 0010, so bit 1 is the only low bit that is on. Pair 1 shows its on
            ' image, and pairs 0, 2 and 3 stay off.
            Case "52"
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False
                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False
                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False
                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False
                LED_ON_PORT_22(4).Visible = True
                LED_OFF_PORT_22(4).Visible = False
                LED_OFF_PORT_22(5).Visible = True
                LED_ON_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False

            ' 53 hex is 0101 0011, so bits 0, 1, 4 and 6 are on.
            Case "53"
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False
                ' 53 is 50 plus 3, and 3 is binary 0011. The pairs for bits 0 and 1 therefore both
                ' show their on image.
                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False
                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False
                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False
                LED_ON_PORT_22(4).Visible = True
                LED_OFF_PORT_22(4).Visible = False
                LED_OFF_PORT_22(5).Visible = True
                LED_ON_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False


            ' 54 hex is 0101 0100, so the only low bit on is bit 2. Pairs 0, 1 and 3 are off.
            Case "54"
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False
                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False
                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False
                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False
                LED_ON_PORT_22(4).Visible = True
                LED_OFF_PORT_22(4).Visible = False
                LED_OFF_PORT_22(5).Visible = True
                LED_ON_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False

            ' 55 hex is 0101 0101, so the low nibble repeats the high one. Lamps 0, 2, 4 and 6 are
            ' on, and lamps 1, 3, 5 and 7 are off.
            Case "55"
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False
                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False
                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False
                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False
                LED_ON_PORT_22(4).Visible = True
                LED_OFF_PORT_22(4).Visible = False
                LED_OFF_PORT_22(5).Visible = True
                LED_ON_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False

            ' 56 hex is 0101 0110, so bits 1 and 2 are on and bits 0 and 3 are off. This is Case
            ' 54 with the bit 1 pair flipped to on.
            Case "56"
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False
                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False
                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False
                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False
                LED_ON_PORT_22(4).Visible = True
                LED_OFF_PORT_22(4).Visible = False
                LED_OFF_PORT_22(5).Visible = True
                LED_ON_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False

            ' 57 hex is 0101 0111, so bits 0 to 2 are on along with bits 4 and 6, and bit 3 is
            ' still off.
            Case "57"
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False
                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False
                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False
                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False
                LED_ON_PORT_22(4).Visible = True
                LED_OFF_PORT_22(4).Visible = False
                LED_OFF_PORT_22(5).Visible = True
                LED_ON_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False

            ' 58 hex is 0101 1000. Bit 3 turns on here for the first time and bits 0 to 2 go back
            ' off.
            Case "58"
                ' Compared with Case 57, all four low pairs flip, because 57 plus 1 carries from
                ' bit 0 through bit 2 into bit 3.
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False
                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False
                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False
                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False
                LED_ON_PORT_22(4).Visible = True
                LED_OFF_PORT_22(4).Visible = False
                LED_OFF_PORT_22(5).Visible = True
                LED_ON_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False

            ' 59 hex is 0101 1001, so bits 0 and 3 are on. The two ends of the low nibble are lit
            ' and the two middle lamps are dark.
            Case "59"
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False
                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False
                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False
                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False
                LED_ON_PORT_22(4).Visible = True
                LED_OFF_PORT_22(4).Visible = False
                LED_OFF_PORT_22(5).Visible = True
                LED_ON_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False

            ' 5A hex is 0101 1010, so bits 1, 3, 4 and 6 are on and the rest are off.
            Case "5A"
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False
                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False
                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False
                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False
                LED_ON_PORT_22(4).Visible = True
                LED_OFF_PORT_22(4).Visible = False
                LED_OFF_PORT_22(5).Visible = True
                LED_ON_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False

            ' 5B hex is 0101 1011, so bits 0, 1 and 3 are on and bit 2 is off. As a check: 5B is
            ' 91, and 91 shifted right by two is 22, which is even, so pair 2 shows off.
            Case "5B"
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False
                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False
                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False
                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False
                LED_ON_PORT_22(4).Visible = True
                LED_OFF_PORT_22(4).Visible = False
                LED_OFF_PORT_22(5).Visible = True
                LED_ON_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False

            ' 5C hex is 0101 1100, so bits 2 and 3 are on and bits 0 and 1 are off. It is Case 58
            ' with the bit 2 pair flipped to on.
            Case "5C"
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False
                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False
                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False
                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False
                LED_ON_PORT_22(4).Visible = True
                LED_OFF_PORT_22(4).Visible = False
                LED_OFF_PORT_22(5).Visible = True
                LED_ON_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False

            ' 5D hex is 0101 1101, so bits 0, 2 and 3 are on and only bit 1 of the low nibble is
            ' dark.
            Case "5D"
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False
                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False
                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False
                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False
                LED_ON_PORT_22(4).Visible = True
                LED_OFF_PORT_22(4).Visible = False
                LED_OFF_PORT_22(5).Visible = True
                LED_ON_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False

            ' 5E hex is 0101 1110, so bits 1, 2 and 3 are on and bit 0 is off. It is Case 5F with
            ' the bit 0 pair flipped back.
            Case "5E"
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False
                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False
                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False
                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False
                LED_ON_PORT_22(4).Visible = True
                LED_OFF_PORT_22(4).Visible = False
                LED_OFF_PORT_22(5).Visible = True
                LED_ON_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False

            ' 5F hex is 0101 1111, so bits 0 to 3 and bits 4 and 6 are all on; only bits 5 and 7
            ' are dark.
            Case "5F"
                ' The same rule holds in every Case: pair i shows its on image exactly when the
                ' value, shifted right by i, is odd. To check or change a Case, work out that rule
                ' for each of the eight indexes. For 5F, which is 95, shifting right by 0 to 4
                ' gives 95, 47, 23, 11 and 5, all odd, so pairs 0 to 4 are on. Shifting by 5 gives
                ' 2, which is even, so pair 5 is off.
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False
                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False
                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False
                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False
                LED_ON_PORT_22(4).Visible = True
                LED_OFF_PORT_22(4).Visible = False
                LED_OFF_PORT_22(5).Visible = True
                LED_ON_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                ' Only box 6 of PORT_22 is touched here. The boxes for the other bits keep
                ' whatever color they already had when the method is called, whichever Case runs.
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                ' Bit 7 is the top bit of the high nibble 5 and is always 0. Like bit 5, this pair
                ' ends in its off state in every Case, and these lines close the last Case.
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False

        End Select

    End Sub
End Class
