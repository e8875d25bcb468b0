' Turns a hexadecimal text held in Port03 into the enabled states of the eight indicators
' Command_PORT01(0) to Command_PORT01(7). When bit n of the value is set, index n is disabled;
' when it is clear, index n is enabled. The work is split over three methods with the same shape,
' each a Select Case over sixteen string labels: "0" to "F", "10" to "1F" and "20" to "2F". None
' of them parses the text as a number; each compares it with literal labels, so Port03 must be set
' before the call and spelled exactly like a label. The methods only read Port03 and write the
' same eight indicators, and none calls another.
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This method handles only the single-digit values "0" to "F". Bits 4 to 7 are clear in every
    ''' one of them, so indices 4 to 7 stay enabled throughout. Any other text, including "10" to
    ''' "2F", falls through and leaves all eight indicators as they were. The caller must therefore
    ''' choose the method whose range covers the value.
    ''' </summary>
    Sub PortB_0_F()

        ' Every Case writes all eight indicators, so nothing from the previous value carries over.
        ' A new Case must do the same, or bits from the earlier value stay on the display.
        Select Case Port03
            ' "0" has no bit set, so all eight indicators stay enabled.
            Case "0"
                ' The index into Command_PORT01 is the bit position, counted from the least
                ' significant bit, so index 0 is bit 0. Each Enabled value is the inverse of its
                ' bit: a set bit gives False. Command_PORT01 must hold indices 0 to 7 for any Case
                ' to run through.
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            ' Labels are matched as whole strings, not as numbers. A zero-padded "01" or a text
            ' with a space, such as " 1", matches no label in this method or the other two, so the
            ' indicators keep their old states.
            Case "1"
                ' "1" is 0001 binary. Only bit 0 is set, so index 0 is the only indicator disabled
                ' here.
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            Case "2"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            ' "3" is 0011 binary. Bits 0 and 1 are set, so indices 0 and 1 are disabled and
            ' indices 2 to 7 stay enabled.
            Case "3"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            ' Select Case runs only the first label that matches, and all sixteen labels here are
            ' distinct, so their order does not change the result. If a label were entered twice,
            ' the later copy would never run.
            Case "4"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            ' "5" is 0101 binary. Bits 0 and 2 are set, so indices 0 and 2 are disabled while 1
            ' and 3 stay enabled.
            Case "5"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            Case "6"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            ' "7" is 0111 binary. The three lowest indices are disabled, and this is the last
            ' digit before index 3 is first affected.
            Case "7"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            ' "8" is 1000 binary, the first value with bit 3 set, so index 3 is disabled for the
            ' first time and indices 0 to 2 go back to enabled.
            Case "8"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            ' "9" is 1001 binary, so bits 0 and 3 are set and only indices 0 and 3 are disabled.
            Case "9"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            ' The letter labels are uppercase. Under the default binary string comparison, a
            ' lowercase "a" matches nothing here. "A" is 1010 binary, so indices 1 and 3 are
            ' disabled.
            Case "A"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            ' "B" is 1011 binary (eleven). Bits 0, 1 and 3 are set, so only index 2 among the low
            ' four stays enabled.
            Case "B"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            ' "C" is 1100 binary (twelve). Bits 2 and 3 are set, so indices 2 and 3 are disabled
            ' and 0 and 1 are enabled.
            Case "C"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            Case "D"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            ' "E" is 1110 binary (fourteen). Indices 1 to 3 are disabled and only index 0 of the
            ' low four stays enabled.
            Case "E"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            ' "F" sets all four low bits, so indices 0 to 3 are disabled and 4 to 7 stay enabled.
            Case "F"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
        End Select

    End Sub
    ''' <summary>
    ''' This method handles the two-digit values "10" to "1F". Bit 4 is set in all of them, so index
    ''' 4 is disabled in every Case and indices 5 to 7 stay enabled. The low four indices repeat the
    ''' pattern of "0" to "F" in the same order. Text outside this range, such as "5" or "2A",
    ''' leaves the indicators unchanged.
    ''' </summary>
    Sub PortB_10_1F()

        ' As in PortB_0_F, every Case below writes all eight indicators. The labels are hex, so
        ' "10" here means sixteen, not ten. Ten itself is the single digit "A", handled by
        ' PortB_0_F, and a decimal text such as "10" meant as ten would light the pattern for
        ' sixteen instead.
        Select Case Port03
            ' "10" is 0x10 = 16 = 0001 0000 binary, so index 4 is the only disabled indicator.
            Case "10"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True

            ' "11" is 0x11 = 17 = 0001 0001 binary. Bits 0 and 4 are set, so indices 0 and 4 are
            ' disabled.
            Case "11"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            ' "12" is 0x12 = 18 = 0001 0010 binary, so indices 1 and 4 are disabled. The low four
            ' indices copy Case "2" of PortB_0_F exactly.
            Case "12"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            ' Example: "13" is 0x13 = 19 = 0001 0011 binary. Bits 0, 1 and 4 are set, so indices
            ' 0, 1 and 4 are disabled.
            Case "13"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            ' "14" is 0x14 = 20 = 0001 0100 binary. Index 2 comes from the low digit 4 and index 4
            ' from the high digit 1.
            Case "14"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            Case "15"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            Case "16"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            Case "17"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            ' "18" is 0x18 = 24 = 0001 1000 binary. Indices 3 and 4 are disabled, the two adjacent
            ' bits that the digits 8 and 1 contribute.
            Case "18"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            Case "19"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            ' "1A" is 0x1A = 26 = 0001 1010 binary, so indices 1, 3 and 4 are disabled. The letter
            ' must be uppercase: "1a" matches no label and leaves the display as it was.
            Case "1A"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            Case "1B"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            ' "1C" is 0x1C = 28 = 0001 1100 binary. Indices 2, 3 and 4 are disabled, and indices 0
            ' and 1 stay enabled.
            Case "1C"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            Case "1D"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            ' "1E" is 0x1E = 30 = 0001 1110 binary. Indices 1 to 4 are disabled; index 0 is the
            ' only low indicator left enabled.
            Case "1E"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            ' "1F" is 0x1F = 31 = 0001 1111 binary, so indices 0 to 4 are disabled and only 5 to 7
            ' stay enabled.
            Case "1F"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
        End Select

    End Sub
    ''' <summary>
    ''' This method handles "20" to "2F". Bit 5 is set in all of them, so index 5 is disabled in
    ''' every Case, while index 4 and indices 6 and 7 stay enabled. The low four indices again
    ''' follow the "0" to "F" pattern. No Case in these three methods covers "30" or higher, so such
    ''' values leave the indicators as they were.
    ''' </summary>
    Sub PortB_20_2F()

        ' Each Case below again writes all eight indicators. This method handles the third block
        ' of sixteen values. If one index's rule changes, the same edit is needed in all
        ' forty-eight Cases of the three methods, because nothing is shared between them.
        Select Case Port03
            ' "20" is 0x20 = 32 = 0010 0000 binary. Index 5 is the only disabled indicator, and
            ' index 4 returns to enabled because bit 4 is clear.
            Case "20"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = False
                ' Bits 6 and 7 are never set for values up to 0x2F (47), so indices 6 and 7 are
                ' enabled in every Case of all three methods.
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            ' "21" is 0x21 = 33 = 0010 0001 binary, so indices 0 and 5 are disabled.
            Case "21"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            Case "22"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            ' "23" is 0x23 = 35 = 0010 0011 binary. Indices 0, 1 and 5 are disabled, following the
            ' "3" pattern in the low four.
            Case "23"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            Case "24"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            ' "25" is 0x25 = 37 = 0010 0101 binary. Indices 0, 2 and 5 are disabled.
            Case "25"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            Case "26"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            ' "27" is 0x27 = 39 = 0010 0111 binary. Indices 0 to 2 and index 5 are disabled, while
            ' 3, 4, 6 and 7 stay enabled.
            Case "27"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            ' "28" is 0x28 = 40 = 0010 1000 binary. Indices 3 and 5 are disabled, and index 4
            ' between them stays enabled.
            Case "28"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            Case "29"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            ' "2A" is 0x2A = 42 = 0010 1010 binary, so indices 1, 3 and 5 are disabled and the
            ' even indices stay enabled. Lowercase "2a" matches nothing.
            Case "2A"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            Case "2B"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            ' Example: "2C" is 0x2C = 44 = 0010 1100 binary. Bits 2, 3 and 5 are set, so indices
            ' 2, 3 and 5 are disabled.
            Case "2C"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            ' "2D" is 0x2D = 45 = 0010 1101 binary. Indices 0, 2, 3 and 5 are disabled.
            Case "2D"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            ' "2E" is 0x2E = 46 = 0010 1110 binary. Indices 1, 2, 3 and 5 are disabled, and only
            ' index 0 of the low four stays enabled.
            Case "2E"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            ' "2F" is 0x2F = 47 = 0010 1111 binary. Indices 0 to 3 and 5 are disabled, and 4, 6
            ' and 7 stay enabled.
            Case "2F"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                ' Index 7 is written as enabled in every Case. A value with bit 6 or 7 set, 0x40
                ' or higher, has no label in any of the three methods, so it leaves indices 6 and
                ' 7 in their last state.
                Command_PORT01(7).Enabled = True
        End Select

    End Sub
End Class
