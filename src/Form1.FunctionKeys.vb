' Handles the trainer's function keys and the 0 key on the form. Each handler sets the shared mode
' flags (GO_FLAGE, EXM_RG, S_STEP, Flag_SUB_MEM, NextX, SUBMEM) and switches the display timers.
' It then fills the digit boxes and redraws them through Disply_Img_Address and Disply_Img_Data.
' Most handlers end by writing a key code into emulated memory at 0x1800, or Read_Write_Register
' for the 0 key, and then calling object1.i8085rst55. The Next key's result depends on the flags
' left by earlier keys: memory addresses come from 0x20F6/0x20F7, and register views use
' 0x20FA–0x20FD.
#Region "Imports"
Option Strict Off
Option Explicit On
#End Region

Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Blanks every digit except the dot in Address_DispX2 and stops the three display timers. It
	''' also sets GO_FLAGE, so a later Next shows the error text and the 0 key takes its GO path.
	''' </summary>
	Private Sub GO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles GO.Click
        NextX = False

        GO_FLAGE = True
		EXM_RG = False
		Data_Disp_Timer.Enabled = False
		Timer1.Enabled = False
		Timer2.Enabled = False
		Address_DispX3.Text = ""
		Address_DispX4.Text = ""
		Address_DispX1.Text = ""
		Address_DispX2.Text = "."
		Disply_Img_Address()
		Data_DispX1.Text = ""
		Data_DispX2.Text = ""
		Disply_Img_Data()
        ' Val("&H" & 12) parses "&H12" to 18, and assigning that to a String gives "18", which
        ' Option Strict Off converts back when passed to setmem. The other keys work the same way:
        ' 11 gives 17, 15 gives 21, 13 gives 19 and 0 gives 0.
        Dim Cx As String = Val("&H" & 12)
        object1.setmem(&H1800, Cx)
        object1.i8085rst55() 'WE USE INSTUCTION RST IN DELAY TIME TO RESET THE MICROPROCESSOR AND RELEASE KEYBOARD
    End Sub
	
	''' <summary>
	''' Chooses between three cases. In single-step mode it only raises a trap. When GO is not
	''' active it steps memory or registers, depending on EXM_RG. While GO is active it shows an
	''' error message and posts no key.
	''' </summary>
	Private Sub Next_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Renamed.Click
        If S_STEP = True Then

            NextX = True
            object1.i8085trap()
        ElseIf GO_FLAGE = False Then

            Flag_SUB_MEM = False
            Timer1.Enabled = False
            Timer2.Enabled = False
            Data_Disp_Timer.Enabled = True
            NextX = True
            If EXM_RG = False Then


                Address_Disp_Timer.Enabled = False
                ' The low address byte is shown one higher than the stored byte. For example, a
                ' stored 0x3F is shown as "40", and a stored 0xFF as "0" with a carry into the
                ' high byte.
                Dim Next_Address As Integer = object1.getmem(&H20F7) * 256 + object1.getmem(&H20F6) + 1
                ' Hex gives no leading zero, so this text is one or two characters long and the
                ' code below splits it across two boxes.
                Address_Disp1.Text = Hex(Next_Address And &HFF)

                ' The split works as follows. For "4A", the left 1 character "4" goes to
                ' Address_DispX1 and the right 1 character "A" goes to Address_DispX2. For a
                ' one-character text such as "7", both lengths become 0, so Address_DispX1 gets
                ' "0" and Address_DispX2 gets "7".
                Dim Len_Value1 As Short
                Len_Value1 = Len(Address_Disp1.Text)
                Len_Value1 = Len_Value1 - 1
                Dim Left_Value1
                Left_Value1 = Microsoft.VisualBasic.Left(Address_Disp1.Text, Len_Value1)
                If Len_Value1 = 0 Then
                    Address_DispX1.Text = "0"
                Else
                    Address_DispX1.Text = (Left_Value1)
                End If
                Dim Right_Value1
                Dim Len_Value2 As Short
                Len_Value2 = Len(Address_Disp1.Text)
                Len_Value2 = Len_Value2 - 1
                Right_Value1 = Microsoft.VisualBasic.Right(Address_Disp1.Text, Len_Value2)
                If Len_Value2 = 0 Then
                    Address_DispX2.Text = Address_Disp1.Text
                Else
                    Address_DispX2.Text = (Right_Value1)
                End If


                ' This shows the high byte, with any carry from the +1 included. Stored bytes high
                ' 0x20 and low 0xFF give 0x2100, which shows "21" and "0". High 0xFF and low 0xFF
                ' give 0x10000, and the And &HFF turns both bytes into "0".
                Address_Disp2.Text = Hex((Next_Address \ 256) And &HFF)
                Dim Len_Value3 As Short
                Len_Value3 = Len(Address_Disp2.Text)
                Len_Value3 = Len_Value3 - 1
                Dim Left_Value2
                Left_Value2 = Microsoft.VisualBasic.Left(Address_Disp2.Text, Len_Value3)
                If Len_Value3 = 0 Then
                    Address_DispX3.Text = "0"
                    ' The redraws inside this If show only part of the address, because the last
                    ' digit is set further down. The final Disply_Img_Address call paints the
                    ' complete address.
                    Disply_Img_Address()
                Else
                    Address_DispX3.Text = (Left_Value2)
                    Disply_Img_Address()
                End If


                Dim Right_Value2
                Dim Len_Value4 As Short
                Len_Value4 = Len(Address_Disp2.Text)
                Len_Value4 = Len_Value4 - 1
                Right_Value2 = Microsoft.VisualBasic.Right(Address_Disp2.Text, Len_Value4)
                If Len_Value4 = 0 Then
                    Address_DispX4.Text = Address_Disp2.Text
                Else
                    Address_DispX4.Text = (Right_Value2)
                End If
                Disply_Img_Address()

                ' Key code 0x11 (17) is posted only after the next address has been drawn, so the
                ' display is updated before the emulated CPU is signalled.
                Dim Cx As String
                Cx = Val("&H" & 11)
                object1.setmem(&H1800, Cx)
                object1.i8085rst55() 'WE USE INSTUCTION RST IN DELAY TIME TO RESET THE MICROPROCESSOR AND RELEASE KEYBOARD
            Else
                ' Register view: Display sets the register label from 0x20FD. The two data boxes
                ' then get the full Hex text of 0x20FA and 0x20FB, one byte per box, with no digit
                ' split.
                Address_Disp_Timer.Enabled = False
                Call Display()

                Data_DispX2.Text = Hex(object1.getmem(&H20FA))
                Data_DispX1.Text = Hex(object1.getmem(&H20FB))
                Disply_Img_Data()
                Dim Cx As String
                Cx = Val("&H" & 11)
                object1.setmem(&H1800, Cx)
                object1.i8085rst55() 'WE USE INSTUCTION RST IN DELAY TIME TO RESET THE MICROPROCESSOR AND RELEASE KEYBOARD
            End If
        Else
            ' Writes E, r, r into Address_DispX3, Address_DispX4 and Address_DispX1 and blanks the
            ' rest. Both display timers are stopped so they cannot overwrite this text.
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
        End If
    End Sub

    ''' <summary>
    ''' Labels the address boxes with the register selected by the byte at 0x20FD. Shared by Next
    ''' and the 0 key in register mode.
    ''' </summary>
    Public Sub Display()

        REGVAL = Hex(object1.getmem(&H20FD))
        ' Hex has no padding, so each case is a single digit "0" to "C"; for example, 0x0B gives
        ' "B" and the label PCH. Any other value matches no case and leaves the boxes unchanged.
        Select Case REGVAL
            Case "0"

                Address_DispX3.Text = "A"
                Address_DispX4.Text = "."
                Address_DispX1.Text = ""
                Address_DispX2.Text = ""
                Disply_Img_Address()
                ' Cases "0" to "7" also store hex2 of a register read into the matching module
                ' field. Cases "8" to "C" only set the label.
                Areg = hex2(object1.geta)
            Case "1"

                Address_DispX3.Text = "B"
                Address_DispX4.Text = "."
                Address_DispX1.Text = ""
                Address_DispX2.Text = ""

                Disply_Img_Address()
                Breg = hex2(object1.getb)
            Case "2"

                Address_DispX3.Text = "C"
                Address_DispX4.Text = "."
                Address_DispX1.Text = ""
                Address_DispX2.Text = ""

                Disply_Img_Address()
                Creg = hex2(object1.getc)
            Case "3"

                Address_DispX3.Text = "D"
                Address_DispX4.Text = "."
                Address_DispX1.Text = ""
                Address_DispX2.Text = ""

                Disply_Img_Address()
                Dreg = hex2(object1.getd)

            Case "4"

                Address_DispX3.Text = "E"
                Address_DispX4.Text = "."
                Address_DispX1.Text = ""
                Address_DispX2.Text = ""

                Disply_Img_Address()
                Ereg = hex2(object1.gete)
            Case "5"

                Address_DispX3.Text = "F"
                Address_DispX4.Text = "."
                Address_DispX1.Text = ""
                Address_DispX2.Text = ""

                Disply_Img_Address()
                Freg = hex2(object1.getf)
            Case "6"

                Address_DispX3.Text = "I"
                Address_DispX4.Text = "."
                Address_DispX1.Text = ""
                Address_DispX2.Text = ""

                Disply_Img_Address()
                Hreg = hex2(object1.geth)
            Case "7"

                Address_DispX3.Text = "H"
                Address_DispX4.Text = "."
                Address_DispX1.Text = ""
                Address_DispX2.Text = ""

                Disply_Img_Address()
                Lreg = hex2(object1.getl)
            Case "8"

                Address_DispX3.Text = "L"
                Address_DispX4.Text = "."
                Address_DispX1.Text = ""
                Address_DispX2.Text = ""

                Disply_Img_Address()
            Case "9"

                Address_DispX3.Text = "S"
                Address_DispX4.Text = "P"
                Address_DispX1.Text = "H"
                Address_DispX2.Text = "."

                Disply_Img_Address()
            Case "A"

                Address_DispX3.Text = "S"
                Address_DispX4.Text = "P"
                Address_DispX1.Text = "L"
                Address_DispX2.Text = "."

                Disply_Img_Address()
            Case "B"

                Address_DispX3.Text = "P"
                Address_DispX4.Text = "C"
                Address_DispX1.Text = "H"
                Address_DispX2.Text = "."

                Disply_Img_Address()
            Case "C"

                Address_DispX3.Text = "P"
                Address_DispX4.Text = "C"
                Address_DispX1.Text = "L"
                Address_DispX2.Text = "."

                Disply_Img_Address()
        End Select
    End Sub

    ''' <summary>
    ''' Returns the emulated board to its power-on state. It clears the mode flags, stops all port
    ''' timers and shows the startup text. It then clears the monitor's work bytes, resets the CPU,
    ''' re-enables the port buttons and zeroes the five I/O ports.
    ''' </summary>
    Private Sub RESET_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RESET_Renamed.Click
        ' CREG Is Not Affected
        ' MADORG Is Not Affected
        ' PORT00 Is Affected By Slecting Input/Output
        ' PORT01 Is Affected By Slecting Input/Output
        S_STEP = False
        GO_FLAGE = False
        Timer3.Enabled = False
        ' These two timers are switched off again further down, so after reset both are disabled.
        Address_Disp_Timer.Enabled = True
        Data_Disp_Timer.Enabled = True
        Speed.Text = object1.getcrystal & " MHz"
        Flag_SUB_MEM = False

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


        ' Cont_Reg is set as the text "94", not as a number.
        Cont_Reg = "94"

        Timer1.Enabled = False
        Timer2.Enabled = False
        Address_Disp_Timer.Enabled = False
        Data_Disp_Timer.Enabled = False


        Address_DispX3.Text = ""
        Address_DispX4.Text = "8"
        Address_DispX1.Text = "0"
        Address_DispX2.Text = "-"
        Disply_Img_Address()
        Data_DispX1.Text = "8"
        Data_DispX2.Text = "5"
        Disply_Img_Data()
        ' Zeroing 0x20FD makes Display start at case "0". The loop runs X from 0 to 50 inclusive,
        ' which clears the 51 bytes from 0x20D0 to 0x2102 before i8085reset is called.
        object1.setmem(&H20FD, 0)
        For X As Short = 0 To 50
            object1.setmem(&H20D0 + X, 0)
        Next
        object1.i8085reset()

        ' PORT00 to PORT22 re-enable indices 0 to 7. PORT23 re-enables only indices 0 to 5.
        Command_PORT00(0).Enabled = True
        Command_PORT00(1).Enabled = True
        Command_PORT00(2).Enabled = True
        Command_PORT00(3).Enabled = True
        Command_PORT00(4).Enabled = True
        Command_PORT00(5).Enabled = True
        Command_PORT00(6).Enabled = True
        Command_PORT00(7).Enabled = True


        Command_PORT01(0).Enabled = True
        Command_PORT01(1).Enabled = True
        Command_PORT01(2).Enabled = True
        Command_PORT01(3).Enabled = True
        Command_PORT01(4).Enabled = True
        Command_PORT01(5).Enabled = True
        Command_PORT01(6).Enabled = True
        Command_PORT01(7).Enabled = True

        Command_PORT21(0).Enabled = True
        Command_PORT21(1).Enabled = True
        Command_PORT21(2).Enabled = True
        Command_PORT21(3).Enabled = True
        Command_PORT21(4).Enabled = True
        Command_PORT21(5).Enabled = True
        Command_PORT21(6).Enabled = True
        Command_PORT21(7).Enabled = True


        Command_PORT22(0).Enabled = True
        Command_PORT22(1).Enabled = True
        Command_PORT22(2).Enabled = True
        Command_PORT22(3).Enabled = True
        Command_PORT22(4).Enabled = True
        Command_PORT22(5).Enabled = True
        Command_PORT22(6).Enabled = True
        Command_PORT22(7).Enabled = True

        Command_PORT23(0).Enabled = True
        Command_PORT23(1).Enabled = True
        Command_PORT23(2).Enabled = True
        Command_PORT23(3).Enabled = True
        Command_PORT23(4).Enabled = True
        Command_PORT23(5).Enabled = True

        ' The port numbers are decimal. 33, 34 and 35 are 0x21, 0x22 and 0x23, matching the Port21
        ' to Port23 controls above.
        object1.setio(0, 0)

        object1.setio(1, 0)

        object1.setio(33, 0)

        object1.setio(34, 0)

        object1.setio(35, 0)

    End Sub
	
	''' <summary>
	''' Shows a notice, then sets S_STEP so the Next key raises a trap. It also starts Timer1,
	''' Timer2 and both display timers before posting key code 0x15 (21).
	''' </summary>
	Private Sub SINGLE_STEP_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SINGLE_STEP.Click
        MsgBox("Single Step Simulation is difficult to do it her since it's hardware / software interface , It's depend on the instruction cycle time in the CPU & the Timers in 8155 Chip,If any one can make it for me I'll be appreciating......Lanrazo   ,  dev@mail.example")
        S_STEP = True
        NextX = True
        Timer1.Enabled = True
        Timer2.Enabled = True
        Flag_SUB_MEM = True
        GO_FLAGE = False
        Data_Disp_Timer.Enabled = True
        Address_Disp_Timer.Enabled = True
        SUBMEM = True
        EXM_RG = False
        Dim Step1 As String
        Step1 = Val("&H" & 15)
        object1.setmem(&H1800, Step1)
        object1.i8085rst55()
    End Sub
	
	''' <summary>
	''' Enters substitute-memory mode with an address prompt: the address is blank except for the
	''' dot, and the data is blank. Display updates are left to Address_Disp_Timer, which this
	''' handler does not change, while Data_Disp_Timer is stopped.
	''' </summary>
	Private Sub SUB_MEM_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SUB_MEM.Click



        Timer1.Enabled = False
        Timer2.Enabled = False
        Flag_SUB_MEM = True
        GO_FLAGE = False
        Data_Disp_Timer.Enabled = False


        Address_DispX3.Text = ""
        Address_DispX4.Text = ""
        Address_DispX1.Text = ""
        Address_DispX2.Text = "."
        'adding point
        Disply_Img_Address()
        Data_DispX1.Text = ""
        Data_DispX2.Text = ""
        Disply_Img_Data()


        SUBMEM = True
        EXM_RG = False
        Dim Cx As String
        ' Key code 0x13 (19) is posted after Flag_SUB_MEM and SUBMEM are set. Handlers that run
        ' later read those flags.
        Cx = Val("&H" & 13)
        object1.setmem(&H1800, Cx)
        object1.i8085rst55()
    End Sub

    ''' <summary>
    ''' Counts ticks in T and shows the byte at 0x1900 in hex, without padding, in Control_Reg.
    ''' </summary>
    Private Sub Control_Reg_Timer_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Control_Reg_Timer.Tick
        T = T + 1
        Control_Reg.Text = Hex(object1.getmem(&H1900))
    End Sub

    ''' <summary>
    ''' NextX is cleared first, so a following Next is treated as a new step.
    ''' </summary>
    Private Sub Ket_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Ket_0.Click

        Dim Cx As String
        NextX = False

        ' While GO is active, the digit is posted and address updates are resumed.
        If GO_FLAGE = True Then

            Address_Disp_Timer.Enabled = True
            Data_Disp_Timer.Enabled = False
            Cx = Val("&H" & 0)
            object1.setmem(Read_Write_Register, Cx)
            object1.i8085rst55()

        ElseIf EXM_RG = False Then

            Cx = Val("&H" & 0)
            object1.setmem(Read_Write_Register, Cx)
            object1.i8085rst55()
            ' After posting the digit, Flag_SUB_MEM decides which display refreshes. In
            ' substitute-memory mode the address timer runs; otherwise the data timer runs.
            If Flag_SUB_MEM = False Then

                Address_Disp_Timer.Enabled = False
                Data_Disp_Timer.Enabled = True
            Else
                Address_Disp_Timer.Enabled = True
                Data_Disp_Timer.Enabled = False

            End If
        Else

            ' In register mode no key is posted. The label is redrawn, and the data boxes show
            ' 0x20FB and 0x20FC, while Next reads 0x20FA and 0x20FB.
            Call Display()
            Data_DispX1.Text = Hex(object1.getmem(&H20FB))
            Data_DispX2.Text = Hex(object1.getmem(&H20FC))

            Disply_Img_Data()

        End If

    End Sub

End Class
