' Renders a hex byte held as text in Port01 onto a row of eight on-screen LEDs, for the values 50
' through 5F only. A single Select Case picks the branch whose string equals Port01. That branch
' sets both pictures of every LED pair and tints the boxes for bits 4 and 6. Port01 must hold the
' value before the routine is called, and the routine shares LED_ON_PORT_01, LED_OFF_PORT_01 and
' PORT_01 with the rest of Form1, indexing each from 0 to 7. For a matching value the pictures
' shown depend only on the current text, while an unmatched value changes nothing.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility

Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Shows Port01 on the eight LEDs when it holds 50 to 5F hex. Every case writes all eight LED
	''' pairs, so the LEDs never keep a state from an earlier call.
	''' </summary>
	Sub Read_PortB_50_5F()
        ' Port01 must be exactly one of the sixteen two-character strings below. Any other text
        ' matches no case and leaves LEDs and colors as they were. That includes Nothing, which
        ' compares as an empty string, a padded form such as "050", and values outside 50 to 5F.
        Select Case Port01
            ' 50 hex is 0101 0000 binary, so bits 4 and 6 are set and all others are clear. LED
            ' index n stands for bit n, with index 0 the least significant bit.
            Case "50"
                ' Each LED is a pair of pictures, and exactly one of the pair is left visible. In
                ' every case the picture being shown is made visible before its partner is hidden,
                ' so no pair is ever blank between the two lines.
                LED_OFF_PORT_01(0).Visible = True
                ' Without this line, an ON picture left visible by an earlier call would stay
                ' shown together with the OFF picture, breaking the rule that only one picture per
                ' pair is visible.
                LED_ON_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True
                ' With LED 3 off, all four low LEDs are dark, matching the low digit 0, which is
                ' binary 0000.
                LED_ON_PORT_01(3).Visible = False
                ' The high digit is always 5, so in every case bits 4 and 6 are on and bits 5 and
                ' 7 are off.
                LED_ON_PORT_01(4).Visible = True
                ' Bit 4 is the low bit of the high digit 5, binary 0101, which is why LED 4 lights
                ' in every case of this routine.
                LED_OFF_PORT_01(4).Visible = False
                ' FromOle reads &H8080FF as 00BBGGRR, which gives red 255, green 128 and blue 128,
                ' a light red. The bit 6 box gets the same color below. This routine only sets
                ' these two colors and never restores them, and it leaves the other six boxes
                ' untouched.
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                ' Bit 5 is the 0 between the two 1s of 0101, so LED 5 is forced off here and in
                ' each later case.
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                ' LED 6 lights for the upper 1 of 0101, and its box gets the same tint as LED 4
                ' two lines below.
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                ' The tint is written again on every call, so any change made to these two boxes
                ' elsewhere is overwritten whenever a value in this range arrives.
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                ' Bit 7 is clear for every value handled here, which places them all between 80
                ' and 95 decimal, since 50 hex is 80 and 5F hex is 95.
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False
            ' 51 hex adds bit 0 to the 50 pattern. From here on, only the low digit changes
            ' between cases, and it drives LEDs 0 to 3 one bit each.
            Case "51"
                ' Because bit 0 is now set, the order in this pair flips relative to case 50: the
                ' ON picture is shown first, then the OFF picture is hidden.
                LED_ON_PORT_01(0).Visible = True
                LED_OFF_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False
                ' LED 4 is set exactly as in case 50, because the high digit has not changed.
                LED_ON_PORT_01(4).Visible = True
                LED_OFF_PORT_01(4).Visible = False
                ' This color line and the one for box 6 repeat unchanged in all sixteen cases, so
                ' changing the tint consistently means editing every copy.
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(7).Visible = True
                ' Visual Basic cases do not fall through, so the routine leaves the Select after
                ' this line and only the 51 pattern is applied.
                LED_ON_PORT_01(7).Visible = False
            ' Read top to bottom, the cases make the low four LEDs count in binary: LED 0 flips on
            ' every step, LED 1 every two steps, LED 2 every four and LED 3 every eight. For 52,
            ' which is 0101 0010, only LED 1 of the low four is on.
            Case "52"
                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False
                LED_ON_PORT_01(4).Visible = True
                LED_OFF_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False
            ' 53 is 0101 0011, so LEDs 0 and 1 are both lit while LEDs 2 and 3 stay off.
            Case "53"
                LED_ON_PORT_01(0).Visible = True
                LED_OFF_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False
                LED_ON_PORT_01(4).Visible = True
                LED_OFF_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False
            ' 54 is 0101 0100, so bit 2 turns on for the first time and bits 0 and 1 drop back to
            ' off.
            Case "54"
                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False
                LED_ON_PORT_01(4).Visible = True
                LED_OFF_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False
            ' 55 is 0101 0101, which lights LEDs 0 and 2 along with the fixed LEDs 4 and 6 and
            ' gives an alternating on-off row.
            Case "55"
                LED_ON_PORT_01(0).Visible = True
                LED_OFF_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False
                LED_ON_PORT_01(4).Visible = True
                LED_OFF_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False
            ' 56 is 0101 0110, so LEDs 1 and 2 light and LED 0 is off.
            Case "56"
                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False
                LED_ON_PORT_01(4).Visible = True
                LED_OFF_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False
            ' 57 is 0101 0111, the last value with bit 3 clear, so LEDs 0 to 2 are all lit and LED
            ' 3 is off.
            Case "57"
                LED_ON_PORT_01(0).Visible = True
                LED_OFF_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False
                LED_ON_PORT_01(4).Visible = True
                LED_OFF_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False
            ' For 58, bits 0 to 2 reset to off as the low digit rolls over from 7 to 8.
            Case "58"
                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False
                ' 58 hex, 0101 1000, is the first value with bit 3 set, so LED 3 lights from here
                ' through 5F.
                LED_ON_PORT_01(3).Visible = True
                ' Hiding the OFF picture of LED 3 completes the switch, since in cases 50 to 57
                ' this pair was left the other way round.
                LED_OFF_PORT_01(3).Visible = False
                LED_ON_PORT_01(4).Visible = True
                LED_OFF_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False
            ' 59 is 0101 1001, which lights LED 0 and LED 3 among the low four.
            Case "59"
                LED_ON_PORT_01(0).Visible = True
                LED_OFF_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False
                LED_ON_PORT_01(4).Visible = True
                LED_OFF_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False
            ' 5A is 0101 1010, which lights LEDs 1 and 3. The case labels are upper-case text, so
            ' under the default binary Option Compare a lower-case "5a" would match no case and
            ' would leave the display unchanged.
            Case "5A"
                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False
                LED_ON_PORT_01(4).Visible = True
                LED_OFF_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False
            ' The letters A to F in the low digit stand for 10 to 15, so the low digit of 5B is
            ' 11, binary 1011.
            Case "5B"
                ' 5B hex is 0101 1011, so LEDs 0, 1, 3, 4 and 6 are on, and LEDs 2, 5 and 7 are
                ' off.
                LED_ON_PORT_01(0).Visible = True
                LED_OFF_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False
                LED_ON_PORT_01(4).Visible = True
                LED_OFF_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False
            ' 5C is 0101 1100, which lights LEDs 2 and 3 and leaves LEDs 0 and 1 off.
            Case "5C"
                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False
                LED_ON_PORT_01(4).Visible = True
                LED_OFF_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False
            ' 5D is 0101 1101, so LED 1 is the only one of the low four that is off.
            Case "5D"
                LED_ON_PORT_01(0).Visible = True
                LED_OFF_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False
                LED_ON_PORT_01(4).Visible = True
                LED_OFF_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False
            ' 5E is 0101 1110, so LED 0 is the only one of the low four that is off.
            Case "5E"
                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False
                LED_ON_PORT_01(4).Visible = True
                LED_OFF_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False
            ' 5F hex is 0101 1111, so all four low LEDs are lit and only LEDs 5 and 7 stay off.
            Case "5F"
                ' 5F is the highest value matched, so text such as "60" or above falls past every
                ' case.
                LED_ON_PORT_01(0).Visible = True
                LED_OFF_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False
                LED_ON_PORT_01(4).Visible = True
                LED_OFF_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(7).Visible = True
                ' This is the last write of the routine. Nothing follows the Select, so the caller
                ' gets no value back and no sign of whether Port01 matched.
                LED_ON_PORT_01(7).Visible = False
		End Select
	End Sub
End Class
