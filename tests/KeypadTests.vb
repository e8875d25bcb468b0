' Checks the 8085 panel form's keypad and display timers by clicking its buttons, ticking its
' timers, then reading back simulator memory, I/O ports, recorded interrupt requests and which
' display images are visible. All cases act on one shared form, so most begin with PlainMode. From
' the assertions, each key leaves a code at &H1800: hex keys their own value, EXEC &H10, Next
' &H11, GO &H12, SUB_MEM &H13, EXAM_REG &H14 and SINGLE_STEP &H15. Cases that inspect Requests run
' with a recording simulator.
Imports System.Reflection

Public Class KeypadTests
    ''' <summary>Leaves the panel out of GO, substitute-memory and examine-register modes.</summary>
    Private Shared Sub PlainMode()
        ' RESET comes last because the reset test expects it to clear &H20FD and stop
        ' Port00_Read_Timer, which leaves a known state whatever mode the previous case set.
        Click(F.GO)
        Click(F.RESET_Renamed)
    End Sub

    ''' <summary>The glyphs whose DISP_position_ images are visible, as the user sees them.</summary>
    Private Shared Function Shown(ByVal position As Integer) As String
        ' Each visible image adds its suffix. For example, a visible field "_DISP_4_DOT" yields
        ' "DOT". Two visible images at one position join with a comma, so a comparison with a
        ' single glyph then fails.
        Dim prefix = "_DISP_" & position & "_"
        Return String.Join(",", From field In GetType(Form1).GetFields(BindingFlags.NonPublic Or BindingFlags.Instance)
                                Where field.Name.StartsWith(prefix) AndAlso DirectCast(field.GetValue(F), PictureBox).Visible
                                Select field.Name.Substring(prefix.Length))
    End Function

    ''' <summary>The six positions left to right: the address field, then the data field.</summary>
    Private Shared Function Display() As String
        ' Positions 4, 3, 2 and 1 form the address field from left to right, and 5 and 6 form the
        ' data field. An example result is "A DOT BLANK BLANK 3 C".
        Return String.Join(" ", Shown(4), Shown(3), Shown(2), Shown(1), Shown(5), Shown(6))
    End Function

    <Fact>
    Public Sub HexKeyWritesItsValueAndRaisesRst55()
        WithRecorder(Sub(sim)
                         PlainMode()
                         ' PlainMode's RESET adds "reset" to Requests, so clearing it leaves only
                         ' the request made by the key under test.
                         sim.Requests.Clear()
                         Click(F.Ket_B)
                         Assert.Equal(&HB, sim.getmem(&H1800))
                         Assert.Equal({"rst5.5"}, sim.Requests)
                         Assert.True(F.Data_Disp_Timer.Enabled)
                         Assert.False(F.Address_Disp_Timer.Enabled)
                     End Sub)
    End Sub

    <Fact>
    Public Sub KeysRefreshTheAddressFieldAfterGoAndInSubstituteMemory()
        Ui(Sub()
               PlainMode()
               Click(F.GO)
               ' After GO, a hex key turns on the address display timer instead of the data
               ' display timer.
               Click(F.Ket_3)
               Assert.Equal(3, Sim.getmem(&H1800))
               Assert.True(F.Address_Disp_Timer.Enabled)
               Assert.False(F.Data_Disp_Timer.Enabled)

               PlainMode()
               Click(F.SUB_MEM)
               Assert.Equal(&H13, Sim.getmem(&H1800))
               Click(F.Ket_E)
               Assert.Equal(&HE, Sim.getmem(&H1800))
               Assert.True(F.Address_Disp_Timer.Enabled)
               Assert.False(F.Data_Disp_Timer.Enabled)
           End Sub)
    End Sub

    <Fact>
    Public Sub ExamineRegisterKeysLabelTheRegister()
        Ui(Sub()
               PlainMode()
               ' The 5 placed here is checked to be zeroed by EXAM_REG.
               Sim.setmem(&H20FD, 5)
               Click(F.EXAM_REG)
               Assert.Equal(&H14, Sim.getmem(&H1800))
               Assert.Equal(0, Sim.getmem(&H20FD))
               ' The bytes at &H20FB and &H20FC show up as the "3 C" in the data field for each
               ' key that follows.
               Sim.setmem(&H20FB, 3)
               Sim.setmem(&H20FC, &HC)

               ' Keys 0 to 3 only show the register's bytes.
               Click(F.Ket_2)
               Assert.Equal(&H14, Sim.getmem(&H1800))
               Assert.Equal("A DOT BLANK BLANK 3 C", Display())

               ' From key 4 upward, the key's value is written to &H1800 and the address field
               ' shows a register label. Keys 0 to 3 leave &H14 in place.
               Click(F.Ket_4)
               Assert.Equal(4, Sim.getmem(&H1800))
               Assert.Equal("5 P H DOT 3 C", Display())
               Click(F.Ket_7)
               Assert.Equal("P C L DOT 3 C", Display())
               Click(F.Ket_9)
               Assert.Equal("L DOT BLANK BLANK 3 C", Display())
               Click(F.Ket_D)
               Assert.Equal(&HD, Sim.getmem(&H1800))
               Assert.Equal("D DOT BLANK BLANK 3 C", Display())
           End Sub)
    End Sub

    <Fact>
    Public Sub ResetShowsTheSignOnAndClearsTheWorkArea()
        WithRecorder(Sub(sim)
                         ' &H2103 is set too, so the test can show that reset leaves it at 7 while
                         ' clearing the other three.
                         For Each address In {&H20D0, &H20FD, &H2102, &H2103}
                             sim.setmem(address, 7)
                         Next
                         For Each port In {0, 1, &H21, &H22, &H23}
                             sim.setio(port, &H15)
                         Next
                         ' This button is disabled first so the test can show that reset enables
                         ' it again.
                         F.Command_PORT22(3).Enabled = False
                         Click(F.RESET_Renamed)
                         Assert.Equal({0, 0, 0, 7}, {sim.getmem(&H20D0), sim.getmem(&H20FD), sim.getmem(&H2102), sim.getmem(&H2103)})
                         Assert.Equal({0, 0, 0, 0, 0}, {sim.getio(0), sim.getio(1), sim.getio(&H21), sim.getio(&H22), sim.getio(&H23)})
                         Assert.Equal({"reset"}, sim.Requests)
                         Assert.Equal("BLANK 8 0 NET 8 5", Display())
                         Assert.Equal("6.144 MHz", F.Speed.Text)
                         Assert.True(F.Command_PORT22(3).Enabled)
                         Assert.False(F.Port00_Read_Timer.Enabled)
                     End Sub)
    End Sub

    <Fact>
    Public Sub GoSendsItsCodeAndShowsTheAddressPrompt()
        WithRecorder(Sub(sim)
                         PlainMode()
                         sim.Requests.Clear()
                         Click(F.GO)
                         Assert.Equal(&H12, sim.getmem(&H1800))
                         Assert.Equal({"rst5.5"}, sim.Requests)
                         Assert.Equal("BLANK BLANK BLANK DOT BLANK BLANK", Display())
                     End Sub)
    End Sub

    <Fact>
    Public Sub NextShowsTheAddressFrom20F6()
        Ui(Sub()
               PlainMode()
               ' The expected address is the word at &H20F7:&H20F6 plus one. &H2C3F gives 2C40.
               ' With &H20F6 at &HFF, the carry gives 2D00.
               Sim.setmem(&H20F7, &H2C)
               Sim.setmem(&H20F6, &H3F)
               Click(F.Next_Renamed)
               Assert.Equal(&H11, Sim.getmem(&H1800))
               Assert.Equal("2 C 4 0", String.Join(" ", Shown(4), Shown(3), Shown(2), Shown(1)))
               Sim.setmem(&H20F6, &HFF)
               Click(F.Next_Renamed)
               Assert.Equal("2 D 0 0", String.Join(" ", Shown(4), Shown(3), Shown(2), Shown(1)))
               Assert.True(F.Data_Disp_Timer.Enabled)
           End Sub)
    End Sub

    <Fact>
    Public Sub NextInExamineModeLabelsTheRegisterChosenBy20FD()
        Ui(Sub()
               PlainMode()
               Click(F.EXAM_REG)
               ' Next takes the register label from &H20FD. &HB shows "P C H" and 6 shows "1".
               Sim.setmem(&H20FD, &HB)
               Click(F.Next_Renamed)
               Assert.Equal(&H11, Sim.getmem(&H1800))
               Assert.Equal("P C H DOT", String.Join(" ", Shown(4), Shown(3), Shown(2), Shown(1)))
               Sim.setmem(&H20FD, 6)
               Click(F.Next_Renamed)
               Assert.Equal("1 DOT BLANK BLANK", String.Join(" ", Shown(4), Shown(3), Shown(2), Shown(1)))
           End Sub)
    End Sub

    <Fact>
    Public Sub SingleStepShowsItsMessageAndNextThenRaisesTrap()
        Dim recorder As RecordingSimulator = Nothing
        Ui(Sub()
               PlainMode()
               ' The recorder is joined inside Ui, but the click is made outside it.
               recorder = JoinRecorder()
           End Sub)
        Try
            ClickPastMessage(F.SINGLE_STEP)
            Ui(Sub()
                   Assert.Equal(&H15, recorder.getmem(&H1800))
                   Click(F.Next_Renamed)
               End Sub)
            Assert.Equal({"rst5.5", "trap"}, recorder.Requests)
        Finally
            Ui(Sub()
                   JoinStandIn()
                   PlainMode()
               End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub ExecAfterGoStartsThePortTimersAndOtherwiseShowsErr()
        Ui(Sub()
               PlainMode()
               ' Without a preceding GO, EXEC shows "Err" and enables no port timer. After GO it
               ' enables all ten port timers, and a second EXEC shows "Err" again.
               Click(F.EXEC)
               Assert.Equal("E r r BLANK BLANK BLANK", Display())
               Assert.False(F.Port21_Timer.Enabled)

               Click(F.GO)
               Click(F.EXEC)
               Assert.Equal(&H10, Sim.getmem(&H1800))
               Assert.Equal("E E C DOT", String.Join(" ", Shown(4), Shown(3), Shown(2), Shown(1)))
               For Each timer In {F.Port00_Timer, F.Port00_Read_Timer, F.Port01_Timer, F.Port01_Read_Timer, F.Port21_Timer,
                                  F.Port21_Read_Timer, F.Port22_Timer, F.Port22_Read_Timer, F.Port23_Timer, F.Port23_Read_Timer}
                   Assert.True(timer.Enabled)
               Next

               Click(F.EXEC)
               Assert.Equal("E r r BLANK BLANK BLANK", Display())
               PlainMode()
           End Sub)
    End Sub

    <Fact>
    Public Sub VectIntrRaisesRst75()
        WithRecorder(Sub(sim)
                         Click(F.VECT_INTR)
                         Assert.Equal({"rst7.5"}, sim.Requests)
                     End Sub)
    End Sub

    <Fact>
    Public Sub AddressTimerShowsTheDigitsFrom20F9()
        Ui(Sub()
               PlainMode()
               For digit = 0 To 15
                   For address = &H20F9 To &H20FC
                       ' Each address gets the digit plus its low nibble, mod 16. Digit 0 gives 9
                       ' A B C, and digit 7 gives 0 1 2 3. Across the 16 passes, every hex digit
                       ' appears at every position.
                       Sim.setmem(address, (digit + address) Mod 16)
                   Next
                   Tick(F.Address_Disp_Timer)
                   Dim expected = From address In {&H20F9, &H20FA, &H20FB, &H20FC} Select Hex((digit + address) Mod 16)
                   Assert.Equal(String.Join(" ", expected), String.Join(" ", Shown(4), Shown(3), Shown(2), Shown(1)))
               Next
           End Sub)
    End Sub

    <Fact>
    Public Sub DataTimerShowsTheByteAt20E3OrAt20F8AfterNext()
        Ui(Sub()
               PlainMode()
               For digit = 0 To 15
                   ' The high nibble is the digit and the low nibble is 15 minus it. Digit 2
                   ' stores &H2D, which should show "2 D".
                   Sim.setmem(&H20E3, digit * 16 + 15 - digit)
                   Tick(F.Data_Disp_Timer)
                   Assert.Equal(Hex(digit) & " " & Hex(15 - digit), Shown(5) & " " & Shown(6))
               Next
               ' After Next, the data field reads &H20F8 instead of &H20E3.
               Sim.setmem(&H20F8, 7)
               Click(F.Next_Renamed)
               Tick(F.Data_Disp_Timer)
               Assert.Equal("0 7", Shown(5) & " " & Shown(6))
           End Sub)
    End Sub

    <Fact>
    Public Sub DataTimerShowsTheChosenRegisterInExamineMode()
        WithRecorder(Sub(sim)
                         sim.B = &H2B
                         sim.H = &H7E
                         PlainMode()
                         Click(F.EXAM_REG)
                         ' A value of 1 at &H20FD selects B, and 7 selects H, as the expected
                         ' bytes &H2B and &H7E show.
                         sim.setmem(&H20FD, 1)
                         Click(F.Next_Renamed)
                         Tick(F.Data_Disp_Timer)
                         Assert.Equal("2 B", Shown(5) & " " & Shown(6))
                         sim.setmem(&H20FD, 7)
                         Click(F.Next_Renamed)
                         Tick(F.Data_Disp_Timer)
                         Assert.Equal("7 E", Shown(5) & " " & Shown(6))
                         PlainMode()
                     End Sub)
    End Sub

    <Fact>
    Public Sub ControlRegTimerShowsTheByteAt1900()
        Ui(Sub()
               Sim.setmem(&H1900, &H94)
               Tick(F.Control_Reg_Timer)
               ' The byte is shown as two uppercase hex digits with no suffix.
               Assert.Equal("94", F.Control_Reg.Text)
           End Sub)
    End Sub

    <Fact>
    Public Sub Hex2AndHex4KeepTheirLastDigits()
        ' Only the last two or four hex digits are kept, plus "h". So 256 (&H100) gives "00h" and
        ' 65536 (&H10000) gives "0000h".
        Assert.Equal("0Ah", hex2(10))
        Assert.Equal("00h", hex2(256))
        Assert.Equal("00FFh", hex4(255))
        Assert.Equal("0000h", hex4(65536))
    End Sub
End Class
