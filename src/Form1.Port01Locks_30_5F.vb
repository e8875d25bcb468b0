' Shows a two-digit hexadecimal value, held as text in Port03, on the eight controls
' Command_PORT01(0) to Command_PORT01(7). Each control's Enabled property is turned off when its
' bit is set and on when it is clear, with index n following bit n and index 0 the least
' significant bit. The work is split into three routines by upper digit (3, 4 and 5), and each has
' one case per low digit from 0 to F, so together they cover 30 to 5F. None of them checks the
' upper digit or calls another, so the caller has to pick the routine that matches Port03. Port03
' is only read here and Command_PORT01 is only written, so the controls show the last value that
' matched a case.
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

#Region " Código generado por el Diseñador de Windows Forms "

#End Region

    ''' <summary>
    ''' Sets the indicators for Port03 values 30 to 3F. An indicator is enabled when its bit is
    ''' clear and disabled when it is set. The upper digit 3 is 0011, so in this range indicators 4
    ''' and 5 are always disabled and 6 and 7 always enabled. Only indicators 0 to 3 follow the low
    ''' digit.
    ''' </summary>
    Public Sub PortB_30_3F()
        ' There is no Case Else. Text not listed here, including values from the other two ranges,
        ' empty text or Nothing, changes no indicator. For a value to show, the routine for its
        ' range must be the one called.
        Select Case Port03
            ' Every case sets all eight indicators, so nothing from an earlier value stays on
            ' screen. A case that skipped one would leave that indicator showing the previous
            ' value's bit.
            Case "30"
                ' 30 is 0011 0000, so bits 4 and 5 are the only ones set. This is the base pattern
                ' for the range, and every other case in this routine differs from it only in
                ' indicators 0 to 3.
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = True
                ' Indicators 4 and 5 never change inside this routine but are still written in
                ' each case. If 4F was shown before and 3F comes next, PortB_40_4F left both
                ' enabled, and these two writes are what clear them.
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            ' 31 is 0011 0001. Bit 0 is set, so the only change from the 30 pattern is that
            ' indicator 0 is disabled.
            Case "31"

                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            ' 32 is 0011 0010. Among the low four bits only bit 1 is set, so indicator 1 is the
            ' one low indicator disabled.
            Case "32"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            ' 33 is 0011 0011. Bits 0 and 1 are both set, so this case combines the 31 and 32
            ' patterns and disables indicators 0 and 1.
            Case "33"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            ' 34 is 0011 0100. Bit 2 alone is set in the low digit, so indicator 2 is disabled and
            ' 0, 1 and 3 stay enabled.
            Case "34"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            ' 35 is 0011 0101. Bits 0 and 2 are set, so indicators 0 and 2 are disabled while 1
            ' and 3 are enabled.
            Case "35"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            ' 36 is 0011 0110. Bits 1 and 2 are set, so indicators 1 and 2 are disabled and 0 and
            ' 3 are enabled.
            Case "36"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            ' 37 is 0011 0111. Bits 0, 1 and 2 are set, which leaves indicator 3 as the only low
            ' indicator still enabled.
            Case "37"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            ' 38 is 0011 1000, with bit 3 set and the other low bits clear. Every low digit from 8
            ' to F has bit 3 set, so indicator 3 is disabled in this case and in each case after
            ' it in the routine.
            Case "38"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            ' 39 is 0011 1001. Bits 0 and 3 are set, so indicators 0 and 3 are disabled. Because
            ' the case labels are distinct, each value matches at most one case, and the order of
            ' the cases does not change the result.
            Case "39"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            ' 3A is 0011 1010. Bits 1, 3, 4 and 5 are set, so indicators 1, 3, 4 and 5 are
            ' disabled and 0, 2, 6 and 7 are enabled.
            Case "3A"
                ' The letter digits are matched as uppercase text. Under the default Option
                ' Compare Binary, a lowercase "3a" matches no case and leaves all eight indicators
                ' as they were.
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            ' 3B is 0011 1011. Bits 0, 1 and 3 are set, so indicator 2 is the only low indicator
            ' left enabled.
            Case "3B"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            ' 3C is 0011 1100. Bits 2 and 3 are set, so indicators 2 and 3 are disabled and 0 and
            ' 1 are enabled.
            Case "3C"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            ' 3D is 0011 1101. Bits 0, 2 and 3 are set, so only indicator 1 among the low four
            ' stays enabled.
            Case "3D"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            ' 3E is 0011 1110. Bits 1, 2 and 3 are set, leaving indicator 0 as the only low
            ' indicator enabled.
            Case "3E"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
            ' 3F is 0011 1111. All six low bits are set, which leaves only indicators 6 and 7
            ' enabled.
            Case "3F"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = True
        End Select
    End Sub

    ''' <summary>
    ''' Same rule for 40 to 4F. The upper digit 4 is 0100, so here indicator 6 is always disabled
    ''' and 4, 5 and 7 are always enabled. For indicators 4 and 5 this is the reverse of the 30 to
    ''' 3F range.
    ''' </summary>
    Public Sub PortB_40_4F()
        ' As in PortB_30_3F, unlisted text leaves every indicator unchanged.
        Select Case Port03
            ' 40 is 0100 0000, so only bit 6 is set. The low digit drives indicators 0 to 3 with
            ' the same pattern in all three routines. A change to one low-digit pattern has to be
            ' repeated in the matching case of the other two.
            Case "40"
                ' Compared with 30, indicators 4 and 5 are enabled here and indicator 6 is
                ' disabled. Each case in this routine repeats those three writes for the same
                ' reason given for 4 and 5 in PortB_30_3F.
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = False
                ' Bit 7 is clear in every value from 30 to 5F, so indicator 7 is enabled in every
                ' case of all three routines.
                Command_PORT01(7).Enabled = True
            ' 41 is 0100 0001. Bit 0 is set, so indicator 0 is disabled, the same low pattern as
            ' 31.
            Case "41"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
            ' 42 is 0100 0010. Bit 1 is set, so indicator 1 is disabled and 0, 2 and 3 are
            ' enabled.
            Case "42"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
            ' 43 is 0100 0011. Bits 0 and 1 are set, so indicators 0 and 1 are disabled.
            Case "43"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
            ' 44 is 0100 0100. Bit 2 is set, so indicator 2 is the one low indicator disabled.
            Case "44"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
            ' 45 is 0100 0101. Bits 0 and 2 are set, so indicators 0 and 2 are disabled and 1 and
            ' 3 are enabled.
            Case "45"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
            ' 46 is 0100 0110. Bits 1 and 2 are set, so indicators 1 and 2 are disabled.
            Case "46"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
            ' 47 is 0100 0111. Bits 0 to 2 are set, leaving indicator 3 as the only low indicator
            ' enabled.
            Case "47"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
            ' 48 is 0100 1000. Bit 3 is set, so indicator 3 is disabled here and in every later
            ' case of this routine.
            Case "48"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
            ' 49 is 0100 1001. Bits 0 and 3 are set, so indicators 0 and 3 are disabled.
            Case "49"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
            ' 4A is 0100 1010. Bits 1, 3 and 6 are set, so indicators 1, 3 and 6 are disabled and
            ' the other five are enabled.
            Case "4A"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
            ' 4B is 0100 1011. Bits 0, 1, 3 and 6 are set, so indicators 2, 4, 5 and 7 are the
            ' enabled ones.
            Case "4B"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
            ' 4C is 0100 1100. Bits 2, 3 and 6 are set, so indicators 2, 3 and 6 are disabled and
            ' the other five enabled.
            Case "4C"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
            ' 4D is 0100 1101. Bits 0, 2 and 3 are set in the low digit, so indicator 1 is the
            ' only low indicator enabled.
            Case "4D"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
            ' 4E is 0100 1110. Bits 1, 2 and 3 are set, so indicator 0 is the only low indicator
            ' enabled.
            Case "4E"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
            ' 4F is 0100 1111. All four low bits and bit 6 are set, so indicators 4, 5 and 7 are
            ' the only ones left enabled.
            Case "4F"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True

        End Select

    End Sub

    ''' <summary>
    ''' Same rule for 50 to 5F. The upper digit 5 is 0101, so indicators 4 and 6 are always disabled
    ''' and 5 and 7 are always enabled.
    ''' </summary>
    Public Sub PortB_50_5F()
        ' As in the other two routines, unlisted text leaves every indicator unchanged.
        Select Case Port03
            ' 50 is 0101 0000, with bits 4 and 6 set. The only difference from 40 is indicator 4,
            ' which is disabled here.
            Case "50"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = True
                ' When the previous value came from 40 to 4F, indicator 4 was left enabled, and
                ' this write is what clears it. Leaving it out would show bit 4 from the previous
                ' value.
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
            ' 51 is 0101 0001. Bit 0 is set, so this matches 41 except that indicator 4 is
            ' disabled.
            Case "51"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
            ' 52 is 0101 0010. Bit 1 is set, so indicator 1 is the low indicator disabled.
            Case "52"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
            ' 53 is 0101 0011. Bits 0 and 1 are set, so indicators 0 and 1 are disabled.
            Case "53"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
            ' 54 is 0101 0100. Bit 2 is set, so indicator 2 is disabled and 0, 1 and 3 are
            ' enabled.
            Case "54"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
            ' 55 is 0101 0101, so every even bit is set. Indicators 0, 2, 4 and 6 are disabled and
            ' 1, 3, 5 and 7 are enabled.
            Case "55"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
            ' 56 is 0101 0110. Bits 1 and 2 are set, so indicators 1 and 2 are disabled.
            Case "56"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
            ' 57 is 0101 0111. Bits 0 to 2 are set, so indicator 3 is the only low indicator
            ' enabled.
            Case "57"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
            ' 58 is 0101 1000. Bit 3 is set, so indicator 3 is disabled from here to 5F.
            Case "58"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
            ' 59 is 0101 1001. Bits 0 and 3 are set, so indicators 0 and 3 are disabled and 1 and
            ' 2 are enabled.
            Case "59"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
            ' 5A is 0101 1010. Bits 1, 3, 4 and 6 are set, so indicators 1, 3, 4 and 6 are
            ' disabled and 0, 2, 5 and 7 are enabled.
            Case "5A"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
            ' 5B is 0101 1011. Bits 0, 1 and 3 are set in the low digit, so indicator 2 is the
            ' only low indicator enabled.
            Case "5B"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
            ' 5C is 0101 1100. Bits 2 and 3 are set, so indicators 2 and 3 are disabled and 0 and
            ' 1 are enabled.
            Case "5C"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
            ' 5D is 0101 1101. Bits 0, 2 and 3 are set, so indicator 1 is the only low indicator
            ' enabled.
            Case "5D"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
            ' 5E is 0101 1110. Bits 1, 2 and 3 are set, so indicator 0 is the only low indicator
            ' enabled.
            Case "5E"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
            ' 5F is 0101 1111. Every bit except 5 and 7 is set, so those two are the only
            ' indicators left enabled.
            Case "5F"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
        End Select
    End Sub

End Class
