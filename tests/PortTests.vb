' Drives the form's port panels on the program's thread and checks them against the simulator's
' I/O ports. GroupOf gathers one port's controls into a Group. Lit, Unlocked and AllOff read or
' reset that Group. Samples supplies test values, and Free gives the switches a register value
' should leave enabled. All tests share one form, so the switch tests turn off what they touched,
' and each value is written after its complement so that every bit changes before it is checked.
Imports Microsoft.VisualBasic.Compatibility.VB6

Public Class PortTests
    ''' <summary>One port's switches, lamps, timers and the register that locks its switches.</summary>
    Private Class Group
        ''' <summary>
        ''' Width counts the port's switches and lamps; Register is the port written to lock those
        ''' switches.
        ''' </summary>
        Public Width, Register As Integer
        Public Switches, LampsOn, LampsOff As PictureBoxArray
        Public Boxes As TextBoxArray
        Public LockTimer, ReadTimer As System.Windows.Forms.Timer
        Public RegisterBox As TextBox
    End Class

    ''' <summary>
    ''' Ports 21h, 22h and 23h share register 20h and the one RegisterBox Text2; any port not listed
    ''' gets port 23h's six-wide group.
    ''' </summary>
    Private Shared Function GroupOf(ByVal port As Integer) As Group
        Select Case port
            Case 0 : Return New Group With {.Width = 8, .Register = 2, .Switches = F.Command_PORT00, .LampsOn = F.LED_ON_PORT_00, .LampsOff = F.LED_OFF_PORT_00, .Boxes = F.PORT_00, .LockTimer = F.Port00_Timer, .ReadTimer = F.Port00_Read_Timer, .RegisterBox = F.Port_A_02}
            Case 1 : Return New Group With {.Width = 8, .Register = 3, .Switches = F.Command_PORT01, .LampsOn = F.LED_ON_PORT_01, .LampsOff = F.LED_OFF_PORT_01, .Boxes = F.PORT_01, .LockTimer = F.Port01_Timer, .ReadTimer = F.Port01_Read_Timer, .RegisterBox = F.Port_B_03}
            Case &H21 : Return New Group With {.Width = 8, .Register = &H20, .Switches = F.Command_PORT21, .LampsOn = F.LED_ON_PORT_21, .LampsOff = F.LED_OFF_PORT_21, .Boxes = F.PORT_21, .LockTimer = F.Port21_Timer, .ReadTimer = F.Port21_Read_Timer, .RegisterBox = F.Text2}
            Case &H22 : Return New Group With {.Width = 8, .Register = &H20, .Switches = F.Command_PORT22, .LampsOn = F.LED_ON_PORT_22, .LampsOff = F.LED_OFF_PORT_22, .Boxes = F.PORT_22, .LockTimer = F.Port22_Timer, .ReadTimer = F.Port22_Read_Timer, .RegisterBox = F.Text2}
            Case Else : Return New Group With {.Width = 6, .Register = &H20, .Switches = F.Command_PORT23, .LampsOn = F.LED_ON_PORT_23, .LampsOff = F.LED_OFF_PORT_23, .Boxes = F.PORT_23, .LockTimer = F.Port23_Timer, .ReadTimer = F.Port23_Read_Timer, .RegisterBox = F.Text2}
        End Select
    End Function

    ''' <summary>The lamps the user sees lit, as bits: where both pictures of a lamp are visible, the one drawn above shows.</summary>
    Private Shared Function Lit(ByVal group As Group) As Integer
        Dim bits = 0
        For i As Short = 0 To group.Width - 1
            Dim lamp = group.LampsOn(i), dark = group.LampsOff(i)
            ' When both pictures are visible, the lit one counts only with the lower child index,
            ' which puts it in front.
            If lamp.Visible AndAlso (Not dark.Visible OrElse F.Controls.GetChildIndex(lamp) < F.Controls.GetChildIndex(dark)) Then bits += 1 << i
        Next
        Return bits
    End Function

    Private Shared Function Unlocked(ByVal group As Group) As Integer
        Dim bits = 0
        For i As Short = 0 To group.Width - 1
            If group.Switches(i).Enabled Then bits += 1 << i
        Next
        Return bits
    End Function

    ''' <summary>Two values from each block of sixteen up to full, one routine of the form a block.</summary>
    Private Shared Iterator Function Samples(ByVal full As Integer) As IEnumerable(Of Integer)
        ' For full 3Fh the blocks run 0 to 3 and give 00, 0F, 11, 1E, 22, 2D, 33, 3C; each pair
        ' differs in all four low bits.
        For block = 0 To full >> 4
            Yield block * 16 + block Mod 16
            Yield block * 16 + 15 - block Mod 16
        Next
    End Function

    Private Shared Sub AllOff(ByVal group As Group)
        For i As Short = 0 To group.Width - 1
            ' A click toggles a switch, so only those whose box reads ON are clicked.
            If group.Boxes(i).Text = "ON" Then Click(group.Switches(i))
        Next
    End Sub

    ''' <summary>
    ''' The switches the register leaves free: a set bit of port 02 or 03 locks that switch; port
    ''' 20h locks all of port 21h by bit 0 and all of port 22h by bit 1, and picks port 23h's free
    ''' switches by bits 2 and 1.
    ''' </summary>
    Private Shared Function Free(ByVal port As Integer, ByVal command As Integer) As Integer
        Select Case port
            ' A clear bit frees its switch: command 05h frees FAh.
            Case 0, 1 : Return Not command And &HFF
            Case &H21 : Return If((command And 1) = 0, &HFF, 0)
            Case &H22 : Return If((command And 2) = 0, &HFF, 0)
            ' Bits 2 and 1 pick the mask: command 04h gives index 2 and frees 24h, switches 2 and
            ' 5.
            Case Else : Return {&H3F, &H4, &H24, 0}((command >> 1) And 3)
        End Select
    End Function

    <Theory>
    <InlineData(0)>
    <InlineData(1)>
    <InlineData(&H21)>
    <InlineData(&H22)>
    <InlineData(&H23)>
    Public Sub SwitchesWriteTheSumOfTheOnWeights(ByVal port As Integer)
        Ui(Sub()
               Dim group = GroupOf(port)
               AllOff(group)
               ' Switch weights are powers of two, so switches 0 and 5 together must put 1 + 32 =
               ' 21h on the port.
               Click(group.Switches(0))
               Click(group.Switches(5))
               Assert.Equal(&H21, Sim.getio(port))
               Assert.Equal("ON", group.Boxes(5).Text)
               Assert.Equal(ColorTranslator.FromOle(&H8080FF), group.Boxes(5).BackColor)
               ' Masking with 21h checks just the two lamps of these switches, whatever the others
               ' show.
               Assert.Equal(&H21, Lit(group) And &H21)
               Click(group.Switches(5))
               Assert.Equal(1, Sim.getio(port))
               Assert.Equal("OFF", group.Boxes(5).Text)
               Assert.Equal(ColorTranslator.FromOle(&HFFC0C0), group.Boxes(5).BackColor)
               Assert.Equal(1, Lit(group) And &H21)
               ' Turned off again because the same form serves every test.
               AllOff(group)
           End Sub)
    End Sub

    <Theory>
    <InlineData(0)>
    <InlineData(1)>
    <InlineData(&H21)>
    <InlineData(&H22)>
    <InlineData(&H23)>
    Public Sub ReadTimerLightsTheLampsOfTheSetBits(ByVal port As Integer)
        Ui(Sub()
               Dim group = GroupOf(port)
               ' One bit per lamp: width 6 gives 3Fh.
               Dim full = (1 << group.Width) - 1
               For Each value In Samples(full)
                   ' Ticking after the complement and again after the value makes every lamp
                   ' change, so a lamp left over from the last tick cannot pass.
                   For Each written In {value Xor full, value}
                       Sim.setio(port, written)
                       Tick(group.ReadTimer)
                   Next
                   ' Hex strings make a failure show both masks in hex.
                   Assert.Equal(Hex(value), Hex(Lit(group)))
               Next
           End Sub)
    End Sub

    <Theory>
    <InlineData(0)>
    <InlineData(1)>
    <InlineData(&H21)>
    <InlineData(&H22)>
    <InlineData(&H23)>
    Public Sub LockTimerFreesTheSwitchesItsRegisterAllows(ByVal port As Integer)
        Ui(Sub()
               Dim group = GroupOf(port)
               ' Port 23h is sampled only up to 3Fh; its samples still reach all four settings of
               ' bits 2 and 1.
               Dim full = If(port = &H23, &H3F, &HFF)
               For Each value In Samples(full)
                   For Each written In {value Xor full, value}
                       Sim.setio(group.Register, written)
                       Tick(group.LockTimer)
                   Next
                   Assert.Equal(Hex(value), group.RegisterBox.Text)
                   ' On port 23h, sample 22h gives index 1, so only switch 2 may be enabled.
                   Assert.Equal(Hex(Free(port, value) And (1 << group.Width) - 1), Hex(Unlocked(group)))
               Next
               Click(F.RESET_Renamed)
           End Sub)
    End Sub

    <Fact>
    Public Sub Port23SwitchesLeavePort22Weights()
        Ui(Sub()
               Dim port22 = GroupOf(&H22), port23 = GroupOf(&H23)
               AllOff(port22)
               AllOff(port23)
               Click(F.Command_PORT22(0))
               ' Port 23h's switch 0 goes on and off again; port 22h must keep the 1 set above, so
               ' adding its switch 1 reads 3.
               Click(F.Command_PORT23(0))
               Click(F.Command_PORT23(0))
               Click(F.Command_PORT22(1))
               Assert.Equal(3, Sim.getio(&H22))
               AllOff(port22)
           End Sub)
    End Sub
End Class
