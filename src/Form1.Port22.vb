' Drives port &H22 from eight clickable switches and mirrors ports &H22 and &H20 back onto the
' form. A click flips one switch's text, colour, LED pair and Ys22 weight, then sums the weights
' of every switch reading "ON" and writes that byte with object1.setio. Two timers poll with
' object1.getio. One stores the hex text of &H22 in Port22. The other stores the hex text of &H20
' in Port20 and Text2. Each then calls the one routine named for the sixteen-value block that
' holds the reading. PortB_22_0_F reads Port20 to enable or lock the switches, so Port20 must be
' set first.
Option Strict Off
Option Explicit On
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Toggles one of the eight port &amp;H22 switches and updates its LEDs, then recomputes the
    ''' whole byte and writes it to the port. Switch i carries bit weight 2^i.
    ''' </summary>
    Private Sub Command_PORT22_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command_PORT22.Click
        ' Position of the clicked picture box in the control array, 0 to 7.
        Dim Index As Short = Command_PORT22.GetIndex(eventSender)

        ' Each case runs the same toggle and differs only in the weight it stores, 2 raised to
        ' Index. An Index outside 0 to 7 matches no case, yet the code after End Select still
        ' recomputes the sum and writes the port.
        Select Case Index

            Case 0
                ' Any text other than "OFF" falls to the Else branch and resets the switch to OFF.
                If PORT_22(Index).Text = "OFF" Then
                    ' The box text is the switch state itself: the summing loop below tests it,
                    ' not Ys22, so text and weight have to change together in both branches.
                    PORT_22(Index).Text = "ON"
                    ' OLE colours are &HBBGGRR, so &H8080FF is light red for ON and &HFFC0C0 below
                    ' is light blue for OFF.
                    PORT_22(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                    ' Bit 0 weight. Cases 1 to 7 store 2, 4, 8 ... 128 the same way.
                    Ys22(Index) = 1
                    ' Exactly one of the ON and OFF LED pictures is visible at a time, so these
                    ' two assignments must stay paired.
                    LED_ON_PORT_22(Index).Visible = True
                    LED_OFF_PORT_22(Index).Visible = False
                Else
                    ' Setting the text back to "OFF" is what stops the summing loop from counting
                    ' this switch, whatever Ys22 held before.
                    PORT_22(Index).Text = "OFF"
                    PORT_22(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                    ' Zero when off, so this entry adds nothing to the port value.
                    Ys22(Index) = 0
                    LED_ON_PORT_22(Index).Visible = False
                    LED_OFF_PORT_22(Index).Visible = True
                End If

            Case 1
                If PORT_22(Index).Text = "OFF" Then
                    PORT_22(Index).Text = "ON"
                    PORT_22(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                    Ys22(Index) = 2
                    LED_ON_PORT_22(Index).Visible = True
                    LED_OFF_PORT_22(Index).Visible = False
                Else
                    PORT_22(Index).Text = "OFF"
                    PORT_22(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                    Ys22(Index) = 0
                    LED_ON_PORT_22(Index).Visible = False
                    LED_OFF_PORT_22(Index).Visible = True
                End If

            Case 2
                If PORT_22(Index).Text = "OFF" Then
                    PORT_22(Index).Text = "ON"
                    PORT_22(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                    Ys22(Index) = 4
                    LED_ON_PORT_22(Index).Visible = True
                    LED_OFF_PORT_22(Index).Visible = False
                Else
                    PORT_22(Index).Text = "OFF"
                    PORT_22(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                    Ys22(Index) = 0
                    LED_ON_PORT_22(Index).Visible = False
                    LED_OFF_PORT_22(Index).Visible = True
                End If

            Case 3
                If PORT_22(Index).Text = "OFF" Then
                    PORT_22(Index).Text = "ON"
                    PORT_22(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                    Ys22(Index) = 8
                    LED_ON_PORT_22(Index).Visible = True
                    LED_OFF_PORT_22(Index).Visible = False
                Else
                    PORT_22(Index).Text = "OFF"
                    PORT_22(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                    Ys22(Index) = 0
                    LED_ON_PORT_22(Index).Visible = False
                    LED_OFF_PORT_22(Index).Visible = True
                End If

            Case 4
                If PORT_22(Index).Text = "OFF" Then
                    PORT_22(Index).Text = "ON"
                    PORT_22(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                    ' Weight 16 is bit 4, the low bit of the high hex digit, so switch 4 alone
                    ' gives &H10.
                    Ys22(Index) = 16
                    LED_ON_PORT_22(Index).Visible = True
                    LED_OFF_PORT_22(Index).Visible = False
                Else
                    PORT_22(Index).Text = "OFF"
                    PORT_22(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                    Ys22(Index) = 0
                    LED_ON_PORT_22(Index).Visible = False
                    LED_OFF_PORT_22(Index).Visible = True
                End If

            Case 5
                If PORT_22(Index).Text = "OFF" Then
                    PORT_22(Index).Text = "ON"
                    PORT_22(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                    ' Switch 5 alone gives 32, written as &H20.
                    Ys22(Index) = 32
                    LED_ON_PORT_22(Index).Visible = True
                    LED_OFF_PORT_22(Index).Visible = False
                Else
                    PORT_22(Index).Text = "OFF"
                    PORT_22(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                    Ys22(Index) = 0
                    LED_ON_PORT_22(Index).Visible = False
                    LED_OFF_PORT_22(Index).Visible = True
                End If

            Case 6
                If PORT_22(Index).Text = "OFF" Then
                    PORT_22(Index).Text = "ON"
                    PORT_22(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                    ' Switches 6 and 7 together give 64+128 = 192, written as &HC0.
                    Ys22(Index) = 64
                    LED_ON_PORT_22(Index).Visible = True
                    LED_OFF_PORT_22(Index).Visible = False
                Else
                    PORT_22(Index).Text = "OFF"
                    PORT_22(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                    Ys22(Index) = 0
                    LED_ON_PORT_22(Index).Visible = False
                    LED_OFF_PORT_22(Index).Visible = True
                End If

            Case 7
                If PORT_22(Index).Text = "OFF" Then
                    PORT_22(Index).Text = "ON"
                    PORT_22(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                    ' Bit 7 is the top bit, so 128 is the largest weight and keeps the sum within
                    ' one byte.
                    Ys22(Index) = 128
                    LED_ON_PORT_22(Index).Visible = True
                    LED_OFF_PORT_22(Index).Visible = False
                Else
                    PORT_22(Index).Text = "OFF"
                    PORT_22(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                    Ys22(Index) = 0
                    LED_ON_PORT_22(Index).Visible = False
                    LED_OFF_PORT_22(Index).Visible = True
                End If
        End Select
        ' Short is wide enough, since all eight switches on give 1+2+...+128 = 255.
        Dim Value, i As Short
        ' Starting from zero on each click means a switch turned off drops out of the written
        ' value with no separate subtraction.
        Value = 0
        ' The sum is rebuilt from every switch, not just the clicked one, so the port always
        ' matches all eight boxes. For example, switches 0, 3 and 7 ON give 1+8+128 = 137, written
        ' as &H89.
        For i = 0 To 7
            ' Only the exact text "ON" counts, so a box whose text holds anything else contributes
            ' nothing even if its Ys22 entry is nonzero.
            If PORT_22(i).Text = "ON" Then
                ' Plain addition acts as a bitwise OR here because each switch owns a distinct
                ' power of two, so no two weights overlap or carry. If only switch 1 is ON, Value
                ' ends as 2.
                Value = Value + Ys22(i)
            End If
        Next i
        ' Writes the full byte to emulated port &H22 on every click, even when the value is
        ' unchanged.
        object1.setio(&H22, Value)
    End Sub
    ''' <summary>
    ''' Reads port &amp;H22 back on each tick and keeps its hex text in Port22.
    ''' </summary>
    Private Sub PORT22_Read_Timer_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Port22_Read_Timer.Tick
        Dim P22 As String
        ' P22 is a String, so with Option Strict Off the reading is held as text and turned back
        ' into a number by CLng and by every comparison below.
        P22 = object1.getio(&H22)
        ' Hex drops leading zeros, so 10 becomes "A" and 26 becomes "1A".
        Port22 = Hex(CLng(P22))
        ' Port22 is assigned before this range call, so a routine that reads it sees this tick's
        ' value. The sixteen tests split 0 to 255 into blocks of sixteen, one per high hex digit,
        ' so at most one routine runs per tick. For example, 137 lands in 128 to 143 and calls
        ' Read_PortB_22_80_8F. A reading outside 0 to 255 calls none, and every test is evaluated
        ' on each tick because they are separate If lines.
        If P22 >= 0 And P22 <= 15 Then Read_PortB_22_0_F()
        If P22 >= 16 And P22 <= 31 Then Read_PortB_22_10_1F()
        If P22 >= 32 And P22 <= 47 Then Read_PortB_22_20_2F()
        If P22 >= 48 And P22 <= 63 Then Read_PortB_22_30_3F()
        If P22 >= 64 And P22 <= 79 Then Read_PortB_22_40_4F()
        If P22 >= 80 And P22 <= 95 Then Read_PortB_22_50_5F()
        If P22 >= 96 And P22 <= 111 Then Read_PortB_22_60_6F()
        If P22 >= 112 And P22 <= 127 Then Read_PortB_22_70_7F()
        If P22 >= 128 And P22 <= 143 Then Read_PortB_22_80_8F()
        If P22 >= 144 And P22 <= 159 Then Read_PortB_22_90_9F()
        If P22 >= 160 And P22 <= 175 Then Read_PortB_22_A0_AF()
        If P22 >= 176 And P22 <= 191 Then Read_PortB_22_B0_BF()
        If P22 >= 192 And P22 <= 207 Then Read_PortB_22_C0_CF()
        If P22 >= 208 And P22 <= 223 Then Read_PortB_22_D0_DF()
        If P22 >= 224 And P22 <= 239 Then Read_PortB_22_E0_EF()
        If P22 >= 240 And P22 <= 255 Then Read_PortB_22_F0_FF()
    End Sub

    ''' <summary>
    ''' Polls port &amp;H20 and shows it in Text2. Its bits decide whether the port &amp;H22
    ''' switches accept clicks.
    ''' </summary>
    Private Sub PORT22_Timer_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Port22_Timer.Tick

        ' As in the read timer, the reading is kept as a String and converted back to a number by
        ' CLng and by the range tests.
        Dim P20 As String
        ' Port &H20 is polled on its own timer, so the lock state of the switches can lag the port
        ' by up to one tick of Port22_Timer.
        P20 = object1.getio(&H20)
        ' Port20 must be assigned before the calls below, because the handlers read this string
        ' rather than taking a parameter.
        Port20 = Hex(CLng(P20))
        ' Text2 shows the digits without padding, so a reading of 5 appears as "5", not "05".
        Text2.Text = Port20

        ' Readings 0 to 15 reach PortB_22_0_F, whose cases are the one-character strings Hex
        ' produces for them. A reading of 6 sets Port20 to "6", which matches a case that disables
        ' the switches.
        If P20 >= 0 And P20 <= 15 Then PortB_22_0_F()
        If P20 >= 16 And P20 <= 31 Then PortB_22_10_1F()
        If P20 >= 32 And P20 <= 47 Then PortB_22_20_2F()
        If P20 >= 48 And P20 <= 63 Then PortB_22_30_3F()
        If P20 >= 64 And P20 <= 79 Then PortB_22_40_4F()
        If P20 >= 80 And P20 <= 95 Then PortB_22_50_5F()
        If P20 >= 96 And P20 <= 111 Then PortB_22_60_6F()
        If P20 >= 112 And P20 <= 127 Then PortB_22_70_7F()
        If P20 >= 128 And P20 <= 143 Then PortB_22_80_8F()
        If P20 >= 144 And P20 <= 159 Then PortB_22_90_9F()
        If P20 >= 160 And P20 <= 175 Then PortB_22_A0_AF()
        If P20 >= 176 And P20 <= 191 Then PortB_22_B0_BF()
        If P20 >= 192 And P20 <= 207 Then PortB_22_C0_CF()
        If P20 >= 208 And P20 <= 223 Then PortB_22_D0_DF()
        If P20 >= 224 And P20 <= 239 Then PortB_22_E0_EF()
        ' Same block layout as the port &H22 dispatch, so 250, for example, reaches
        ' PortB_22_F0_FF.
        If P20 >= 240 And P20 <= 255 Then PortB_22_F0_FF()
    End Sub
    ''' <summary>
    ''' Enables the eight switches when bit 1 (weight 2) of port &amp;H20 is clear and disables them
    ''' when it is set. Only one-character hex strings, values 0 to 15, match a case. Any other
    ''' value leaves the switches as they were.
    ''' </summary>
    Public Sub PortB_22_0_F()

        ' Port20 is read here rather than passed in, so the result depends on whatever Port20 last
        ' held. PORT22_Timer_Tick sets it just before calling, and any other caller gets the last
        ' stored reading.
        Select Case Port20

            ' Values 0, 1, 4, 5, 8, 9, C and D have bit 1 clear. Values 2, 3, 6, 7, A, B, E and F
            ' have it set.
            Case "0"
                ' Enabling only makes the boxes clickable again. Their text, colour, Ys22 weights
                ' and the value last written to port &H22 stay as they were until the next click.
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True

            Case "1"
                ' 1 is 0001: bit 0 is set but bit 1 is clear, so the switches stay enabled.
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True

            Case "2"
                ' A disabled picture box raises no Click, so port &H22 cannot be changed from the
                ' switches until bit 1 clears again.
                Command_PORT22(0).Enabled = False
                ' Disabling keeps each box's text and weight, so the port keeps the byte last
                ' written while the switches are locked.
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

            Case "3"

                ' 3 is 0011, so bit 1 is set and the switches are locked, whatever bit 0 holds.
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

            Case "4"

                ' 4 is 0100. Bit 2 is set but plays no part, so this case acts like "0".
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True

            Case "5"

                ' 5 is 0101, with bit 1 clear.
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True

            Case "6"

                ' 6 is 0110: bit 1 is set, so the switches are disabled.
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

            Case "7"

                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

            Case "8"

                ' 8 is 1000, and only bit 1 matters, so the switches are enabled.
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True

            Case "9"

                ' 9 is 1001, so only bits 0 and 3 are set and bit 1 stays clear.
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True

            Case "A"

                ' A is 1010, so bit 1 is set and the switches are disabled, as for 2.
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

            Case "B"

                ' B is 1011. Bit 1 is set, so the switches stay locked.
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

            Case "C"

                ' C is 1100, with bit 1 clear, so this enables the switches as 8 does.
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True

            Case "D"

                ' D is 1101. Bits 0, 2 and 3 are set but bit 1 is clear, so the switches are
                ' enabled.
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True

            Case "E"

                ' E is 1110. Bit 1 is set, so the switches are disabled even with bit 0 clear.
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

            Case "F"

                ' F is 1111, the largest value handled here, and bit 1 is set, so the switches are
                ' disabled.
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False
        End Select

    End Sub

End Class
