' Drives a row of eight lamp indicators from a port value held as two-character hexadecimal text,
' covering the values 30 through 3F. Each lamp index 0 to 7 is a pair of controls, one from
' LED_ON_PORT_22 and one from LED_OFF_PORT_22, and exactly one control of each pair is left
' visible. The caller sets the shared field Port22 and then calls Read_PortB_22_30_3F. The routine
' only reads that field and changes control visibility. Lamp index i follows bit i of the value,
' so index 0 is the least significant bit.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Sets the lamps from a fixed table rather than by computing bits, so each of the sixteen
	''' cases spells out all eight pairs, and a change to how lamps are shown must be repeated in
	''' every case. A value outside 30 to 3F matches no case, so every lamp keeps whatever state it
	''' had before the call.
	''' </summary>
	Sub Read_PortB_22_30_3F()
		
		' Port22 is matched as text against literal hex strings, and the letter cases are written
		' in uppercase. Under a binary string comparison, input such as "3a" or "3A " does not
		' match "3A" and falls through unchanged.
		Select Case Port22
			' 30 is binary 00110000, so only bits 4 and 5 are set and only lamps 4 and 5 show
			' their on image. Within each pair, the image being shown is made visible before the
			' other is hidden. Between the two statements both images are visible, but the lamp is
			' never left with neither.
			Case "30" '00110000
				LED_OFF_PORT_22(0).Visible = True
				LED_ON_PORT_22(0).Visible = False
				
				LED_OFF_PORT_22(1).Visible = True
				LED_ON_PORT_22(1).Visible = False
				
				LED_OFF_PORT_22(2).Visible = True
				LED_ON_PORT_22(2).Visible = False
				
				LED_OFF_PORT_22(3).Visible = True
				LED_ON_PORT_22(3).Visible = False
				
				' Lamps 4 and 5 are on in every case of this routine because the high digit is
				' always 3, binary 0011, which sets bits 4 and 5.
				LED_ON_PORT_22(4).Visible = True
				LED_OFF_PORT_22(4).Visible = False
				
				LED_ON_PORT_22(5).Visible = True
				LED_OFF_PORT_22(5).Visible = False
				
				' Lamps 6 and 7 stay off throughout this range because bits 6 and 7 are clear in
				' every value from 30 to 3F.
				LED_OFF_PORT_22(6).Visible = True
				LED_ON_PORT_22(6).Visible = False
				
				LED_OFF_PORT_22(7).Visible = True
				LED_ON_PORT_22(7).Visible = False
				
			' 31 adds bit 0 to 30, so lamp 0 turns on while the other seven pairs are set exactly
			' as in case 30.
			Case "31" '00110001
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
				
				LED_ON_PORT_22(5).Visible = True
				LED_OFF_PORT_22(5).Visible = False
				
				LED_OFF_PORT_22(6).Visible = True
				LED_ON_PORT_22(6).Visible = False
				
				LED_OFF_PORT_22(7).Visible = True
				LED_ON_PORT_22(7).Visible = False
				
			' 32 has only bit 1 set in its low digit, so lamp 1 is on and lamp 0 is off.
			Case "32" '00110010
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
				
				LED_ON_PORT_22(5).Visible = True
				LED_OFF_PORT_22(5).Visible = False
				
				LED_OFF_PORT_22(6).Visible = True
				LED_ON_PORT_22(6).Visible = False
				
				LED_OFF_PORT_22(7).Visible = True
				LED_ON_PORT_22(7).Visible = False
				
			' 33 has low digit 0011, which turns on both lamp 0 and lamp 1.
			Case "33" '00110011
				LED_ON_PORT_22(0).Visible = True
				LED_OFF_PORT_22(0).Visible = False
				
				LED_ON_PORT_22(1).Visible = True
				LED_OFF_PORT_22(1).Visible = False
				
				LED_OFF_PORT_22(2).Visible = True
				LED_ON_PORT_22(2).Visible = False
				
				LED_OFF_PORT_22(3).Visible = True
				LED_ON_PORT_22(3).Visible = False
				
				LED_ON_PORT_22(4).Visible = True
				LED_OFF_PORT_22(4).Visible = False
				
				LED_ON_PORT_22(5).Visible = True
				LED_OFF_PORT_22(5).Visible = False
				
				LED_OFF_PORT_22(6).Visible = True
				LED_ON_PORT_22(6).Visible = False
				
				LED_OFF_PORT_22(7).Visible = True
				LED_ON_PORT_22(7).Visible = False
				
			' 34 sets bit 2 of the low digit, so lamp 2 lights along with lamps 4 and 5 while
			' lamps 0 and 1 are off.
			Case "34" '00110100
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
				
				LED_ON_PORT_22(5).Visible = True
				LED_OFF_PORT_22(5).Visible = False
				
				LED_OFF_PORT_22(6).Visible = True
				LED_ON_PORT_22(6).Visible = False
				
				LED_OFF_PORT_22(7).Visible = True
				LED_ON_PORT_22(7).Visible = False
				
			' Worked example: hex 35 is 3 × 16 + 5 = 53. Its low digit is 5, binary 0101, so lamps
			' 0 and 2 are on and lamps 1 and 3 are off.
			Case "35" '00110101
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
				
				LED_ON_PORT_22(5).Visible = True
				LED_OFF_PORT_22(5).Visible = False
				
				LED_OFF_PORT_22(6).Visible = True
				LED_ON_PORT_22(6).Visible = False
				
				LED_OFF_PORT_22(7).Visible = True
				LED_ON_PORT_22(7).Visible = False
				
			' 36 has low digit 0110, so lamps 1 and 2 are on and lamp 0 is off.
			Case "36" '00110110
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
				
				LED_ON_PORT_22(5).Visible = True
				LED_OFF_PORT_22(5).Visible = False
				
				LED_OFF_PORT_22(6).Visible = True
				LED_ON_PORT_22(6).Visible = False
				
				LED_OFF_PORT_22(7).Visible = True
				LED_ON_PORT_22(7).Visible = False
				
			Case "37" '00110111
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
				
				LED_ON_PORT_22(5).Visible = True
				LED_OFF_PORT_22(5).Visible = False
				
				LED_OFF_PORT_22(6).Visible = True
				LED_ON_PORT_22(6).Visible = False
				
				LED_OFF_PORT_22(7).Visible = True
				LED_ON_PORT_22(7).Visible = False
				
			' 38 is the first case with bit 3 set. Lamp 3 is on only for the cases 38 through 3F.
			Case "38" '00111000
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
				
				LED_ON_PORT_22(5).Visible = True
				LED_OFF_PORT_22(5).Visible = False
				
				LED_OFF_PORT_22(6).Visible = True
				LED_ON_PORT_22(6).Visible = False
				
				LED_OFF_PORT_22(7).Visible = True
				LED_ON_PORT_22(7).Visible = False
				
			Case "39" '00111001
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
				
				LED_ON_PORT_22(5).Visible = True
				LED_OFF_PORT_22(5).Visible = False
				
				LED_OFF_PORT_22(6).Visible = True
				LED_ON_PORT_22(6).Visible = False
				
				LED_OFF_PORT_22(7).Visible = True
				LED_ON_PORT_22(7).Visible = False
				
			' From here on the low digit is written as a letter. 3A is 00111010, which lights
			' lamps 1 and 3 and leaves lamps 0 and 2 off.
			Case "3A" '00111010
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
				
				LED_ON_PORT_22(5).Visible = True
				LED_OFF_PORT_22(5).Visible = False
				
				LED_OFF_PORT_22(6).Visible = True
				LED_ON_PORT_22(6).Visible = False
				
				LED_OFF_PORT_22(7).Visible = True
				LED_ON_PORT_22(7).Visible = False
				
			' 3B is 3A plus bit 0, so lamp 0 joins lamps 1 and 3.
			Case "3B" '00111011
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
				
				LED_ON_PORT_22(5).Visible = True
				LED_OFF_PORT_22(5).Visible = False
				
				LED_OFF_PORT_22(6).Visible = True
				LED_ON_PORT_22(6).Visible = False
				
				LED_OFF_PORT_22(7).Visible = True
				LED_ON_PORT_22(7).Visible = False
				
			' 3C has low digit 1100, so lamps 2 and 3 are on and lamps 0 and 1 are off.
			Case "3C" '00111100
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
				
				LED_ON_PORT_22(5).Visible = True
				LED_OFF_PORT_22(5).Visible = False
				
				LED_OFF_PORT_22(6).Visible = True
				LED_ON_PORT_22(6).Visible = False
				
				LED_OFF_PORT_22(7).Visible = True
				LED_ON_PORT_22(7).Visible = False
				
			' 3D has low digit 1101, which lights lamps 0, 2 and 3.
			Case "3D" '00111101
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
				
				LED_ON_PORT_22(5).Visible = True
				LED_OFF_PORT_22(5).Visible = False
				
				LED_OFF_PORT_22(6).Visible = True
				LED_ON_PORT_22(6).Visible = False
				
				LED_OFF_PORT_22(7).Visible = True
				LED_ON_PORT_22(7).Visible = False
				
			' 3E has low digit 1110, which lights lamps 1 through 3 and leaves only lamp 0 off
			' among the low four.
			Case "3E" '00111110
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
				
				LED_ON_PORT_22(5).Visible = True
				LED_OFF_PORT_22(5).Visible = False
				
				LED_OFF_PORT_22(6).Visible = True
				LED_ON_PORT_22(6).Visible = False
				
				LED_OFF_PORT_22(7).Visible = True
				LED_ON_PORT_22(7).Visible = False
				
			' 3F sets all six low bits, so lamps 0 through 5 are on and only lamps 6 and 7 stay
			' off. It is the highest value this routine handles.
			Case "3F" '00111111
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
				
				LED_ON_PORT_22(5).Visible = True
				LED_OFF_PORT_22(5).Visible = False
				
				LED_OFF_PORT_22(6).Visible = True
				LED_ON_PORT_22(6).Visible = False
				
				LED_OFF_PORT_22(7).Visible = True
				LED_ON_PORT_22(7).Visible = False
				
		End Select
		
	End Sub
	
End Class
