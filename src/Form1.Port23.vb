' Drives six toggle buttons for I/O port &H23 and keeps them in step with the hardware through two
' timers. A click flips one button between ON and OFF and stores that button's bit weight in Ys23.
' It then adds up the weights of the ON buttons and writes the total to port 35 (&H23) through
' object1.setio. One timer reads port &H23 back, keeps its hex text in Port23 and passes control
' by value range to the Read_PortC_23_* routines. The other reads port &H20 into Port20 and,
' through the PortC_23_* routines, enables or disables each button according to that value.
Option Strict Off
Option Explicit On
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Toggles the clicked button, then rebuilds the whole output byte from every button rather
    ''' than patching a single bit.
    ''' </summary>
    Private Sub Command_PORT23_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command_PORT23.Click
        ' GetIndex gives the clicked button's position in the Command_PORT23 control array.
        ' PORT_23, LED_ON_PORT_23, LED_OFF_PORT_23 and Ys23 are indexed with the same number, so
        ' all five arrays must stay aligned. An index outside 0 to 5 matches no case, but the
        ' total below is still recomputed and written.
        Dim index As Short = Command_PORT23.GetIndex(eventSender)
        Select Case index
            Case 0
                ' The on/off state lives in the caption text. Only the exact caption "OFF" counts
                ' as off, so any other caption, including an empty one, is treated as ON and this
                ' click turns it OFF.
                If PORT_23(index).Text = "OFF" Then
                    PORT_23(index).Text = "ON"
                    ' OLE colours are stored blue-green-red, so &H8080FF is a light red for ON and
                    ' &HFFC0C0 further down is a light blue for OFF.
                    PORT_23(index).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                    ' Each button's weight is 2 raised to its index: 1, 2, 4, 8, &H10 and &H20 for
                    ' buttons 0 to 5. That gives each ON button its own bit in the value written
                    ' to the port.
                    Ys23(index) = &H1S
                    LED_ON_PORT_23(index).Visible = True
                    LED_OFF_PORT_23(index).Visible = False
                Else
                    PORT_23(index).Text = "OFF"
                    PORT_23(index).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                    ' Turning off stores zero, so this button adds nothing to the total even if
                    ' the caption check below were bypassed.
                    Ys23(index) = &H0S
                    LED_ON_PORT_23(index).Visible = False
                    LED_OFF_PORT_23(index).Visible = True
                End If
            Case 1
                If PORT_23(index).Text = "OFF" Then
                    PORT_23(index).Text = "ON"
                    PORT_23(index).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                    ' Weight 2 sets bit 1 of the output.
                    Ys23(index) = &H2S
                    LED_ON_PORT_23(index).Visible = True
                    LED_OFF_PORT_23(index).Visible = False
                Else
                    PORT_23(index).Text = "OFF"
                    PORT_23(index).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                    Ys23(index) = &H0S
                    LED_ON_PORT_23(index).Visible = False
                    LED_OFF_PORT_23(index).Visible = True
                End If
            Case 2
                If PORT_23(index).Text = "OFF" Then
                    PORT_23(index).Text = "ON"
                    PORT_23(index).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                    ' Weight 4 sets bit 2 of the output.
                    Ys23(index) = &H4S
                    LED_ON_PORT_23(index).Visible = True
                    LED_OFF_PORT_23(index).Visible = False
                Else
                    PORT_23(index).Text = "OFF"
                    PORT_23(index).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                    Ys23(index) = &H0S
                    LED_ON_PORT_23(index).Visible = False
                    LED_OFF_PORT_23(index).Visible = True
                End If

            Case 3
                If PORT_23(index).Text = "OFF" Then
                    PORT_23(index).Text = "ON"
                    PORT_23(index).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                    ' Weight 8 sets bit 3 of the output.
                    Ys23(index) = &H8S
                    LED_ON_PORT_23(index).Visible = True
                    LED_OFF_PORT_23(index).Visible = False
                Else
                    PORT_23(index).Text = "OFF"
                    PORT_23(index).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                    Ys23(index) = &H0S
                    LED_ON_PORT_23(index).Visible = False
                    LED_OFF_PORT_23(index).Visible = True
                End If
            Case 4
                If PORT_23(index).Text = "OFF" Then
                    PORT_23(index).Text = "ON"
                    PORT_23(index).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                    ' Weight &H10 sets bit 4 of the output.
                    Ys23(index) = &H10S
                    LED_ON_PORT_23(index).Visible = True
                    LED_OFF_PORT_23(index).Visible = False
                Else
                    PORT_23(index).Text = "OFF"
                    PORT_23(index).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                    Ys23(index) = &H0S
                    LED_ON_PORT_23(index).Visible = False
                    LED_OFF_PORT_23(index).Visible = True
                End If
            Case 5
                If PORT_23(index).Text = "OFF" Then
                    PORT_23(index).Text = "ON"
                    PORT_23(index).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                    ' Weight &H20 sets bit 5, the highest of the six, so the total never exceeds
                    ' &H3F and fits in a Short.
                    Ys23(index) = &H20S
                    LED_ON_PORT_23(index).Visible = True
                    LED_OFF_PORT_23(index).Visible = False
                Else
                    PORT_23(index).Text = "OFF"
                    PORT_23(index).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                    Ys23(index) = &H0S
                    LED_ON_PORT_23(index).Visible = False
                    LED_OFF_PORT_23(index).Visible = True
                End If
        End Select

        ' Example: with buttons 0, 2 and 5 ON the loop adds 1 + 4 + &H20 = &H25, and that is the
        ' value written. With nothing ON the total is 0.
        Dim c30_1 As Short = 0
        'sum port data on state
        For intCnt As Short = 0 To 0 + 5
            If PORT_23(intCnt).Text = "ON" Then 'select all on state
                c30_1 = (c30_1 + Ys23(intCnt)) 'combine individual port data to get the octave data
            End If
        Next intCnt
        ' 35 decimal is &H23, the same port the read timer polls with getio(&H23S). The write
        ' happens on every click, even when the index matched no case.
        object1.setio(35, c30_1)
    End Sub

    Private Sub PORT23_Read_Timer_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Port23_Read_Timer.Tick
        ' getio hands back text, and CLng and CDbl below convert it on each use. A reply that is
        ' not numeric makes those conversions throw.
        Dim P23 As String = object1.getio(&H23S)

        ' Port23 is the hex form of P23.
        Port23 = Hex(CLng(P23))
        ' The ranges do not overlap, so at most one routine runs per tick. A negative value or one
        ' above &HFF calls none of them.
        If CDbl(P23) >= &H0S AndAlso CDbl(P23) <= &HFS Then
            Call Read_PortC_23_0_F()
        End If
        If CDbl(P23) >= &H10S AndAlso CDbl(P23) <= &H1FS Then
            Call Read_PortC_23_10_1F()
        End If
        If CDbl(P23) >= &H20S AndAlso CDbl(P23) <= &H2FS Then
            Call Read_PortC_23_20_2F()
        End If
        If CDbl(P23) >= &H30S AndAlso CDbl(P23) <= &H3FS Then
            Call Read_PortC_23_30_3F()
        End If
        If CDbl(P23) >= &H40S AndAlso CDbl(P23) <= &HFFS Then
            Call Read_PortC_23_30_3F()
        End If
    End Sub

    ''' <summary>
    ''' Polls port &amp;H20 into Port20, shows it in Text2, and the PortC_23_* routines select on it.
    ''' </summary>
    Private Sub PORT23_Timer_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Port23_Timer.Tick
        ' Port &H20 is read as text and converted just like the port &H23 reading. Its value
        ' decides which Command_PORT23 buttons the user may click.
        Dim P20 As String = object1.getio(&H20S)

        ' Hex gives uppercase digits with no leading zeros; for example, 26 becomes "1A". The
        ' Select Case labels in the PortC_23_* routines are written in exactly that form, so
        ' Port20 must be set this way before they run.
        Port20 = Hex(CLng(P20))
        Text2.Text = Port20
        ' Only values from 0 to &H3F reach a routine. Any other value leaves the buttons' Enabled
        ' states as the previous tick set them.
        If CDbl(P20) >= &H0S AndAlso CDbl(P20) <= &HFS Then
            Call PortC_23_0_F()
        End If
        If CDbl(P20) >= &H10S AndAlso CDbl(P20) <= &H1FS Then
            Call PortC_23_10_1F()
        End If
        If CDbl(P20) >= &H20S AndAlso CDbl(P20) <= &H2FS Then
            Call PortC_23_20_2F()
        End If
        If CDbl(P20) >= &H30S AndAlso CDbl(P20) <= &H3FS Then
            Call PortC_23_30_3F()
        End If
    End Sub

    ''' <summary>
    ''' Port20 here is a single hex digit. The Enabled pattern depends only on bits 2 and 1 of the
    ''' value: 00 enables all six buttons, 01 only button 2, 10 buttons 2 and 5, and 11 none. Bits 0
    ''' and 3 make no difference, so "0" and "9" give the same result. Example: "C" is binary 1100,
    ''' so bits 2 and 1 are 10, which leaves buttons 2 and 5 enabled.
    ''' </summary>
    Sub PortC_23_0_F()
        Select Case Port20
            ' Bits 2 and 1 are 00, so every button can be clicked.
            Case "0"
                Command_PORT23(0).Enabled = True
                Command_PORT23(1).Enabled = True
                Command_PORT23(2).Enabled = True
                Command_PORT23(3).Enabled = True
                Command_PORT23(4).Enabled = True
                Command_PORT23(5).Enabled = True
            Case "1"
                Command_PORT23(0).Enabled = True
                Command_PORT23(1).Enabled = True
                Command_PORT23(2).Enabled = True
                Command_PORT23(3).Enabled = True
                Command_PORT23(4).Enabled = True
                Command_PORT23(5).Enabled = True
            ' Bits 2 and 1 are 01. Only button 2 stays clickable. Disabling a button leaves its
            ' caption and Ys23 weight unchanged, so a bit that is already ON keeps being written
            ' with later clicks.
            Case "2"
                Command_PORT23(0).Enabled = False
                Command_PORT23(1).Enabled = False
                Command_PORT23(2).Enabled = True
                Command_PORT23(3).Enabled = False
                Command_PORT23(4).Enabled = False
                Command_PORT23(5).Enabled = False
            Case "3"
                Command_PORT23(0).Enabled = False
                Command_PORT23(1).Enabled = False
                Command_PORT23(2).Enabled = True
                Command_PORT23(3).Enabled = False
                Command_PORT23(4).Enabled = False
                Command_PORT23(5).Enabled = False
            ' Bits 2 and 1 are 10, so buttons 2 and 5 stay clickable.
            Case "4"
                Command_PORT23(0).Enabled = False
                Command_PORT23(1).Enabled = False
                Command_PORT23(2).Enabled = True
                Command_PORT23(3).Enabled = False
                Command_PORT23(4).Enabled = False
                Command_PORT23(5).Enabled = True
            Case "5"
                Command_PORT23(0).Enabled = False
                Command_PORT23(1).Enabled = False
                Command_PORT23(2).Enabled = True
                Command_PORT23(3).Enabled = False
                Command_PORT23(4).Enabled = False
                Command_PORT23(5).Enabled = True
            ' Bits 2 and 1 are 11, so no button can be clicked until port &H20 changes.
            Case "6"
                Command_PORT23(0).Enabled = False
                Command_PORT23(1).Enabled = False
                Command_PORT23(2).Enabled = False
                Command_PORT23(3).Enabled = False
                Command_PORT23(4).Enabled = False
                Command_PORT23(5).Enabled = False
            Case "7"
                Command_PORT23(0).Enabled = False
                Command_PORT23(1).Enabled = False
                Command_PORT23(2).Enabled = False
                Command_PORT23(3).Enabled = False
                Command_PORT23(4).Enabled = False
                Command_PORT23(5).Enabled = False
            ' The pattern repeats from 8 onward because bit 3 is ignored; "8" behaves like "0".
            Case "8"
                Command_PORT23(0).Enabled = True
                Command_PORT23(1).Enabled = True
                Command_PORT23(2).Enabled = True
                Command_PORT23(3).Enabled = True
                Command_PORT23(4).Enabled = True
                Command_PORT23(5).Enabled = True
            Case "9"
                Command_PORT23(0).Enabled = True
                Command_PORT23(1).Enabled = True
                Command_PORT23(2).Enabled = True
                Command_PORT23(3).Enabled = True
                Command_PORT23(4).Enabled = True
                Command_PORT23(5).Enabled = True
            ' "A" is binary 1010. Its low three bits match "2", so only button 2 is enabled.
            Case "A"
                Command_PORT23(0).Enabled = False
                Command_PORT23(1).Enabled = False
                Command_PORT23(2).Enabled = True
                Command_PORT23(3).Enabled = False
                Command_PORT23(4).Enabled = False
                Command_PORT23(5).Enabled = False
            Case "B"
                Command_PORT23(0).Enabled = False
                Command_PORT23(1).Enabled = False
                Command_PORT23(2).Enabled = True
                Command_PORT23(3).Enabled = False
                Command_PORT23(4).Enabled = False
                Command_PORT23(5).Enabled = False
            Case "C"
                Command_PORT23(0).Enabled = False
                Command_PORT23(1).Enabled = False
                Command_PORT23(2).Enabled = True
                Command_PORT23(3).Enabled = False
                Command_PORT23(4).Enabled = False
                Command_PORT23(5).Enabled = True
            Case "D"
                Command_PORT23(0).Enabled = False
                Command_PORT23(1).Enabled = False
                Command_PORT23(2).Enabled = True
                Command_PORT23(3).Enabled = False
                Command_PORT23(4).Enabled = False
                Command_PORT23(5).Enabled = True
            ' "E" is binary 1110. Bits 2 and 1 are 11, so every button is disabled, as for "6".
            Case "E"
                Command_PORT23(0).Enabled = False
                Command_PORT23(1).Enabled = False
                Command_PORT23(2).Enabled = False
                Command_PORT23(3).Enabled = False
                Command_PORT23(4).Enabled = False
                Command_PORT23(5).Enabled = False
            Case "F"
                Command_PORT23(0).Enabled = False
                Command_PORT23(1).Enabled = False
                Command_PORT23(2).Enabled = False
                Command_PORT23(3).Enabled = False
                Command_PORT23(4).Enabled = False
                Command_PORT23(5).Enabled = False
        End Select
    End Sub

    ''' <summary>
    ''' Handles two-digit values from &amp;H10 to &amp;H1F with the same table as PortC_23_0_F, so
    ''' bit 4 has no effect. Example: "1C" is binary 11100, and bits 2 and 1 are 10, which enables
    ''' buttons 2 and 5 just as "C" does.
    ''' </summary>
    Sub PortC_23_10_1F()
        Select Case Port20
            ' Bits 2 and 1 are 00, so all six buttons are enabled, as for "0".
            Case "10"
                Command_PORT23(0).Enabled = True
                Command_PORT23(1).Enabled = True
                Command_PORT23(2).Enabled = True
                Command_PORT23(3).Enabled = True
                Command_PORT23(4).Enabled = True
                Command_PORT23(5).Enabled = True
            Case "11"
                Command_PORT23(0).Enabled = True
                Command_PORT23(1).Enabled = True
                Command_PORT23(2).Enabled = True
                Command_PORT23(3).Enabled = True
                Command_PORT23(4).Enabled = True
                Command_PORT23(5).Enabled = True
            ' Bits 2 and 1 are 01, so only button 2 is enabled, as for "2".
            Case "12"
                Command_PORT23(0).Enabled = False
                Command_PORT23(1).Enabled = False
                Command_PORT23(2).Enabled = True
                Command_PORT23(3).Enabled = False
                Command_PORT23(4).Enabled = False
                Command_PORT23(5).Enabled = False
            Case "13"
                Command_PORT23(0).Enabled = False
                Command_PORT23(1).Enabled = False
                Command_PORT23(2).Enabled = True
                Command_PORT23(3).Enabled = False
                Command_PORT23(4).Enabled = False
                Command_PORT23(5).Enabled = False
            ' Bits 2 and 1 are 10, so buttons 2 and 5 are enabled, as for "4".
            Case "14"
                Command_PORT23(0).Enabled = False
                Command_PORT23(1).Enabled = False
                Command_PORT23(2).Enabled = True
                Command_PORT23(3).Enabled = False
                Command_PORT23(4).Enabled = False
                Command_PORT23(5).Enabled = True
            Case "15"
                Command_PORT23(0).Enabled = False
                Command_PORT23(1).Enabled = False
                Command_PORT23(2).Enabled = True
                Command_PORT23(3).Enabled = False
                Command_PORT23(4).Enabled = False
                Command_PORT23(5).Enabled = True
            ' Bits 2 and 1 are 11, so every button is disabled, as for "6".
            Case "16"
                Command_PORT23(0).Enabled = False
                Command_PORT23(1).Enabled = False
                Command_PORT23(2).Enabled = False
                Command_PORT23(3).Enabled = False
                Command_PORT23(4).Enabled = False
                Command_PORT23(5).Enabled = False
            Case "17"
                Command_PORT23(0).Enabled = False
                Command_PORT23(1).Enabled = False
                Command_PORT23(2).Enabled = False
                Command_PORT23(3).Enabled = False
                Command_PORT23(4).Enabled = False
                Command_PORT23(5).Enabled = False
            ' "18" ignores bit 3 and behaves like "10", re-enabling all six buttons.
            Case "18"
                Command_PORT23(0).Enabled = True
                Command_PORT23(1).Enabled = True
                Command_PORT23(2).Enabled = True
                Command_PORT23(3).Enabled = True
                Command_PORT23(4).Enabled = True
                Command_PORT23(5).Enabled = True
            Case "19"
                Command_PORT23(0).Enabled = True
                Command_PORT23(1).Enabled = True
                Command_PORT23(2).Enabled = True
                Command_PORT23(3).Enabled = True
                Command_PORT23(4).Enabled = True
                Command_PORT23(5).Enabled = True
            ' "1A" has the same low three bits as "12", so only button 2 stays enabled.
            Case "1A"
                Command_PORT23(0).Enabled = False
                Command_PORT23(1).Enabled = False
                Command_PORT23(2).Enabled = True
                Command_PORT23(3).Enabled = False
                Command_PORT23(4).Enabled = False
                Command_PORT23(5).Enabled = False
            Case "1B"
                Command_PORT23(0).Enabled = False
                Command_PORT23(1).Enabled = False
                Command_PORT23(2).Enabled = True
                Command_PORT23(3).Enabled = False
                Command_PORT23(4).Enabled = False
                Command_PORT23(5).Enabled = False
            ' "1C" has the same low three bits as "14", so buttons 2 and 5 stay enabled.
            Case "1C"
                Command_PORT23(0).Enabled = False
                Command_PORT23(1).Enabled = False
                Command_PORT23(2).Enabled = True
                Command_PORT23(3).Enabled = False
                Command_PORT23(4).Enabled = False
                Command_PORT23(5).Enabled = True
            Case "1D"
                Command_PORT23(0).Enabled = False
                Command_PORT23(1).Enabled = False
                Command_PORT23(2).Enabled = True
                Command_PORT23(3).Enabled = False
                Command_PORT23(4).Enabled = False
                Command_PORT23(5).Enabled = True
            ' "1E" has bits 2 and 1 set, so no button can be clicked until port &H20 changes.
            Case "1E"
                Command_PORT23(0).Enabled = False
                Command_PORT23(1).Enabled = False
                Command_PORT23(2).Enabled = False
                Command_PORT23(3).Enabled = False
                Command_PORT23(4).Enabled = False
                Command_PORT23(5).Enabled = False
            Case "1F"
                Command_PORT23(0).Enabled = False
                Command_PORT23(1).Enabled = False
                Command_PORT23(2).Enabled = False
                Command_PORT23(3).Enabled = False
                Command_PORT23(4).Enabled = False
                Command_PORT23(5).Enabled = False

        End Select
    End Sub

End Class
