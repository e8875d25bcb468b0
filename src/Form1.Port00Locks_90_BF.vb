' Drives a row of eight Command_PORT00 controls from the two-digit hexadecimal text held in
' Port02, with one method for each high digit 9, A or B, so together they cover 90 to BF. Each
' method reads the shared Port02 field, compares it with sixteen string cases and writes Enabled
' on elements 0 to 7. A 1 bit disables a control and a 0 bit enables it. The methods take no
' arguments and do not check the high digit themselves, so Port02 must be set before a call, and
' the method whose range holds it must be the one called. Called with a value outside its range, a
' method leaves every control as it was.
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets the eight indicators for an input value from 90 to 9F hexadecimal. Indicator n shows
    ''' bit n of the value, and the logic is inverted: an indicator is disabled when its bit is 1
    ''' and enabled when its bit is 0. Any change to this table has to keep that inversion, or the
    ''' display will stop matching the other cases.
    ''' </summary>
    Sub PortA_90_9F()
        ' Only the exact strings "90" through "9F" match. A value from another range, or one with
        ' padding or extra digits such as "090", matches no case. Because there is no Case Else,
        ' the indicators then keep whatever state they had before the call.
        Select Case Port02
            ' Worked example: 90 is 1001 0000 in binary. Only bits 4 and 7 are 1, so only
            ' indicators 4 and 7 are disabled and the other six are enabled.
            Case "90"
                ' Every case assigns all eight indicators, so no indicator keeps its state from
                ' the previous value.
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                ' Throughout 90 to 9F the high nibble is 9, which is 1001 in binary. Indicators 4
                ' to 7 therefore stay disabled, enabled, enabled, disabled, and only indicators 0
                ' to 3 change with the low digit.
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = False
            ' 91 is 1001 0001, so bit 0 is the only low bit set and indicator 0 is the only low
            ' indicator disabled. Each odd value in all three methods differs from the even value
            ' before it in indicator 0 alone.
            Case "91"
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = False
            ' 92 is 1001 0010, so bit 1 is the only low bit set. Indicator 1 is disabled, and
            ' indicators 0, 2 and 3 are enabled.
            Case "92"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = False
            ' 93 is 1001 0011. Bits 0 and 1 are set, so indicators 0 and 1 are disabled together.
            Case "93"
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = False
            ' 94 is 1001 0100, so bit 2 alone is set in the low nibble. In 90, 94, 98 and 9C bits
            ' 0 and 1 are both 0, so indicators 0 and 1 are enabled in all four of those cases.
            Case "94"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = False
            ' Worked example: 95 is 1001 0101 in binary. Bits 0, 2, 4 and 7 are 1, so indicators
            ' 0, 2, 4 and 7 are disabled and indicators 1, 3, 5 and 6 are enabled.
            Case "95"
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = False
            ' 96 is 1001 0110. Bits 1 and 2 are set, so indicators 1 and 2 are disabled, and
            ' indicators 0 and 3 stay enabled.
            Case "96"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = False
            ' 97 is 1001 0111, the last value in this range with bit 3 clear. Indicators 0 to 2
            ' are disabled, and indicator 3 is still enabled.
            Case "97"
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = False
            ' 98 is 1001 1000. From here to 9F bit 3 is 1, so indicator 3 is disabled in all eight
            ' remaining cases, and indicators 0 to 2 repeat the pattern they had for 90 to 97.
            Case "98"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = False
            ' 99 is 1001 1001, with the same bits in both nibbles. Indicators 0 and 3 therefore
            ' mirror indicators 4 and 7, and all four are disabled.
            Case "99"
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = False
            ' 9A is the first case whose low digit is a letter. A is 1010, so indicators 1 and 3
            ' are disabled and 0 and 2 are enabled, the same low pattern that AA and BA produce.
            Case "9A"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = False
            ' 9B is 1001 1011. Bits 0, 1 and 3 are set, which leaves indicator 2 as the only low
            ' indicator enabled.
            Case "9B"
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = False
            ' 9C is 1001 1100. Bits 2 and 3 disable indicators 2 and 3, while indicators 0 and 1
            ' stay enabled.
            Case "9C"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = False
            ' 9D is 1001 1101. Bit 1 is the only clear low bit, so indicator 1 is the one low
            ' indicator enabled.
            Case "9D"
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = False
            ' 9E is 1001 1110. Bit 0 is the only clear low bit, so indicator 0 is enabled and
            ' indicators 1 to 3 are disabled.
            Case "9E"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = False
            ' 9F has all four low bits set, so indicators 0 to 3 are all disabled. Only the fixed
            ' pattern from the high nibble is left.
            Case "9F"
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = False
        End Select
    End Sub
    ''' <summary>
    ''' Sets the indicators for A0 to AF hexadecimal using the same inverted bit rule as
    ''' PortA_90_9F. If this method gets a value outside its range, nothing is changed.
    ''' </summary>
    Sub PortA_A0_AF()
        ' Port02 is compared with each Case string in turn, and the first equal one runs. All
        ' sixteen strings differ, so the order of the cases does not change the result. A value
        ' such as 95 or B5 reaches End Select without touching any control.
        Select Case Port02
            ' The high nibble A is 1010 in binary. Bits 5 and 7 are 1, so indicators 5 and 7 stay
            ' disabled for every value in this range, while indicators 4 and 6 stay enabled.
            Case "A0"
                ' A0 is 1010 0000. The low nibble is all zero, so indicators 0 to 3 are enabled,
                ' and only indicators 5 and 7 are disabled.
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = False
            ' A1 is 1010 0001. Bit 0 disables indicator 0, and the other seven are set exactly as
            ' for A0.
            Case "A1"
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = False
            ' A2 is 1010 0010, so indicator 1 is the only low indicator disabled.
            Case "A2"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = False
            ' A3 is 1010 0011. Indicators 0 and 1 are disabled, matching the low half of 93 and
            ' B3, because the low nibble is the same.
            Case "A3"
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = False
            ' A4 is 1010 0100. Bit 2 disables indicator 2, leaving indicators 0, 1, 3, 4 and 6
            ' enabled.
            Case "A4"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = False
            ' A5 is 1010 0101. Bits 0 and 2 are set, so indicators 1, 3, 4 and 6 are the ones
            ' enabled.
            Case "A5"
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = False
            ' A6 is 1010 0110. Bits 1 and 2 are set, so indicators 1 and 2 are disabled.
            Case "A6"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = False
            ' A7 is 1010 0111. Indicators 0 to 2 are disabled, so only indicators 3, 4 and 6
            ' remain enabled.
            Case "A7"
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = False
            ' A8 is 1010 1000. Bit 3 is set, so indicator 3 is disabled from here through AF, as
            ' in the 9 and B ranges.
            Case "A8"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = False
            ' A9 is 1010 1001. Bits 0 and 3 disable indicators 0 and 3, and indicators 1 and 2
            ' stay enabled.
            Case "A9"
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = False
            ' Worked example: AA is 1010 1010 in binary. Bits 1, 3, 5 and 7 are 1, so indicators
            ' 1, 3, 5 and 7 are disabled and the even-numbered indicators are enabled.
            Case "AA"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = False
            ' AB is 1010 1011. Bits 0, 1, 3, 5 and 7 are 1, so five indicators are disabled and
            ' only 2, 4 and 6 are enabled.
            Case "AB"
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = False
            ' AC is 1010 1100. Indicators 2 and 3 are disabled, and indicators 0, 1, 4 and 6 are
            ' enabled.
            Case "AC"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = False
            ' AD is 1010 1101. Bit 1 is the only clear low bit, so the enabled indicators are 1, 4
            ' and 6.
            Case "AD"
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = False
            ' AE is 1010 1110. Bit 0 is the only clear low bit, so the enabled indicators are 0, 4
            ' and 6.
            Case "AE"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = False
            ' AF is 1010 1111. All four low bits are 1, so indicators 0 to 3 are disabled and only
            ' 4 and 6 remain enabled.
            Case "AF"
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = False
        End Select
    End Sub
    ''' <summary>
    ''' Sets the indicators for B0 to BF hexadecimal using the same inverted bit rule. If this
    ''' method gets a value outside its range, nothing is changed.
    ''' </summary>
    Sub PortA_B0_BF()
        ' Both characters of Port02 must agree with a Case string for it to match. A value such as
        ' 9B is therefore never taken for B9, and only values whose first digit is B change
        ' anything here.
        Select Case Port02
            ' The high nibble B is 1011 in binary. Bits 4, 5 and 7 are 1, so indicators 4, 5 and 7
            ' stay disabled for every value in this range, and only indicator 6 of the upper four
            ' is enabled.
            Case "B0"
                ' B0 is 1011 0000. Only bits 4, 5 and 7 are 1, so five indicators are enabled: 0
                ' to 3 and 6.
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = False
            ' B1 is 1011 0001. Indicator 0 is added to the disabled set, leaving 1, 2, 3 and 6
            ' enabled.
            Case "B1"
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = False
            ' B2 is 1011 0010, so indicator 1 is the only low indicator disabled.
            Case "B2"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = False
            ' B3 is 1011 0011. Indicators 0 and 1 are disabled, and 2, 3 and 6 stay enabled.
            Case "B3"
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = False
            ' B4 is 1011 0100. Bit 2 disables indicator 2, leaving 0, 1, 3 and 6 enabled.
            Case "B4"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = False
            ' B5 is 1011 0101. Bits 0, 2, 4, 5 and 7 are 1, so indicators 1, 3 and 6 are the only
            ' ones enabled.
            Case "B5"
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = False
            ' B6 is 1011 0110. Bits 1 and 2 are set, so indicators 0, 3 and 6 are enabled.
            Case "B6"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = False
            ' B7 is 1011 0111. Indicators 0 to 2 are disabled, so only 3 and 6 remain enabled.
            Case "B7"
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = False
            ' B8 is 1011 1000. Bit 3 is 1 from here to BF, so indicator 3 is disabled in each of
            ' the last eight cases.
            Case "B8"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = False
            ' B9 is 1011 1001. Bits 0 and 3 are set, so indicators 1, 2 and 6 are enabled.
            Case "B9"
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = False
            ' BA is 1011 1010. Indicators 1 and 3 are disabled, leaving 0, 2 and 6 enabled.
            Case "BA"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = False
            ' BB is 1011 1011, with both nibbles equal, so indicators 0 to 3 repeat the disabled,
            ' disabled, enabled, disabled pattern of indicators 4 to 7.
            Case "BB"
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = False
            ' BC is 1011 1100. Bits 2 and 3 disable indicators 2 and 3, so 0, 1 and 6 are enabled.
            Case "BC"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = False
            ' BD is 1011 1101. Bit 1 is the only clear low bit, so indicators 1 and 6 are the two
            ' enabled.
            Case "BD"
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = False
            ' BE is 1011 1110. Bit 0 is the only clear low bit, so indicators 0 and 6 are the two
            ' enabled.
            Case "BE"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = False
            ' BF is 1011 1111 in binary, so every bit except bit 6 is 1. This leaves indicator 6
            ' as the only one enabled.
            Case "BF"
                ' BF is the highest value these methods handle. With one indicator enabled, it
                ' leaves fewer enabled than any other case here: 9F and AF each leave two.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = False
        End Select
    End Sub
    
End Class
