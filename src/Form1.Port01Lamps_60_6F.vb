' Turns the two-digit hex text held in Port01 into a row of eight on/off lamps on the form, and
' gives two of the PORT_01 boxes fixed tints. Each lamp index owns a pair of controls, one from
' LED_ON_PORT_01 and one from LED_OFF_PORT_01. A matched case writes all eight pairs so that one
' member of each pair is visible and the other hidden. Because every pair is rewritten, the
' display after a match depends only on the current Port01 value and not on what was shown before.
' Port01 is evaluated once by the Select Case, and control properties are set directly, so the
' method has to run on the form's UI thread.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form
	''' <summary>
	''' Shows the value in Port01 on the eight lamp pairs, with lamp index n standing for bit n of
	''' the byte. Only the sixteen values 60 to 6F hex are handled. Bits 4 to 7 therefore always
	''' read 0110, and only lamps 0 to 3 change from case to case.
	''' </summary>
	Public Sub Read_PortB_60_6F()

		' Matching is by exact string, not by number. Any text not listed below, including an
		' empty string, Nothing or a value outside 60 to 6F, matches no case and leaves every lamp
		' and colour as it was.
		Select Case Port01

            ' 60 hex is 0110 0000, so lamps 5 and 6 are on and all others are off.
            Case "60"

                ' Lamps 0 to 3 follow the low hex digit, and these are the only lines that differ
                ' between the cases.
                LED_OFF_PORT_01(0).Visible = True
                ' The two controls of a pair are always set together with opposite values. An edit
                ' that sets only one of them can leave the lamp showing both images or neither,
                ' and neither result reads as a bit.
                LED_ON_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False
                ' Direct indexing means LED_ON_PORT_01 and LED_OFF_PORT_01 need valid indices 0 to
                ' 7, and PORT_01 needs 4 and 6. An out-of-range index throws partway through a
                ' case, so the pairs already written stay changed and the rest stay as they were.
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                ' FromOle reads the number as blue, green, red bytes, so FFC0C0 gives red C0,
                ' green C0, blue FF, a light blue. The same colour is set in every case, so it
                ' does not track the lamp state.
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                ' Lamps 4 to 7 follow the high digit 6 (0110) and are written the same way in all
                ' sixteen cases. A change here must be repeated in each case.
                LED_ON_PORT_01(5).Visible = True
                ' Writing lamps 5 and 6 in every case repeats work that would already hold from an
                ' earlier matched call. It also puts them back if their controls were changed
                ' anywhere else in between.
                LED_OFF_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                ' 8080FF gives red FF, green 80, blue 80, a light red. Like box 4, this box's
                ' colour is never reset by this method.
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                ' Lamp 7 is bit 7, the top bit of the byte. No value from 60 to 6F sets it, and
                ' the values 80 to FF that would set it are not among the cases here.
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False

            ' 61 hex is 0110 0001. Only bit 0 of the low digit is set, so lamp 0 alone turns on
            ' and lamps 1 to 3 stay on their OFF side.
            Case "61"

                ' Within a pair the show and hide steps come in either order across the cases.
                ' Both run together, so only the final state of the pair counts.
                LED_ON_PORT_01(0).Visible = True
                ' This ON step for lamp 0 is the only difference from case 60, and every pair from
                ' lamp 1 upward is written identically.
                LED_OFF_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                ' Setting the same colour again has no visible effect after the first matched
                ' call. However, any other colour given to boxes 4 or 6 elsewhere is overwritten
                ' whenever a listed value arrives.
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False

            ' 62 hex is 0110 0010. Only bit 1 is set, so lamp 1 is on and lamps 0, 2 and 3 are
            ' off.
            Case "62"

                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False

            ' 63 hex is 0110 0011. The low digit 3 sets bits 0 and 1, so lamps 0 and 1 are on
            ' together.
            Case "63"

                ' Lamp 0 is shown ON in every odd value from 61 up to 6F and OFF in every even
                ' one, because bit 0 is what makes a hex number odd.
                LED_ON_PORT_01(0).Visible = True
                LED_OFF_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False

            ' 64 hex is 0110 0100. The digit 4 sets only bit 2, so lamp 2 is the one lit among the
            ' low four.
            Case "64"

                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False

            ' 65 hex ends in 5, which is 0101, setting bits 0 and 2. Lamps 0 and 2 are therefore
            ' on and lamps 1 and 3 off, an alternating pattern across the low lamps.
            Case "65"

                LED_ON_PORT_01(0).Visible = True
                LED_OFF_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                ' Lamp 2 follows bit 2, which is set for low digits 4 to 7 and C to F. It is lit
                ' in cases 64 to 67 and 6C to 6F and off in the other eight.
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False

            ' 66 hex ends in 6, which is 0110, the same pattern as the high digit. So lamps 1 and
            ' 2 light here just as lamps 5 and 6 do.
            Case "66"

                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False
                ' Lamp 1 follows bit 1, which is set for low digits 2, 3, 6, 7, A, B, E and F. It
                ' is lit in exactly those eight cases.
                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False

            ' 67 hex ends in 7, which is 0111. Lamps 0 to 2 light, and lamp 3 alone among the low
            ' four stays off.
            Case "67"

                LED_ON_PORT_01(0).Visible = True
                LED_OFF_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False

            ' 68 hex ends in 8, which is 1000, so only lamp 3 is on among the low four. Counting
            ' upward from 60, this is the first case that lights lamp 3.
            Case "68"

                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False

            ' 69 hex ends in 9, which is 1001. The two outer lamps of the low digit, 0 and 3, are
            ' on.
            Case "69"

                LED_ON_PORT_01(0).Visible = True
                LED_OFF_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False

            ' 6A hex is 0110 1010, so bits 1 and 3 of the low digit are set: lamps 1 and 3 are on
            ' and lamps 0 and 2 are off.
            Case "6A"

                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False
                ' Lamp 3 is set in every case from 68 to 6F, because digits 8 to F all have their
                ' top bit set. In 60 to 67 it is off.
                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False

            ' 6B hex ends in B, which is 1011. Lamps 0, 1 and 3 are on and only lamp 2 is off.
            Case "6B"

                LED_ON_PORT_01(0).Visible = True
                LED_OFF_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False

            ' 6C hex ends in C, which is 1100. Lamps 2 and 3 are on and lamps 0 and 1 are off, the
            ' upper half of the low digit.
            Case "6C"

                ' Lamps 0 and 1 are written off explicitly. After a value such as 6B, where both
                ' were lit, they go dark rather than keeping their old images.
                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False

            ' 6D hex ends in D, which is 1101. Lamps 0, 2 and 3 light, and lamp 1 is the only low
            ' lamp off.
            Case "6D"

                LED_ON_PORT_01(0).Visible = True
                LED_OFF_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False

            ' 6E hex ends in E, which is 1110. Lamps 1 to 3 light and lamp 0 is off, as in every
            ' even value, because bit 0 is clear.
            Case "6E"

                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False

            ' 6F lights all four low lamps as well as 5 and 6, and only lamps 4 and 7 stay off.
            Case "6F"

                LED_ON_PORT_01(0).Visible = True
                LED_OFF_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False
                ' Even with all four low bits set, lamp 4 stays off. It belongs to the high digit,
                ' not the low one, and 6F is 0110 1111, which leaves bit 4 clear.
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(7).Visible = True
                ' This is the last statement any case runs. Control then leaves the Select Case
                ' and the method ends without an explicit Refresh, so the new images show once the
                ' form repaints.
                LED_ON_PORT_01(7).Visible = False

        End Select


    End Sub
End Class
