' Drives the form's port controls for an I/O object through two paths. A click on one of the
' Command_PORT00 buttons flips that bit's ON/OFF label, colour and LED pair. It then rebuilds a
' byte from every label showing "ON" and writes it with object1.setio(0, ...). Each tick of
' Port00_Read_Timer reads object1.getio(0), stores its hex text in Port00 and passes the value to
' the one Read_PortA routine whose 16-value band holds it. The two PortC_23 routines turn the text
' in Port20 into the Enabled state of the six Command_PORT23 buttons.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Maps Port20 text "20" through "2F" to which of the six Command_PORT23 buttons can be
	''' clicked. Only the 2 and 4 bits of the low hex digit decide the pattern. With neither set (0,
	''' 1, 8, 9) all six are enabled. With only 2 set (2, 3, A, B) just button 2 stays. With only 4
	''' set (4, 5, C, D) buttons 2 and 5 stay. With both set (6, 7, E, F) all are disabled. Text
	''' matching no case leaves the buttons as they were.
	''' </summary>
	Public Sub PortC_23_20_2F()
		Select Case Port20'LLLLH
			Case "20"
				
				Command_PORT23(0).Enabled = True
				Command_PORT23(1).Enabled = True
				Command_PORT23(2).Enabled = True
				Command_PORT23(3).Enabled = True
				Command_PORT23(4).Enabled = True
				Command_PORT23(5).Enabled = True
				
			Case "21"
				
				Command_PORT23(0).Enabled = True
				Command_PORT23(1).Enabled = True
				Command_PORT23(2).Enabled = True
				Command_PORT23(3).Enabled = True
				Command_PORT23(4).Enabled = True
				Command_PORT23(5).Enabled = True
				
			Case "22"
				
				Command_PORT23(0).Enabled = False
				Command_PORT23(1).Enabled = False
				Command_PORT23(2).Enabled = True
				Command_PORT23(3).Enabled = False
				Command_PORT23(4).Enabled = False
				Command_PORT23(5).Enabled = False
				
			Case "23"
				
				Command_PORT23(0).Enabled = False
				Command_PORT23(1).Enabled = False
				Command_PORT23(2).Enabled = True
				Command_PORT23(3).Enabled = False
				Command_PORT23(4).Enabled = False
				Command_PORT23(5).Enabled = False
				
			Case "24"
				
				Command_PORT23(0).Enabled = False
				Command_PORT23(1).Enabled = False
				Command_PORT23(2).Enabled = True
				Command_PORT23(3).Enabled = False
				Command_PORT23(4).Enabled = False
				Command_PORT23(5).Enabled = True
				
			Case "25"
				
				Command_PORT23(0).Enabled = False
				Command_PORT23(1).Enabled = False
				Command_PORT23(2).Enabled = True
				Command_PORT23(3).Enabled = False
				Command_PORT23(4).Enabled = False
				Command_PORT23(5).Enabled = True
				
			' Low digit 6 is 0110, which has both the 2 and 4 bits set, so every button is
			' disabled; "27", "2E" and "2F" give the same result.
			Case "26"
				
				Command_PORT23(0).Enabled = False
				Command_PORT23(1).Enabled = False
				Command_PORT23(2).Enabled = False
				Command_PORT23(3).Enabled = False
				Command_PORT23(4).Enabled = False
				Command_PORT23(5).Enabled = False
				
			Case "27"
				
				Command_PORT23(0).Enabled = False
				Command_PORT23(1).Enabled = False
				Command_PORT23(2).Enabled = False
				Command_PORT23(3).Enabled = False
				Command_PORT23(4).Enabled = False
				Command_PORT23(5).Enabled = False
				
			Case "28"
				
				Command_PORT23(0).Enabled = True
				Command_PORT23(1).Enabled = True
				Command_PORT23(2).Enabled = True
				Command_PORT23(3).Enabled = True
				Command_PORT23(4).Enabled = True
				Command_PORT23(5).Enabled = True
				
			Case "29"
				
				Command_PORT23(0).Enabled = True
				Command_PORT23(1).Enabled = True
				Command_PORT23(2).Enabled = True
				Command_PORT23(3).Enabled = True
				Command_PORT23(4).Enabled = True
				Command_PORT23(5).Enabled = True
				
			Case "2A"
				
				Command_PORT23(0).Enabled = False
				Command_PORT23(1).Enabled = False
				Command_PORT23(2).Enabled = True
				Command_PORT23(3).Enabled = False
				Command_PORT23(4).Enabled = False
				Command_PORT23(5).Enabled = False
				
			Case "2B"
				
				Command_PORT23(0).Enabled = False
				Command_PORT23(1).Enabled = False
				Command_PORT23(2).Enabled = True
				Command_PORT23(3).Enabled = False
				Command_PORT23(4).Enabled = False
				Command_PORT23(5).Enabled = False
				
			' Example: C is 1100, with the 4 bit set and the 2 bit clear, so buttons 2 and 5 are
			' enabled, the same as for "24", "25" and "2D".
			Case "2C"
				
				Command_PORT23(0).Enabled = False
				Command_PORT23(1).Enabled = False
				Command_PORT23(2).Enabled = True
				Command_PORT23(3).Enabled = False
				Command_PORT23(4).Enabled = False
				Command_PORT23(5).Enabled = True
				
			Case "2D"
				
				Command_PORT23(0).Enabled = False
				Command_PORT23(1).Enabled = False
				Command_PORT23(2).Enabled = True
				Command_PORT23(3).Enabled = False
				Command_PORT23(4).Enabled = False
				Command_PORT23(5).Enabled = True
				
			Case "2E"
				
				Command_PORT23(0).Enabled = False
				Command_PORT23(1).Enabled = False
				Command_PORT23(2).Enabled = False
				Command_PORT23(3).Enabled = False
				Command_PORT23(4).Enabled = False
				Command_PORT23(5).Enabled = False
				
			Case "2F"
				
				Command_PORT23(0).Enabled = False
				Command_PORT23(1).Enabled = False
				Command_PORT23(2).Enabled = False
				Command_PORT23(3).Enabled = False
				Command_PORT23(4).Enabled = False
				Command_PORT23(5).Enabled = False
				
		End Select
		
	End Sub
	
	''' <summary>
	''' Applies the same table as PortC_23_20_2F to "30" through "3F". Each "3x" case sets the same
	''' six Enabled values as the matching "2x" case, so adding &amp;H10 to the value changes
	''' nothing. The Case Else is empty, so unmatched text leaves the buttons unchanged.
	''' </summary>
	Public Sub PortC_23_30_3F()
		Select Case Port20'LHHHH
			Case "30"
				
				Command_PORT23(0).Enabled = True
				Command_PORT23(1).Enabled = True
				Command_PORT23(2).Enabled = True
				Command_PORT23(3).Enabled = True
				Command_PORT23(4).Enabled = True
				Command_PORT23(5).Enabled = True
				
			Case "31"
				
				Command_PORT23(0).Enabled = True
				Command_PORT23(1).Enabled = True
				Command_PORT23(2).Enabled = True
				Command_PORT23(3).Enabled = True
				Command_PORT23(4).Enabled = True
				Command_PORT23(5).Enabled = True
				
			Case "32"
				
				Command_PORT23(0).Enabled = False
				Command_PORT23(1).Enabled = False
				Command_PORT23(2).Enabled = True
				Command_PORT23(3).Enabled = False
				Command_PORT23(4).Enabled = False
				Command_PORT23(5).Enabled = False
				
			Case "33"
				
				Command_PORT23(0).Enabled = False
				Command_PORT23(1).Enabled = False
				Command_PORT23(2).Enabled = True
				Command_PORT23(3).Enabled = False
				Command_PORT23(4).Enabled = False
				Command_PORT23(5).Enabled = False
				
			Case "34"
				
				Command_PORT23(0).Enabled = False
				Command_PORT23(1).Enabled = False
				Command_PORT23(2).Enabled = True
				Command_PORT23(3).Enabled = False
				Command_PORT23(4).Enabled = False
				Command_PORT23(5).Enabled = True
				
			Case "35"
				
				Command_PORT23(0).Enabled = False
				Command_PORT23(1).Enabled = False
				Command_PORT23(2).Enabled = True
				Command_PORT23(3).Enabled = False
				Command_PORT23(4).Enabled = False
				Command_PORT23(5).Enabled = True
				
			Case "36"
				
				Command_PORT23(0).Enabled = False
				Command_PORT23(1).Enabled = False
				Command_PORT23(2).Enabled = False
				Command_PORT23(3).Enabled = False
				Command_PORT23(4).Enabled = False
				Command_PORT23(5).Enabled = False
				
			Case "37"
				
				Command_PORT23(0).Enabled = False
				Command_PORT23(1).Enabled = False
				Command_PORT23(2).Enabled = False
				Command_PORT23(3).Enabled = False
				Command_PORT23(4).Enabled = False
				Command_PORT23(5).Enabled = False
				
			' The 8 bit of the low digit is ignored, so "38" and "39" repeat "30" and "31" and
			' enable all six.
			Case "38"
				
				Command_PORT23(0).Enabled = True
				Command_PORT23(1).Enabled = True
				Command_PORT23(2).Enabled = True
				Command_PORT23(3).Enabled = True
				Command_PORT23(4).Enabled = True
				Command_PORT23(5).Enabled = True
				
			Case "39"
				
				Command_PORT23(0).Enabled = True
				Command_PORT23(1).Enabled = True
				Command_PORT23(2).Enabled = True
				Command_PORT23(3).Enabled = True
				Command_PORT23(4).Enabled = True
				Command_PORT23(5).Enabled = True
				
			Case "3A"
				
				Command_PORT23(0).Enabled = False
				Command_PORT23(1).Enabled = False
				Command_PORT23(2).Enabled = True
				Command_PORT23(3).Enabled = False
				Command_PORT23(4).Enabled = False
				Command_PORT23(5).Enabled = False
				
			Case "3B"
				
				Command_PORT23(0).Enabled = False
				Command_PORT23(1).Enabled = False
				Command_PORT23(2).Enabled = True
				Command_PORT23(3).Enabled = False
				Command_PORT23(4).Enabled = False
				Command_PORT23(5).Enabled = False
				
			Case "3C"
				
				Command_PORT23(0).Enabled = False
				Command_PORT23(1).Enabled = False
				Command_PORT23(2).Enabled = True
				Command_PORT23(3).Enabled = False
				Command_PORT23(4).Enabled = False
				Command_PORT23(5).Enabled = True
				
			Case "3D"
				
				Command_PORT23(0).Enabled = False
				Command_PORT23(1).Enabled = False
				Command_PORT23(2).Enabled = True
				Command_PORT23(3).Enabled = False
				Command_PORT23(4).Enabled = False
				Command_PORT23(5).Enabled = True
				
			Case "3E"
				
				Command_PORT23(0).Enabled = False
				Command_PORT23(1).Enabled = False
				Command_PORT23(2).Enabled = False
				Command_PORT23(3).Enabled = False
				Command_PORT23(4).Enabled = False
				Command_PORT23(5).Enabled = False
				
			Case "3F"
				
				Command_PORT23(0).Enabled = False
				Command_PORT23(1).Enabled = False
				Command_PORT23(2).Enabled = False
				Command_PORT23(3).Enabled = False
				Command_PORT23(4).Enabled = False
				Command_PORT23(5).Enabled = False
				
			Case Else
		End Select
		
	End Sub
	
	''' <summary>
	''' Index is the clicked button's position in the Command_PORT00 control array. It selects the
	''' matching PORT_00 label, LED pair and Ys slot. The ON/OFF state is held only in the label
	''' text, so the label must change before the sum below reads it.
	''' </summary>
	Private Sub Command_PORT00_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command_PORT00.Click
		Dim Index As Short = Command_PORT00.GetIndex(eventSender)
		Dim Data_Port00 As Short
		Dim i As Short
		
		' Each case n stores the weight 2^n in Ys(n) when switching on and 0 when switching off;
		' for example, Index 5 stores &H20 = 32. The test is for the exact text "OFF": any other
		' label text takes the Else branch and switches the bit off. An Index outside 0 to 7
		' matches no case, but the byte below is still rebuilt and written.
		Select Case Index
			Case 0
				If PORT_00(Index).Text = "OFF" Then
					PORT_00(Index).Text = "ON"
					' FromOle reads the value as BGR, so &H8080FF is red FF with green and blue at
					' 80, a light red for ON. The &HFFC0C0 in the Else branch is a light blue for
					' OFF.
					PORT_00(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
					Ys(Index) = &H1
					LED_ON_PORT_00(Index).Visible = True
					LED_OFF_PORT_00(Index).Visible = False
				Else
					PORT_00(Index).Text = "OFF"
					PORT_00(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
					Ys(Index) = 0
					LED_ON_PORT_00(Index).Visible = False
					LED_OFF_PORT_00(Index).Visible = True
				End If
				
			Case 1
				If PORT_00(Index).Text = "OFF" Then
					PORT_00(Index).Text = "ON"
					PORT_00(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
					Ys(Index) = &H2
					LED_ON_PORT_00(Index).Visible = True
					LED_OFF_PORT_00(Index).Visible = False
				Else
					PORT_00(Index).Text = "OFF"
					PORT_00(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
					Ys(Index) = 0
					LED_ON_PORT_00(Index).Visible = False
					LED_OFF_PORT_00(Index).Visible = True
				End If
				
			Case 2
				If PORT_00(Index).Text = "OFF" Then
					PORT_00(Index).Text = "ON"
					PORT_00(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
					Ys(Index) = &H4
					LED_ON_PORT_00(Index).Visible = True
					LED_OFF_PORT_00(Index).Visible = False
				Else
					PORT_00(Index).Text = "OFF"
					PORT_00(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
					Ys(Index) = 0
					LED_ON_PORT_00(Index).Visible = False
					LED_OFF_PORT_00(Index).Visible = True
				End If
				
			Case 3
				If PORT_00(Index).Text = "OFF" Then
					PORT_00(Index).Text = "ON"
					PORT_00(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
					Ys(Index) = &H8
					LED_ON_PORT_00(Index).Visible = True
					LED_OFF_PORT_00(Index).Visible = False
				Else
					PORT_00(Index).Text = "OFF"
					PORT_00(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
					Ys(Index) = 0
					LED_ON_PORT_00(Index).Visible = False
					LED_OFF_PORT_00(Index).Visible = True
				End If
				
			Case 4
				If PORT_00(Index).Text = "OFF" Then
					PORT_00(Index).Text = "ON"
					PORT_00(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
					Ys(Index) = &H10
					LED_ON_PORT_00(Index).Visible = True
					LED_OFF_PORT_00(Index).Visible = False
				Else
					PORT_00(Index).Text = "OFF"
					PORT_00(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
					Ys(Index) = 0
					LED_ON_PORT_00(Index).Visible = False
					LED_OFF_PORT_00(Index).Visible = True
				End If
				
			Case 5
				If PORT_00(Index).Text = "OFF" Then
					PORT_00(Index).Text = "ON"
					PORT_00(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
					Ys(Index) = &H20
					LED_ON_PORT_00(Index).Visible = True
					LED_OFF_PORT_00(Index).Visible = False
				Else
					PORT_00(Index).Text = "OFF"
					PORT_00(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
					Ys(Index) = 0
					LED_ON_PORT_00(Index).Visible = False
					LED_OFF_PORT_00(Index).Visible = True
				End If
				
			Case 6
				If PORT_00(Index).Text = "OFF" Then
					PORT_00(Index).Text = "ON"
					PORT_00(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
					Ys(Index) = &H40
					LED_ON_PORT_00(Index).Visible = True
					LED_OFF_PORT_00(Index).Visible = False
				Else
					PORT_00(Index).Text = "OFF"
					PORT_00(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
					Ys(Index) = 0
					LED_ON_PORT_00(Index).Visible = False
					LED_OFF_PORT_00(Index).Visible = True
				End If
				
			Case 7
				If PORT_00(Index).Text = "OFF" Then
					PORT_00(Index).Text = "ON"
					PORT_00(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
					Ys(Index) = &H80
					LED_ON_PORT_00(Index).Visible = True
					LED_OFF_PORT_00(Index).Visible = False
				Else
					PORT_00(Index).Text = "OFF"
					PORT_00(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
					Ys(Index) = 0
					LED_ON_PORT_00(Index).Visible = False
					LED_OFF_PORT_00(Index).Visible = True
				End If
				
		End Select
		
		' Rebuilds the whole byte from all eight labels rather than patching one bit, so the value
		' sent depends on every label's text together with its Ys slot. Example: labels 0 and 3
		' showing "ON" give 1 + 8 = 9, and all eight give 255, which fits in the Short.
		Data_Port00 = 0
		
		For i = 0 To 7
			
			If PORT_00(i).Text = "ON" Then Data_Port00 = Data_Port00 + Ys(i)
			
		Next i
		
		' Writes the byte on every click, even when it did not change. The first argument 0 is the
		' same one the timer passes to getio.
		object1.setio(0, Data_Port00)
		
	End Sub
	
	''' <summary>
	''' Port00_State is a String, so CLng parses it and Hex turns it into uppercase hex text without
	''' leading zeros; for example, "37" becomes "25" and "5" stays "5". Port00 is set before the
	''' dispatch, so it already holds the new text when the chosen Read_PortA routine runs. If the
	''' text is not numeric, CLng throws and no routine is called.
	''' </summary>
	Private Sub Port00_Read_Timer_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Port00_Read_Timer.Tick
		Dim Port00_State As String
		Port00_State = object1.getio(0)
		Port00 = Hex(CLng(Port00_State))
		
		' With Option Strict Off, each comparison converts the String to a number before testing
		' it against its band. The bands do not overlap, so at most one routine runs per tick. For
		' example, 37 lies in &H20 to &H2F (32 to 47) and calls Read_PortA_20_2F. Values below 0
		' or above 255 match no band and call nothing. All sixteen tests run on every tick, and
		' each one converts the text again.
		If Port00_State >= &H0 AndAlso Port00_State <= &HF Then Read_PortA_0_F()
		If Port00_State >= &H10 AndAlso Port00_State <= &H1F Then Read_PortA_10_1F()
		If Port00_State >= &H20 AndAlso Port00_State <= &H2F Then Read_PortA_20_2F()
		If Port00_State >= &H30 AndAlso Port00_State <= &H3F Then Read_PortA_30_3F()
		If Port00_State >= &H40 AndAlso Port00_State <= &H4F Then Read_PortA_40_4F()
		If Port00_State >= &H50 AndAlso Port00_State <= &H5F Then Read_PortA_50_5F()
		If Port00_State >= &H60 AndAlso Port00_State <= &H6F Then Read_PortA_60_6F()
		If Port00_State >= &H70 AndAlso Port00_State <= &H7F Then Read_PortA_70_7F()
		If Port00_State >= &H80 AndAlso Port00_State <= &H8F Then Read_PortA_80_8F()
		If Port00_State >= &H90 AndAlso Port00_State <= &H9F Then Read_PortA_90_9F()
		If Port00_State >= &HA0 AndAlso Port00_State <= &HAF Then Read_PortA_A0_AF()
		If Port00_State >= &HB0 AndAlso Port00_State <= &HBF Then Read_PortA_B0_BF()
		If Port00_State >= &HC0 AndAlso Port00_State <= &HCF Then Read_PortA_C0_CF()
		If Port00_State >= &HD0 AndAlso Port00_State <= &HDF Then Read_PortA_D0_DF()
		If Port00_State >= &HE0 AndAlso Port00_State <= &HEF Then Read_PortA_E0_EF()
		If Port00_State >= &HF0 AndAlso Port00_State <= &HFF Then Read_PortA_F0_FF()
		
		
	End Sub
End Class
