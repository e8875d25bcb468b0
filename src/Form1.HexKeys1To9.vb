' Handles the on-screen keypad buttons 1 to 9, and the shared flags GO_FLAGE, EXM_RG and
' Flag_SUB_MEM decide what each click does. A passed digit is written with object1.setmem at the
' address held in Read_Write_Register, and object1.i8085rst55 is called after it, in that order.
' The click then either switches one of Address_Disp_Timer and Data_Disp_Timer on and the other
' off, or redraws the data display from memory at 20FB and 20FC hex. Option Strict Off is what
' lets the Double returned by Val be stored in the String DATAX.
Option Strict Off
Option Explicit On

Imports System.Math
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' When GO_FLAGE is set, the digit 1 is passed on and the address timer takes over. Otherwise
	''' the digit is passed only while EXM_RG is clear; with EXM_RG set the key just redraws the
	''' data display.
	''' </summary>
	Private Sub Ket_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Ket_1.Click
		Dim DATAX As String
		' NextX is cleared first on every press, in every branch, and all nine handlers start this
		' way.
		NextX = False
        If GO_FLAGE = True Then
            Address_Disp_Timer.Enabled = True
            Data_Disp_Timer.Enabled = False
            ' Val reads "&H1" as hexadecimal and returns the Double 1, which is stored in DATAX as
            ' the text "1". For key 7 the same steps give "&H7", then 7, then "7".
            DATAX = Val("&H" & 1)
            ' The digit is in memory at Read_Write_Register before i8085rst55 is called.
            object1.setmem(Read_Write_Register, DATAX)
            object1.i8085rst55()
        Else
            If EXM_RG = False Then
                DATAX = Val("&H" & 1)
                object1.setmem(Read_Write_Register, DATAX)
                object1.i8085rst55()
                ' Flag_SUB_MEM picks the timer: when clear, Data_Disp_Timer runs, and when set,
                ' Address_Disp_Timer runs. The other timer is always switched off, so after this
                ' step exactly one of them is enabled.
                If Flag_SUB_MEM = False Then
                    Address_Disp_Timer.Enabled = False
                    Data_Disp_Timer.Enabled = True
                Else
                    Address_Disp_Timer.Enabled = True
                    Data_Disp_Timer.Enabled = False
                End If
            Else
                ' With EXM_RG set and GO_FLAGE clear, keys 1 to 3 write nothing, skip i8085rst55
                ' and leave both timers as they were. They only redraw the data fields.
                Display()
                ' Hex gives uppercase digits without leading zeros, so a stored 5 shows as "5" and
                ' 171 as "AB". Disply_Img_Data is called only after both fields hold the new text.
                Data_DispX1.Text = Hex(object1.getmem(&H20FB))
                Data_DispX2.Text = Hex(object1.getmem(&H20FC))
                Call Disply_Img_Data()
            End If
        End If
	End Sub
    ''' <summary>
    ''' Same steps as Ket_1_Click with the digit 2. A change to one of keys 1 to 3 has to be copied
    ''' to the other two.
    ''' </summary>
    Private Sub Ket_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Ket_2.Click
        Dim DATAX As String
        NextX = False
        If GO_FLAGE = True Then
            Address_Disp_Timer.Enabled = True
            Data_Disp_Timer.Enabled = False
            DATAX = Val("&H" & 2)
            object1.setmem(Read_Write_Register, DATAX)
            object1.i8085rst55()
        Else
            If EXM_RG = False Then
                DATAX = Val("&H" & 2)
                object1.setmem(Read_Write_Register, DATAX)
                object1.i8085rst55()
                If Flag_SUB_MEM = False Then
                    Address_Disp_Timer.Enabled = False
                    Data_Disp_Timer.Enabled = True
                Else
                    Address_Disp_Timer.Enabled = True
                    Data_Disp_Timer.Enabled = False
                End If
            Else
                Display()
                Data_DispX1.Text = Hex(object1.getmem(&H20FB))
                Data_DispX2.Text = Hex(object1.getmem(&H20FC))
                Call Disply_Img_Data()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Digit 3 copy of Ket_1_Click; the three handlers differ only in the number joined to
    ''' "&amp;H".
    ''' </summary>
    Private Sub Ket_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Ket_3.Click
        Dim DATAX As String
        NextX = False
        If GO_FLAGE = True Then
            Address_Disp_Timer.Enabled = True
            Data_Disp_Timer.Enabled = False
            DATAX = Val("&H" & 3)
            object1.setmem(Read_Write_Register, DATAX)
            object1.i8085rst55()
        Else
            If EXM_RG = False Then
                DATAX = Val("&H" & 3)
                object1.setmem(Read_Write_Register, DATAX)
                object1.i8085rst55()
                If Flag_SUB_MEM = False Then
                    Address_Disp_Timer.Enabled = False
                    Data_Disp_Timer.Enabled = True
                Else
                    Address_Disp_Timer.Enabled = True
                    Data_Disp_Timer.Enabled = False
                End If
            Else
                Display()
                Data_DispX1.Text = Hex(object1.getmem(&H20FB))
                Data_DispX2.Text = Hex(object1.getmem(&H20FC))
                Call Disply_Img_Data()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Unlike keys 1 to 3, keys 4 to 9 write the digit and call i8085rst55 before looking at any
    ''' flag. GO_FLAGE and EXM_RG then decide only the display work.
    ''' </summary>
    Private Sub Ket_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Ket_4.Click
        Dim DATAX As String
        NextX = False
        DATAX = Val("&H" & 4)
        object1.setmem(Read_Write_Register, DATAX)
        object1.i8085rst55()
        If GO_FLAGE = True Then
            Address_Disp_Timer.Enabled = True
            Data_Disp_Timer.Enabled = False
        Else
            If EXM_RG = False Then
                If Flag_SUB_MEM = False Then
                    Address_Disp_Timer.Enabled = False
                    Data_Disp_Timer.Enabled = True
                Else
                    Address_Disp_Timer.Enabled = True
                    Data_Disp_Timer.Enabled = False
                End If
            Else
                Display()
                Data_DispX1.Text = Hex(object1.getmem(&H20FB))
                Data_DispX2.Text = Hex(object1.getmem(&H20FC))
                Call Disply_Img_Data()
            End If
            ' This repeats the EXM_RG test of the branch above and is reached only when GO_FLAGE
            ' is clear. As a result, the data refresh always comes before the address label.
            If EXM_RG = True Then
                ' Fields are filled in the order DispX3, DispX4, DispX1, DispX2. Key 4 puts S and
                ' P first, then H and a dot, and Disply_Img_Address is called once all four are
                ' set.
                Address_DispX3.Text = "S"
                Address_DispX4.Text = "P"
                Address_DispX1.Text = "H"
                Address_DispX2.Text = "."
                Call Disply_Img_Address()
            Else
            End If
        End If
    End Sub
    ''' <summary>
    ''' Key 5 follows Ket_4_Click step for step; only the DispX1 letter differs, L instead of H.
    ''' </summary>
    Private Sub Ket_5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Ket_5.Click
        Dim DATAX As String
        NextX = False
        DATAX = Val("&H" & 5)
        object1.setmem(Read_Write_Register, DATAX)
        object1.i8085rst55()
        If GO_FLAGE = True Then
            Address_Disp_Timer.Enabled = True
            Data_Disp_Timer.Enabled = False
        Else
            If EXM_RG = False Then
                If Flag_SUB_MEM = False Then
                    Address_Disp_Timer.Enabled = False
                    Data_Disp_Timer.Enabled = True
                Else
                    Address_Disp_Timer.Enabled = True
                    Data_Disp_Timer.Enabled = False
                End If
            Else
                Display()
                Data_DispX1.Text = Hex(object1.getmem(&H20FB))
                Data_DispX2.Text = Hex(object1.getmem(&H20FC))
                Call Disply_Img_Data()
            End If
            If EXM_RG = True Then
                Address_DispX3.Text = "S"
                Address_DispX4.Text = "P"
                Address_DispX1.Text = "L"
                Address_DispX2.Text = "."
                Call Disply_Img_Address()
            Else
            End If
        End If
    End Sub
    ''' <summary>
    ''' Key 6 labels the address display with P, C, H and a dot; everything else matches
    ''' Ket_4_Click.
    ''' </summary>
    Private Sub Ket_6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Ket_6.Click
        Dim DATAX As String
        NextX = False
        DATAX = Val("&H" & 6)
        object1.setmem(Read_Write_Register, DATAX)
        object1.i8085rst55()
        If GO_FLAGE = True Then
            Address_Disp_Timer.Enabled = True
            Data_Disp_Timer.Enabled = False
        Else
            If EXM_RG = False Then
                If Flag_SUB_MEM = False Then
                    Address_Disp_Timer.Enabled = False
                    Data_Disp_Timer.Enabled = True
                Else
                    Address_Disp_Timer.Enabled = True
                    Data_Disp_Timer.Enabled = False
                End If
            Else
                Display()
                Data_DispX1.Text = Hex(object1.getmem(&H20FB))
                Data_DispX2.Text = Hex(object1.getmem(&H20FC))
                Call Disply_Img_Data()
            End If
            If EXM_RG = True Then
                Address_DispX3.Text = "P"
                Address_DispX4.Text = "C"
                Address_DispX1.Text = "H"
                Address_DispX2.Text = "."
                Call Disply_Img_Address()
            Else
            End If
        End If
    End Sub
    ''' <summary>
    ''' Key 7 differs from key 6 only in the DispX1 letter, L instead of H.
    ''' </summary>
    Private Sub Ket_7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Ket_7.Click
        Dim DATAX As String
        NextX = False
        DATAX = Val("&H" & 7)
        object1.setmem(Read_Write_Register, DATAX)
        object1.i8085rst55()
        If GO_FLAGE = True Then
            Address_Disp_Timer.Enabled = True
            Data_Disp_Timer.Enabled = False
        Else
            If EXM_RG = False Then
                If Flag_SUB_MEM = False Then
                    Address_Disp_Timer.Enabled = False
                    Data_Disp_Timer.Enabled = True
                Else
                    Address_Disp_Timer.Enabled = True
                    Data_Disp_Timer.Enabled = False
                End If
            Else
                Display()
                Data_DispX1.Text = Hex(object1.getmem(&H20FB))
                Data_DispX2.Text = Hex(object1.getmem(&H20FC))
                Call Disply_Img_Data()
            End If
            If EXM_RG = True Then
                Address_DispX3.Text = "P"
                Address_DispX4.Text = "C"
                Address_DispX1.Text = "L"
                Address_DispX2.Text = "."
                Call Disply_Img_Address()
            Else
            End If
        End If
    End Sub
    ''' <summary>
    ''' Key 8 writes its digit like keys 4 to 7 but uses a two-character label, H and a dot.
    ''' </summary>
    Private Sub Ket_8_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Ket_8.Click
        Dim DATAX As String
        NextX = False
        DATAX = Val("&H" & 8)
        object1.setmem(Read_Write_Register, DATAX)
        object1.i8085rst55()
        If GO_FLAGE = True Then
            Address_Disp_Timer.Enabled = True
            Data_Disp_Timer.Enabled = False
        Else
            If EXM_RG = False Then
                If Flag_SUB_MEM = False Then
                    Address_Disp_Timer.Enabled = False
                    Data_Disp_Timer.Enabled = True
                Else
                    Address_Disp_Timer.Enabled = True
                    Data_Disp_Timer.Enabled = False
                End If
            Else
                Display()
                Data_DispX1.Text = Hex(object1.getmem(&H20FB))
                Data_DispX2.Text = Hex(object1.getmem(&H20FC))
                Call Disply_Img_Data()
            End If
            If EXM_RG = True Then
                Address_DispX3.Text = "H"
                Address_DispX4.Text = "."
                ' Emptying DispX1 and DispX2 keeps letters from an earlier label, such as the H of
                ' key 4, from staying beside the new one.
                Address_DispX1.Text = ""
                Address_DispX2.Text = ""
                Call Disply_Img_Address()
            Else
            End If
        End If
    End Sub
    ''' <summary>
    ''' Key 9 matches Ket_8_Click except that its label letter is L.
    ''' </summary>
    Private Sub Ket_9_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Ket_9.Click
        Dim DATAX As String
        NextX = False
        DATAX = Val("&H" & 9)
        object1.setmem(Read_Write_Register, DATAX)
        object1.i8085rst55()
        If GO_FLAGE = True Then
            Address_Disp_Timer.Enabled = True
            Data_Disp_Timer.Enabled = False
        Else
            If EXM_RG = False Then
                If Flag_SUB_MEM = False Then
                    Address_Disp_Timer.Enabled = False
                    Data_Disp_Timer.Enabled = True
                Else
                    Address_Disp_Timer.Enabled = True
                    Data_Disp_Timer.Enabled = False
                End If
            Else
                Display()
                Data_DispX1.Text = Hex(object1.getmem(&H20FB))
                Data_DispX2.Text = Hex(object1.getmem(&H20FC))
                Call Disply_Img_Data()
            End If
            If EXM_RG = True Then
                Address_DispX3.Text = "L"
                Address_DispX4.Text = "."
                ' As with key 8, the last two address fields are emptied before Disply_Img_Address
                ' is called.
                Address_DispX1.Text = ""
                Address_DispX2.Text = ""
                Call Disply_Img_Address()
            Else
            End If
        End If
    End Sub
End Class
