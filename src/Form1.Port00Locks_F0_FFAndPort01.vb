' Keeps a form's eight-bit port controls in step with values written and read through object1. One
' routine enables or disables the Command_PORT00 buttons according to a hex string in Port02 from
' F0 to FF. A click handler toggles one of eight PORT_01 buttons and writes the sum of the ON
' buttons' bit weights to port 1 with setio. A timer reads port 1 with getio, stores the value in
' Port01 as hex, and passes control to one of sixteen Read_PortB routines chosen by the value's
' high nibble. The click handler sums the shared Qs array, setting a button's entry to its weight
' when turned ON and to 0 when turned OFF.
Option Strict Off
Option Explicit On
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' For n from 0 to 3, button n of Command_PORT00 is enabled exactly when bit n of the hex value
    ''' in Port02 is clear. The high nibble is F in every case shown, so buttons 4 to 7 are always
    ''' disabled. For example, "F5" is binary 1111 0101, so bits 0 and 2 are set and only buttons 1
    ''' and 3 stay enabled. A Port02 value other than the sixteen strings "F0" to "FF" matches no
    ''' case and leaves every button as it was.
    ''' </summary>
    Public Sub PortA_F0_FF()

        Select Case Port02
            ' F0 has none of the low four bits set, so buttons 0 to 3 are all enabled.
            Case "F0"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False
            Case "F1"
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False
            Case "F2"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False
            Case "F3"
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False
            Case "F4"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False
            Case "F5"
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False
            Case "F6"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False
            Case "F7"
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False
            ' F8 sets bit 3 only, so button 3 is the one disabled among buttons 0 to 3.
            Case "F8"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False
            Case "F9"
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False
            Case "FA"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False
            Case "FB"
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False
            Case "FC"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False
            Case "FD"
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False
            Case "FE"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False
            ' FF sets all eight bits, so every button is disabled.
            Case "FF"
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False
        End Select

    End Sub

	''' <summary>
	''' Toggles one PORT_01 button and its colour and LED pair, then rebuilds the whole port value
	''' from every button showing ON and writes it to port 1. Index comes from the control array, so
	''' each case handles the button that raised the click.
	''' </summary>
	Private Sub Command_PORT01_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command_PORT01.Click
		Dim Index As Short = Command_PORT01.GetIndex(eventSender)
		
		' The cases differ only in the weight stored in Qs, which is 2 raised to the button's
		' index, so button 0 stores 1 and button 7 stores 128. Any Text other than "OFF" takes the
		' Else branch and becomes OFF.
		Select Case Index
			Case 0
				If PORT_01(Index).Text = "OFF" Then
					PORT_01(Index).Text = "ON"
					' FromOle reads &H8080FF in OLE blue-green-red order, giving red FF with green
					' and blue 80, a light red for ON. The OFF colour &HFFC0C0 is a light blue.
					PORT_01(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
					Qs(Index) = 1
					LED_ON_PORT_01(Index).Visible = True
					LED_OFF_PORT_01(Index).Visible = False
				Else
					PORT_01(Index).Text = "OFF"
					PORT_01(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
					Qs(Index) = 0
					LED_ON_PORT_01(Index).Visible = False
					LED_OFF_PORT_01(Index).Visible = True
				End If
			Case 1
				If PORT_01(Index).Text = "OFF" Then
					PORT_01(Index).Text = "ON"
					PORT_01(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
					Qs(Index) = 2
					LED_ON_PORT_01(Index).Visible = True
					LED_OFF_PORT_01(Index).Visible = False
				Else
					PORT_01(Index).Text = "OFF"
					PORT_01(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
					Qs(Index) = 0
					LED_ON_PORT_01(Index).Visible = False
					LED_OFF_PORT_01(Index).Visible = True
				End If
			Case 2
				If PORT_01(Index).Text = "OFF" Then
					PORT_01(Index).Text = "ON"
					PORT_01(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
					Qs(Index) = 4
					LED_ON_PORT_01(Index).Visible = True
					LED_OFF_PORT_01(Index).Visible = False
				Else
					PORT_01(Index).Text = "OFF"
					PORT_01(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
					Qs(Index) = 0
					LED_ON_PORT_01(Index).Visible = False
					LED_OFF_PORT_01(Index).Visible = True
				End If
			Case 3
				If PORT_01(Index).Text = "OFF" Then
					PORT_01(Index).Text = "ON"
					PORT_01(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
					Qs(Index) = 8
					LED_ON_PORT_01(Index).Visible = True
					LED_OFF_PORT_01(Index).Visible = False
				Else
					PORT_01(Index).Text = "OFF"
					PORT_01(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
					Qs(Index) = 0
					LED_ON_PORT_01(Index).Visible = False
					LED_OFF_PORT_01(Index).Visible = True
				End If
			Case 4
				If PORT_01(Index).Text = "OFF" Then
					PORT_01(Index).Text = "ON"
					PORT_01(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
					Qs(Index) = 16
					LED_ON_PORT_01(Index).Visible = True
					LED_OFF_PORT_01(Index).Visible = False
				Else
					PORT_01(Index).Text = "OFF"
					PORT_01(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
					Qs(Index) = 0
					LED_ON_PORT_01(Index).Visible = False
					LED_OFF_PORT_01(Index).Visible = True
				End If
			Case 5
				If PORT_01(Index).Text = "OFF" Then
					PORT_01(Index).Text = "ON"
					PORT_01(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
					Qs(Index) = 32
					LED_ON_PORT_01(Index).Visible = True
					LED_OFF_PORT_01(Index).Visible = False
				Else
					PORT_01(Index).Text = "OFF"
					PORT_01(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
					Qs(Index) = 0
					LED_ON_PORT_01(Index).Visible = False
					LED_OFF_PORT_01(Index).Visible = True
				End If
			Case 6
				If PORT_01(Index).Text = "OFF" Then
					PORT_01(Index).Text = "ON"
					PORT_01(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
					Qs(Index) = 64
					LED_ON_PORT_01(Index).Visible = True
					LED_OFF_PORT_01(Index).Visible = False
				Else
					PORT_01(Index).Text = "OFF"
					PORT_01(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
					Qs(Index) = 0
					LED_ON_PORT_01(Index).Visible = False
					LED_OFF_PORT_01(Index).Visible = True
				End If
			Case 7
				If PORT_01(Index).Text = "OFF" Then
					PORT_01(Index).Text = "ON"
					PORT_01(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
					Qs(Index) = 128
					LED_ON_PORT_01(Index).Visible = True
					LED_OFF_PORT_01(Index).Visible = False
				Else
					PORT_01(Index).Text = "OFF"
					PORT_01(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
					Qs(Index) = 0
					LED_ON_PORT_01(Index).Visible = False
					LED_OFF_PORT_01(Index).Visible = True
				End If
		End Select
		
		' A is rebuilt from zero on every click rather than adjusted, so it combines the current
		' text of all eight buttons with their Qs weights. With buttons 0 and 3 ON, A = 1 + 8 = 9.
		' With all eight ON, A = 255, which fits in a Short.
		Dim A As Short
		Dim I As Short
		A = 0
		For I = 0 To 7
			' Only the button text decides whether a weight counts, so a Qs entry belonging to a
			' button that shows OFF is skipped here.
			If PORT_01(I).Text = "ON" Then
				A = A + Qs(I)
			End If
		Next I

		' The write runs even when Index was outside 0 to 7 and no case ran, and then resends the
		' unchanged total.
		object1.setio(1,A)

	End Sub

	''' <summary>
	''' Polls port 1 on each timer tick, records the value as a hex string in Port01, and calls the
	''' single Read_PortB routine whose sixteen-value band contains the value.
	''' </summary>
	Private Sub PORT01_Read_Timer_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Port01_Read_Timer.Tick

		Dim P01 As String
		' The value is held as a string. CLng below converts it back, and a string that is not
		' numeric makes CLng throw before any range test runs.
		P01 = CStr(object1.getio(1))

        ' Hex gives uppercase digits without leading zeros, so 10 becomes "A" and 240 becomes
        ' "F0". This uses the same getio result that is stored in P01.
        Port01 = Hex(CLng(P01))

		' P01 is a String, but with Option Strict Off each comparison against a number converts
		' it to Double, so these are numeric range tests. The ranges do not overlap, so at most
		' one handler runs per tick. A value below 0 or above 255 calls none of them.
		If P01 >= 0 And P01 <= 15 Then Read_PortB_0_F()
		' Each band covers sixteen values that share one high hex digit, so 16 to 31 is hex 10 to
		' 1F.
		If P01 >= 16 And P01 <= 31 Then Read_PortB_10_1F()
		If P01 >= 32 And P01 <= 47 Then Read_PortB_20_2F()
		If P01 >= 48 And P01 <= 63 Then Read_PortB_30_3F()
		If P01 >= 64 And P01 <= 79 Then Read_PortB_40_4F()
		If P01 >= 80 And P01 <= 95 Then Read_PortB_50_5F()
		If P01 >= 96 And P01 <= 111 Then Read_PortB_60_6F()
		If P01 >= 112 And P01 <= 127 Then Read_PortB_70_7F()
		If P01 >= 128 And P01 <= 143 Then Read_PortB_80_8F()
		If P01 >= 144 And P01 <= 159 Then Read_PortB_90_9F()
        If P01 >= 160 And P01 <= 175 Then Read_PortB_A0_AF()
        If P01 >= 176 And P01 <= 191 Then Read_PortB_B0_BF()
        If P01 >= 192 And P01 <= 207 Then Read_PortB_C0_CF()
        If P01 >= 208 And P01 <= 223 Then Read_PortB_D0_DF()
        If P01 >= 224 And P01 <= 239 Then Read_PortB_E0_EF()
        ' For example, a read of 245 stores "F5" in Port01, and only this last test passes, so
        ' Read_PortB_F0_FF is called.
        If P01 >= 240 And P01 <= 255 Then Read_PortB_F0_FF()

	End Sub
End Class
