' Lets the user set port 21h bit by bit and keeps the form in step with ports 20h and 21h of the
' simulation reached through object1. Each of the eight Command_PORT21 buttons toggles one bit,
' records that bit's weight in Ys21 and rewrites the whole port through setio. Port21_Timer polls
' port 20h, stores its hex text in Port20 and hands off to a PortA_21_* routine chosen by the
' upper hex digit. For values 0 to 15 that routine enables or disables all eight buttons.
' Port21_Read_Timer does the same for port 21h, keeping its hex text in Port21 for the
' Read_PortA_21_* routines. EXAM_REG stops Timer1 and Timer2, blanks the displays and writes
' memory before calling i8085rst55.
Option Strict Off
Option Explicit On
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the hex text of port 20h, rewritten on every Port21_Timer tick.
    ''' </summary>
    Public WithEvents Text2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' EXAM_REG_Click blanks Address_DispX1, X3 and X4 and puts "." in X2 before Disply_Img_Address
    ''' runs.
    ''' </summary>
    Public WithEvents Address_DispX4 As System.Windows.Forms.TextBox
    Public WithEvents Address_DispX2 As System.Windows.Forms.TextBox
    Public WithEvents Address_DispX1 As System.Windows.Forms.TextBox
    Public WithEvents Address_DispX3 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Both data boxes are emptied by EXAM_REG_Click before Disply_Img_Data runs.
    ''' </summary>
    Public WithEvents Data_DispX2 As System.Windows.Forms.TextBox
    Public WithEvents Data_DispX1 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Toggles the bit owned by the clicked button and then resends the full port 21h byte built
    ''' from all eight buttons, so one click always writes all eight states at once.
    ''' </summary>
    Private Sub Command_PORT21_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command_PORT21.Click
        ' GetIndex turns the clicked control into its 0 to 7 position in the Command_PORT21 array,
        ' which is also the bit number it controls.
        Dim Index As Short = Command_PORT21.GetIndex(eventSender)
        Dim Temp, Temp1 As Short
        ' The cases differ only in the weight stored in Ys21, which is 2 raised to the index. An
        ' index outside 0 to 7 matches no case, but the port byte is still rebuilt and written
        ' below.
        Select Case Index
            Case 0
                ' The button caption is the only on/off state kept here. Any caption other than
                ' "OFF" takes the Else branch and turns the bit off.
                If PORT_21(Index).Text = "OFF" Then
                    PORT_21(Index).Text = "ON"
                    ' Every case uses this same colour for ON and the same second colour for OFF.
                    PORT_21(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                    ' Bit 0 has weight 1. The LED pair is switched so that exactly one of the two
                    ' images is visible.
                    Ys21(Index) = 1
                    LED_ON_PORT_21(Index).Visible = True
                    LED_OFF_PORT_21(Index).Visible = False
                Else
                    ' Turning off stores 0, but the sum below skips OFF buttons by caption anyway.
                    PORT_21(Index).Text = "OFF"
                    PORT_21(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                    Ys21(Index) = 0
                    LED_ON_PORT_21(Index).Visible = False
                    LED_OFF_PORT_21(Index).Visible = True
                End If
            Case 1
                If PORT_21(Index).Text = "OFF" Then
                    PORT_21(Index).Text = "ON"
                    PORT_21(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                    Ys21(Index) = 2
                    LED_ON_PORT_21(Index).Visible = True
                    LED_OFF_PORT_21(Index).Visible = False
                Else
                    PORT_21(Index).Text = "OFF"
                    PORT_21(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                    Ys21(Index) = 0
                    LED_ON_PORT_21(Index).Visible = False
                    LED_OFF_PORT_21(Index).Visible = True
                End If
            Case 2
                If PORT_21(Index).Text = "OFF" Then
                    PORT_21(Index).Text = "ON"
                    PORT_21(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                    Ys21(Index) = 4
                    LED_ON_PORT_21(Index).Visible = True
                    LED_OFF_PORT_21(Index).Visible = False
                Else
                    PORT_21(Index).Text = "OFF"
                    PORT_21(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                    Ys21(Index) = 0
                    LED_ON_PORT_21(Index).Visible = False
                    LED_OFF_PORT_21(Index).Visible = True
                End If
            Case 3
                If PORT_21(Index).Text = "OFF" Then
                    PORT_21(Index).Text = "ON"
                    PORT_21(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                    Ys21(Index) = 8
                    LED_ON_PORT_21(Index).Visible = True
                    LED_OFF_PORT_21(Index).Visible = False
                Else
                    PORT_21(Index).Text = "OFF"
                    PORT_21(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                    Ys21(Index) = 0
                    LED_ON_PORT_21(Index).Visible = False
                    LED_OFF_PORT_21(Index).Visible = True
                End If
            Case 4
                If PORT_21(Index).Text = "OFF" Then
                    PORT_21(Index).Text = "ON"
                    PORT_21(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                    Ys21(Index) = 16
                    LED_ON_PORT_21(Index).Visible = True
                    LED_OFF_PORT_21(Index).Visible = False
                Else
                    PORT_21(Index).Text = "OFF"
                    PORT_21(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                    Ys21(Index) = 0
                    LED_ON_PORT_21(Index).Visible = False
                    LED_OFF_PORT_21(Index).Visible = True
                End If
            Case 5
                If PORT_21(Index).Text = "OFF" Then
                    PORT_21(Index).Text = "ON"
                    PORT_21(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                    Ys21(Index) = 32
                    LED_ON_PORT_21(Index).Visible = True
                    LED_OFF_PORT_21(Index).Visible = False
                Else
                    PORT_21(Index).Text = "OFF"
                    PORT_21(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                    Ys21(Index) = 0
                    LED_ON_PORT_21(Index).Visible = False
                    LED_OFF_PORT_21(Index).Visible = True
                End If
            Case 6
                If PORT_21(Index).Text = "OFF" Then
                    PORT_21(Index).Text = "ON"
                    PORT_21(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                    Ys21(Index) = 64
                    LED_ON_PORT_21(Index).Visible = True
                    LED_OFF_PORT_21(Index).Visible = False
                Else
                    PORT_21(Index).Text = "OFF"
                    PORT_21(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                    Ys21(Index) = 0
                    LED_ON_PORT_21(Index).Visible = False
                    LED_OFF_PORT_21(Index).Visible = True
                End If
            ' Bit 7 has weight 128, so the largest possible sum is 1+2+...+128 = 255. That fits
            ' both the Short and a single port byte.
            Case 7
                If PORT_21(Index).Text = "OFF" Then
                    PORT_21(Index).Text = "ON"
                    PORT_21(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                    Ys21(Index) = 128
                    LED_ON_PORT_21(Index).Visible = True
                    LED_OFF_PORT_21(Index).Visible = False
                Else
                    PORT_21(Index).Text = "OFF"
                    PORT_21(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                    Ys21(Index) = 0
                    LED_ON_PORT_21(Index).Visible = False
                    LED_OFF_PORT_21(Index).Visible = True
                End If
        End Select

        ' Temp must start at 0 so that a port with every button OFF is written as 0. For example,
        ' with buttons 0, 2 and 7 ON the loop adds 1+4+128 = 133, which is 85h.
        Temp = 0
        For Temp1 = 0 To 7 Step 1
            ' The ON test reads the caption rather than Ys21, so the caption and the stored weight
            ' must be kept in step, as every case above does.
            If PORT_21(Temp1).Text = "ON" Then
                Temp = Temp + Ys21(Temp1)
            End If
        Next Temp1
        ' The value written here replaces the whole of port 21h. Any bit not shown as ON is sent
        ' as 0.
        object1.setio(&H21, Temp)
        Exit Sub
    End Sub


    Private Sub Command2_Click()

    End Sub

    ''' <summary>
    ''' Resets the display, parks the value 14h at memory 1800h and then calls i8085rst55. The
    ''' memory writes happen first, so both values are in place when that call runs.
    ''' </summary>
    Private Sub EXAM_REG_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EXAM_REG.Click
        Dim MemValue As String
        ' EXM_RG stays True after this handler. Nothing in this handler sets it back.
        EXM_RG = True
        ' Memory 20FDh is cleared to 0 ahead of the i8085rst55 call.
        object1.setmem(&H20FD, 0)
        ' Timer1 and Timer2 remain disabled after this handler returns. Nothing here turns them
        ' back on.
        Timer1.Enabled = False
        Timer2.Enabled = False
        Address_DispX3.Text = ""
        Address_DispX4.Text = ""
        Address_DispX1.Text = ""
        ' X2 alone gets "." while the other three address boxes are emptied.
        Address_DispX2.Text = "."
        Disply_Img_Address()
        Data_DispX1.Text = ""
        Data_DispX2.Text = ""
        Disply_Img_Data()

        ' The same blank address pattern is written and drawn a second time, after the data
        ' display has been updated.
        Address_DispX3.Text = ""
        Address_DispX4.Text = ""
        Address_DispX1.Text = ""
        Address_DispX2.Text = "."
        Disply_Img_Address()
        ' Val("&H14") yields 20. Because MemValue is a String it holds "20", and under Option
        ' Strict Off setmem receives it converted back to the number 20, that is 14h.
        MemValue = Val("&H" & CStr(14))
        object1.setmem(&H1800, MemValue)
        object1.i8085rst55()
        Exit Sub
    End Sub


    Private Sub Image9_Click()

    End Sub

    Private Sub Image3_Click()

    End Sub

    ''' <summary>
    ''' Each tick reads port 21h once, keeps its hex text in Port21 and calls the one
    ''' Read_PortA_21_* routine whose 16-value band holds the reading.
    ''' </summary>
    Private Sub Port21_Read_Timer_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Port21_Read_Timer.Tick

        Dim P21 As String
        ' P21 is the port 21h value as decimal text, while Port21 is the same value in hex. For
        ' example, 26 gives "26" and "1A".
        P21 = CStr(object1.getio(&H21))
        ' CLng turns the decimal text back into a number so Hex can produce uppercase digits with
        ' no leading zero.
        Port21 = Hex(CLng(P21))

        ' The sixteen bands are disjoint, so at most one routine runs per tick, and a reading
        ' outside 0 to 255 runs none. For example, 200 falls in 192 to 207, calls
        ' Read_PortA_21_C0_CF and leaves Port21 as "C8".
        If Val(P21) >= 0 And Val(P21) <= 15 Then Call Read_PortA_21_0_F()
        If Val(P21) >= 16 And Val(P21) <= 31 Then Call Read_PortA_21_10_1F()
        If Val(P21) >= 32 And Val(P21) <= 47 Then Call Read_PortA_21_20_2F()
        If Val(P21) >= 48 And Val(P21) <= 63 Then Call Read_PortA_21_30_3F()

        If Val(P21) >= 64 And Val(P21) <= 79 Then Call Read_PortA_21_40_4F()
        If Val(P21) >= 80 And Val(P21) <= 95 Then Call Read_PortA_21_50_5F()
        If Val(P21) >= 96 And Val(P21) <= 111 Then Call Read_PortA_21_60_6F()
        If Val(P21) >= 112 And Val(P21) <= 127 Then Call Read_PortA_21_70_7F()

        If Val(P21) >= 128 And Val(P21) <= 143 Then Call Read_PortA_21_80_8F()
        If Val(P21) >= 144 And Val(P21) <= 159 Then Call Read_PortA_21_90_9F()
        If Val(P21) >= 160 And Val(P21) <= 175 Then Call Read_PortA_21_A0_AF()
        If Val(P21) >= 176 And Val(P21) <= 191 Then Call Read_PortA_21_B0_BF()

        If Val(P21) >= 192 And Val(P21) <= 207 Then Call Read_PortA_21_C0_CF()
        If Val(P21) >= 208 And Val(P21) <= 223 Then Call Read_PortA_21_D0_DF()
        If Val(P21) >= 224 And Val(P21) <= 239 Then Call Read_PortA_21_E0_EF()
        If Val(P21) >= 240 And Val(P21) <= 255 Then Call Read_PortA_21_F0_FF()
    End Sub

    ''' <summary>
    ''' Each tick reads port 20h, shows it in Text2 and calls the PortA_21_* routine for its band of
    ''' 16 values. The band is the upper hex digit of the reading.
    ''' </summary>
    Private Sub Port21_Timer_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Port21_Timer.Tick

        Dim P20 As String

        ' Port 20h is read once through getio, and P20 holds it as decimal text.
        P20 = CStr(object1.getio(&H20))
        ' Port20 must be set before the dispatch below, because PortA_21_0_F selects on this text
        ' rather than on P20.
        Port20 = Hex(CLng(P20))
        Text2.Text = Port20
        ' For example, a reading of 11 gives Port20 = "B" and calls PortA_21_0_F, which then
        ' disables the buttons. A reading of 10 gives "A" and enables them.
        If Val(P20) >= 0 And Val(P20) <= 15 Then Call PortA_21_0_F()
        If Val(P20) >= 16 And Val(P20) <= 31 Then Call PortA_21_10_1F()
        If Val(P20) >= 32 And Val(P20) <= 47 Then Call PortA_21_20_2F()
        If Val(P20) >= 48 And Val(P20) <= 63 Then Call PortA_21_30_3F()

        If Val(P20) >= 64 And Val(P20) <= 79 Then Call PortA_21_40_4F()
        If Val(P20) >= 80 And Val(P20) <= 95 Then Call PortA_21_50_5F()
        If Val(P20) >= 96 And Val(P20) <= 111 Then Call PortA_21_60_6F()
        If Val(P20) >= 112 And Val(P20) <= 127 Then Call PortA_21_70_7F()

        If Val(P20) >= 128 And Val(P20) <= 143 Then Call PortA_21_80_8F()
        If Val(P20) >= 144 And Val(P20) <= 159 Then Call PortA_21_90_9F()
        If Val(P20) >= 160 And Val(P20) <= 175 Then Call PortA_21_A0_AF()
        If Val(P20) >= 176 And Val(P20) <= 191 Then Call PortA_21_B0_BF()

        If Val(P20) >= 192 And Val(P20) <= 207 Then Call PortA_21_C0_CF()
        If Val(P20) >= 208 And Val(P20) <= 223 Then Call PortA_21_D0_DF()
        If Val(P20) >= 224 And Val(P20) <= 239 Then Call PortA_21_E0_EF()
        If Val(P20) >= 240 And Val(P20) <= 255 Then Call PortA_21_F0_FF()
    End Sub
    ''' <summary>
    ''' Handles port 20h readings 0 to 15. Bit 0 alone decides the result: an even value enables all
    ''' eight port 21h buttons and an odd value disables them all, so the user can only toggle bits
    ''' while that bit is 0.
    ''' </summary>
    Public Sub PortA_21_0_F()
        ' Port20 comes from Hex, so values 0 to 15 arrive as a single uppercase character matching
        ' one case below. Two-digit text matches no case, and the buttons then keep whatever state
        ' they had.
        Select Case Port20
            ' Even digits 0, 2, 4, 6, 8, A, C and E all enable every button.
            Case "0"
                Command_PORT21(0).Enabled = True
                Command_PORT21(1).Enabled = True
                Command_PORT21(2).Enabled = True
                Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True
                Command_PORT21(5).Enabled = True
                Command_PORT21(6).Enabled = True
                Command_PORT21(7).Enabled = True

            ' Odd digits 1, 3, 5, 7, 9, B, D and F all disable every button, so clicks cannot
            ' change port 21h.
            Case "1"
                Command_PORT21(0).Enabled = False
                Command_PORT21(1).Enabled = False
                Command_PORT21(2).Enabled = False
                Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False
                Command_PORT21(5).Enabled = False
                Command_PORT21(6).Enabled = False
                Command_PORT21(7).Enabled = False


            Case "2"
                Command_PORT21(0).Enabled = True
                Command_PORT21(1).Enabled = True
                Command_PORT21(2).Enabled = True
                Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True
                Command_PORT21(5).Enabled = True
                Command_PORT21(6).Enabled = True
                Command_PORT21(7).Enabled = True

            Case "3"
                Command_PORT21(0).Enabled = False
                Command_PORT21(1).Enabled = False
                Command_PORT21(2).Enabled = False
                Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False
                Command_PORT21(5).Enabled = False
                Command_PORT21(6).Enabled = False
                Command_PORT21(7).Enabled = False

            Case "4"
                Command_PORT21(0).Enabled = True
                Command_PORT21(1).Enabled = True
                Command_PORT21(2).Enabled = True
                Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True
                Command_PORT21(5).Enabled = True
                Command_PORT21(6).Enabled = True
                Command_PORT21(7).Enabled = True

            Case "5"
                Command_PORT21(0).Enabled = False
                Command_PORT21(1).Enabled = False
                Command_PORT21(2).Enabled = False
                Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False
                Command_PORT21(5).Enabled = False
                Command_PORT21(6).Enabled = False
                Command_PORT21(7).Enabled = False

            Case "6"
                Command_PORT21(0).Enabled = True
                Command_PORT21(1).Enabled = True
                Command_PORT21(2).Enabled = True
                Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True
                Command_PORT21(5).Enabled = True
                Command_PORT21(6).Enabled = True
                Command_PORT21(7).Enabled = True


            Case "7"
                Command_PORT21(0).Enabled = False
                Command_PORT21(1).Enabled = False
                Command_PORT21(2).Enabled = False
                Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False
                Command_PORT21(5).Enabled = False
                Command_PORT21(6).Enabled = False
                Command_PORT21(7).Enabled = False


            Case "8"
                Command_PORT21(0).Enabled = True
                Command_PORT21(1).Enabled = True
                Command_PORT21(2).Enabled = True
                Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True
                Command_PORT21(5).Enabled = True
                Command_PORT21(6).Enabled = True
                Command_PORT21(7).Enabled = True


            Case "9"
                Command_PORT21(0).Enabled = False
                Command_PORT21(1).Enabled = False
                Command_PORT21(2).Enabled = False
                Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False
                Command_PORT21(5).Enabled = False
                Command_PORT21(6).Enabled = False
                Command_PORT21(7).Enabled = False


            Case "A"
                Command_PORT21(0).Enabled = True
                Command_PORT21(1).Enabled = True
                Command_PORT21(2).Enabled = True
                Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True
                Command_PORT21(5).Enabled = True
                Command_PORT21(6).Enabled = True
                Command_PORT21(7).Enabled = True


            Case "B"
                Command_PORT21(0).Enabled = False
                Command_PORT21(1).Enabled = False
                Command_PORT21(2).Enabled = False
                Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False
                Command_PORT21(5).Enabled = False
                Command_PORT21(6).Enabled = False
                Command_PORT21(7).Enabled = False


            Case "C"
                Command_PORT21(0).Enabled = True
                Command_PORT21(1).Enabled = True
                Command_PORT21(2).Enabled = True
                Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True
                Command_PORT21(5).Enabled = True
                Command_PORT21(6).Enabled = True
                Command_PORT21(7).Enabled = True

            Case "D"
                Command_PORT21(0).Enabled = False
                Command_PORT21(1).Enabled = False
                Command_PORT21(2).Enabled = False
                Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False
                Command_PORT21(5).Enabled = False
                Command_PORT21(6).Enabled = False
                Command_PORT21(7).Enabled = False

            Case "E"
                Command_PORT21(0).Enabled = True
                Command_PORT21(1).Enabled = True
                Command_PORT21(2).Enabled = True
                Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True
                Command_PORT21(5).Enabled = True
                Command_PORT21(6).Enabled = True
                Command_PORT21(7).Enabled = True

            ' F is 1111 in binary, so its low bit is set and the buttons are disabled like every
            ' other odd digit.
            Case "F"
                Command_PORT21(0).Enabled = False
                Command_PORT21(1).Enabled = False
                Command_PORT21(2).Enabled = False
                Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False
                Command_PORT21(5).Enabled = False
                Command_PORT21(6).Enabled = False
                Command_PORT21(7).Enabled = False

        End Select
    End Sub
End Class
