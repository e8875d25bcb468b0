' Shows a two-digit hex reading from Port21 on eight lamps when the reading lies between A0 and
' AF; any other reading changes nothing. Each lamp is a pair of pictures at one index of
' LED_ON_PORT_21 and LED_OFF_PORT_21. Every matched case shows one picture of the pair and hides
' the other for all eight indexes. Even readings also paint the box PORT_21(0) one fixed colour,
' and odd readings leave it alone. Read_PortA_21_B0_BF and Read_PortA_21_C0_CF apply the same
' scheme to the B and C ranges but paint a different colour. So after an odd reading, the box
' shows the colour of whichever method last handled an even one.
Option Strict Off
Option Explicit On
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Maps the hex text in Port21 onto the eight lamps, one case per value from A0 to AF. Array
	''' index i shows bit i of the value. For example, "A5" is 1010 0101, so lamps 0, 2, 5 and 7 are
	''' lit. Any other text, including Nothing and an empty string, matches no case and leaves every
	''' lamp as it was.
	''' </summary>
	Public Sub Read_PortA_21_A0_AF()
        ' The comparison is exact text matching, so a lower-case "a5" or an unpadded value does
        ' not match. The high digit is always A (1010) here, so every case lights lamps 5 and 7
        ' and darkens lamps 4 and 6.
        Select Case Port21

            ' A0 is 1010 0000, so among lamps 1 to 7 only lamps 5 and 7 are lit.
            Case "A0"
                ' Within each pair, the picture that should end up visible is switched on first
                ' and the other is hidden second. So between the two assignments the lamp is never
                ' left with both pictures hidden. Every case in this method keeps that order.
                LED_OFF_PORT_21(0).Visible = True
                LED_ON_PORT_21(0).Visible = False
                ' FromOle reads &HFFC080 in blue-green-red order, so this gives red 128, green 192
                ' and blue 255.
                PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC080)
                LED_OFF_PORT_21(1).Visible = True
                LED_ON_PORT_21(1).Visible = False
                LED_OFF_PORT_21(2).Visible = True
                LED_ON_PORT_21(2).Visible = False
                LED_OFF_PORT_21(3).Visible = True
                LED_ON_PORT_21(3).Visible = False
                LED_OFF_PORT_21(4).Visible = True
                LED_ON_PORT_21(4).Visible = False
                ' Lamp 5 is the first lit lamp in A0, so here the ON picture is shown before the
                ' OFF picture is hidden, the mirror of the pairs above.
                LED_ON_PORT_21(5).Visible = True
                LED_OFF_PORT_21(5).Visible = False
                LED_OFF_PORT_21(6).Visible = True
                LED_ON_PORT_21(6).Visible = False
                ' Lamp 7, the most significant bit, is lit in every A case because the high digit
                ' A starts with binary 1.
                LED_ON_PORT_21(7).Visible = True
                ' Every case sets all eight lamps, so the result does not depend on the value
                ' shown before. A new case needs to set all eight lamps in the same way, or lamps
                ' left out would keep their previous state.
                LED_OFF_PORT_21(7).Visible = False

            ' A1 is 1010 0001. Bit 0 is set, so lamp 0 is lit and its off image is hidden.
            Case "A1"
                ' A1 is odd, so this case has no BackColor line. PORT_21(0) keeps the colour from
                ' the last even reading. That is &HFFC080 if this method wrote it, or &HFFC0C0 if
                ' the B or C method did.
                LED_ON_PORT_21(0).Visible = True
                LED_OFF_PORT_21(0).Visible = False
                ' In A1, lamps 1 to 4 are dark because bits 1 to 4 of 1010 0001 are all 0.
                LED_OFF_PORT_21(1).Visible = True
                LED_ON_PORT_21(1).Visible = False
                LED_OFF_PORT_21(2).Visible = True
                LED_ON_PORT_21(2).Visible = False
                LED_OFF_PORT_21(3).Visible = True
                LED_ON_PORT_21(3).Visible = False
                LED_OFF_PORT_21(4).Visible = True
                LED_ON_PORT_21(4).Visible = False
                LED_ON_PORT_21(5).Visible = True
                LED_OFF_PORT_21(5).Visible = False
                LED_OFF_PORT_21(6).Visible = True
                LED_ON_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False

            ' A2 is 1010 0010. Only bit 1 comes from the low digit, so lamps 1, 5 and 7 are lit
            ' and lamps 0, 2, 3, 4 and 6 are dark.
            Case "A2"
                LED_OFF_PORT_21(0).Visible = True
                LED_ON_PORT_21(0).Visible = False
                ' Every even case repeats this same colour call. A change of colour for the A
                ' range has to be made in all eight of A0, A2, A4, A6, A8, AA, AC and AE to stay
                ' consistent.
                PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC080)
                LED_ON_PORT_21(1).Visible = True
                LED_OFF_PORT_21(1).Visible = False
                LED_OFF_PORT_21(2).Visible = True
                LED_ON_PORT_21(2).Visible = False
                LED_OFF_PORT_21(3).Visible = True
                LED_ON_PORT_21(3).Visible = False
                LED_OFF_PORT_21(4).Visible = True
                LED_ON_PORT_21(4).Visible = False
                LED_ON_PORT_21(5).Visible = True
                LED_OFF_PORT_21(5).Visible = False
                LED_OFF_PORT_21(6).Visible = True
                LED_ON_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False

            ' A3 is 1010 0011, so lamps 0, 1, 5 and 7 are lit.
            Case "A3"
                LED_ON_PORT_21(0).Visible = True
                LED_OFF_PORT_21(0).Visible = False
                LED_ON_PORT_21(1).Visible = True
                LED_OFF_PORT_21(1).Visible = False
                LED_OFF_PORT_21(2).Visible = True
                LED_ON_PORT_21(2).Visible = False
                LED_OFF_PORT_21(3).Visible = True
                LED_ON_PORT_21(3).Visible = False
                LED_OFF_PORT_21(4).Visible = True
                LED_ON_PORT_21(4).Visible = False
                LED_ON_PORT_21(5).Visible = True
                LED_OFF_PORT_21(5).Visible = False
                LED_OFF_PORT_21(6).Visible = True
                LED_ON_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False

            ' A4 is 1010 0100, so lamp 2 is the one low lamp lit, alongside lamps 5 and 7.
            Case "A4"
                LED_OFF_PORT_21(0).Visible = True
                LED_ON_PORT_21(0).Visible = False
                PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC080)
                LED_OFF_PORT_21(1).Visible = True
                LED_ON_PORT_21(1).Visible = False
                LED_ON_PORT_21(2).Visible = True
                LED_OFF_PORT_21(2).Visible = False
                LED_OFF_PORT_21(3).Visible = True
                LED_ON_PORT_21(3).Visible = False
                LED_OFF_PORT_21(4).Visible = True
                LED_ON_PORT_21(4).Visible = False
                LED_ON_PORT_21(5).Visible = True
                LED_OFF_PORT_21(5).Visible = False
                LED_OFF_PORT_21(6).Visible = True
                LED_ON_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False

            ' A5 is 1010 0101. Bits 0 and 2 add to the fixed high lamps 5 and 7.
            Case "A5"
                LED_ON_PORT_21(0).Visible = True
                LED_OFF_PORT_21(0).Visible = False
                LED_OFF_PORT_21(1).Visible = True
                LED_ON_PORT_21(1).Visible = False
                LED_ON_PORT_21(2).Visible = True
                LED_OFF_PORT_21(2).Visible = False
                LED_OFF_PORT_21(3).Visible = True
                LED_ON_PORT_21(3).Visible = False
                LED_OFF_PORT_21(4).Visible = True
                LED_ON_PORT_21(4).Visible = False
                LED_ON_PORT_21(5).Visible = True
                LED_OFF_PORT_21(5).Visible = False
                LED_OFF_PORT_21(6).Visible = True
                LED_ON_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False

            ' A6 is 1010 0110, so lamps 1 and 2 are lit from the low digit and lamps 0 and 3 stay
            ' dark.
            Case "A6"
                LED_OFF_PORT_21(0).Visible = True
                LED_ON_PORT_21(0).Visible = False
                ' The colour is written after the lamp 0 pair in the A cases. BackColor is
                ' separate from the pictures, so placing it elsewhere in the case would give the
                ' same end result.
                PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC080)
                LED_ON_PORT_21(1).Visible = True
                LED_OFF_PORT_21(1).Visible = False
                LED_ON_PORT_21(2).Visible = True
                LED_OFF_PORT_21(2).Visible = False
                LED_OFF_PORT_21(3).Visible = True
                LED_ON_PORT_21(3).Visible = False
                LED_OFF_PORT_21(4).Visible = True
                LED_ON_PORT_21(4).Visible = False
                LED_ON_PORT_21(5).Visible = True
                LED_OFF_PORT_21(5).Visible = False
                LED_OFF_PORT_21(6).Visible = True
                LED_ON_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False

            ' A7 is 1010 0111, so the low three lamps are lit along with lamps 5 and 7.
            Case "A7"
                LED_ON_PORT_21(0).Visible = True
                LED_OFF_PORT_21(0).Visible = False
                LED_ON_PORT_21(1).Visible = True
                LED_OFF_PORT_21(1).Visible = False
                LED_ON_PORT_21(2).Visible = True
                LED_OFF_PORT_21(2).Visible = False
                ' Lamp 3 is dark for A0 to A7 because the low digit is 7 or less, so bit 3 is
                ' clear.
                LED_OFF_PORT_21(3).Visible = True
                LED_ON_PORT_21(3).Visible = False
                LED_OFF_PORT_21(4).Visible = True
                LED_ON_PORT_21(4).Visible = False
                LED_ON_PORT_21(5).Visible = True
                LED_OFF_PORT_21(5).Visible = False
                LED_OFF_PORT_21(6).Visible = True
                LED_ON_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False

            ' A8 is 1010 1000. Lamp 3 is the only lit lamp from the low digit.
            Case "A8"
                LED_OFF_PORT_21(0).Visible = True
                LED_ON_PORT_21(0).Visible = False
                PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC080)
                LED_OFF_PORT_21(1).Visible = True
                LED_ON_PORT_21(1).Visible = False
                LED_OFF_PORT_21(2).Visible = True
                LED_ON_PORT_21(2).Visible = False
                LED_ON_PORT_21(3).Visible = True
                LED_OFF_PORT_21(3).Visible = False
                LED_OFF_PORT_21(4).Visible = True
                LED_ON_PORT_21(4).Visible = False
                LED_ON_PORT_21(5).Visible = True
                LED_OFF_PORT_21(5).Visible = False
                LED_OFF_PORT_21(6).Visible = True
                LED_ON_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False

            ' A9 is 1010 1001. Lamps 0 and 3 come from the low digit, and lamps 5 and 7 from the
            ' high one. Being odd, it leaves the box colour unchanged.
            Case "A9"
                LED_ON_PORT_21(0).Visible = True
                LED_OFF_PORT_21(0).Visible = False
                LED_OFF_PORT_21(1).Visible = True
                LED_ON_PORT_21(1).Visible = False
                LED_OFF_PORT_21(2).Visible = True
                LED_ON_PORT_21(2).Visible = False
                ' Lamp 3 stays on from A8 upward, since every low digit from 8 to F has bit 3 set.
                LED_ON_PORT_21(3).Visible = True
                LED_OFF_PORT_21(3).Visible = False
                LED_OFF_PORT_21(4).Visible = True
                LED_ON_PORT_21(4).Visible = False
                LED_ON_PORT_21(5).Visible = True
                LED_OFF_PORT_21(5).Visible = False
                LED_OFF_PORT_21(6).Visible = True
                LED_ON_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False

            ' AA is 1010 1010. Both digits have the same pattern, so lamps 1, 3, 5 and 7 are lit.
            Case "AA"
                LED_OFF_PORT_21(0).Visible = True
                LED_ON_PORT_21(0).Visible = False
                PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC080)
                LED_ON_PORT_21(1).Visible = True
                LED_OFF_PORT_21(1).Visible = False
                LED_OFF_PORT_21(2).Visible = True
                LED_ON_PORT_21(2).Visible = False
                LED_ON_PORT_21(3).Visible = True
                LED_OFF_PORT_21(3).Visible = False
                LED_OFF_PORT_21(4).Visible = True
                LED_ON_PORT_21(4).Visible = False
                LED_ON_PORT_21(5).Visible = True
                LED_OFF_PORT_21(5).Visible = False
                LED_OFF_PORT_21(6).Visible = True
                LED_ON_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False

            ' AB is 1010 1011, so lamps 0, 1, 3, 5 and 7 are lit and only lamps 2, 4 and 6 are
            ' dark. As an odd value it writes no colour.
            Case "AB"
                LED_ON_PORT_21(0).Visible = True
                LED_OFF_PORT_21(0).Visible = False
                LED_ON_PORT_21(1).Visible = True
                LED_OFF_PORT_21(1).Visible = False
                LED_OFF_PORT_21(2).Visible = True
                LED_ON_PORT_21(2).Visible = False
                LED_ON_PORT_21(3).Visible = True
                LED_OFF_PORT_21(3).Visible = False
                LED_OFF_PORT_21(4).Visible = True
                LED_ON_PORT_21(4).Visible = False
                LED_ON_PORT_21(5).Visible = True
                LED_OFF_PORT_21(5).Visible = False
                LED_OFF_PORT_21(6).Visible = True
                LED_ON_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False

            ' AC is 1010 1100. Lamps 2 and 3 are lit from the low digit, and as an even value it
            ' paints the box.
            Case "AC"
                LED_OFF_PORT_21(0).Visible = True
                LED_ON_PORT_21(0).Visible = False
                PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC080)
                LED_OFF_PORT_21(1).Visible = True
                LED_ON_PORT_21(1).Visible = False
                LED_ON_PORT_21(2).Visible = True
                LED_OFF_PORT_21(2).Visible = False
                LED_ON_PORT_21(3).Visible = True
                LED_OFF_PORT_21(3).Visible = False
                LED_OFF_PORT_21(4).Visible = True
                LED_ON_PORT_21(4).Visible = False
                LED_ON_PORT_21(5).Visible = True
                LED_OFF_PORT_21(5).Visible = False
                LED_OFF_PORT_21(6).Visible = True
                LED_ON_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False

            ' AD is 1010 1101, giving lamps 0, 2, 3, 5 and 7 lit. Lamp 1 is the only dark lamp in
            ' the low half.
            Case "AD"
                LED_ON_PORT_21(0).Visible = True
                LED_OFF_PORT_21(0).Visible = False
                LED_OFF_PORT_21(1).Visible = True
                LED_ON_PORT_21(1).Visible = False
                LED_ON_PORT_21(2).Visible = True
                LED_OFF_PORT_21(2).Visible = False
                LED_ON_PORT_21(3).Visible = True
                LED_OFF_PORT_21(3).Visible = False
                LED_OFF_PORT_21(4).Visible = True
                LED_ON_PORT_21(4).Visible = False
                LED_ON_PORT_21(5).Visible = True
                LED_OFF_PORT_21(5).Visible = False
                LED_OFF_PORT_21(6).Visible = True
                LED_ON_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False

            ' AE is 1010 1110, so lamps 1, 2, 3, 5 and 7 are lit. It is the last even case and the
            ' last one here that writes the box colour.
            Case "AE"
                LED_OFF_PORT_21(0).Visible = True
                LED_ON_PORT_21(0).Visible = False
                PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC080)
                LED_ON_PORT_21(1).Visible = True
                LED_OFF_PORT_21(1).Visible = False
                LED_ON_PORT_21(2).Visible = True
                LED_OFF_PORT_21(2).Visible = False
                LED_ON_PORT_21(3).Visible = True
                LED_OFF_PORT_21(3).Visible = False
                LED_OFF_PORT_21(4).Visible = True
                LED_ON_PORT_21(4).Visible = False
                LED_ON_PORT_21(5).Visible = True
                LED_OFF_PORT_21(5).Visible = False
                LED_OFF_PORT_21(6).Visible = True
                LED_ON_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False

            ' AF is 1010 1111. Every lamp from the low digit (0 to 3) is lit, plus lamps 5 and 7.
            Case "AF"
                ' AF is odd, so like every odd case it writes no colour.
                LED_ON_PORT_21(0).Visible = True
                LED_OFF_PORT_21(0).Visible = False
                LED_ON_PORT_21(1).Visible = True
                LED_OFF_PORT_21(1).Visible = False
                LED_ON_PORT_21(2).Visible = True
                LED_OFF_PORT_21(2).Visible = False
                LED_ON_PORT_21(3).Visible = True
                LED_OFF_PORT_21(3).Visible = False
                ' Lamp 4 stays dark even for AF, because bit 4 is the lowest bit of the high digit
                ' A (1010), which is 0. Among the three methods, only the B range lights it.
                LED_OFF_PORT_21(4).Visible = True
                LED_ON_PORT_21(4).Visible = False
                LED_ON_PORT_21(5).Visible = True
                LED_OFF_PORT_21(5).Visible = False
                ' Lamp 6 likewise stays dark, since bit 6 of A is 0. Among the three methods, only
                ' the C range lights it.
                LED_OFF_PORT_21(6).Visible = True
                LED_ON_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False
        End Select

    End Sub
End Class
