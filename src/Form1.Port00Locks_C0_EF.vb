' Turns the two-character hex code in Port02 into the enabled state of the eight Command_PORT00
' buttons. There is one method for each block of sixteen codes: C0-CF, D0-DF and E0-EF. In every
' listed case, button i is enabled exactly when bit i of the code's byte value is 0. So buttons
' 0-3 follow the low hex digit and buttons 4-7 follow the high digit. The methods only read Port02
' and only write Enabled flags, so Port02 must already hold the new code, and only the method
' whose block contains that code changes anything.
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles codes C0 through CF. The high digit C is binary 1100, so bits 4 and 5 are 0 and bits
    ''' 6 and 7 are 1. That keeps buttons 4 and 5 enabled and buttons 6 and 7 disabled in all
    ''' sixteen cases. Buttons 0-3 track the low digit: each is on where its bit is 0 and off where
    ''' its bit is 1.
    ''' </summary>
    Public Sub PortA_C0_CF()
        ' Port02 is matched as a string against two-character codes, and there is no Case Else.
        ' Any other value, including a code from the D or E block, matches nothing and leaves all
        ' eight Enabled flags as the previous call set them. When a case does match, it writes all
        ' eight flags, so the result never depends on what was enabled before.
        Select Case Port02
            'Return Address Mover therefore No Address Bus in Use for C0-CF
            '  CP7 = CT4/CT5 (High/Low) CP6 = CT2/CT3 (High/Low)
            '  CP5 = RAM25/RAM45 (High/Low) CP4 = ROM0/ROM2 (High/Low)
            '  CP3 = CP1/CP2 (High/Low)

            'C0
            '1100000
            'DIP-Switch High CT4 ROM25 CP1
            Case "C0"
                ' C0 is 1100 0000. None of bits 0-3 are set, so buttons 0 to 3 are all enabled.
                ' With the fixed upper half, this gives six enabled buttons, the most in this
                ' block.
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = True
                ' Buttons 6 and 7 stand for bits 6 and 7, which are 1 in every code from C0 to EF.
                ' So all three methods disable these two buttons in every case.
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False

                'C1
                '1100001
                'DIP-Switch High CT4 ROM25 CP2
            Case "C1"
                ' C1 differs from C0 only in bit 0, so only button 0 turns off. Moving between
                ' neighbouring codes flips just the buttons whose bits change. For example, going
                ' from C1 to C2 re-enables button 0 and disables button 1.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False

                'C2
                '1100010
                'DIP-Switch High CT4 ROM2RAM25 CP1
            Case "C2"
                ' C2 is 1100 0010. Bit 1 is the only low bit set, so button 1 alone among buttons
                ' 0-3 is disabled.
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False

                'C3
                '1100011
                'DIP-Switch High CT4 ROM2RAM25 CP2
            Case "C3"
                ' C3 has low digit 0011, so bits 0 and 1 are set and buttons 0 and 1 are both off.
                ' Buttons 2 to 5 stay enabled.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False

                'C4
                '1100100
                'DIP-Switch High CT4 RAM25 CP1
            Case "C4"
                ' Low digit 4 is 0100, so button 2 is the one disabled, while buttons 0, 1 and 3
                ' stay on. From C4 to C7, bit 2 stays set, so button 2 stays off across those four
                ' cases.
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False

                'C5
                '1100101
                'DIP-Switch High CT4 RAM25 CP2
            Case "C5"
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False

                'C6
                '1100110
                'DIP-Switch High CT4 RAM2 CP1
            Case "C6"
                ' Low digit 6 is 0110. Bits 1 and 2 are set, so buttons 1 and 2 are off and
                ' buttons 0 and 3 are on.
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False

                'C7
                '1100111
                'DIP-Switch High CT4 RAM2 CP2
            Case "C7"
                ' C7 has low digit 0111, so buttons 0-2 are all off. Button 3 is the last low
                ' button still enabled before the C8 half of the block.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False

                'C8
                '1101000
                'DIP-Switch High CT5 ROM25 CP1
            Case "C8"
                ' C8 has low digit 1000 and is the first code in this block with bit 3 set. From
                ' C8 to CF, button 3 stays disabled, while buttons 0-2 repeat the same sequence as
                ' C0-C7.
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False

                'C9
                '1101001
                'DIP-Switch High CT5 ROM25 CP2
            Case "C9"
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False

                'CA
                '1101010
                'DIP-Switch High CT5 ROM2RAM25 CP1
            Case "CA"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False

                'CB
                '1101011
                'DIP-Switch High CT5 ROM2RAM25 CP2
            Case "CB"
                ' CB is 1100 1011. Bits 0, 1 and 3 are set and bit 2 is clear, so button 2 is the
                ' only one of buttons 0-3 left enabled.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False

                'CC
                '1101100
                'DIP-Switch High CT5 RAM25 CP1
            Case "CC"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False

                'CD
                '1101101
                'DIP-Switch High CT5 RAM25 CP2
            Case "CD"
                ' CD has low digit 1101, so bits 0, 2 and 3 are set. Button 1 is the only low
                ' button left on, next to the always-enabled buttons 4 and 5.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False

                'CE
                '1101110
                'DIP-Switch High CT5 RAM2 CP1
            Case "CE"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False

                'CF
                '1101111
                'DIP-Switch High CT5 RAM2 CP2
            Case "CF"
                ' CF sets all four low bits, so only buttons 4 and 5 stay enabled. This is the
                ' fewest enabled buttons in this block.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False

        End Select
    End Sub

    ''' <summary>
    ''' Handles D0 through DF. The high digit D is 1101, so, unlike the C block, bit 4 is now set.
    ''' Button 4 is therefore disabled and button 5 enabled in every case here. Buttons 0-3 follow
    ''' the low digit exactly as in PortA_C0_CF.
    ''' </summary>
    Public Sub PortA_D0_DF()
        ' As in the C block, values outside D0-DF match no case and leave the buttons untouched.
        ' The flags only update when the method whose block contains Port02 is the one called.
        Select Case Port02
            'D0
            '1101000
            'DIP-Switch Low CT4 ROM25 CP7
            Case "D0"
                ' D0 is 1101 0000. Buttons 0-3 are all enabled, and button 4 is off because of bit
                ' 4 in the high digit.
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                ' Button 4 is the one flag that separates the C and D blocks: it is on for every C
                ' code and off for every D code.
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False

                'D1
                '1101001
                'DIP-Switch Low CT4 ROM25 CP8
            Case "D1"
                ' Bit 0 is set, so button 0 is off. The remaining cases step through the low digit
                ' with the same on/off pattern for buttons 0-3 as C1-CF.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False

                'D2
                '1101010
                'DIP-Switch Low CT4 ROM2RAM25 CP7
            Case "D2"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False

                'D3
                '1101011
                'DIP-Switch Low CT4 ROM2RAM25 CP8
            Case "D3"
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False

                'D4
                '1101100
                'DIP-Switch Low CT4 RAM25 CP7
            Case "D4"
                ' D4 is 1101 0100. Bits 2, 4, 6 and 7 are set, so buttons 0, 1, 3 and 5 are
                ' enabled.
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False

                'D5
                '1101101
                'DIP-Switch Low CT4 RAM25 CP8
            Case "D5"
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False

                'D6
                '1101110
                'DIP-Switch Low CT4 RAM2 CP7
            Case "D6"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False

                'D7
                '1101111
                'DIP-Switch Low CT4 RAM2 CP8
            Case "D7"
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False

                'D8
                '1110000
                'DIP-Switch Low CT5 ROM25 CP7
            Case "D8"
                ' D8 is 1101 1000. Bits 3 and 4 are set, so buttons 3 and 4 are off and buttons 0,
                ' 1, 2 and 5 are on. Button 3 stays disabled from here to DF.
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False

                'D9
                '1110001
                'DIP-Switch Low CT5 ROM25 CP8
            Case "D9"
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False

                'DA
                '1110010
                'DIP-Switch Low CT5 ROM2RAM25 CP7
            Case "DA"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False

                'DB
                '1110011
                'DIP-Switch Low CT5 ROM2RAM25 CP8
            Case "DB"
                ' DB is 1101 1011, with bits 0, 1, 3, 4, 6 and 7 set. Only buttons 2 and 5 remain
                ' enabled.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False

                'DC
                '1110100
                'DIP-Switch Low CT5 RAM25 CP7
            Case "DC"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False

                'DD
                '1110101
                'DIP-Switch Low CT5 RAM25 CP8
            Case "DD"
                ' DD is 1101 1101. Only bits 1 and 5 are clear, so buttons 1 and 5 are the two
                ' enabled.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False

                'DE
                '1110110
                'DIP-Switch Low CT5 RAM2 CP7
            Case "DE"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False

                'DF
                '1110111
                'DIP-Switch Low CT5 RAM2 CP8
            Case "DF"
                ' DF leaves only button 5 enabled, because every bit except bit 5 is 1. The D
                ' block therefore ranges from five enabled buttons at D0 down to one at DF.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False
        End Select
    End Sub

    ''' <summary>
    ''' Handles E0 through EF. The high digit E is 1110, so bit 5 is set and bit 4 is clear. Button
    ''' 4 is enabled and button 5 disabled in every case, the reverse of the D block.
    ''' </summary>
    Public Sub PortA_E0_EF()
        ' Uses the same matching rule as the other two methods. With no Case Else, a value outside
        ' E0-EF changes nothing, and a matching case rewrites all eight flags.
        Select Case Port02
            'Jump Address Mover therefore Address Bus Input for E0-EF  
            '  CP7 = CT4/CT5 (High/Low) CP6 = CT2/CT3 (High/Low)
            '  CP5 = RAM25/RAM45 (High/Low) CP4 = ROM0/ROM2 (High/Low)
            '  CP3 = CP1/CP2 (High/Low)

            'E0
            '1110000
            'DIP-Switch High CT4 ROM0 CP2
            Case "E0"
                ' E0 is 1110 0000, so buttons 0-4 are enabled. Buttons 0-3 follow the same
                ' low-digit rule as in the C and D blocks.
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = True
                ' Button 5 is disabled for every E code because bit 5 of 1110 is 1. Across the
                ' three blocks, buttons 4 and 5 are on/on for C codes, off/on for D codes and
                ' on/off for E codes.
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False

                'E1
                '1110001
                'DIP-Switch High CT4 ROM0 CP1
            Case "E1"
                ' E1 is 1110 0001. Only bit 0 of the low digit is set, so only button 0 among
                ' buttons 0-3 is disabled.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False

                'E2
                '1110010
                'DIP-Switch High CT4 ROM0RAM2 CP2
            Case "E2"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False

                'E3
                '1110011
                'DIP-Switch High CT4 ROM0RAM2 CP1
            Case "E3"
                ' E3 has low digit 0011, so buttons 0 and 1 are off, leaving buttons 2, 3 and 4
                ' enabled.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False

                'E4
                '1110100
                'DIP-Switch High CT4 RAM2 CP2
            Case "E4"
                ' E4 is 1110 0100. Bit 2 is set, so button 2 is off and buttons 0, 1, 3 and 4 are
                ' on.
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False

                'E5
                '1110101
                'DIP-Switch High CT4 RAM2 CP1
            Case "E5"
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False

                'E6
                '1110110
                'DIP-Switch High CT4 RAM0 CP2
            Case "E6"
                ' E6 is 1110 0110. Bits 1 and 2 are set, so buttons 1 and 2 are off and buttons 0,
                ' 3 and 4 are on.
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False

                'E7
                '1110111
                'DIP-Switch High CT4 RAM0 CP1
            Case "E7"
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False

                'E8
                '1111000
                'DIP-Switch High CT5 ROM0 CP2
            Case "E8"
                ' E8 starts the second half of the block. Bit 3 is set from here to EF, so button
                ' 3 stays disabled while buttons 0-2 repeat the E0-E7 sequence.
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False

                'E9
                '1111001
                'DIP-Switch High CT5 ROM0 CP1
            Case "E9"
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False

                'EA
                '1111010
                'DIP-Switch High CT5 ROM0RAM2 CP2
            Case "EA"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False

                'EB
                '1111011
                'DIP-Switch High CT5 ROM0RAM2 CP1
            Case "EB"
                ' EB is 1110 1011. Bits 0, 1 and 3 are set, so button 2 and button 4 are the only
                ' ones enabled.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False

                'EC
                '1111100
                'DIP-Switch High CT5 RAM2 CP2
            Case "EC"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False

                'ED
                '1111101
                'DIP-Switch High CT5 RAM2 CP1
            Case "ED"
                ' ED has low digit 1101, which leaves button 1 and button 4 enabled.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False

                'EE
                '1111110
                'DIP-Switch High CT5 RAM0 CP2
            Case "EE"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False

                'EF
                '1111111
                'DIP-Switch High CT5 RAM0 CP1
            Case "EF"
                ' EF is 1110 1111, so only button 4 stays enabled. The E block goes from five
                ' enabled buttons at E0 down to one here, and any new case added to these methods
                ' keeps the same pattern only if it disables button i exactly where bit i of its
                ' code is 1.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = False


        End Select
    End Sub

End Class
