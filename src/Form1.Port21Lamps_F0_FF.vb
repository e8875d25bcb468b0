' Turns the two-digit hex text held in Port21 into lamp states on Form1, and covers only the
' sixteen values F0 through FF. Each bit n of the value drives the pair LED_ON_PORT_21(n) and
' LED_OFF_PORT_21(n). When the bit is set, the ON control is shown and the OFF control is hidden;
' when it is clear, the reverse happens. Every value in this range has a high nibble of F, so
' lamps 4 to 7 are lit in each case and only lamps 0 to 3 vary. Nothing is read from hardware
' here: Port21 must already hold the value, and each lamp array must reach index 7.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.IO.Ports
Imports Microsoft.VisualBasic.Compatibility

Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	'Read from port 21 (PPI Port A) and extract the colors of the leds
	
	Sub Read_PortA_21_F0_FF()
		' Matches Port21 against fixed text labels. There is no Case Else, so any other value
		' matches nothing and leaves every lamp and PORT_21(0).BackColor exactly as they were
		' before the call.
		Select Case Port21

			' Even values have bit 0 clear. Bit 0 is shown by its dark lamp and the back color of
			' PORT_21(0). Every even case from F0 to FE follows this pattern.
			Case "F0"
				' F0 is 1111 0000, so lamps 0 to 3 are dark and lamps 4 to 7 are lit. Each index
				' sets both controls of its pair so that exactly one of the two is visible.
				' Setting only one would let the lamp left over from the previous value show
				' through.
				LED_OFF_PORT_21(0).Visible = True
				LED_ON_PORT_21(0).Visible = False
				' ColorTranslator.FromOle reads the literal as an OLE color, which orders its
				' bytes blue, green, red from high to low. So &HFFC0C0 gives red C0, green C0 and
				' blue FF.
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_OFF_PORT_21(1).Visible = True
				LED_ON_PORT_21(1).Visible = False
				LED_OFF_PORT_21(2).Visible = True
				LED_ON_PORT_21(2).Visible = False
				LED_OFF_PORT_21(3).Visible = True
				LED_ON_PORT_21(3).Visible = False
				' The four high bits of F0 are set, so lamps 4 to 7 switch to their ON control.
				' Every case below repeats these same eight lines unchanged.
				LED_ON_PORT_21(4).Visible = True
				LED_OFF_PORT_21(4).Visible = False
				LED_ON_PORT_21(5).Visible = True
				LED_OFF_PORT_21(5).Visible = False
				LED_ON_PORT_21(6).Visible = True
				LED_OFF_PORT_21(6).Visible = False
				LED_ON_PORT_21(7).Visible = True
				LED_OFF_PORT_21(7).Visible = False


			' F1 is 1111 0001, so only lamp 0 differs from F0. Odd cases assign no BackColor to
			' PORT_21(0), so it keeps whichever color was set last, for instance by a preceding
			' even value.
			Case "F1"
				LED_ON_PORT_21(0).Visible = True
				LED_OFF_PORT_21(0).Visible = False
				LED_OFF_PORT_21(1).Visible = True
				LED_ON_PORT_21(1).Visible = False
				LED_OFF_PORT_21(2).Visible = True
				LED_ON_PORT_21(2).Visible = False
				LED_OFF_PORT_21(3).Visible = True
				LED_ON_PORT_21(3).Visible = False
				LED_ON_PORT_21(4).Visible = True
				LED_OFF_PORT_21(4).Visible = False
				LED_ON_PORT_21(5).Visible = True
				LED_OFF_PORT_21(5).Visible = False
				LED_ON_PORT_21(6).Visible = True
				LED_OFF_PORT_21(6).Visible = False
				LED_ON_PORT_21(7).Visible = True
				LED_OFF_PORT_21(7).Visible = False

			' F2 is 1111 0010, so lamp 1 is lit and lamps 0, 2 and 3 are dark.
			Case "F2"
				LED_OFF_PORT_21(0).Visible = True
				LED_ON_PORT_21(0).Visible = False
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_21(1).Visible = True
				LED_OFF_PORT_21(1).Visible = False
				LED_OFF_PORT_21(2).Visible = True
				LED_ON_PORT_21(2).Visible = False
				LED_OFF_PORT_21(3).Visible = True
				LED_ON_PORT_21(3).Visible = False
				LED_ON_PORT_21(4).Visible = True
				LED_OFF_PORT_21(4).Visible = False
				LED_ON_PORT_21(5).Visible = True
				LED_OFF_PORT_21(5).Visible = False
				LED_ON_PORT_21(6).Visible = True
				LED_OFF_PORT_21(6).Visible = False
				LED_ON_PORT_21(7).Visible = True
				LED_OFF_PORT_21(7).Visible = False


			' F3 is 1111 0011, so lamps 0 and 1 are lit and lamps 2 and 3 are dark.
			Case "F3"
				LED_ON_PORT_21(0).Visible = True
				LED_OFF_PORT_21(0).Visible = False
				LED_ON_PORT_21(1).Visible = True
				LED_OFF_PORT_21(1).Visible = False
				LED_OFF_PORT_21(2).Visible = True
				LED_ON_PORT_21(2).Visible = False
				LED_OFF_PORT_21(3).Visible = True
				LED_ON_PORT_21(3).Visible = False
				LED_ON_PORT_21(4).Visible = True
				LED_OFF_PORT_21(4).Visible = False
				LED_ON_PORT_21(5).Visible = True
				LED_OFF_PORT_21(5).Visible = False
				LED_ON_PORT_21(6).Visible = True
				LED_OFF_PORT_21(6).Visible = False
				LED_ON_PORT_21(7).Visible = True
				LED_OFF_PORT_21(7).Visible = False


			' F4 is 1111 0100, so lamp 2 is the only one of the low four that is lit.
			Case "F4"

				LED_OFF_PORT_21(0).Visible = True
				LED_ON_PORT_21(0).Visible = False
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_OFF_PORT_21(1).Visible = True
				LED_ON_PORT_21(1).Visible = False
				LED_ON_PORT_21(2).Visible = True
				LED_OFF_PORT_21(2).Visible = False
				LED_OFF_PORT_21(3).Visible = True
				LED_ON_PORT_21(3).Visible = False
				LED_ON_PORT_21(4).Visible = True
				LED_OFF_PORT_21(4).Visible = False
				LED_ON_PORT_21(5).Visible = True
				LED_OFF_PORT_21(5).Visible = False
				LED_ON_PORT_21(6).Visible = True
				LED_OFF_PORT_21(6).Visible = False
				LED_ON_PORT_21(7).Visible = True
				LED_OFF_PORT_21(7).Visible = False


			' F5 is 1111 0101, so lamps 0 and 2 are lit and lamps 1 and 3 are dark. Their bit
			' weights add up as 1 + 4 = 5.
			Case "F5"

				LED_ON_PORT_21(0).Visible = True
				LED_OFF_PORT_21(0).Visible = False
				LED_OFF_PORT_21(1).Visible = True
				LED_ON_PORT_21(1).Visible = False
				LED_ON_PORT_21(2).Visible = True
				LED_OFF_PORT_21(2).Visible = False
				LED_OFF_PORT_21(3).Visible = True
				LED_ON_PORT_21(3).Visible = False
				LED_ON_PORT_21(4).Visible = True
				LED_OFF_PORT_21(4).Visible = False
				LED_ON_PORT_21(5).Visible = True
				LED_OFF_PORT_21(5).Visible = False
				LED_ON_PORT_21(6).Visible = True
				LED_OFF_PORT_21(6).Visible = False
				LED_ON_PORT_21(7).Visible = True
				LED_OFF_PORT_21(7).Visible = False


			' F6 is 1111 0110, so lamps 1 and 2 are lit (2 + 4 = 6) and lamps 0 and 3 are dark.
			Case "F6"

				LED_OFF_PORT_21(0).Visible = True
				LED_ON_PORT_21(0).Visible = False
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_21(1).Visible = True
				LED_OFF_PORT_21(1).Visible = False
				LED_ON_PORT_21(2).Visible = True
				LED_OFF_PORT_21(2).Visible = False
				LED_OFF_PORT_21(3).Visible = True
				LED_ON_PORT_21(3).Visible = False
				LED_ON_PORT_21(4).Visible = True
				LED_OFF_PORT_21(4).Visible = False
				LED_ON_PORT_21(5).Visible = True
				LED_OFF_PORT_21(5).Visible = False
				LED_ON_PORT_21(6).Visible = True
				LED_OFF_PORT_21(6).Visible = False
				LED_ON_PORT_21(7).Visible = True
				LED_OFF_PORT_21(7).Visible = False


			' F7 is 1111 0111, so lamps 0, 1 and 2 are lit and only lamp 3 of the low four stays
			' dark.
			Case "F7"

				LED_ON_PORT_21(0).Visible = True
				LED_OFF_PORT_21(0).Visible = False
				LED_ON_PORT_21(1).Visible = True
				LED_OFF_PORT_21(1).Visible = False
				LED_ON_PORT_21(2).Visible = True
				LED_OFF_PORT_21(2).Visible = False
				LED_OFF_PORT_21(3).Visible = True
				LED_ON_PORT_21(3).Visible = False
				LED_ON_PORT_21(4).Visible = True
				LED_OFF_PORT_21(4).Visible = False
				LED_ON_PORT_21(5).Visible = True
				LED_OFF_PORT_21(5).Visible = False
				LED_ON_PORT_21(6).Visible = True
				LED_OFF_PORT_21(6).Visible = False
				LED_ON_PORT_21(7).Visible = True
				LED_OFF_PORT_21(7).Visible = False

			' F8 is the first value here with bit 3 set. Lamp 3 turns on at this point and stays
			' on through FF, while lamps 0 to 2 count up again just as they did from F0 to F7.
			Case "F8"
				LED_OFF_PORT_21(0).Visible = True
				LED_ON_PORT_21(0).Visible = False
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_OFF_PORT_21(1).Visible = True
				LED_ON_PORT_21(1).Visible = False
				LED_OFF_PORT_21(2).Visible = True
				LED_ON_PORT_21(2).Visible = False
				LED_ON_PORT_21(3).Visible = True
				LED_OFF_PORT_21(3).Visible = False
				LED_ON_PORT_21(4).Visible = True
				LED_OFF_PORT_21(4).Visible = False
				LED_ON_PORT_21(5).Visible = True
				LED_OFF_PORT_21(5).Visible = False
				LED_ON_PORT_21(6).Visible = True
				LED_OFF_PORT_21(6).Visible = False
				LED_ON_PORT_21(7).Visible = True
				LED_OFF_PORT_21(7).Visible = False


			' F9 is 1111 1001, with weights 8 + 1, so lamps 3 and 0 are lit and lamps 1 and 2 are
			' dark.
			Case "F9"
				LED_ON_PORT_21(0).Visible = True
				LED_OFF_PORT_21(0).Visible = False
				LED_OFF_PORT_21(1).Visible = True
				LED_ON_PORT_21(1).Visible = False
				LED_OFF_PORT_21(2).Visible = True
				LED_ON_PORT_21(2).Visible = False
				LED_ON_PORT_21(3).Visible = True
				LED_OFF_PORT_21(3).Visible = False
				LED_ON_PORT_21(4).Visible = True
				LED_OFF_PORT_21(4).Visible = False
				LED_ON_PORT_21(5).Visible = True
				LED_OFF_PORT_21(5).Visible = False
				LED_ON_PORT_21(6).Visible = True
				LED_OFF_PORT_21(6).Visible = False
				LED_ON_PORT_21(7).Visible = True
				LED_OFF_PORT_21(7).Visible = False

			' FA has a low nibble of 1010, so lamps 1 and 3 are lit and lamps 0 and 2 are dark.
			Case "FA"
				LED_OFF_PORT_21(0).Visible = True
				LED_ON_PORT_21(0).Visible = False
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_21(1).Visible = True
				LED_OFF_PORT_21(1).Visible = False
				LED_OFF_PORT_21(2).Visible = True
				LED_ON_PORT_21(2).Visible = False
				LED_ON_PORT_21(3).Visible = True
				LED_OFF_PORT_21(3).Visible = False
				LED_ON_PORT_21(4).Visible = True
				LED_OFF_PORT_21(4).Visible = False
				LED_ON_PORT_21(5).Visible = True
				LED_OFF_PORT_21(5).Visible = False
				LED_ON_PORT_21(6).Visible = True
				LED_OFF_PORT_21(6).Visible = False
				LED_ON_PORT_21(7).Visible = True
				LED_OFF_PORT_21(7).Visible = False

			' FB has a low nibble of 1011, so lamps 0, 1 and 3 are lit and lamp 2 is the only dark
			' one.
			Case "FB"
				LED_ON_PORT_21(0).Visible = True
				LED_OFF_PORT_21(0).Visible = False
				LED_ON_PORT_21(1).Visible = True
				LED_OFF_PORT_21(1).Visible = False
				LED_OFF_PORT_21(2).Visible = True
				LED_ON_PORT_21(2).Visible = False
				LED_ON_PORT_21(3).Visible = True
				LED_OFF_PORT_21(3).Visible = False
				LED_ON_PORT_21(4).Visible = True
				LED_OFF_PORT_21(4).Visible = False
				LED_ON_PORT_21(5).Visible = True
				LED_OFF_PORT_21(5).Visible = False
				LED_ON_PORT_21(6).Visible = True
				LED_OFF_PORT_21(6).Visible = False
				LED_ON_PORT_21(7).Visible = True
				LED_OFF_PORT_21(7).Visible = False

			' FC has a low nibble of 1100, so lamps 2 and 3 are lit and lamps 0 and 1 are dark.
			Case "FC"
				LED_OFF_PORT_21(0).Visible = True
				LED_ON_PORT_21(0).Visible = False
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_OFF_PORT_21(1).Visible = True
				LED_ON_PORT_21(1).Visible = False
				LED_ON_PORT_21(2).Visible = True
				LED_OFF_PORT_21(2).Visible = False
				LED_ON_PORT_21(3).Visible = True
				LED_OFF_PORT_21(3).Visible = False
				LED_ON_PORT_21(4).Visible = True
				LED_OFF_PORT_21(4).Visible = False
				LED_ON_PORT_21(5).Visible = True
				LED_OFF_PORT_21(5).Visible = False
				LED_ON_PORT_21(6).Visible = True
				LED_OFF_PORT_21(6).Visible = False
				LED_ON_PORT_21(7).Visible = True
				LED_OFF_PORT_21(7).Visible = False

			' FD has a low nibble of 1101, so lamp 1 is the only dark lamp among all eight.
			Case "FD"
				LED_ON_PORT_21(0).Visible = True
				LED_OFF_PORT_21(0).Visible = False
				LED_OFF_PORT_21(1).Visible = True
				LED_ON_PORT_21(1).Visible = False
				LED_ON_PORT_21(2).Visible = True
				LED_OFF_PORT_21(2).Visible = False
				LED_ON_PORT_21(3).Visible = True
				LED_OFF_PORT_21(3).Visible = False
				LED_ON_PORT_21(4).Visible = True
				LED_OFF_PORT_21(4).Visible = False
				LED_ON_PORT_21(5).Visible = True
				LED_OFF_PORT_21(5).Visible = False
				LED_ON_PORT_21(6).Visible = True
				LED_OFF_PORT_21(6).Visible = False
				LED_ON_PORT_21(7).Visible = True
				LED_OFF_PORT_21(7).Visible = False

			' FE is the last even value in the range. Lamp 0 is dark and lamps 1 to 7 are all lit.
			Case "FE"
				LED_OFF_PORT_21(0).Visible = True
				LED_ON_PORT_21(0).Visible = False
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_21(1).Visible = True
				LED_OFF_PORT_21(1).Visible = False
				LED_ON_PORT_21(2).Visible = True
				LED_OFF_PORT_21(2).Visible = False
				LED_ON_PORT_21(3).Visible = True
				LED_OFF_PORT_21(3).Visible = False
				LED_ON_PORT_21(4).Visible = True
				LED_OFF_PORT_21(4).Visible = False
				LED_ON_PORT_21(5).Visible = True
				LED_OFF_PORT_21(5).Visible = False
				LED_ON_PORT_21(6).Visible = True
				LED_OFF_PORT_21(6).Visible = False
				LED_ON_PORT_21(7).Visible = True
				LED_OFF_PORT_21(7).Visible = False

			' FF has all eight bits set, so every ON control is shown and every OFF control is
			' hidden. As with the other odd values, the back color of PORT_21(0) is left
			' untouched.
			Case "FF"
				LED_ON_PORT_21(0).Visible = True
				LED_OFF_PORT_21(0).Visible = False
				LED_ON_PORT_21(1).Visible = True
				LED_OFF_PORT_21(1).Visible = False
				LED_ON_PORT_21(2).Visible = True
				LED_OFF_PORT_21(2).Visible = False
				LED_ON_PORT_21(3).Visible = True
				LED_OFF_PORT_21(3).Visible = False
				LED_ON_PORT_21(4).Visible = True
				LED_OFF_PORT_21(4).Visible = False
				LED_ON_PORT_21(5).Visible = True
				LED_OFF_PORT_21(5).Visible = False
				LED_ON_PORT_21(6).Visible = True
				LED_OFF_PORT_21(6).Visible = False
				LED_ON_PORT_21(7).Visible = True
				LED_OFF_PORT_21(7).Visible = False

		End Select

	End Sub
End Class
