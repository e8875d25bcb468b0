' Drives a simulator front panel by polling a late-bound 8085 simulator object. Form1_Load hides
' every segment image and port LED, creates the object, and starts the address and data display
' timers. On each tick those timers read fixed memory locations, or a register chosen by REGVAL
' when EXM_RG is True. They turn the values into hex text and split it across the digit labels
' before the Disply_Img_ routines redraw them. EXEC_Click either shows an error pattern or starts
' the port timers, writes memory location 6144 and calls i8085rst55, while PortB_F0_FF enables the
' Command_PORT01 buttons from the hex text in Port03; the shared flags NextX, GO_FLAGE and EXM_RG
' choose between these paths.
Option Strict Off
Option Explicit On
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Port03 is matched as text "F0" through "FF". For its low hex digit n, button i (0 to 3) is
	''' enabled exactly when bit i of n is clear, and buttons 4 to 7 are disabled in every case. For
	''' example "F5" is 0101 in binary, so buttons 1 and 3 are enabled and buttons 0 and 2 are
	''' disabled. A Port03 value that matches no case leaves every button as it was.
	''' </summary>
	Sub PortB_F0_FF()
		
		Select Case Port03
			Case "F0"
				Command_PORT01(0).Enabled = True
				Command_PORT01(1).Enabled = True
				Command_PORT01(2).Enabled = True
				Command_PORT01(3).Enabled = True
				Command_PORT01(4).Enabled = False
				Command_PORT01(5).Enabled = False
				Command_PORT01(6).Enabled = False
				Command_PORT01(7).Enabled = False
				
			Case "F1"
				Command_PORT01(0).Enabled = False
				Command_PORT01(1).Enabled = True
				Command_PORT01(2).Enabled = True
				Command_PORT01(3).Enabled = True
				Command_PORT01(4).Enabled = False
				Command_PORT01(5).Enabled = False
				Command_PORT01(6).Enabled = False
				Command_PORT01(7).Enabled = False
				
			Case "F2"
				Command_PORT01(0).Enabled = True
				Command_PORT01(1).Enabled = False
				Command_PORT01(2).Enabled = True
				Command_PORT01(3).Enabled = True
				Command_PORT01(4).Enabled = False
				Command_PORT01(5).Enabled = False
				Command_PORT01(6).Enabled = False
				Command_PORT01(7).Enabled = False
				
			Case "F3"
				Command_PORT01(0).Enabled = False
				Command_PORT01(1).Enabled = False
				Command_PORT01(2).Enabled = True
				Command_PORT01(3).Enabled = True
				Command_PORT01(4).Enabled = False
				Command_PORT01(5).Enabled = False
				Command_PORT01(6).Enabled = False
				Command_PORT01(7).Enabled = False
				
			Case "F4"
				Command_PORT01(0).Enabled = True
				Command_PORT01(1).Enabled = True
				Command_PORT01(2).Enabled = False
				Command_PORT01(3).Enabled = True
				Command_PORT01(4).Enabled = False
				Command_PORT01(5).Enabled = False
				Command_PORT01(6).Enabled = False
				Command_PORT01(7).Enabled = False
				
			Case "F5"
				Command_PORT01(0).Enabled = False
				Command_PORT01(1).Enabled = True
				Command_PORT01(2).Enabled = False
				Command_PORT01(3).Enabled = True
				Command_PORT01(4).Enabled = False
				Command_PORT01(5).Enabled = False
				Command_PORT01(6).Enabled = False
				Command_PORT01(7).Enabled = False
				
			Case "F6"
				Command_PORT01(0).Enabled = True
				Command_PORT01(1).Enabled = False
				Command_PORT01(2).Enabled = False
				Command_PORT01(3).Enabled = True
				Command_PORT01(4).Enabled = False
				Command_PORT01(5).Enabled = False
				Command_PORT01(6).Enabled = False
				Command_PORT01(7).Enabled = False
				
			Case "F7"
				Command_PORT01(0).Enabled = False
				Command_PORT01(1).Enabled = False
				Command_PORT01(2).Enabled = False
				Command_PORT01(3).Enabled = True
				Command_PORT01(4).Enabled = False
				Command_PORT01(5).Enabled = False
				Command_PORT01(6).Enabled = False
				Command_PORT01(7).Enabled = False
				
			Case "F8"
				Command_PORT01(0).Enabled = True
				Command_PORT01(1).Enabled = True
				Command_PORT01(2).Enabled = True
				Command_PORT01(3).Enabled = False
				Command_PORT01(4).Enabled = False
				Command_PORT01(5).Enabled = False
				Command_PORT01(6).Enabled = False
				Command_PORT01(7).Enabled = False
				
			Case "F9"
				Command_PORT01(0).Enabled = False
				Command_PORT01(1).Enabled = True
				Command_PORT01(2).Enabled = True
				Command_PORT01(3).Enabled = False
				Command_PORT01(4).Enabled = False
				Command_PORT01(5).Enabled = False
				Command_PORT01(6).Enabled = False
				Command_PORT01(7).Enabled = False
				
			Case "FA"
				Command_PORT01(0).Enabled = True
				Command_PORT01(1).Enabled = False
				Command_PORT01(2).Enabled = True
				Command_PORT01(3).Enabled = False
				Command_PORT01(4).Enabled = False
				Command_PORT01(5).Enabled = False
				Command_PORT01(6).Enabled = False
				Command_PORT01(7).Enabled = False
				
			Case "FB"
				Command_PORT01(0).Enabled = False
				Command_PORT01(1).Enabled = False
				Command_PORT01(2).Enabled = True
				Command_PORT01(3).Enabled = False
				Command_PORT01(4).Enabled = False
				Command_PORT01(5).Enabled = False
				Command_PORT01(6).Enabled = False
				Command_PORT01(7).Enabled = False
				
			Case "FC"
				Command_PORT01(0).Enabled = True
				Command_PORT01(1).Enabled = True
				Command_PORT01(2).Enabled = False
				Command_PORT01(3).Enabled = False
				Command_PORT01(4).Enabled = False
				Command_PORT01(5).Enabled = False
				Command_PORT01(6).Enabled = False
				Command_PORT01(7).Enabled = False
				
			Case "FD"
				Command_PORT01(0).Enabled = False
				Command_PORT01(1).Enabled = True
				Command_PORT01(2).Enabled = False
				Command_PORT01(3).Enabled = False
				Command_PORT01(4).Enabled = False
				Command_PORT01(5).Enabled = False
				Command_PORT01(6).Enabled = False
				Command_PORT01(7).Enabled = False
				
			Case "FE"
				Command_PORT01(0).Enabled = True
				Command_PORT01(1).Enabled = False
				Command_PORT01(2).Enabled = False
				Command_PORT01(3).Enabled = False
				Command_PORT01(4).Enabled = False
				Command_PORT01(5).Enabled = False
				Command_PORT01(6).Enabled = False
				Command_PORT01(7).Enabled = False
				
			' All four low bits are set, so every button ends disabled.
			Case "FF"
				Command_PORT01(0).Enabled = False
				Command_PORT01(1).Enabled = False
				Command_PORT01(2).Enabled = False
				Command_PORT01(3).Enabled = False
				Command_PORT01(4).Enabled = False
				Command_PORT01(5).Enabled = False
				Command_PORT01(6).Enabled = False
				Command_PORT01(7).Enabled = False
				
		End Select
		
		
	End Sub
	''' <summary>
	''' While EXM_RG is False, the four memory bytes at 8441 to 8444 are read on each tick and shown
	''' in both the plain and the A-suffixed address label sets. When EXM_RG is True only the
	''' A-suffixed set is blanked, and the plain set keeps its last text.
	''' </summary>
	Private Sub Address_Disp_Timer_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Address_Disp_Timer.Tick
		
		If EXM_RG = False Then
			'Long time for conversion of Binary to Hex for particular address
			Address_DispX2.Text = Hex(object1.getmem(8444))
			' Hex does not pad, so a byte below 16 gives a single character, for example 7 shows
			' as "7" and not "07".
			Address_DispX1.Text = Hex(object1.getmem(8443))
			Address_DispX4.Text = Hex(object1.getmem(8442))
			Address_DispX3.Text = Hex(object1.getmem(8441))
			Disply_Img_Address()
			Address_DispX2A.Text = Hex(object1.getmem(8444))
			Address_DispX1A.Text = Hex(object1.getmem(8443))
			Address_DispX4A.Text = Hex(object1.getmem(8442))
			Address_DispX3A.Text = Hex(object1.getmem(8441))
			Disply_Img_Address()
		Else
			Address_DispX2A.Text = ""
			Address_DispX1A.Text = ""
			Address_DispX4A.Text = ""
			Address_DispX3A.Text = ""
			Disply_Img_Address()
		End If
		
	End Sub
	
	''' <summary>
	''' When EXM_RG is False the data byte comes from memory: address 8440 if NextX is True,
	''' otherwise 8419. When EXM_RG is True, REGVAL picks a register getter and RegName splits the
	''' result instead.
	''' </summary>
	Private Sub Data_Disp_Timer_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Data_Disp_Timer.Tick
		Dim X As Object
		Dim Y As Object
		Dim A As String
		Dim DXL As Short
		Dim DXR As Short
		
		If EXM_RG = False Then
			
			If NextX = False Then
				Data_Disp.Text = Hex(object1.getmem(8419))
			Else
				Data_Disp.Text = Hex(object1.getmem(8440))
			End If
			
			' The hex text is split into a high digit for Data_DispX1 and the remainder for
			' Data_DispX2. "3A" gives DXL 1, so X1 is "3" and X2 is "A". A one-character result
			' such as "7" gives DXL 0, so X1 is padded with "0" and X2 takes the whole text.
			DXL = Len(Data_Disp.Text)
			DXL = DXL - 1
			X = Microsoft.VisualBasic.Left(Data_Disp.Text, DXL)
			If DXL = 0 Then
				Data_DispX1.Text = "0"
			Else
				Data_DispX1.Text = X
			End If
			
			DXR = Len(Data_Disp.Text)
			DXR = DXR - 1
			Y = Microsoft.VisualBasic.Right(Data_Disp.Text, DXR)
			
			' DXR of 0 means the text is one character, and Right with length 0 would return an
			' empty string, so the whole text is used instead.
			If DXR = 0 Then
				Data_DispX2.Text = Data_Disp.Text
				
				Disply_Img_Data()
			Else
				Data_DispX2.Text = Y
				Disply_Img_Data()
			End If
		Else
			
			' REGVAL is compared as text "0" to "8"; a value outside those cases changes no
			' display.
			Select Case REGVAL
				
				Case "0"
					A = Hex(object1.geta)
					Address_Disp1.Text = A
					
					' RegName reads Address_Disp1, so it must run after the register value has
					' been written there.
					RegName() 'For A
				Case "1"
					A = Hex(object1.getb)
					Address_Disp1.Text = A
					
					RegName() 'For B
				Case "2"
					A = Hex(object1.getc)
					Address_Disp1.Text = A
					RegName() 'For C
				Case "3"
					A = Hex(object1.getd)
					Address_Disp1.Text = A
					RegName() 'For D
				Case "4"
					A = Hex(object1.gete)
					Address_Disp1.Text = A
					RegName() 'For E
				Case "5"
					A = Hex(object1.getf)
					Address_Disp1.Text = A
					RegName() 'For F
				Case "6"
				Case "7"
					A = Hex(object1.geth)
					Address_Disp1.Text = A
					RegName() 'For H
				Case "8"
					A = Hex(object1.getl)
					Address_Disp1.Text = A
					RegName() 'For L
			End Select
			
		End If
	End Sub
	
	''' <summary>
	''' Uses the same high/low split as the memory path of Data_Disp_Timer_Tick, but takes its text
	''' from Address_Disp1, so callers must set that label first. For example "C" becomes "0" in
	''' Data_DispX1 and "C" in Data_DispX2.
	''' </summary>
	Sub RegName()
		Dim X_Renamed As Object
		Dim Y As Object
		Dim DXL As Short
		Dim DXR As Short
		DXL = Len(Address_Disp1.Text)
		DXL = DXL - 1
		X_Renamed = Microsoft.VisualBasic.Left(Address_Disp1.Text, DXL)
		If DXL = 0 Then
			Data_DispX1.Text = "0"
		Else
			Data_DispX1.Text = X_Renamed
		End If
		
		DXR = Len(Address_Disp1.Text)
		DXR = DXR - 1
		Y = Microsoft.VisualBasic.Right(Address_Disp1.Text, DXR)
		
		If DXR = 0 Then
			Data_DispX2.Text = Address_Disp1.Text
			Disply_Img_Data()
		Else
			Data_DispX2.Text = Y
			Disply_Img_Data()
		End If
		
	End Sub
	
	
	''' <summary>
	''' The first branch runs whenever NextX is True or GO_FLAGE is False; only NextX False together
	''' with GO_FLAGE True starts execution. Both flags are reset at the end either way, so a second
	''' click shows the error pattern until other code sets them again.
	''' </summary>
	Private Sub EXEC_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EXEC.Click
		
		If NextX = True Or GO_FLAGE = False Then
			' Stopping both display timers first keeps their next tick from overwriting the
			' letters written below.
			Address_Disp_Timer.Enabled = False
			Data_Disp_Timer.Enabled = False
			Address_DispX3.Text = "E"
			Address_DispX4.Text = "r"
			Address_DispX1.Text = "r"
			Address_DispX2.Text = ""
			Data_DispX1.Text = ""
			Data_DispX2.Text = ""
			
			Disply_Img_Address()
			Disply_Img_Data()
		Else
			' Each port gets both its update timer and its read timer started; Form1_Load left all
			' of them disabled.
			Port00_Timer.Enabled = True
			Port00_Read_Timer.Enabled = True
			
			Port01_Timer.Enabled = True
			Port01_Read_Timer.Enabled = True
			
			Port21_Timer.Enabled = True
			Port21_Read_Timer.Enabled = True
			
			Port22_Timer.Enabled = True
			Port22_Read_Timer.Enabled = True
			
			Port23_Timer.Enabled = True
			Port23_Read_Timer.Enabled = True
			
			Timer1.Enabled = False
			Timer2.Enabled = False
			
			Dim A As String
			' Val parses "&H10" as hex, giving 16, and assigning it to the String A stores the
			' text "16".
			A = Val("&H" & 10)
			
			' 6144 is the same address Form1_Load stores in Read_Write_Register, and this write
			' happens before i8085rst55 is called.
			object1.setmem((6144), A)
			object1.i8085rst55()
			
			Address_Disp_Timer.Enabled = False
			Data_Disp_Timer.Enabled = False
			Address_DispX3.Text = "E"
			Address_DispX4.Text = "E"
			Address_DispX1.Text = "C"
			Address_DispX2.Text = "."
			
			Disply_Img_Address()
		End If
		
		NextX = True
		
		
		GO_FLAGE = False
		
	End Sub
	''' <summary>
	''' Every error between the On Error line and Exit Sub, not only a failed CreateObject, jumps to
	''' IDENotFoundX. That handler shows the connection message and ends the whole program.
	''' </summary>
	Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		'*******************************************************************************
		'Find IDE for ESTABLISH one to one connection between Form & ActivX DLL of 8085 Simulator IDE
		'*******************************************************************************
		
		On Error GoTo IDENotFoundX
		
		' All segment images for the four digit positions start hidden.
		DISP_4_0.Visible = False
		DISP_4_1.Visible = False
		DISP_4_2.Visible = False
		DISP_4_3.Visible = False
		DISP_4_4.Visible = False
		DISP_4_5.Visible = False
		DISP_4_6.Visible = False
		DISP_4_7.Visible = False
		DISP_4_8.Visible = False
		DISP_4_9.Visible = False
		DISP_4_A.Visible = False
		DISP_4_B.Visible = False
		DISP_4_C.Visible = False
		DISP_4_D.Visible = False
		DISP_4_E.Visible = False
		DISP_4_F.Visible = False
		DISP_4_H.Visible = False
		DISP_4_L.Visible = False
		DISP_4_P.Visible = False
		DISP_4_DOT.Visible = False
		DISP_4_NET.Visible = False
		DISP_4_BLANK.Visible = False
		DISP_4_r.Visible = False
		
		
		DISP_3_0.Visible = False
		DISP_3_1.Visible = False
		DISP_3_2.Visible = False
		DISP_3_3.Visible = False
		DISP_3_4.Visible = False
		DISP_3_5.Visible = False
		DISP_3_6.Visible = False
		DISP_3_7.Visible = False
		DISP_3_8.Visible = False
		DISP_3_9.Visible = False
		DISP_3_A.Visible = False
		DISP_3_B.Visible = False
		DISP_3_C.Visible = False
		DISP_3_D.Visible = False
		DISP_3_E.Visible = False
		DISP_3_F.Visible = False
		DISP_3_H.Visible = False
		DISP_3_L.Visible = False
		DISP_3_P.Visible = False
		DISP_3_DOT.Visible = False
		DISP_3_NET.Visible = False
		DISP_3_BLANK.Visible = False
		
		DISP_3_r.Visible = False
		
		DISP_2_0.Visible = False
		DISP_2_1.Visible = False
		DISP_2_2.Visible = False
		DISP_2_3.Visible = False
		DISP_2_4.Visible = False
		DISP_2_5.Visible = False
		DISP_2_6.Visible = False
		DISP_2_7.Visible = False
		DISP_2_8.Visible = False
		DISP_2_9.Visible = False
		DISP_2_A.Visible = False
		DISP_2_B.Visible = False
		DISP_2_C.Visible = False
		DISP_2_D.Visible = False
		DISP_2_E.Visible = False
		DISP_2_F.Visible = False
		DISP_2_H.Visible = False
		DISP_2_L.Visible = False
		DISP_2_P.Visible = False
		DISP_2_DOT.Visible = False
		DISP_2_NET.Visible = False
		DISP_2_BLANK.Visible = False
		
		DISP_2_r.Visible = False
		DISP_1_0.Visible = False
		DISP_1_1.Visible = False
		DISP_1_2.Visible = False
		DISP_1_3.Visible = False
		DISP_1_4.Visible = False
		DISP_1_5.Visible = False
		DISP_1_6.Visible = False
		DISP_1_7.Visible = False
		DISP_1_8.Visible = False
		DISP_1_9.Visible = False
		DISP_1_A.Visible = False
		DISP_1_B.Visible = False
		DISP_1_C.Visible = False
		DISP_1_D.Visible = False
		DISP_1_E.Visible = False
		DISP_1_F.Visible = False
		DISP_1_H.Visible = False
		DISP_1_L.Visible = False
		DISP_1_P.Visible = False
		DISP_1_DOT.Visible = False
		DISP_1_NET.Visible = False
		DISP_1_BLANK.Visible = False
		
		DISP_1_r.Visible = False
		
		' X is an Object, so the loop and the indexing run late-bound. Ports 00, 01, 21 and 22
		' each have eight LEDs, indexes 0 to 7.
		Dim X As Object
		For X = 0 To 7 Step 1
			LED_ON_PORT_00(X).Visible = False
			LED_ON_PORT_01(X).Visible = False
			LED_ON_PORT_21(X).Visible = False
			LED_ON_PORT_22(X).Visible = False
		Next X
		
		Dim I As Int16
		
		' Port 23 has only six LEDs, indexes 0 to 5.
		For I = 0 To 5 Step 1
			LED_ON_PORT_23(I).Visible = False
		Next I
		' Creates the simulator server by ProgID through COM. If the ProgID is not registered,
		' CreateObject raises an error that the On Error handler catches. All later getmem, setmem
		' and register calls go through this late-bound object.
		object1 = CreateObject("i8085simulatoride.server", "")
		
		
		
		Timer3.Enabled = False
		Flag_SUB_MEM = False
		S_STEP = False
		
		Disply_Img_Address()
		Data_Disp.Visible = False
		
		Port00_Timer.Enabled = False
		Port00_Read_Timer.Enabled = False
		
		Port01_Timer.Enabled = False
		Port01_Read_Timer.Enabled = False
		
		Port21_Timer.Enabled = False
		Port21_Read_Timer.Enabled = False
		
		Port22_Timer.Enabled = False
		Port22_Read_Timer.Enabled = False
		
		Port23_Timer.Enabled = False
		Port23_Read_Timer.Enabled = False
		
		Read_Write_Register = 6144
		
		' NextX starts True, so the data display reads address 8440, and EXEC_Click shows its
		' error pattern until other code clears NextX.
		NextX = True
		Address_Disp_Timer.Enabled = True
		Data_Disp_Timer.Enabled = True
		Control_Reg_Timer.Enabled = True
		Read_Write_Timer.Enabled = True
		
		Timer1.Enabled = True
		Timer2.Enabled = True
		
		Exit Sub
' End stops the program at once, so the form is never shown when the load fails.
IDENotFoundX: 
		'Reset application and exit
		MsgBox("Could not establish connection with 8085 Simulator IDE.", MsgBoxStyle.OKOnly, "8085 Module Template")
		End
	End Sub
End Class
