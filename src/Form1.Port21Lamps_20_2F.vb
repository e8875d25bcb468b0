' Turns the hex text held in Port21 into the lamp pattern of port 21 on Form1, for the sixteen
' values 20 to 2F. Nothing is computed from the value: Select Case picks one of sixteen fixed
' blocks of Visible settings, so a change to how a bit is drawn has to be made in every block. The
' method reads Port21 and writes only to the LED_ON_PORT_21 and LED_OFF_PORT_21 arrays and to
' PORT_21(0), so Port21 must hold the new text before the call. Each block writes indices 0 to 7
' in ascending order.
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Shows the value in Port21 on the eight LEDs of port 21. Each bit has an ON and an OFF
	''' picture box at the same index. Every case sets both boxes so that exactly one of each pair
	''' is visible. Index 0 is bit 0, the least significant bit.
	''' </summary>
	Public Sub Read_PortA_21_20_2F()
		' Only the sixteen exact strings "20" to "2F" match. These leave the LEDs as they were:
		' lowercase digits such as "2a", leading or trailing spaces, an empty string, Nothing, or
		' any value outside 20 to 2F.
		Select Case Port21
			' 20 is 0010 0000, so only bit 5 is lit.
			Case "20"
				' Within a pair, a dark bit shows its OFF box first and then hides the ON box,
				' while a lit bit does the opposite, as at index 5 below; both writes finish
				' before the method returns, so the final state does not depend on this order.
				LED_OFF_PORT_21(0).Visible = True
				' Only the even values, where bit 0 is dark, set this back colour. Odd values
				' leave PORT_21(0) as it was. FromOle reads &HFFC080 as blue FF, green C0 and red
				' 80.
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC080)
				LED_ON_PORT_21(0).Visible = False
				LED_OFF_PORT_21(1).Visible = True
				LED_ON_PORT_21(1).Visible = False
				LED_OFF_PORT_21(2).Visible = True
				LED_ON_PORT_21(2).Visible = False
				LED_OFF_PORT_21(3).Visible = True
				LED_ON_PORT_21(3).Visible = False
				LED_OFF_PORT_21(4).Visible = True
				LED_ON_PORT_21(4).Visible = False
				' Bit 5 is set in every value from 20 to 2F, so every case lights index 5 and
				' leaves indices 4, 6 and 7 dark. Only indices 0 to 3 follow the low hex digit.
				LED_ON_PORT_21(5).Visible = True
				LED_OFF_PORT_21(5).Visible = False
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
			' 21 is 0010 0001, so indices 0 and 5 are lit. It differs from 20 only at index 0, and
			' because it is odd it keeps whatever back colour PORT_21(0) already had, so going
			' from 20 to 21 leaves the colour that 20 set.
			Case "21"
				LED_ON_PORT_21(0).Visible = True
				LED_OFF_PORT_21(0).Visible = False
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
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
			' 22 is 0010 0010, so indices 1 and 5 are lit, while index 0 goes dark and PORT_21(0)
			' gets the even-value colour again.
			Case "22"
				LED_OFF_PORT_21(0).Visible = True
				' This is the same colour as in case 20; every even case writes this one value, so
				' the colour alone does not tell which even value was shown last.
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC080)
				LED_ON_PORT_21(0).Visible = False
				' Index 1 is lit here, so its ON box is shown first; it stays dark in 20 and 21
				' and in every value whose low digit lacks bit 1, such as 24 and 25.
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
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
			' 23 is 0010 0011, so indices 0, 1 and 5 are lit and indices 2 and 3 stay dark.
			Case "23"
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
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
			' 24 is 0010 0100, so indices 2 and 5 are lit and indices 0, 1 and 3 are dark.
			Case "24"
				LED_OFF_PORT_21(0).Visible = True
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC080)
				LED_ON_PORT_21(0).Visible = False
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
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
			' 25 is 0010 0101, so indices 0, 2 and 5 are lit.
			Case "25"
				' As in every odd case, index 0 is switched on without touching PORT_21(0).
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
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
			' 26 is 0010 0110, so indices 1, 2 and 5 are lit.
			Case "26"
				LED_OFF_PORT_21(0).Visible = True
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC080)
				LED_ON_PORT_21(0).Visible = False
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
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
			' 27 is 0010 0111, so indices 0, 1, 2 and 5 are lit, and index 3 is the only low index
			' left dark.
			Case "27"
				LED_ON_PORT_21(0).Visible = True
				LED_OFF_PORT_21(0).Visible = False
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
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
			' 28 is 0010 1000, the first value in the range to light index 3; indices 0 to 2 all
			' go dark again, so stepping from 27 to 28 switches three lamps off and one on.
			Case "28"
				LED_OFF_PORT_21(0).Visible = True
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC080)
				LED_ON_PORT_21(0).Visible = False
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
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
			' 29 is 0010 1001, so indices 0, 3 and 5 are lit.
			Case "29"
				LED_ON_PORT_21(0).Visible = True
				LED_OFF_PORT_21(0).Visible = False
				LED_OFF_PORT_21(1).Visible = True
				LED_ON_PORT_21(1).Visible = False
				LED_OFF_PORT_21(2).Visible = True
				LED_ON_PORT_21(2).Visible = False
				' Index 3 carries bit 3, lit for 28 to 2F and dark for 20 to 27, so across the
				' ascending range it changes only once.
				LED_ON_PORT_21(3).Visible = True
				LED_OFF_PORT_21(3).Visible = False
				LED_OFF_PORT_21(4).Visible = True
				LED_ON_PORT_21(4).Visible = False
				LED_ON_PORT_21(5).Visible = True
				LED_OFF_PORT_21(5).Visible = False
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
			' Hex letters must be uppercase to match. 2A is 0010 1010, lighting indices 1, 3 and
			' 5.
			Case "2A"
				LED_OFF_PORT_21(0).Visible = True
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC080)
				LED_ON_PORT_21(0).Visible = False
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
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
			' 2B is 0010 1011, so indices 0, 1, 3 and 5 are lit.
			Case "2B"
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
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
			' 2C is 0010 1100, so indices 2, 3 and 5 are lit.
			Case "2C"
				LED_OFF_PORT_21(0).Visible = True
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC080)
				LED_ON_PORT_21(0).Visible = False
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
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
			' 2D is 0010 1101, so indices 0, 2, 3 and 5 are lit.
			Case "2D"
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
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
			' 2E is 0010 1110, so indices 1, 2, 3 and 5 are lit; it is the last even value, and so
			' the last case that writes PORT_21(0).
			Case "2E"
				LED_OFF_PORT_21(0).Visible = True
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC080)
				LED_ON_PORT_21(0).Visible = False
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
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
			' 2F is 0010 1111, so indices 0 to 3 and 5 are lit, the most any value in this range
			' lights.
			Case "2F"
				' Because index 0 is lit, this case leaves PORT_21(0) with whatever colour it last
				' received, for example the one set by 2E if that value was shown just before.
				LED_ON_PORT_21(0).Visible = True
				LED_OFF_PORT_21(0).Visible = False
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
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
		End Select
	End Sub
End Class
