' Drives the eight lamp pairs for port 22 as a binary display of Port22, handling only the sixteen
' texts B0 through BF. Each index i from 0 to 7 has an on picture in LED_ON_PORT_22 and an off
' picture in LED_OFF_PORT_22. Exactly one picture of each pair is left visible, so the pair shows
' bit i of the byte, with index 0 as the least significant bit. The high character is always B
' (1011), so only indexes 0 to 3 change with the second character. The method reads the shared
' Port22 value and writes only control visibility, so Port22 must be set before it is called.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.Win32
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Decodes Port22 by matching the whole text rather than converting it to a number. Each of the
	''' sixteen values therefore carries its own spelled-out set of sixteen visibility assignments.
	''' A value outside B0 to BF matches no case and leaves every lamp showing its previous state.
	''' </summary>
	Sub Read_PortB_22_B0_BF()
		
		
		' There is no Case Else, so any text that is not exactly one of the listed sixteen falls
		' through silently. Each case sets both pictures of all eight indexes. Dropping either
		' line of a pair leaves that picture in whatever state an earlier call gave it.
		Select Case Port22
			' B0 is 1011 0000. The low nibble is zero, so indexes 0 to 3 show off, while 4, 5 and
			' 7 show on and 6 shows off.
			Case "B0"
				' In every pair the picture being shown is assigned first, so the order of the two
				' lines differs from case to case. After both lines of a pair, exactly one of the
				' two pictures is visible.
				LED_OFF_PORT_22(0).Visible = True
				LED_ON_PORT_22(0).Visible = False
				LED_OFF_PORT_22(1).Visible = True
				LED_ON_PORT_22(1).Visible = False
				LED_OFF_PORT_22(2).Visible = True
				LED_ON_PORT_22(2).Visible = False
				LED_OFF_PORT_22(3).Visible = True
				LED_ON_PORT_22(3).Visible = False
				' Indexes 4, 5 and 7 are the 1 bits of the leading B, and they are set on in every
				' case of this method.
				LED_ON_PORT_22(4).Visible = True
				LED_OFF_PORT_22(4).Visible = False
				LED_ON_PORT_22(5).Visible = True
				LED_OFF_PORT_22(5).Visible = False
				' Index 6 is the single 0 bit of the leading B, so it is set off in all sixteen
				' cases.
				LED_OFF_PORT_22(6).Visible = True
				LED_ON_PORT_22(6).Visible = False
				LED_ON_PORT_22(7).Visible = True
				LED_OFF_PORT_22(7).Visible = False
				
			' B1 is 1011 0001. Only index 0 of the low four lights, which shows that index 0
			' carries the least significant bit.
			Case "B1"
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
				LED_ON_PORT_22(7).Visible = True
				LED_OFF_PORT_22(7).Visible = False
				
			' B2 is 1011 0010, so index 1 is the only low-nibble lamp lit.
			Case "B2"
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
				LED_ON_PORT_22(7).Visible = True
				LED_OFF_PORT_22(7).Visible = False
				
			' B3 is 1011 0011, so indexes 0 and 1 light and indexes 2 and 3 stay off.
			Case "B3"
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
				LED_ON_PORT_22(7).Visible = True
				LED_OFF_PORT_22(7).Visible = False
				
			' B4 is 1011 0100, so index 2 alone lights in the low nibble.
			Case "B4"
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
				LED_ON_PORT_22(7).Visible = True
				LED_OFF_PORT_22(7).Visible = False
				
			Case "B5"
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
				LED_ON_PORT_22(7).Visible = True
				LED_OFF_PORT_22(7).Visible = False
				
			' B6 is 1011 0110, so indexes 1 and 2 light while 0 and 3 stay off.
			Case "B6"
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
				LED_ON_PORT_22(7).Visible = True
				LED_OFF_PORT_22(7).Visible = False
				
			Case "B7"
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
				LED_ON_PORT_22(7).Visible = True
				LED_OFF_PORT_22(7).Visible = False
				
			' B8 is 1011 1000, so index 3 lights alone. Index 3 is the highest bit of the low
			' nibble and the last one that varies in this method.
			Case "B8"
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
				LED_ON_PORT_22(7).Visible = True
				LED_OFF_PORT_22(7).Visible = False
				
			Case "B9"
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
				LED_ON_PORT_22(7).Visible = True
				LED_OFF_PORT_22(7).Visible = False
				
			' BA is 1011 1010, so indexes 1 and 3 light and 0 and 2 stay off. Read from index 7
			' down to 0, the lamps show on, off, on, on, on, off, on, off.
			Case "BA"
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
				LED_ON_PORT_22(7).Visible = True
				LED_OFF_PORT_22(7).Visible = False
				
			Case "BB"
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
				LED_ON_PORT_22(7).Visible = True
				LED_OFF_PORT_22(7).Visible = False
				
			' BC is 1011 1100, so indexes 2 and 3 light while 0 and 1 stay off.
			Case "BC"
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
				LED_ON_PORT_22(7).Visible = True
				LED_OFF_PORT_22(7).Visible = False
				
			Case "BD"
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
				LED_ON_PORT_22(7).Visible = True
				LED_OFF_PORT_22(7).Visible = False
				
			' BE is 1011 1110, so indexes 1, 2 and 3 light and only index 0 of the low nibble
			' stays off.
			Case "BE"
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
				LED_ON_PORT_22(7).Visible = True
				LED_OFF_PORT_22(7).Visible = False
				
			' BF is 1011 1111, so every index except 6 lights. Seven lamps is the most this method
			' ever shows.
			Case "BF"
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
				LED_ON_PORT_22(7).Visible = True
				LED_OFF_PORT_22(7).Visible = False
				
		End Select
		
	End Sub
End Class
