' Shows a port value in the range F0 to FF on eight pairs of on/off LED images, and handles each
' Port01_Timer tick. The tick reads port 3 through object1, stores its unpadded hex text in the
' shared Port03 field and the Port_B_03 text box, and calls the handler for the block of sixteen
' values that contains it. Read_PortB_F0_FF works from a different shared field, Port01, and
' matches it only against uppercase two-character hex text. Each bit is shown by making one image
' of its pair visible and hiding the other, so both images of a pair must be written together.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Text box that each Port01_Timer tick fills with the same unpadded hex text it stores in
	''' Port03, so a value of 5 shows as "5", not "05".
	''' </summary>
	Public WithEvents Port_B_03 As System.Windows.Forms.TextBox
	
	''' <summary>
	''' Shows Port01 on the eight LED pairs when it lies between F0 and FF. In that range the high
	''' nibble is always F, so bits 4 to 7 are on in every case and only bits 0 to 3 differ from
	''' case to case.
	''' </summary>
	Public Sub Read_PortB_F0_FF()
		
		' There is no Case Else, so any other text, including empty, Nothing or lowercase, returns
		' with every LED and colour left as it was.
		Select Case Port01
			'Port 01 ausgeben ###############################################################################################################################################################
			Case "F0"
				' F0 = 1111 0000, so bits 0 to 3 are off.
				LED_OFF_PORT_01(0).Visible = True
				LED_ON_PORT_01(0).Visible = False
				LED_OFF_PORT_01(1).Visible = True
				LED_ON_PORT_01(1).Visible = False
				LED_OFF_PORT_01(2).Visible = True
				LED_ON_PORT_01(2).Visible = False
				LED_OFF_PORT_01(3).Visible = True
				LED_ON_PORT_01(3).Visible = False
				LED_ON_PORT_01(4).Visible = True
				LED_OFF_PORT_01(4).Visible = False
				' FromOle reads &H8080FF in OLE order 00BBGGRR, giving red FF, green 80, blue 80,
				' a light red. This method only ever sets this colour and nothing here puts the
				' old one back.
				PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				' Bits 5 to 7 are written the same way in every case, since the high nibble is
				' always F.
				LED_ON_PORT_01(5).Visible = True
				LED_OFF_PORT_01(5).Visible = False
				LED_ON_PORT_01(6).Visible = True
				LED_OFF_PORT_01(6).Visible = False
				' Only PORT_01(4) and PORT_01(6) get this colour. PORT_01(5) and PORT_01(7) keep
				' whatever BackColor they already had.
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
			' F1 = 1111 0001, so only bit 0 of the low nibble is on.
			Case "F1"
				LED_ON_PORT_01(0).Visible = True
				LED_OFF_PORT_01(0).Visible = False
				LED_OFF_PORT_01(1).Visible = True
				LED_ON_PORT_01(1).Visible = False
				LED_OFF_PORT_01(2).Visible = True
				LED_ON_PORT_01(2).Visible = False
				LED_OFF_PORT_01(3).Visible = True
				LED_ON_PORT_01(3).Visible = False
				LED_ON_PORT_01(4).Visible = True
				LED_OFF_PORT_01(4).Visible = False
				PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_01(5).Visible = True
				LED_OFF_PORT_01(5).Visible = False
				LED_ON_PORT_01(6).Visible = True
				LED_OFF_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
			' F2 = 1111 0010, so only bit 1 of the low nibble is on.
			Case "F2"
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
				LED_ON_PORT_01(5).Visible = True
				LED_OFF_PORT_01(5).Visible = False
				LED_ON_PORT_01(6).Visible = True
				LED_OFF_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
			' F3 = 1111 0011, so bits 0 and 1 are on and bits 2 and 3 are off.
			Case "F3"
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
				LED_ON_PORT_01(5).Visible = True
				LED_OFF_PORT_01(5).Visible = False
				LED_ON_PORT_01(6).Visible = True
				LED_OFF_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
			' F4 = 1111 0100, so only bit 2 of the low nibble is on.
			Case "F4"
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
				LED_ON_PORT_01(5).Visible = True
				LED_OFF_PORT_01(5).Visible = False
				LED_ON_PORT_01(6).Visible = True
				LED_OFF_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
			' F5 = 1111 0101, so bits 0 and 2 are on and bits 1 and 3 are off.
			Case "F5"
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
				LED_ON_PORT_01(5).Visible = True
				LED_OFF_PORT_01(5).Visible = False
				LED_ON_PORT_01(6).Visible = True
				LED_OFF_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
			' F6 = 1111 0110, so bits 1 and 2 are on and bits 0 and 3 are off.
			Case "F6"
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
				LED_ON_PORT_01(5).Visible = True
				LED_OFF_PORT_01(5).Visible = False
				LED_ON_PORT_01(6).Visible = True
				LED_OFF_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
			' F7 = 1111 0111, so bits 0 to 2 are on and only bit 3 is off.
			Case "F7"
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
				LED_ON_PORT_01(5).Visible = True
				LED_OFF_PORT_01(5).Visible = False
				LED_ON_PORT_01(6).Visible = True
				LED_OFF_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
			' F8 = 1111 1000, so bit 3 is the only low bit on.
			Case "F8"
				LED_OFF_PORT_01(0).Visible = True
				LED_ON_PORT_01(0).Visible = False
				LED_OFF_PORT_01(1).Visible = True
				LED_ON_PORT_01(1).Visible = False
				LED_OFF_PORT_01(2).Visible = True
				LED_ON_PORT_01(2).Visible = False
				LED_ON_PORT_01(3).Visible = True
				LED_OFF_PORT_01(3).Visible = False
				LED_ON_PORT_01(4).Visible = True
				LED_OFF_PORT_01(4).Visible = False
				PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_01(5).Visible = True
				LED_OFF_PORT_01(5).Visible = False
				LED_ON_PORT_01(6).Visible = True
				LED_OFF_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
			' F9 = 1111 1001, so bits 0 and 3 are on and bits 1 and 2 are off.
			Case "F9"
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
				LED_ON_PORT_01(5).Visible = True
				LED_OFF_PORT_01(5).Visible = False
				LED_ON_PORT_01(6).Visible = True
				LED_OFF_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
			' FA = 1111 1010, so bits 1 and 3 are on and bits 0 and 2 are off.
			Case "FA"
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
				LED_ON_PORT_01(5).Visible = True
				LED_OFF_PORT_01(5).Visible = False
				LED_ON_PORT_01(6).Visible = True
				LED_OFF_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
			' FB = 1111 1011, so every low bit except bit 2 is on.
			Case "FB"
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
				LED_ON_PORT_01(5).Visible = True
				LED_OFF_PORT_01(5).Visible = False
				LED_ON_PORT_01(6).Visible = True
				LED_OFF_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
			' FC = 1111 1100, so bits 2 and 3 are on and bits 0 and 1 are off.
			Case "FC"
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
				LED_ON_PORT_01(5).Visible = True
				LED_OFF_PORT_01(5).Visible = False
				LED_ON_PORT_01(6).Visible = True
				LED_OFF_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
			' FD = 1111 1101, so every low bit except bit 1 is on.
			Case "FD"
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
				LED_ON_PORT_01(5).Visible = True
				LED_OFF_PORT_01(5).Visible = False
				LED_ON_PORT_01(6).Visible = True
				LED_OFF_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
			' FE = 1111 1110, so bits 1 to 3 are on and only bit 0 is off.
			Case "FE"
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
				LED_ON_PORT_01(5).Visible = True
				LED_OFF_PORT_01(5).Visible = False
				LED_ON_PORT_01(6).Visible = True
				LED_OFF_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
			' FF = 1111 1111, so all eight LEDs are on.
			Case "FF"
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
				LED_ON_PORT_01(5).Visible = True
				LED_OFF_PORT_01(5).Visible = False
				LED_ON_PORT_01(6).Visible = True
				LED_OFF_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
		End Select
		
	End Sub
	
	''' <summary>
	''' On each tick, reads port 3 from object1, shows it in hex, and hands the value to the handler
	''' for its block of sixteen.
	''' </summary>
	Private Sub PORT01_Timer_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Port01_Timer.Tick

		' Keeps the value that getio returns, converted to String because the variable is declared
		' that way. The comparisons below work on this variable, not on the hex text.
		Dim P03 As String = object1.getio(3)
		' Hex() drops leading zeros, so 10 becomes "A" and 245 becomes "F5". Anything that matches
		' this text against two-character strings will not see values below 16.
		Port03 = Hex(CLng(P03))
		' The text box shows the same unpadded hex as Port03.
		Port_B_03.Text = Port03

		' P03 is a String, but with Option Strict Off, comparing it to a number converts it to
		' Double, so these are numeric range tests and not text comparisons. The sixteen ranges do
		' not overlap, so at most one handler runs on each tick, though every test is still
		' evaluated. A value below 0 or above 255 matches no range, calls nothing, and leaves the
		' buttons as they were. For 10, this test passes while Port03 holds the one-character text
		' "A".
		If P03 >= 0 AndAlso P03 <= 15 Then PortB_0_F()
		If P03 >= 16 AndAlso P03 <= 31 Then PortB_10_1F()
		If P03 >= 32 AndAlso P03 <= 47 Then PortB_20_2F()
		If P03 >= 48 AndAlso P03 <= 63 Then PortB_30_3F()
		If P03 >= 64 AndAlso P03 <= 79 Then PortB_40_4F()
		If P03 >= 80 AndAlso P03 <= 95 Then PortB_50_5F()
		If P03 >= 96 AndAlso P03 <= 111 Then PortB_60_6F()
		If P03 >= 112 AndAlso P03 <= 127 Then PortB_70_7F()
		' For 128 to 143, Port03 holds "80" to "8F", two characters, as it does for every block
		' from 16 upward.
		If P03 >= 128 AndAlso P03 <= 143 Then PortB_80_8F()
		If P03 >= 144 AndAlso P03 <= 159 Then PortB_90_9F()
		If P03 >= 160 AndAlso P03 <= 175 Then PortB_A0_AF()
		If P03 >= 176 AndAlso P03 <= 191 Then PortB_B0_BF()
		If P03 >= 192 AndAlso P03 <= 207 Then PortB_C0_CF()
		If P03 >= 208 AndAlso P03 <= 223 Then PortB_D0_DF()
		If P03 >= 224 AndAlso P03 <= 239 Then PortB_E0_EF()
		' For 245, only this test passes and Port03 is "F5". The called handler reads Port03 and
		' sees low digit 0101, so it enables buttons 1 and 3 and disables buttons 0, 2 and 4 to 7.
		' For 255, Port03 is "FF" and every button is disabled.
		If P03 >= 240 AndAlso P03 <= 255 Then PortB_F0_FF()


	End Sub
End Class
