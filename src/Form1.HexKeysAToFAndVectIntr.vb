' Handles the hexadecimal keys A to F, the vector-interrupt button, a memory-watch timer and form
' closing. Each hex key handler follows the same order: it clears NextX, writes its key number (10
' to 15) through object1.setmem at the address held in Read_Write_Register, calls
' object1.i8085rst55, and then uses GO_FLAGE, EXM_RG and Flag_SUB_MEM to choose between
' Address_Disp_Timer and Data_Disp_Timer. When EXM_RG is set, the handler does not touch the
' timers; it redraws the data digits from memory at &H20FB and &H20FC and shows the key letter
' followed by a dot in the address digits.
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form

''' <summary>
''' The key value is written before i8085rst55 is called, so whatever that call does can read the
''' new value at Read_Write_Register; swapping the two lines would break that order.
''' </summary>
Private Sub Ket_A_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Ket_A.Click
    NextX = False
    ' CStr(10) gives the decimal text "10", not "A"; setmem receives the value as that string.
    Dim Key_Value As String = CStr(10)
    object1.setmem(Read_Write_Register, Key_Value)
    object1.i8085rst55()
    ' GO_FLAGE takes priority over both EXM_RG and Flag_SUB_MEM. When it is set, the address timer
    ' runs and the data timer stops, whatever the other flags hold.
    If GO_FLAGE = True Then
        Address_Disp_Timer.Enabled = True
        Data_Disp_Timer.Enabled = False
    Else
        If EXM_RG = False Then
            ' Without register examination, Flag_SUB_MEM chooses the timer. False enables only the
            ' data timer, and true enables only the address timer. Exactly one of the two timers
            ' is left enabled on every path through this block.
            If Flag_SUB_MEM = False Then
                Address_Disp_Timer.Enabled = False
                Data_Disp_Timer.Enabled = True
            Else
                Address_Disp_Timer.Enabled = True
                Data_Disp_Timer.Enabled = False
            End If
        Else
            Display()
            ' Hex adds no leading zero, so a stored 5 shows as "5" and 255 shows as "FF". Each
            ' byte fills one display field.
            Data_DispX1.Text = Hex(object1.getmem(&H20FB))
            Data_DispX2.Text = Hex(object1.getmem(&H20FC))
            Disply_Img_Data()
        End If
        ' This test repeats the condition of the Else branch above. The letter and the cleared
        ' digits are therefore written only in examine mode, and only after Display and the data
        ' refresh, so they are the last values set on the address digits in this handler.
        If EXM_RG = True Then
            Address_DispX3.Text = "A"
            Address_DispX4.Text = "."
            Address_DispX1.Text = ""
            Address_DispX2.Text = ""
            Disply_Img_Address()
        Else
        End If

    End If
End Sub
''' <summary>
''' Same sequence as Ket_A_Click, with key value 11 and the letter "B".
''' </summary>
Private Sub Ket_B_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Ket_B.Click
    NextX = False
    Dim Key_Value As String = CStr(11)
    object1.setmem(Read_Write_Register, Key_Value)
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
            Disply_Img_Data()
        End If
        If EXM_RG = True Then
            Address_DispX3.Text = "B"
            Address_DispX4.Text = "."
            Address_DispX1.Text = ""
            Address_DispX2.Text = ""
            Disply_Img_Address()
        Else
        End If

    End If
End Sub
''' <summary>
''' Same sequence as Ket_A_Click, with key value 12 and the letter "C".
''' </summary>
Private Sub Ket_C_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Ket_C.Click
    NextX = False
    Dim Key_Value As String = CStr(12)
    object1.setmem(Read_Write_Register, Key_Value)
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
            Disply_Img_Data()
        End If
        If EXM_RG = True Then
            Address_DispX3.Text = "C"
            Address_DispX4.Text = "."
            Address_DispX1.Text = ""
            Address_DispX2.Text = ""
            Disply_Img_Address()
        Else
        End If

    End If
End Sub
''' <summary>
''' Same sequence as Ket_A_Click, with key value 13 and the letter "D".
''' </summary>
Private Sub Ket_D_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Ket_D.Click
    NextX = False
    Dim Key_Value As String = CStr(13)
    object1.setmem(Read_Write_Register, Key_Value)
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
            Disply_Img_Data()
        End If
        If EXM_RG = True Then
            Address_DispX3.Text = "D"
            Address_DispX4.Text = "."
            Address_DispX1.Text = ""
            Address_DispX2.Text = ""
            Disply_Img_Address()
        Else
        End If

    End If
End Sub
''' <summary>
''' Same sequence as Ket_A_Click, with key value 14 and the letter "E".
''' </summary>
Private Sub Ket_E_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Ket_E.Click
    NextX = False
    Dim Key_Value As String = CStr(14)
    object1.setmem(Read_Write_Register, Key_Value)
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
            Disply_Img_Data()
        End If
        If EXM_RG = True Then
            Address_DispX3.Text = "E"
            Address_DispX4.Text = "."
            Address_DispX1.Text = ""
            Address_DispX2.Text = ""
            Disply_Img_Address()
        Else
        End If

    End If
End Sub
''' <summary>
''' Same sequence as Ket_A_Click, with key value 15 and the letter "F". Any change to the shared
''' sequence has to be repeated in all six handlers.
''' </summary>
Private Sub Ket_F_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Ket_F.Click
    NextX = False
    Dim Key_Value As String = CStr(15)
    object1.setmem(Read_Write_Register, Key_Value)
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
            Disply_Img_Data()
        End If
        If EXM_RG = True Then
            Address_DispX3.Text = "F"
            Address_DispX4.Text = "."
            Address_DispX1.Text = ""
            Address_DispX2.Text = ""
            Disply_Img_Address()
        Else
        End If

    End If
End Sub
Private Sub Read_Write_Timer_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Read_Write_Timer.Tick
    ' On each tick, the byte at memory address &H1800 is shown as unpadded hexadecimal, so the
    ' label follows changes made by the hex keys or by the object1 calls.
    Read_Write_Reg.Text = Hex(object1.getmem(&H1800))
End Sub
Private Sub Form1_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
    End
End Sub
Private Sub ToggleButton1_Click()
End Sub
Private Sub VECT_INTR_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles VECT_INTR.Click
    ' Unlike the hex keys, this button writes no memory and changes no display timer. It only
    ' calls i8085rst75, so any display update has to come from the timers or from that call.
    object1.i8085rst75()
End Sub
End Class
