' Turns the two-character hex text held in the form's Port21 value into the on/off state of the
' eight lamp pairs for port 21, for the sixteen values 30 to 3F only. One Select Case picks a
' branch, and each branch writes the Visible property of both lamps in all eight pairs. So after a
' match, the lamps depend only on the current value and not on what was shown before. Port21 must
' hold the new text before the method runs, and both lamp arrays must have elements 0 to 7. The
' background of PORT_21(0) is the one piece of state that not every branch rewrites.
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Shows the byte held in Port21 on the eight lamp pairs of port 21. Index i of LED_ON_PORT_21
	''' and LED_OFF_PORT_21 stands for bit i, with 0 as the least significant bit. When any listed
	''' case has run, exactly one lamp of each pair is visible: the on lamp where the bit is 1 and
	''' the off lamp where it is 0.
	''' </summary>
	Sub Read_PortA_21_30_3F()
		
		' The match is on exact text, and there is no Case Else. Nothing, an empty string, a
		' different spelling or any value outside 30 to 3F matches no case and leaves every lamp
		' as it was.
		Select Case Port21
			
			
			' The high hex digit 3 is binary 0011. So in every case bits 4 and 5 are lit and bits
			' 6 and 7 are dark, and only bits 0 to 3 follow the low digit. For "30" (0011 0000),
			' only lamps 4 and 5 are on.
			Case "30"
				
				' Bit 0 is clear in "30", so lamp 0 shows off. Every branch with an even low digit
				' (30, 32, and so on up to 3E) also sets the background of PORT_21(0). Odd
				' branches leave it untouched, so after an odd value its colour is whatever the
				' last even value set.
				LED_OFF_PORT_21(0).Visible = True
				' FromOle reads the integer with red in the lowest byte, so &HFFC0C0 gives red C0,
				' green C0 and blue FF, and every even branch uses this same colour.
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_21(0).Visible = False
				LED_OFF_PORT_21(1).Visible = True
				LED_ON_PORT_21(1).Visible = False
				LED_OFF_PORT_21(2).Visible = True
				LED_ON_PORT_21(2).Visible = False
				LED_OFF_PORT_21(3).Visible = True
				LED_ON_PORT_21(3).Visible = False
				' Lamps 4 and 5 come from the fixed high digit 3, so every branch writes them the
				' same way.
				LED_ON_PORT_21(4).Visible = True
				LED_OFF_PORT_21(4).Visible = False
				LED_ON_PORT_21(5).Visible = True
				LED_OFF_PORT_21(5).Visible = False
				' Likewise every branch turns lamps 6 and 7 off, and no value handled here can
				' light them.
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
				
			' "31" is 0011 0001. It differs from "30" only in bit 0, so lamp 0 turns on and lamps
			' 1 to 3 stay off.
			Case "31"
				
				' Odd branches start with the on lamp of pair 0 and never touch PORT_21(0), unlike
				' the even branches.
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
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
				
			' "32" is 0011 0010. Bit 1 is set, so lamp 1 is on while lamps 0, 2 and 3 are off.
			Case "32"
				
				LED_OFF_PORT_21(0).Visible = True
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_21(0).Visible = False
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
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
				
			' "33" is 0011 0011, which lights lamps 0 and 1 of the low digit and leaves lamps 2
			' and 3 off.
			Case "33"
				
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
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
				
			' "34" is 0011 0100. Only bit 2 of the low digit is set, so of lamps 0 to 3 only lamp
			' 2 turns on.
			Case "34"
				
				LED_OFF_PORT_21(0).Visible = True
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_21(0).Visible = False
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
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
				
			' "35" is 0011 0101, so lamps 0, 2, 4 and 5 turn on and lamps 1, 3, 6 and 7 turn off.
			Case "35"
				
				' Because "35" is odd, it leaves the PORT_21(0) background as the last even value
				' set it.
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
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
				
			' "36" is 0011 0110, so lamps 1 and 2 turn on and lamps 0 and 3 turn off.
			Case "36"
				
				LED_OFF_PORT_21(0).Visible = True
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_21(0).Visible = False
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
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
				
			' "37" is 0011 0111, so lamps 0, 1 and 2 turn on and lamp 3 stays off.
			Case "37"
				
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
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
				
			' "38" is 0011 1000. Bit 3 is the only low-digit bit set, so lamp 3 is the only one of
			' lamps 0 to 3 that lights.
			Case "38"
				
				LED_OFF_PORT_21(0).Visible = True
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_21(0).Visible = False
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
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
				
			' "39" is 0011 1001, so lamps 0 and 3 turn on and lamps 1 and 2 turn off.
			Case "39"
				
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
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
				
			' "3A" is 0011 1010, so lamps 1, 3, 4 and 5 turn on and lamps 0, 2, 6 and 7 turn off.
			Case "3A"
				
				' "3A" takes the same even path as the other even values, setting the PORT_21(0)
				' background before it hides the on lamp of pair 0.
				LED_OFF_PORT_21(0).Visible = True
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_21(0).Visible = False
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
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
				
			' "3B" is 0011 1011, so lamps 0, 1 and 3 turn on and lamp 2 turns off.
			Case "3B"
				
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
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
				
			' "3C" is 0011 1100, so lamps 2 and 3 turn on and lamps 0 and 1 turn off.
			Case "3C"
				
				LED_OFF_PORT_21(0).Visible = True
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_21(0).Visible = False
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
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
				
			' "3D" is 0011 1101, so lamps 0, 2 and 3 turn on and lamp 1 turns off.
			Case "3D"
				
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
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
				
			' "3E" is 0011 1110, the last even value, so it sets the PORT_21(0) background again.
			' Lamps 1, 2 and 3 turn on, and lamp 0 is the only low-digit lamp left off.
			Case "3E"
				
				LED_OFF_PORT_21(0).Visible = True
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_21(0).Visible = False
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
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
				
			' "3F" is 0011 1111, the highest value handled here. Lamps 0 to 5 turn on and lamps 6
			' and 7 stay off.
			Case "3F"
				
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
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
				
		End Select
		
	End Sub
End Class
