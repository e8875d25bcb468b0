' Sets the Enabled state of eight controls in the Command_PORT01 array from a two-digit
' hexadecimal value in Port03, one control per bit, for values 60 to 8F. Each of the three methods
' handles one high digit with one Select Case of sixteen literal cases, one per low digit. A
' matched case writes all eight controls, disabling each whose bit is 1 and enabling each whose
' bit is 0. Port03 must hold the value before a method runs, and the caller must choose the method
' whose range contains it, because each method ignores values outside its own block. The three
' blocks repeat the same low-digit pattern for indices 0 to 3 and differ only in indices 4 to 7.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Handles only values 60 to 6F. Every case writes all eight indicators, so no trace of the
	''' previous value remains. A value from another range matches no case and changes nothing, so
	''' the caller must pick the method that matches the high digit.
	''' </summary>
	Sub PortB_60_6F()
		' Every case follows one rule: a bit that is 1 sets its indicator's Enabled to False, and
		' a bit that is 0 sets it to True. High digit 6 is 0110, so bits 5 and 6 are always False
		' and bits 4 and 7 always True in this block; only bits 0 to 3 vary with the low digit.
		Select Case Port03
			' 60 is 0110 0000: bits 0 to 4 and 7 are clear and enabled, while bits 5 and 6 are set
			' and disabled.
			Case "60"
                ' Indicators 0 to 3 follow the low digit bit by bit, and index 0 is the value's
                ' lowest bit, so low digit 0 leaves all four True. The 70 and 80 blocks repeat
                ' these same four lines for the same low digit. A change to one low-digit pattern
                ' therefore has to be made in all three methods.
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = True
                ' Bits 5 and 6 come from the high digit 6 and stay False in every case of this
                ' block.
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = False
                ' Bit 7 is clear for every value below 80. That is why indicator 7 is True
                ' throughout this block and the 70 block, and turns False only in PortB_80_8F.
                Command_PORT01(7).Enabled = True
                
            ' 61 differs from 60 only in bit 0, so indicator 0 is the only one that changes.
            Case "61"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
                
            ' 62 is 0110 0010: low digit 2 sets only bit 1, so indicator 1 is the one switched off
            ' among the low four.
            Case "62"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
                
            ' 63 combines 61 and 62: low digit 3 is 0011, which sets bits 0 and 1, so indicators 0
            ' and 1 are both False.
            Case "63"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
                
            ' 64 is 0110 0100: low digit 4 sets bit 2 alone, so indicator 2 is False along with 5
            ' and 6, and the rest are True.
            Case "64"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
                
            Case "65"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
                
            ' 66 is 0110 0110: the low digit repeats the high digit's bit pattern, so indicators
            ' 1, 2, 5 and 6 are False and indicators 0, 3, 4 and 7 are True.
            Case "66"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
                
            ' 67 is 0110 0111: bits 0 to 2 are set, so five indicators (0, 1, 2, 5 and 6) are
            ' False and only 3, 4 and 7 stay enabled.
            Case "67"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
                
            ' Low digit 8 is 1000, the first case here with bit 3 set. From 68 through 6F
            ' indicator 3 is always False, and indicators 0 to 2 repeat the pattern of 60 to 67.
            Case "68"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
                
            Case "69"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
                
            ' Letters A to F in the case text stand for low digits 10 to 15 and are written in
            ' uppercase in every method. 6A is 0110 1010, so bits 1 and 3 are set and indicators 1
            ' and 3 are False.
            Case "6A"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
                
            ' 6B is 0110 1011: bits 0, 1 and 3 are set, so indicator 2 is the only one of the low
            ' four still True.
            Case "6B"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
                
            ' 6C is 0110 1100: bits 2 and 3 from the low digit C and bits 5 and 6 from the high
            ' digit are set, so those four are disabled.
            Case "6C"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
                
            Case "6D"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
                
            ' 6E is 0110 1110, and its low digit is the complement of 61's. Only bit 0 is clear,
            ' so indicator 0 is the only one of the low four left True.
            Case "6E"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
                
            ' 6F sets all four low bits, so only bits 4 and 7 remain enabled.
            Case "6F"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
                
		End Select
   End Sub
	
	''' <summary>
	''' Handles only values 70 to 7F, with the same bit rule as PortB_60_6F; a value outside this
	''' range matches no case and leaves the indicators unchanged.
	''' </summary>
	Sub PortB_70_7F()
        ' High digit 7 is 0111, so bits 4, 5 and 6 are False and bit 7 is True in every case here.
        ' The low digit drives bits 0 to 3 exactly as in PortB_60_6F.
        Select Case Port03
            ' 70 is 0111 0000: all low bits are clear. This case therefore differs from 60 only in
            ' indicator 4, which bit 4 of the high digit now disables.
            Case "70"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = True
                ' Indicator 4 is the only line that separates each 7x case from the matching 6x
                ' case. It must stay False in every case of this block.
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
                
            ' 71 is 0111 0001: bit 0 joins bits 4 to 6, so four indicators are False and
            ' indicators 1, 2, 3 and 7 remain True.
            Case "71"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
                
            Case "72"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
                
            ' 73 has low digit 3, which is 0011, so indicators 0 and 1 are False. The low four
            ' lines match those of 63 and 83.
            Case "73"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
                
            Case "74"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
                
            ' 75 is 0111 0101: bits 0 and 2 are set, so the low four read False, True, False, True
            ' from index 0 up.
            Case "75"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
                
            Case "76"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
                
            ' 77 is 0111 0111: every bit except 3 and 7 is set, so indicators 3 and 7 are the only
            ' two enabled.
            Case "77"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
                
            ' 78 is 0111 1000: bit 3 is the only set bit in the low digit. Indicator 3 drops out
            ' of the low four, while indicators 0 to 2 and 7 stay True.
            Case "78"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
                
            Case "79"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
                
            ' 7A is 0111 1010: the low four read True, False, True, False, the same as 6A and 8A.
            ' Indicators 4 to 6 are False because of the high digit.
            Case "7A"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
                
            Case "7B"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
                
            ' 7C is 0111 1100: bits 2 to 6 form one run of set bits, which leaves indicators 0, 1
            ' and 7 True.
            Case "7C"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
                
            Case "7D"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
                
            ' 7E is 0111 1110: only bits 0 and 7 are clear, so indicators 0 and 7 are the two left
            ' enabled. 7F then turns indicator 0 off as well.
            Case "7E"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
                
            ' 7F is 0111 1111: bit 7 is the only clear bit, so it is the only indicator left
            ' enabled.
            Case "7F"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = False
                Command_PORT01(5).Enabled = False
                Command_PORT01(6).Enabled = False
                Command_PORT01(7).Enabled = True
                
        End Select
    End Sub
	
	''' <summary>
	''' Handles only values 80 to 8F. This is the only block where bit 7 is set, so indicator 7 is
	''' False in every case and indicators 4 to 6 are True.
	''' </summary>
	Sub PortB_80_8F()
        ' Each label is two characters with uppercase letters, as in the other two methods. A
        ' value that matches no label, such as 90, runs no case and leaves all eight indicators
        ' unchanged.
        Select Case Port03
            ' 80 is 1000 0000: only bit 7 is set, the reverse of 7F where only bit 7 is clear.
            Case "80"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = True
                ' Indicators 4 to 6 are True in every case here because high digit 8 is 1000, with
                ' only bit 7 set. This is the opposite of the 70 block, where the same three are
                ' all False.
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                ' Indicator 7 is False in every case of this block, and it is the one position
                ' that no 6x or 7x case ever disables.
                Command_PORT01(7).Enabled = False
                
            ' 81 is 1000 0001: bits 0 and 7 are set, so indicators 0 and 7 are the two disabled
            ' and the other six stay enabled.
            Case "81"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                
            Case "82"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                
            ' 83 is 1000 0011: bits 0, 1 and 7 are set, so indicators 0, 1 and 7 are False and
            ' indicators 2 to 6 are True.
            Case "83"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                
            Case "84"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                
            ' 85 is 1000 0101: bits 0, 2 and 7 are set. The low four read False, True, False,
            ' True, just as in 65 and 75.
            Case "85"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                
            Case "86"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                
            ' 87 is 1000 0111: low digit 7 disables indicators 0 to 2, which with indicator 7
            ' makes four False and four True.
            Case "87"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = True
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                
            ' 88 is 1000 1000: bits 3 and 7 are set, one from each digit. The low four read True,
            ' True, True, False from index 0 up.
            Case "88"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                
            Case "89"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                
            ' 8A is 1000 1010: bits 1, 3 and 7 are set, so indicators 1, 3 and 7 are False and the
            ' other five are True.
            Case "8A"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                
            Case "8B"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = True
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                
            ' 8C is 1000 1100: bits 2, 3 and 7 are set, so indicators 2, 3 and 7 are False and the
            ' remaining five are True.
            Case "8C"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                
            Case "8D"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = True
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                
            ' 8E is 1000 1110: bit 0 is the only clear bit in the low digit, so indicator 0 and
            ' indicators 4 to 6 are the four left True.
            Case "8E"
                Command_PORT01(0).Enabled = True
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                
            ' 8F is 1000 1111: bits 0 to 3 and 7 are set and disabled, and bits 4 to 6 are
            ' enabled.
            Case "8F"
                Command_PORT01(0).Enabled = False
                Command_PORT01(1).Enabled = False
                Command_PORT01(2).Enabled = False
                Command_PORT01(3).Enabled = False
                Command_PORT01(4).Enabled = True
                Command_PORT01(5).Enabled = True
                Command_PORT01(6).Enabled = True
                Command_PORT01(7).Enabled = False
                
        End Select
    End Sub
End Class
