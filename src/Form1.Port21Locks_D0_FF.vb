' Turns the eight port A switch controls on or off as a group, from a command byte that the rest
' of the form keeps in Port20 as a two-character hex string. The range is split by first hex digit
' into three routines, for D, E and F. Each routine reads Port20 once, picks one branch and writes
' only the Enabled property of the eight controls in Command_PORT21. None of them changes Port20
' or any field, so the caller must set Port20 first. A value matches a label in at most one
' routine, so calling all three in any order gives the same result as calling the matching one
' alone.
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Handles command bytes D0 through DF. Every branch sets all eight switches to the same state
    ''' and none sets them one by one, so port A is always either fully open to the user or fully
    ''' locked. None of the three routines in this file acts on values below D0.
    ''' </summary>
    Public Sub PortA_21_D0_DF()

        ' Only the lowest bit of the command byte picks the mode, and that bit sits wholly in the
        ' second hex digit, so an even second digit means input and an odd one means output. For
        ' example "D4" ends in 4, binary 0100, so bit 0 is clear and the switches are enabled;
        ' "D5" ends in 5, binary 0101, so bit 0 is set and they are disabled. A string that
        ' matches none of the sixteen cases, such as a value from another range, an empty string
        ' or Nothing, runs no branch and leaves every switch exactly as it was.
        Select Case Port20
            ' Bit 0 is clear, which is input mode. Enabling the switches lets the user set them to
            ' supply port A's input bits.
            Case "D0"
                ' D0 is decimal 208, the lowest value these routines handle. Each branch writes
                ' indices 0 through 7, so Command_PORT21 must hold a control at each of those
                ' eight positions before any matching value arrives.
                Command_PORT21(0).Enabled = True
                Command_PORT21(1).Enabled = True
                Command_PORT21(2).Enabled = True
                Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True
                Command_PORT21(5).Enabled = True
                Command_PORT21(6).Enabled = True
                Command_PORT21(7).Enabled = True
            ' Bit 0 is set, which is output mode. A disabled control takes no mouse input, so the
            ' user cannot flip port A's switches while the port is driven by the program.
            Case "D1"
                ' Enabled is a Windows Forms control property, so these routines belong on the
                ' thread that created the form, as does any code that touches its controls.
                Command_PORT21(0).Enabled = False
                Command_PORT21(1).Enabled = False
                Command_PORT21(2).Enabled = False
                Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False
                Command_PORT21(5).Enabled = False
                Command_PORT21(6).Enabled = False
                Command_PORT21(7).Enabled = False
            ' "D2" ends in 2, binary 0010. Bit 1 is set, but only bit 0 counts, and it is clear,
            ' so this is input mode just as for D0.
            Case "D2"
                Command_PORT21(0).Enabled = True
                Command_PORT21(1).Enabled = True
                Command_PORT21(2).Enabled = True
                Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True
                Command_PORT21(5).Enabled = True
                Command_PORT21(6).Enabled = True
                Command_PORT21(7).Enabled = True
            ' "D3" ends in 3, binary 0011. Bits 1 and 0 are both set, and bit 0 alone decides, so
            ' the switches are locked the same way as for D1.
            Case "D3"
                Command_PORT21(0).Enabled = False
                Command_PORT21(1).Enabled = False
                Command_PORT21(2).Enabled = False
                Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False
                Command_PORT21(5).Enabled = False
                Command_PORT21(6).Enabled = False
                Command_PORT21(7).Enabled = False
            ' Each branch assigns fixed values instead of toggling the current ones. Sending D4
            ' after D0, or sending the same command twice, therefore ends in the same enabled
            ' state.
            Case "D4"
                Command_PORT21(0).Enabled = True
                Command_PORT21(1).Enabled = True
                Command_PORT21(2).Enabled = True
                Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True
                Command_PORT21(5).Enabled = True
                Command_PORT21(6).Enabled = True
                Command_PORT21(7).Enabled = True
            ' D5 is decimal 213. Its odd decimal value matches its odd last hex digit, and an odd
            ' byte value always has bit 0 set.
            Case "D5"
                Command_PORT21(0).Enabled = False
                Command_PORT21(1).Enabled = False
                Command_PORT21(2).Enabled = False
                Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False
                Command_PORT21(5).Enabled = False
                Command_PORT21(6).Enabled = False
                Command_PORT21(7).Enabled = False
            ' "D6" is decimal 214. Its second digit is binary 0110, which is even, so the switches
            ' open.
            Case "D6"
                Command_PORT21(0).Enabled = True
                Command_PORT21(1).Enabled = True
                Command_PORT21(2).Enabled = True
                Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True
                Command_PORT21(5).Enabled = True
                Command_PORT21(6).Enabled = True
                Command_PORT21(7).Enabled = True
            ' D7 is decimal 215. Going from D6 to D7 flips only bit 0, and that single bit moves
            ' all eight switches from enabled to disabled.
            Case "D7"
                Command_PORT21(0).Enabled = False
                Command_PORT21(1).Enabled = False
                Command_PORT21(2).Enabled = False
                Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False
                Command_PORT21(5).Enabled = False
                Command_PORT21(6).Enabled = False
                Command_PORT21(7).Enabled = False
            ' "D8" ends in 8, binary 1000. The high bit of that digit is set, but bit 0 is clear,
            ' so the switches are enabled.
            Case "D8"
                Command_PORT21(0).Enabled = True
                Command_PORT21(1).Enabled = True
                Command_PORT21(2).Enabled = True
                Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True
                Command_PORT21(5).Enabled = True
                Command_PORT21(6).Enabled = True
                Command_PORT21(7).Enabled = True
            ' D9 is decimal 217. Its second digit 9 is binary 1001, which is odd, so the switches
            ' lock.
            Case "D9"
                Command_PORT21(0).Enabled = False
                Command_PORT21(1).Enabled = False
                Command_PORT21(2).Enabled = False
                Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False
                Command_PORT21(5).Enabled = False
                Command_PORT21(6).Enabled = False
                Command_PORT21(7).Enabled = False
            ' From here on the second digit is a letter. A is ten, binary 1010, so "DA" is even
            ' and enables the switches. The labels carry no padding or prefix, so a value such as
            ' " DA" or "0xDA" matches nothing and leaves the switches as they were.
            Case "DA"
                Command_PORT21(0).Enabled = True
                Command_PORT21(1).Enabled = True
                Command_PORT21(2).Enabled = True
                Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True
                Command_PORT21(5).Enabled = True
                Command_PORT21(6).Enabled = True
                Command_PORT21(7).Enabled = True
            ' B is eleven, binary 1011, so "DB", decimal 219, is odd and locks the switches.
            Case "DB"
                Command_PORT21(0).Enabled = False
                Command_PORT21(1).Enabled = False
                Command_PORT21(2).Enabled = False
                Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False
                Command_PORT21(5).Enabled = False
                Command_PORT21(6).Enabled = False
                Command_PORT21(7).Enabled = False
            ' C is twelve, binary 1100. Both low bits are clear and only bit 0 matters here, so
            ' "DC" enables the switches.
            Case "DC"
                Command_PORT21(0).Enabled = True
                Command_PORT21(1).Enabled = True
                Command_PORT21(2).Enabled = True
                Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True
                Command_PORT21(5).Enabled = True
                Command_PORT21(6).Enabled = True
                Command_PORT21(7).Enabled = True
            ' D is thirteen, binary 1101, so "DD" locks the switches. Both digits are the same
            ' letter, but the first only decides which routine handles the value, and the second
            ' alone decides the state.
            Case "DD"
                Command_PORT21(0).Enabled = False
                Command_PORT21(1).Enabled = False
                Command_PORT21(2).Enabled = False
                Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False
                Command_PORT21(5).Enabled = False
                Command_PORT21(6).Enabled = False
                Command_PORT21(7).Enabled = False
            ' E is fourteen, binary 1110, so "DE", decimal 222, enables the switches. It is the
            ' last enabling value in this routine.
            Case "DE"
                Command_PORT21(0).Enabled = True
                Command_PORT21(1).Enabled = True
                Command_PORT21(2).Enabled = True
                Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True
                Command_PORT21(5).Enabled = True
                Command_PORT21(6).Enabled = True
                Command_PORT21(7).Enabled = True
            ' "DF" is decimal 223, the top of this routine's range. F is fifteen, binary 1111, so
            ' bit 0 is set and the switches lock. The next value, E0 or 224, is handled by
            ' PortA_21_E0_EF and not here.
            Case "DF"
                Command_PORT21(0).Enabled = False
                Command_PORT21(1).Enabled = False
                Command_PORT21(2).Enabled = False
                Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False
                Command_PORT21(5).Enabled = False
                Command_PORT21(6).Enabled = False
                Command_PORT21(7).Enabled = False
        End Select

    End Sub
    ''' <summary>
    ''' Same rule as PortA_21_D0_DF, applied to command bytes E0 through EF: an even second digit
    ''' enables all eight switches and an odd one disables them.
    ''' </summary>
    Public Sub PortA_21_E0_EF()

        ' Values outside E0 to EF match no case and change nothing. Each routine only reacts to
        ' its own first digit, so passing one the wrong range is harmless but has no effect.
        Select Case Port20
            ' E0 is decimal 224, one past DF. Its first digit E, binary 1110, differs from D,
            ' binary 1101, in its two low bits. The mode still comes only from the second digit,
            ' so E0 enables the switches exactly as D0 does.
            Case "E0"
                Command_PORT21(0).Enabled = True
                Command_PORT21(1).Enabled = True
                Command_PORT21(2).Enabled = True
                Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True
                Command_PORT21(5).Enabled = True
                Command_PORT21(6).Enabled = True
                Command_PORT21(7).Enabled = True
            ' E1 is decimal 225, so E0 and E1 differ only in bit 0. The same holds for every even
            ' label and the odd label after it, which is why enabling and disabling branches
            ' strictly alternate through all sixteen cases.
            Case "E1"
                Command_PORT21(0).Enabled = False
                Command_PORT21(1).Enabled = False
                Command_PORT21(2).Enabled = False
                Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False
                Command_PORT21(5).Enabled = False
                Command_PORT21(6).Enabled = False
                Command_PORT21(7).Enabled = False
            ' "E2" is decimal 226. Its last digit, binary 0010, has bit 0 clear, so the switches
            ' open.
            Case "E2"
                Command_PORT21(0).Enabled = True
                Command_PORT21(1).Enabled = True
                Command_PORT21(2).Enabled = True
                Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True
                Command_PORT21(5).Enabled = True
                Command_PORT21(6).Enabled = True
                Command_PORT21(7).Enabled = True
            Case "E3"
                Command_PORT21(0).Enabled = False
                Command_PORT21(1).Enabled = False
                Command_PORT21(2).Enabled = False
                Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False
                Command_PORT21(5).Enabled = False
                Command_PORT21(6).Enabled = False
                Command_PORT21(7).Enabled = False
            ' "E4" ends in 4, binary 0100. Bit 2 is set and bit 0 is clear, so this is input mode
            ' and the switches open.
            Case "E4"
                Command_PORT21(0).Enabled = True
                Command_PORT21(1).Enabled = True
                Command_PORT21(2).Enabled = True
                Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True
                Command_PORT21(5).Enabled = True
                Command_PORT21(6).Enabled = True
                Command_PORT21(7).Enabled = True
            Case "E5"
                Command_PORT21(0).Enabled = False
                Command_PORT21(1).Enabled = False
                Command_PORT21(2).Enabled = False
                Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False
                Command_PORT21(5).Enabled = False
                Command_PORT21(6).Enabled = False
                Command_PORT21(7).Enabled = False
            ' E6 is decimal 230, which is even, so the controls are enabled.
            Case "E6"
                Command_PORT21(0).Enabled = True
                Command_PORT21(1).Enabled = True
                Command_PORT21(2).Enabled = True
                Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True
                Command_PORT21(5).Enabled = True
                Command_PORT21(6).Enabled = True
                Command_PORT21(7).Enabled = True
            Case "E7"
                Command_PORT21(0).Enabled = False
                Command_PORT21(1).Enabled = False
                Command_PORT21(2).Enabled = False
                Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False
                Command_PORT21(5).Enabled = False
                Command_PORT21(6).Enabled = False
                Command_PORT21(7).Enabled = False
            ' E8 is decimal 232. The digit 8 is binary 1000, which is even, so the switches open.
            Case "E8"
                Command_PORT21(0).Enabled = True
                Command_PORT21(1).Enabled = True
                Command_PORT21(2).Enabled = True
                Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True
                Command_PORT21(5).Enabled = True
                Command_PORT21(6).Enabled = True
                Command_PORT21(7).Enabled = True
            Case "E9"
                Command_PORT21(0).Enabled = False
                Command_PORT21(1).Enabled = False
                Command_PORT21(2).Enabled = False
                Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False
                Command_PORT21(5).Enabled = False
                Command_PORT21(6).Enabled = False
                Command_PORT21(7).Enabled = False
            ' "EA" is decimal 234. A is binary 1010, which is even, so this branch enables the
            ' switches.
            Case "EA"
                Command_PORT21(0).Enabled = True
                Command_PORT21(1).Enabled = True
                Command_PORT21(2).Enabled = True
                Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True
                Command_PORT21(5).Enabled = True
                Command_PORT21(6).Enabled = True
                Command_PORT21(7).Enabled = True
            Case "EB"
                Command_PORT21(0).Enabled = False
                Command_PORT21(1).Enabled = False
                Command_PORT21(2).Enabled = False
                Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False
                Command_PORT21(5).Enabled = False
                Command_PORT21(6).Enabled = False
                Command_PORT21(7).Enabled = False
            ' "EC" is decimal 236. C is binary 1100, so bit 0 is clear and the switches are
            ' enabled.
            Case "EC"
                Command_PORT21(0).Enabled = True
                Command_PORT21(1).Enabled = True
                Command_PORT21(2).Enabled = True
                Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True
                Command_PORT21(5).Enabled = True
                Command_PORT21(6).Enabled = True
                Command_PORT21(7).Enabled = True
            Case "ED"
                Command_PORT21(0).Enabled = False
                Command_PORT21(1).Enabled = False
                Command_PORT21(2).Enabled = False
                Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False
                Command_PORT21(5).Enabled = False
                Command_PORT21(6).Enabled = False
                Command_PORT21(7).Enabled = False
            ' "EE" is decimal 238, the last even value below EF, so it enables the switches.
            Case "EE"
                Command_PORT21(0).Enabled = True
                Command_PORT21(1).Enabled = True
                Command_PORT21(2).Enabled = True
                Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True
                Command_PORT21(5).Enabled = True
                Command_PORT21(6).Enabled = True
                Command_PORT21(7).Enabled = True
            ' "EF" is decimal 239, binary 1110 1111, the top of this routine's range. Bit 0 is
            ' set, so the switches lock. F0, decimal 240, falls to PortA_21_F0_FF.
            Case "EF"
                Command_PORT21(0).Enabled = False
                Command_PORT21(1).Enabled = False
                Command_PORT21(2).Enabled = False
                Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False
                Command_PORT21(5).Enabled = False
                Command_PORT21(6).Enabled = False
                Command_PORT21(7).Enabled = False
        End Select

    End Sub
    ''' <summary>
    ''' Same rule again for command bytes F0 through FF, the top of the byte range. With the D and E
    ''' routines this covers D0 to FF, and each of those 48 values maps to exactly one branch.
    ''' </summary>
    Public Sub PortA_21_F0_FF()

        ' Values outside F0 to FF match no case here and leave the switches unchanged.
        Select Case Port20
            ' F0 is decimal 240, binary 1111 0000. All four bits of the first digit are set, yet
            ' bit 0 is clear, so the switches are enabled, the same outcome as for D0 and E0.
            Case "F0"
                Command_PORT21(0).Enabled = True
                Command_PORT21(1).Enabled = True
                Command_PORT21(2).Enabled = True
                Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True
                Command_PORT21(5).Enabled = True
                Command_PORT21(6).Enabled = True
                Command_PORT21(7).Enabled = True
            ' "F1" is decimal 241, binary 1111 0001. It is odd, so the controls are disabled.
            Case "F1"
                Command_PORT21(0).Enabled = False
                Command_PORT21(1).Enabled = False
                Command_PORT21(2).Enabled = False
                Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False
                Command_PORT21(5).Enabled = False
                Command_PORT21(6).Enabled = False
                Command_PORT21(7).Enabled = False
            Case "F2"
                Command_PORT21(0).Enabled = True
                Command_PORT21(1).Enabled = True
                Command_PORT21(2).Enabled = True
                Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True
                Command_PORT21(5).Enabled = True
                Command_PORT21(6).Enabled = True
                Command_PORT21(7).Enabled = True
            Case "F3"
                Command_PORT21(0).Enabled = False
                Command_PORT21(1).Enabled = False
                Command_PORT21(2).Enabled = False
                Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False
                Command_PORT21(5).Enabled = False
                Command_PORT21(6).Enabled = False
                Command_PORT21(7).Enabled = False
            ' "F4" ends in 4, binary 0100, so bit 0 is clear and the switches open.
            Case "F4"
                Command_PORT21(0).Enabled = True
                Command_PORT21(1).Enabled = True
                Command_PORT21(2).Enabled = True
                Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True
                Command_PORT21(5).Enabled = True
                Command_PORT21(6).Enabled = True
                Command_PORT21(7).Enabled = True
            Case "F5"
                Command_PORT21(0).Enabled = False
                Command_PORT21(1).Enabled = False
                Command_PORT21(2).Enabled = False
                Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False
                Command_PORT21(5).Enabled = False
                Command_PORT21(6).Enabled = False
                Command_PORT21(7).Enabled = False
            ' F6 is decimal 246, binary 1111 0110, which is even, so the switches are enabled.
            Case "F6"
                Command_PORT21(0).Enabled = True
                Command_PORT21(1).Enabled = True
                Command_PORT21(2).Enabled = True
                Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True
                Command_PORT21(5).Enabled = True
                Command_PORT21(6).Enabled = True
                Command_PORT21(7).Enabled = True
            Case "F7"
                Command_PORT21(0).Enabled = False
                Command_PORT21(1).Enabled = False
                Command_PORT21(2).Enabled = False
                Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False
                Command_PORT21(5).Enabled = False
                Command_PORT21(6).Enabled = False
                Command_PORT21(7).Enabled = False
            ' "F8" is decimal 248, binary 1111 1000. It is even, so the switches open.
            Case "F8"
                Command_PORT21(0).Enabled = True
                Command_PORT21(1).Enabled = True
                Command_PORT21(2).Enabled = True
                Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True
                Command_PORT21(5).Enabled = True
                Command_PORT21(6).Enabled = True
                Command_PORT21(7).Enabled = True
            Case "F9"
                Command_PORT21(0).Enabled = False
                Command_PORT21(1).Enabled = False
                Command_PORT21(2).Enabled = False
                Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False
                Command_PORT21(5).Enabled = False
                Command_PORT21(6).Enabled = False
                Command_PORT21(7).Enabled = False
            ' "FA" is decimal 250, binary 1111 1010. It is even, so the switches are enabled.
            Case "FA"
                Command_PORT21(0).Enabled = True
                Command_PORT21(1).Enabled = True
                Command_PORT21(2).Enabled = True
                Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True
                Command_PORT21(5).Enabled = True
                Command_PORT21(6).Enabled = True
                Command_PORT21(7).Enabled = True
            Case "FB"
                Command_PORT21(0).Enabled = False
                Command_PORT21(1).Enabled = False
                Command_PORT21(2).Enabled = False
                Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False
                Command_PORT21(5).Enabled = False
                Command_PORT21(6).Enabled = False
                Command_PORT21(7).Enabled = False
            ' "FC" is decimal 252, binary 1111 1100. Bit 0 is clear, so the switches are enabled.
            Case "FC"
                Command_PORT21(0).Enabled = True
                Command_PORT21(1).Enabled = True
                Command_PORT21(2).Enabled = True
                Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True
                Command_PORT21(5).Enabled = True
                Command_PORT21(6).Enabled = True
                Command_PORT21(7).Enabled = True
            Case "FD"
                Command_PORT21(0).Enabled = False
                Command_PORT21(1).Enabled = False
                Command_PORT21(2).Enabled = False
                Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False
                Command_PORT21(5).Enabled = False
                Command_PORT21(6).Enabled = False
                Command_PORT21(7).Enabled = False
            ' "FE" is decimal 254, binary 1111 1110. It is the largest even byte, so it is the
            ' last value in the whole D0 to FF range that opens the switches.
            Case "FE"
                Command_PORT21(0).Enabled = True
                Command_PORT21(1).Enabled = True
                Command_PORT21(2).Enabled = True
                Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True
                Command_PORT21(5).Enabled = True
                Command_PORT21(6).Enabled = True
                Command_PORT21(7).Enabled = True
            ' "FF" is the largest byte value, binary 1111 1111. Its bit 0 is set, so it disables
            ' the switches like every other odd value.
            Case "FF"
                ' After this branch runs, Port20 still holds "FF" because these routines clear
                ' nothing. Calling any of them again with the same value reapplies the same locked
                ' state.
                Command_PORT21(0).Enabled = False
                Command_PORT21(1).Enabled = False
                Command_PORT21(2).Enabled = False
                Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False
                Command_PORT21(5).Enabled = False
                Command_PORT21(6).Enabled = False
                Command_PORT21(7).Enabled = False
        End Select

    End Sub
#End Region

End Class
