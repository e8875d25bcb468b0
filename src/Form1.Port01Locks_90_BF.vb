' Keeps the eight buttons in Command_PORT01 in step with a two-digit hex value held in Port03, for
' the values 90 to BF. The work is split into three methods by upper digit, each with sixteen
' cases. Each method reads Port03 and matches it as text against its own sixteen literals. It then
' sets Enabled on indices 0 to 7 to the inverse of the matching bit and returns. Port03 must hold
' the new value before a method runs, and a method given a value from another method's range
' leaves every button unchanged.
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

#Region "PORTE B"
    ''' <summary>
    ''' Handles values 90 to 9F. Each indicator is the inverse of its bit: a set bit disables it and
    ''' a clear bit enables it. For example, 90 is 1001 0000, so bits 4 and 7 are set; indicators 4
    ''' and 7 are disabled and the other six enabled. There is no Case Else, so Nothing, a value
    ''' outside 90 to 9F, or any unlisted string leaves all eight indicators as they were.
    ''' </summary>
    Sub PortB_90_9F()
        ' Each value has its own Case with all eight states written out. Changing the bit rule
        ' means editing every case in all three methods so they stay consistent.
        Select Case Port03
            ' In this range the upper four bits are always 1001. Indicators 4 and 7 are therefore
            ' False and indicators 5 and 6 True in every case. Only indicators 0 to 3 differ
            ' between cases, following the low hex digit.
            Case "90"
                ' Every case assigns all eight indicators, so the result never depends on the
                ' value shown before. A case that skipped one would leave that indicator showing a
                ' bit of the earlier value.
                Command_PORT01(0).Enabled = True
                ' Index 1 tracks bit 1 (value 2) of the low hex digit; 90 has a low digit of 0, so
                ' indices 0 to 3 are all True here.
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = True
                ' Index 4 mirrors bit 4 (value 16), the lowest bit of the upper digit 9 (1001),
                ' which is set, so it is False in every case of this method.
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = True
                ' Index 6 mirrors bit 6 (value 64), which is clear in 9, A and B, so it is True in
                ' every case of all three methods.
                Command_PORT01(6).Enabled = True
                ' Bit 7 (value 128) is set in the upper digits 9, A and B alike, so index 7 is
                ' False in all 48 cases of this file.
                Command_PORT01(7).Enabled = False
                ' Return leaves the Sub at once; Visual Basic cases never fall through, and
                ' nothing follows End Select, so behaviour would not change without it.
                Return
            ' 91 differs from 90 only in bit 0, so only indicator 0 changes, from True to False.
            Case "91"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                Return
            ' 92 is 1001 0010: only bit 1 of the low digit is set, so index 1 alone among 0 to 3
            ' is False.
            Case "92"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                Return
            ' 93 is 1001 0011: bits 0 and 1 are set, so indices 0 and 1 are False and 2 and 3
            ' True; it is case 92 with index 0 also turned off.
            Case "93"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                Return
            ' 94 is 1001 0100: bit 2 (value 4) is set, so index 2 is the only low button disabled.
            Case "94"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                Return
            ' The low digit of 95 is 4 + 1, so indices 0 and 2 are False and 1 and 3 True.
            Case "95"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                Return
            ' The low digit of 96 is 4 + 2, which disables indices 1 and 2.
            Case "96"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                Return
            ' The low digit of 97 is 4 + 2 + 1: indices 0 to 2 are False and index 3 is the only
            ' low button still True.
            Case "97"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                Return
            ' 98 is 1001 1000: bit 3 (value 8) is set, so index 3 is False and 0 to 2 True. From
            ' here to 9F index 3 stays False, as every low digit from 8 to F has bit 3 set.
            Case "98"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                Return
            ' The low digit of 99 is 8 + 1, so indices 0 and 3 are False and 1 and 2 True.
            Case "99"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                Return
            ' 9A is 1001 1010: bits 1, 3, 4 and 7 are set, so those four indicators are False and
            ' indicators 0, 2, 5 and 6 are True.
            Case "9A"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                Return
            ' 9B is 1001 1011, with a low digit of 8 + 2 + 1, so indices 0, 1 and 3 are False and
            ' index 2 is the only low button enabled.
            Case "9B"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                Return
            ' The low digit of 9C is 8 + 4, which disables indices 2 and 3 and leaves 0 and 1
            ' True.
            Case "9C"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                Return
            ' The low digit of 9D is 8 + 4 + 1: indices 0, 2 and 3 are False and index 1 True.
            Case "9D"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                Return
            ' The low digit of 9E is 8 + 4 + 2, so only index 0 of the low four stays True.
            Case "9E"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                Return
            ' 9F has all four low bits set, so indicators 0 to 3 are all disabled. Only 5 and 6
            ' stay enabled.
            Case "9F"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                Return
        End Select

    End Sub
    ''' <summary>
    ''' Handles values A0 to AF with the same inverse rule: a set bit disables its indicator. The
    ''' upper four bits here are 1010. Indicators 5 and 7 are False and 4 and 6 True in every case,
    ''' and only indicators 0 to 3 follow the low digit. There is no Case Else, so any other value
    ''' changes nothing.
    ''' </summary>
    Sub PortB_A0_AF()
        ' Same dispatch on Port03 as the first method. Select Case runs at most one branch and
        ' there is no Case Else, so a value such as 95 reaches End Select untouched and the
        ' buttons keep what the last matching call set.
        Select Case Port03
            ' A0 is 1010 0000: only bits 5 and 7 are set, so only indicators 5 and 7 are disabled.
            Case "A0"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = True
                ' Compared with the 9x cases, indices 4 and 5 swap: upper digit A (1010) has bit 4
                ' clear and bit 5 set, so index 4 is True and index 5 False.
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                Return
            ' A1 is 1010 0001: bit 0 is set, so index 0 is False. Indices 0 to 3 match case 91
            ' line for line, because both share the low digit 1.
            Case "A1"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                Return
            ' The low digit of A2 is 2, so index 1 is False and 0, 2 and 3 True.
            Case "A2"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                Return
            ' The low digit of A3 is 2 + 1, so indices 0 and 1 are False.
            Case "A3"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                Return
            ' A4 has bit 2 set, so index 2 is False and the other low buttons True.
            Case "A4"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                Return
            ' The low digit of A5 is 4 + 1: indices 0 and 2 are False and 1 and 3 True.
            Case "A5"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                Return
            ' The low digit of A6 is 4 + 2, so indices 1 and 2 are False.
            Case "A6"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                Return
            ' The low digit of A7 is 4 + 2 + 1, so index 3 is the only low button left True.
            Case "A7"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                Return
            ' A8 has bit 3 set, so index 3 is False; from A8 to AF index 3 stays False throughout.
            Case "A8"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                Return
            ' The low digit of A9 is 8 + 1, so indices 0 and 3 are False and 1 and 2 True.
            Case "A9"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                Return
            ' AA is 1010 1010: bits 1, 3, 5 and 7 are set. The indicators alternate True and
            ' False, starting with True at index 0.
            Case "AA"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                Return
            ' AB is 1010 1011. Compared with AA it also has bit 0 set, so index 0 turns False and
            ' the other seven match AA.
            Case "AB"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                Return
            ' The low digit of AC is 8 + 4: indices 2 and 3 are False and 0 and 1 True.
            Case "AC"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                Return
            ' The low digit of AD is 8 + 4 + 1, so index 1 is the only low button enabled.
            Case "AD"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                Return
            ' The low digit of AE is 8 + 4 + 2, so index 0 is the only low button enabled, which
            ' with 4 and 6 makes three True in all.
            Case "AE"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                Return
            ' AF is 1010 1111: only bits 4 and 6 are clear, so only indicators 4 and 6 stay
            ' enabled.
            Case "AF"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                Return
        End Select

    End Sub
    ''' <summary>
    ''' Handles values B0 to BF with the same inverse rule. The upper four bits here are 1011.
    ''' Indicators 4, 5 and 7 are False and indicator 6 True in every case, and only indicators 0 to
    ''' 3 follow the low digit. There is no Case Else, so any other value changes nothing.
    ''' </summary>
    Sub PortB_B0_BF()
        ' Same pattern again: only the B literals below match. The match is on text, so under
        ' Visual Basic's default binary comparison a lowercase b1 would match no case.
        Select Case Port03
            ' B0 is 1011 0000: bits 4, 5 and 7 are set, so those three indicators are disabled and
            ' the other five enabled.
            Case "B0"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = True
                ' Upper digit B (1011) sets both bit 4 and bit 5, so indices 4 and 5 are both
                ' False here. In the 9x cases only 4 is False, and in the Ax cases only 5.
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                Return
            ' B1 has bit 0 set, so index 0 is False; apart from index 4, all eight values match
            ' case A1.
            Case "B1"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                Return
            ' The low digit of B2 is 2, so index 1 is False and 0, 2 and 3 True.
            Case "B2"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                Return
            ' The low digit of B3 is 2 + 1: indices 0 and 1 are False and 2 and 3 True.
            Case "B3"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                Return
            ' B4 has bit 2 set, so index 2 is False.
            Case "B4"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                Return
            ' The low digit of B5 is 4 + 1, so indices 0 and 2 are False.
            Case "B5"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                Return
            ' The low digit of B6 is 4 + 2, so indices 1 and 2 are False.
            Case "B6"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                Return
            ' The low digit of B7 is 4 + 2 + 1: indices 0 to 2 are False and 3 True, which
            ' together with 4, 5 and 7 gives six disabled buttons.
            Case "B7"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                Return
            ' B8 is 1011 1000: bit 3 joins bits 4, 5 and 7. Indicators 3, 4, 5 and 7 are False,
            ' and 0, 1, 2 and 6 are True.
            Case "B8"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                Return
            ' The low digit of B9 is 8 + 1: indices 0 and 3 are False and 1 and 2 True.
            Case "B9"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                Return
            ' BA is 1011 1010: indices 1 and 3 are False from the low digit; compared with AA,
            ' index 4 is also False.
            Case "BA"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                Return
            ' The low digit of BB is 8 + 2 + 1, so index 2 is the only low button enabled.
            Case "BB"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                Return
            ' The low digit of BC is 8 + 4: indices 2 and 3 are False and 0 and 1 True.
            Case "BC"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                Return
            ' The low digit of BD is 8 + 4 + 1, so index 1 is the only low button enabled.
            Case "BD"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                Return
            ' The low digit of BE is 8 + 4 + 2, so indices 0 and 6 are the only two enabled
            ' buttons.
            Case "BE"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                Return
            ' BF is 1011 1111: bit 6 is the only clear bit, so indicator 6 is the only one left
            ' enabled.
            Case "BF"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                ' Like every case, this one returns straight after its eighth assignment; a
                ' matched value runs exactly eight assignments, and an unmatched value runs none.
                Return
        End Select

    End Sub
#End Region
End Class
