' Turns one hexadecimal digit held in Port22 into a row of eight lamps. Each lamp is a pair of
' pictures that share an index in LED_ON_PORT_22 and LED_OFF_PORT_22. Port22 is matched against
' the sixteen string labels "0" to "9" and "A" to "F". Each case writes all sixteen pictures with
' a fixed, hand-written pattern; nothing computes bits while running. The method only reads
' Port22, so the caller must set it before calling. A value that matches no label, such as a
' two-character string like "10", finds no Case Else and leaves the lamps exactly as an earlier
' call left them.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Shows the digit in Port22 as four bits on lamps 0 to 3, and keeps lamps 4 to 7 dark whatever
	''' the digit is. This needs entries 0 to 7 in both picture arrays.
	''' </summary>
	Public Sub Read_PortB_22_0_F()
		'enciende los leds
		
		Select Case Port22
			' In every pair, the picture being shown is made visible before the other is hidden,
			' so the lamp is never blank between the two steps. Keep this order when editing any
			' case.
			Case "0"
				' Digit 0 has no bits set, so each of the eight pairs ends with its off picture
				' showing and the whole row is dark.
				LED_OFF_PORT_22.Item(0).Visible = True
				LED_ON_PORT_22.Item(0).Visible = False
				LED_OFF_PORT_22.Item(1).Visible = True
				LED_ON_PORT_22.Item(1).Visible = False
				LED_OFF_PORT_22.Item(2).Visible = True
				LED_ON_PORT_22.Item(2).Visible = False
				LED_OFF_PORT_22.Item(3).Visible = True
				LED_ON_PORT_22.Item(3).Visible = False
				' Lamps 4 to 7 are set dark here and in every other case, because one digit
				' carries only bits 0 to 3. No value of Port22 can light them.
				LED_OFF_PORT_22.Item(4).Visible = True
				LED_ON_PORT_22.Item(4).Visible = False
				LED_OFF_PORT_22.Item(5).Visible = True
				LED_ON_PORT_22.Item(5).Visible = False
				LED_OFF_PORT_22.Item(6).Visible = True
				LED_ON_PORT_22.Item(6).Visible = False
				LED_OFF_PORT_22.Item(7).Visible = True
				LED_ON_PORT_22.Item(7).Visible = False
			' 1 is binary 0001, so only lamp 0 is lit.
			Case "1"
				' A lit lamp reverses the pair order: its on picture is shown first and its off
				' picture hidden second. Scanning each case for lines that start with LED_ON shows
				' which lamps that digit lights.
				LED_ON_PORT_22.Item(0).Visible = True
				LED_OFF_PORT_22.Item(0).Visible = False
				LED_OFF_PORT_22.Item(1).Visible = True
				LED_ON_PORT_22.Item(1).Visible = False
				LED_OFF_PORT_22.Item(2).Visible = True
				LED_ON_PORT_22.Item(2).Visible = False
				LED_OFF_PORT_22.Item(3).Visible = True
				LED_ON_PORT_22.Item(3).Visible = False
				LED_OFF_PORT_22.Item(4).Visible = True
				LED_ON_PORT_22.Item(4).Visible = False
				LED_OFF_PORT_22.Item(5).Visible = True
				LED_ON_PORT_22.Item(5).Visible = False
				LED_OFF_PORT_22.Item(6).Visible = True
				LED_ON_PORT_22.Item(6).Visible = False
				LED_OFF_PORT_22.Item(7).Visible = True
				LED_ON_PORT_22.Item(7).Visible = False
			' 2 is binary 0010, so only lamp 1 is lit, not lamp 2.
			Case "2"
				LED_OFF_PORT_22.Item(0).Visible = True
				LED_ON_PORT_22.Item(0).Visible = False
				' The array index equals the bit's position, so lamp n stands for the value 2 to
				' the power n: lamp 1 here is worth 2, lamp 2 is worth 4 and lamp 3 is worth 8.
				LED_ON_PORT_22.Item(1).Visible = True
				LED_OFF_PORT_22.Item(1).Visible = False
				LED_OFF_PORT_22.Item(2).Visible = True
				LED_ON_PORT_22.Item(2).Visible = False
				LED_OFF_PORT_22.Item(3).Visible = True
				LED_ON_PORT_22.Item(3).Visible = False
				LED_OFF_PORT_22.Item(4).Visible = True
				LED_ON_PORT_22.Item(4).Visible = False
				LED_OFF_PORT_22.Item(5).Visible = True
				LED_ON_PORT_22.Item(5).Visible = False
				LED_OFF_PORT_22.Item(6).Visible = True
				LED_ON_PORT_22.Item(6).Visible = False
				LED_OFF_PORT_22.Item(7).Visible = True
				LED_ON_PORT_22.Item(7).Visible = False
			' 3 is binary 0011, that is 1 plus 2, so lamps 0 and 1 are lit and lamps 2 and 3 stay
			' dark.
			Case "3"
				LED_ON_PORT_22.Item(0).Visible = True
				LED_OFF_PORT_22.Item(0).Visible = False
				LED_ON_PORT_22.Item(1).Visible = True
				LED_OFF_PORT_22.Item(1).Visible = False
				LED_OFF_PORT_22.Item(2).Visible = True
				LED_ON_PORT_22.Item(2).Visible = False
				LED_OFF_PORT_22.Item(3).Visible = True
				LED_ON_PORT_22.Item(3).Visible = False
				LED_OFF_PORT_22.Item(4).Visible = True
				LED_ON_PORT_22.Item(4).Visible = False
				LED_OFF_PORT_22.Item(5).Visible = True
				LED_ON_PORT_22.Item(5).Visible = False
				LED_OFF_PORT_22.Item(6).Visible = True
				LED_ON_PORT_22.Item(6).Visible = False
				LED_OFF_PORT_22.Item(7).Visible = True
				LED_ON_PORT_22.Item(7).Visible = False
			' 4 is binary 0100, so only lamp 2 is lit. Digits 4 to 7 repeat the lamp 0 and 1
			' patterns of digits 0 to 3, each with lamp 2 added, which gives a quick check when
			' editing these cases.
			Case "4"
				LED_OFF_PORT_22.Item(0).Visible = True
				LED_ON_PORT_22.Item(0).Visible = False
				LED_OFF_PORT_22.Item(1).Visible = True
				LED_ON_PORT_22.Item(1).Visible = False
				LED_ON_PORT_22.Item(2).Visible = True
				LED_OFF_PORT_22.Item(2).Visible = False
				LED_OFF_PORT_22.Item(3).Visible = True
				LED_ON_PORT_22.Item(3).Visible = False
				LED_OFF_PORT_22.Item(4).Visible = True
				LED_ON_PORT_22.Item(4).Visible = False
				LED_OFF_PORT_22.Item(5).Visible = True
				LED_ON_PORT_22.Item(5).Visible = False
				LED_OFF_PORT_22.Item(6).Visible = True
				LED_ON_PORT_22.Item(6).Visible = False
				LED_OFF_PORT_22.Item(7).Visible = True
				LED_ON_PORT_22.Item(7).Visible = False
			' 5 is binary 0101, that is 4 plus 1, so lamps 0 and 2 are lit and lamps 1 and 3 stay
			' dark.
			Case "5"
				LED_ON_PORT_22.Item(0).Visible = True
				LED_OFF_PORT_22.Item(0).Visible = False
				LED_OFF_PORT_22.Item(1).Visible = True
				LED_ON_PORT_22.Item(1).Visible = False
				LED_ON_PORT_22.Item(2).Visible = True
				LED_OFF_PORT_22.Item(2).Visible = False
				LED_OFF_PORT_22.Item(3).Visible = True
				LED_ON_PORT_22.Item(3).Visible = False
				LED_OFF_PORT_22.Item(4).Visible = True
				LED_ON_PORT_22.Item(4).Visible = False
				LED_OFF_PORT_22.Item(5).Visible = True
				LED_ON_PORT_22.Item(5).Visible = False
				LED_OFF_PORT_22.Item(6).Visible = True
				LED_ON_PORT_22.Item(6).Visible = False
				LED_OFF_PORT_22.Item(7).Visible = True
				LED_ON_PORT_22.Item(7).Visible = False
			' 6 is binary 0110, so lamps 1 and 2 are lit while lamps 0 and 3 stay dark.
			Case "6"
				LED_OFF_PORT_22.Item(0).Visible = True
				LED_ON_PORT_22.Item(0).Visible = False
				LED_ON_PORT_22.Item(1).Visible = True
				LED_OFF_PORT_22.Item(1).Visible = False
				LED_ON_PORT_22.Item(2).Visible = True
				LED_OFF_PORT_22.Item(2).Visible = False
				LED_OFF_PORT_22.Item(3).Visible = True
				LED_ON_PORT_22.Item(3).Visible = False
				LED_OFF_PORT_22.Item(4).Visible = True
				LED_ON_PORT_22.Item(4).Visible = False
				LED_OFF_PORT_22.Item(5).Visible = True
				LED_ON_PORT_22.Item(5).Visible = False
				LED_OFF_PORT_22.Item(6).Visible = True
				LED_ON_PORT_22.Item(6).Visible = False
				LED_OFF_PORT_22.Item(7).Visible = True
				LED_ON_PORT_22.Item(7).Visible = False
			' 7 is binary 0111, the largest digit below 8, so lamps 0 to 2 are lit and lamp 3 is
			' still dark.
			Case "7"
				LED_ON_PORT_22.Item(0).Visible = True
				LED_OFF_PORT_22.Item(0).Visible = False
				LED_ON_PORT_22.Item(1).Visible = True
				LED_OFF_PORT_22.Item(1).Visible = False
				LED_ON_PORT_22.Item(2).Visible = True
				LED_OFF_PORT_22.Item(2).Visible = False
				LED_OFF_PORT_22.Item(3).Visible = True
				LED_ON_PORT_22.Item(3).Visible = False
				LED_OFF_PORT_22.Item(4).Visible = True
				LED_ON_PORT_22.Item(4).Visible = False
				LED_OFF_PORT_22.Item(5).Visible = True
				LED_ON_PORT_22.Item(5).Visible = False
				LED_OFF_PORT_22.Item(6).Visible = True
				LED_ON_PORT_22.Item(6).Visible = False
				LED_OFF_PORT_22.Item(7).Visible = True
				LED_ON_PORT_22.Item(7).Visible = False
			' 8 is binary 1000, so only lamp 3, the highest of the four, is lit.
			Case "8"
				LED_OFF_PORT_22.Item(0).Visible = True
				LED_ON_PORT_22.Item(0).Visible = False
				LED_OFF_PORT_22.Item(1).Visible = True
				LED_ON_PORT_22.Item(1).Visible = False
				LED_OFF_PORT_22.Item(2).Visible = True
				LED_ON_PORT_22.Item(2).Visible = False
				LED_ON_PORT_22.Item(3).Visible = True
				LED_OFF_PORT_22.Item(3).Visible = False
				LED_OFF_PORT_22.Item(4).Visible = True
				LED_ON_PORT_22.Item(4).Visible = False
				LED_OFF_PORT_22.Item(5).Visible = True
				LED_ON_PORT_22.Item(5).Visible = False
				LED_OFF_PORT_22.Item(6).Visible = True
				LED_ON_PORT_22.Item(6).Visible = False
				LED_OFF_PORT_22.Item(7).Visible = True
				LED_ON_PORT_22.Item(7).Visible = False
			' 9 is binary 1001, that is 8 plus 1, so lamps 0 and 3 are lit and the two middle
			' lamps are dark.
			Case "9"
				LED_ON_PORT_22.Item(0).Visible = True
				LED_OFF_PORT_22.Item(0).Visible = False
				LED_OFF_PORT_22.Item(1).Visible = True
				LED_ON_PORT_22.Item(1).Visible = False
				LED_OFF_PORT_22.Item(2).Visible = True
				LED_ON_PORT_22.Item(2).Visible = False
				LED_ON_PORT_22.Item(3).Visible = True
				LED_OFF_PORT_22.Item(3).Visible = False
				LED_OFF_PORT_22.Item(4).Visible = True
				LED_ON_PORT_22.Item(4).Visible = False
				LED_OFF_PORT_22.Item(5).Visible = True
				LED_ON_PORT_22.Item(5).Visible = False
				LED_OFF_PORT_22.Item(6).Visible = True
				LED_ON_PORT_22.Item(6).Visible = False
				LED_OFF_PORT_22.Item(7).Visible = True
				LED_ON_PORT_22.Item(7).Visible = False
			' A is 10, binary 1010, so lamps 1 and 3 are lit.
			Case "A"
				' Digits 8 to F repeat the lamp 0 to 2 patterns of digits 0 to 7, each with lamp 3
				' added. A is 2 plus 8, so this case matches case "2" except for lamp 3.
				LED_OFF_PORT_22.Item(0).Visible = True
				LED_ON_PORT_22.Item(0).Visible = False
				LED_ON_PORT_22.Item(1).Visible = True
				LED_OFF_PORT_22.Item(1).Visible = False
				LED_OFF_PORT_22.Item(2).Visible = True
				LED_ON_PORT_22.Item(2).Visible = False
				LED_ON_PORT_22.Item(3).Visible = True
				LED_OFF_PORT_22.Item(3).Visible = False
				LED_OFF_PORT_22.Item(4).Visible = True
				LED_ON_PORT_22.Item(4).Visible = False
				LED_OFF_PORT_22.Item(5).Visible = True
				LED_ON_PORT_22.Item(5).Visible = False
				LED_OFF_PORT_22.Item(6).Visible = True
				LED_ON_PORT_22.Item(6).Visible = False
				LED_OFF_PORT_22.Item(7).Visible = True
				LED_ON_PORT_22.Item(7).Visible = False
			' B is 11, binary 1011, so lamps 0, 1 and 3 are lit and lamp 2 is dark.
			Case "B"
				LED_ON_PORT_22.Item(0).Visible = True
				LED_OFF_PORT_22.Item(0).Visible = False
				LED_ON_PORT_22.Item(1).Visible = True
				LED_OFF_PORT_22.Item(1).Visible = False
				LED_OFF_PORT_22.Item(2).Visible = True
				LED_ON_PORT_22.Item(2).Visible = False
				LED_ON_PORT_22.Item(3).Visible = True
				LED_OFF_PORT_22.Item(3).Visible = False
				LED_OFF_PORT_22.Item(4).Visible = True
				LED_ON_PORT_22.Item(4).Visible = False
				LED_OFF_PORT_22.Item(5).Visible = True
				LED_ON_PORT_22.Item(5).Visible = False
				LED_OFF_PORT_22.Item(6).Visible = True
				LED_ON_PORT_22.Item(6).Visible = False
				LED_OFF_PORT_22.Item(7).Visible = True
				LED_ON_PORT_22.Item(7).Visible = False
			' C is 12, binary 1100, that is 8 plus 4, so lamps 2 and 3 are lit and lamps 0 and 1
			' are dark. Every letter case lights lamp 3, because A to F stand for 10 to 15 and
			' each of those includes the 8 bit.
			Case "C"
				LED_OFF_PORT_22.Item(0).Visible = True
				LED_ON_PORT_22.Item(0).Visible = False
				LED_OFF_PORT_22.Item(1).Visible = True
				LED_ON_PORT_22.Item(1).Visible = False
				LED_ON_PORT_22.Item(2).Visible = True
				LED_OFF_PORT_22.Item(2).Visible = False
				LED_ON_PORT_22.Item(3).Visible = True
				LED_OFF_PORT_22.Item(3).Visible = False
				LED_OFF_PORT_22.Item(4).Visible = True
				LED_ON_PORT_22.Item(4).Visible = False
				LED_OFF_PORT_22.Item(5).Visible = True
				LED_ON_PORT_22.Item(5).Visible = False
				LED_OFF_PORT_22.Item(6).Visible = True
				LED_ON_PORT_22.Item(6).Visible = False
				LED_OFF_PORT_22.Item(7).Visible = True
				LED_ON_PORT_22.Item(7).Visible = False
			' D is 13, binary 1101, that is 8 plus 4 plus 1, so lamps 0, 2 and 3 are lit and only
			' lamp 1 is dark.
			Case "D"
				LED_ON_PORT_22.Item(0).Visible = True
				LED_OFF_PORT_22.Item(0).Visible = False
				LED_OFF_PORT_22.Item(1).Visible = True
				LED_ON_PORT_22.Item(1).Visible = False
				LED_ON_PORT_22.Item(2).Visible = True
				LED_OFF_PORT_22.Item(2).Visible = False
				LED_ON_PORT_22.Item(3).Visible = True
				LED_OFF_PORT_22.Item(3).Visible = False
				LED_OFF_PORT_22.Item(4).Visible = True
				LED_ON_PORT_22.Item(4).Visible = False
				LED_OFF_PORT_22.Item(5).Visible = True
				LED_ON_PORT_22.Item(5).Visible = False
				LED_OFF_PORT_22.Item(6).Visible = True
				LED_ON_PORT_22.Item(6).Visible = False
				LED_OFF_PORT_22.Item(7).Visible = True
				LED_ON_PORT_22.Item(7).Visible = False
			' E is 14, binary 1110, so lamps 1 to 3 are lit and lamp 0 is dark. It differs from F
			' only in lamp 0, just as each even digit differs from the next odd digit only in that
			' lamp.
			Case "E"
				LED_OFF_PORT_22.Item(0).Visible = True
				LED_ON_PORT_22.Item(0).Visible = False
				LED_ON_PORT_22.Item(1).Visible = True
				LED_OFF_PORT_22.Item(1).Visible = False
				LED_ON_PORT_22.Item(2).Visible = True
				LED_OFF_PORT_22.Item(2).Visible = False
				LED_ON_PORT_22.Item(3).Visible = True
				LED_OFF_PORT_22.Item(3).Visible = False
				LED_OFF_PORT_22.Item(4).Visible = True
				LED_ON_PORT_22.Item(4).Visible = False
				LED_OFF_PORT_22.Item(5).Visible = True
				LED_ON_PORT_22.Item(5).Visible = False
				LED_OFF_PORT_22.Item(6).Visible = True
				LED_ON_PORT_22.Item(6).Visible = False
				LED_OFF_PORT_22.Item(7).Visible = True
				LED_ON_PORT_22.Item(7).Visible = False
			' F is 15, binary 1111, so lamps 0 to 3 are all lit. Lamps 4 to 7 still stay dark, as
			' in every other case.
			Case "F"
				LED_ON_PORT_22.Item(0).Visible = True
				LED_OFF_PORT_22.Item(0).Visible = False
				LED_ON_PORT_22.Item(1).Visible = True
				LED_OFF_PORT_22.Item(1).Visible = False
				LED_ON_PORT_22.Item(2).Visible = True
				LED_OFF_PORT_22.Item(2).Visible = False
				LED_ON_PORT_22.Item(3).Visible = True
				LED_OFF_PORT_22.Item(3).Visible = False
				LED_OFF_PORT_22.Item(4).Visible = True
				LED_ON_PORT_22.Item(4).Visible = False
				LED_OFF_PORT_22.Item(5).Visible = True
				LED_ON_PORT_22.Item(5).Visible = False
				LED_OFF_PORT_22.Item(6).Visible = True
				LED_ON_PORT_22.Item(6).Visible = False
				LED_OFF_PORT_22.Item(7).Visible = True
				LED_ON_PORT_22.Item(7).Visible = False
		End Select
		
	End Sub
End Class
