' Enables or disables all eight buttons of the Command_PORT21 array together, according to the
' two-digit hexadecimal text in Port20, which all three routines read and none of them changes.
' The work is split by the high digit: one routine answers A0 to AF, one B0 to BF and one C0 to
' CF. Their case sets do not overlap, so at most one routine acts for any value, and calling all
' three in any order gives the same result as calling only the matching one. When Port20 holds no
' listed value, the buttons keep the state left by the last call that matched.
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form



    '*******************************************************************
    Sub PortA_21_A0_AF()

        ' Only bit 0 of the value decides the outcome. An even value enables all eight buttons and
        ' an odd value disables them, so bits 1 to 3 of the low digit make no difference. There is
        ' no Case Else, so a value outside A0 to AF, an empty string or Nothing matches no case
        ' and leaves every button as it was.
        Select Case Port20

            ' 0xA0 is 1010 0000 in binary. Bit 0 is clear, so the buttons are enabled.
            Case "A0"
                ' All eight buttons get a value in every case, so the result does not depend on
                ' the state the buttons were in before.
                Me.Command_PORT21(0).Enabled = True
                ' Indices 0 to 7 are written in ascending order, each exactly once per matched
                ' case. No button is skipped and none is set twice, so the group always ends up
                ' sharing one Enabled value rather than a mix.
                Me.Command_PORT21(1).Enabled = True
                Me.Command_PORT21(2).Enabled = True
                Me.Command_PORT21(3).Enabled = True
                Me.Command_PORT21(4).Enabled = True
                Me.Command_PORT21(5).Enabled = True
                Me.Command_PORT21(6).Enabled = True
                ' Index 7 is the last button written. Once this line has run, all eight buttons
                ' are enabled, so in the even cases the whole group acts as a single switch.
                Me.Command_PORT21(7).Enabled = True

            ' 0xA1 is 1010 0001 in binary. Bit 0 is set, so the buttons are disabled. Every odd
            ' value in this block follows the same rule.
            Case "A1"
                ' In decimal, 0xA1 is 161, an odd number. This is the arithmetic form of the bit 0
                ' rule: every value that disables the buttons is odd and every value that enables
                ' them is even.
                Me.Command_PORT21(0).Enabled = False
                Me.Command_PORT21(1).Enabled = False
                Me.Command_PORT21(2).Enabled = False
                Me.Command_PORT21(3).Enabled = False
                Me.Command_PORT21(4).Enabled = False
                Me.Command_PORT21(5).Enabled = False
                Me.Command_PORT21(6).Enabled = False
                ' Index 7 closes the disabling case, so after this line no button in the group can
                ' be clicked until a later call matches an even value.
                Me.Command_PORT21(7).Enabled = False

            ' 0xA2 is 1010 0010 in binary, or 162 in decimal. Bit 1 is set but bit 0 is clear, so
            ' the result matches A0. Port20 is compared as text and not parsed, so a form such as
            ' 0A2, or the value padded with a space, matches no case even though it names the same
            ' number.
            Case "A2"
                Me.Command_PORT21(0).Enabled = True
                Me.Command_PORT21(1).Enabled = True
                Me.Command_PORT21(2).Enabled = True
                Me.Command_PORT21(3).Enabled = True
                Me.Command_PORT21(4).Enabled = True
                Me.Command_PORT21(5).Enabled = True
                Me.Command_PORT21(6).Enabled = True
                Me.Command_PORT21(7).Enabled = True

            ' 0xA3 is 1010 0011, or 163. Bits 0 and 1 are both set. Only the parity counts, so the
            ' buttons are disabled just as for A1.
            Case "A3"
                Me.Command_PORT21(0).Enabled = False
                Me.Command_PORT21(1).Enabled = False
                Me.Command_PORT21(2).Enabled = False
                Me.Command_PORT21(3).Enabled = False
                Me.Command_PORT21(4).Enabled = False
                Me.Command_PORT21(5).Enabled = False
                Me.Command_PORT21(6).Enabled = False
                Me.Command_PORT21(7).Enabled = False

            ' A4 gives the same result as A0 because only bit 0 counts. Each case is written out
            ' separately, so a change to one case alone would make two values that differ only
            ' above bit 0 behave differently.
            Case "A4"
                ' Setting Enabled to True on a button that is already enabled leaves it enabled.
                ' Calling the routine again with A4 therefore changes nothing further.
                Me.Command_PORT21(0).Enabled = True
                Me.Command_PORT21(1).Enabled = True
                Me.Command_PORT21(2).Enabled = True
                Me.Command_PORT21(3).Enabled = True
                Me.Command_PORT21(4).Enabled = True
                Me.Command_PORT21(5).Enabled = True
                Me.Command_PORT21(6).Enabled = True
                Me.Command_PORT21(7).Enabled = True

            ' 0xA5 is 1010 0101, or 165. Bits 2 and 0 are set. Bit 0 makes the value odd, so all
            ' eight buttons are disabled.
            Case "A5"
                Me.Command_PORT21(0).Enabled = False
                Me.Command_PORT21(1).Enabled = False
                Me.Command_PORT21(2).Enabled = False
                Me.Command_PORT21(3).Enabled = False
                Me.Command_PORT21(4).Enabled = False
                Me.Command_PORT21(5).Enabled = False
                Me.Command_PORT21(6).Enabled = False
                Me.Command_PORT21(7).Enabled = False

            ' 0xA6 is 1010 0110, or 166. The value is even, so all eight buttons are enabled.
            Case "A6"
                Me.Command_PORT21(0).Enabled = True
                Me.Command_PORT21(1).Enabled = True
                Me.Command_PORT21(2).Enabled = True
                Me.Command_PORT21(3).Enabled = True
                Me.Command_PORT21(4).Enabled = True
                Me.Command_PORT21(5).Enabled = True
                Me.Command_PORT21(6).Enabled = True
                Me.Command_PORT21(7).Enabled = True

            ' 0xA7 is 1010 0111, or 167. The three lowest bits are all set, and the result is the
            ' same disable as for every other odd value.
            Case "A7"
                Me.Command_PORT21(0).Enabled = False
                Me.Command_PORT21(1).Enabled = False
                Me.Command_PORT21(2).Enabled = False
                Me.Command_PORT21(3).Enabled = False
                Me.Command_PORT21(4).Enabled = False
                Me.Command_PORT21(5).Enabled = False
                Me.Command_PORT21(6).Enabled = False
                Me.Command_PORT21(7).Enabled = False

            ' 0xA8 is 1010 1000, or 168. Bit 3 is the only bit set in the low digit, and bit 0 is
            ' clear, so the buttons are enabled.
            Case "A8"
                Me.Command_PORT21(0).Enabled = True
                Me.Command_PORT21(1).Enabled = True
                Me.Command_PORT21(2).Enabled = True
                Me.Command_PORT21(3).Enabled = True
                Me.Command_PORT21(4).Enabled = True
                Me.Command_PORT21(5).Enabled = True
                Me.Command_PORT21(6).Enabled = True
                Me.Command_PORT21(7).Enabled = True

            ' 0xA9 is 1010 1001 in binary. Bit 0 is set, so the result is the same as for A1,
            ' although the values differ in bit 3.
            Case "A9"
                Me.Command_PORT21(0).Enabled = False
                Me.Command_PORT21(1).Enabled = False
                Me.Command_PORT21(2).Enabled = False
                Me.Command_PORT21(3).Enabled = False
                Me.Command_PORT21(4).Enabled = False
                Me.Command_PORT21(5).Enabled = False
                Me.Command_PORT21(6).Enabled = False
                Me.Command_PORT21(7).Enabled = False

            ' 0xAA is 1010 1010, or 170. The letter digits are matched as literal characters, so
            ' AA, AC and AE enable the buttons just as the even digits 0, 2, 4, 6 and 8 do.
            Case "AA"
                Me.Command_PORT21(0).Enabled = True
                Me.Command_PORT21(1).Enabled = True
                Me.Command_PORT21(2).Enabled = True
                Me.Command_PORT21(3).Enabled = True
                Me.Command_PORT21(4).Enabled = True
                Me.Command_PORT21(5).Enabled = True
                Me.Command_PORT21(6).Enabled = True
                Me.Command_PORT21(7).Enabled = True

            ' 0xAB is 1010 1011, or 171. The value is odd, so the buttons are disabled.
            Case "AB"
                Me.Command_PORT21(0).Enabled = False
                Me.Command_PORT21(1).Enabled = False
                Me.Command_PORT21(2).Enabled = False
                Me.Command_PORT21(3).Enabled = False
                Me.Command_PORT21(4).Enabled = False
                Me.Command_PORT21(5).Enabled = False
                Me.Command_PORT21(6).Enabled = False
                Me.Command_PORT21(7).Enabled = False

            ' 0xAC is 1010 1100, or 172. The value is even, so the buttons are enabled.
            Case "AC"
                Me.Command_PORT21(0).Enabled = True
                Me.Command_PORT21(1).Enabled = True
                Me.Command_PORT21(2).Enabled = True
                Me.Command_PORT21(3).Enabled = True
                Me.Command_PORT21(4).Enabled = True
                Me.Command_PORT21(5).Enabled = True
                Me.Command_PORT21(6).Enabled = True
                Me.Command_PORT21(7).Enabled = True

            ' 0xAD is 1010 1101, or 173. The value is odd, so the buttons are disabled.
            Case "AD"
                Me.Command_PORT21(0).Enabled = False
                Me.Command_PORT21(1).Enabled = False
                Me.Command_PORT21(2).Enabled = False
                Me.Command_PORT21(3).Enabled = False
                Me.Command_PORT21(4).Enabled = False
                Me.Command_PORT21(5).Enabled = False
                Me.Command_PORT21(6).Enabled = False
                Me.Command_PORT21(7).Enabled = False

            ' 0xAE is 1010 1110, or 174, the highest even value in this routine. The buttons are
            ' enabled.
            Case "AE"
                Me.Command_PORT21(0).Enabled = True
                Me.Command_PORT21(1).Enabled = True
                Me.Command_PORT21(2).Enabled = True
                Me.Command_PORT21(3).Enabled = True
                Me.Command_PORT21(4).Enabled = True
                Me.Command_PORT21(5).Enabled = True
                Me.Command_PORT21(6).Enabled = True
                Me.Command_PORT21(7).Enabled = True

            ' 0xAF is 1010 1111 in binary, the highest value this routine handles. Bit 0 is set,
            ' so all buttons end up disabled.
            Case "AF"
                ' With AF, this routine covers its whole range of sixteen values from 160 to 175:
                ' eight even values that enable the buttons and eight odd values that disable
                ' them.
                Me.Command_PORT21(0).Enabled = False
                Me.Command_PORT21(1).Enabled = False
                Me.Command_PORT21(2).Enabled = False
                Me.Command_PORT21(3).Enabled = False
                Me.Command_PORT21(4).Enabled = False
                Me.Command_PORT21(5).Enabled = False
                Me.Command_PORT21(6).Enabled = False
                Me.Command_PORT21(7).Enabled = False

        End Select
    End Sub

    '***************************************************************
    Sub PortA_21_B0_BF()
        ' This follows the same rule as the A0 to AF routine: an even value enables all eight
        ' buttons and an odd value disables them. A value outside B0 to BF, including those
        ' handled by the other two routines, falls through and changes nothing.
        Select Case Port20

            ' 0xB0 is 1011 0000 in binary. Bit 0 is clear, so the buttons are enabled.
            Case "B0"
                ' 0xB0 is 176 in decimal. It differs from A0 only in bit 4 and gives the same
                ' result. The high digit only chooses which routine answers; it has no effect on
                ' whether the buttons end up enabled.
                Me.Command_PORT21(0).Enabled = True
                Me.Command_PORT21(1).Enabled = True
                Me.Command_PORT21(2).Enabled = True
                Me.Command_PORT21(3).Enabled = True
                Me.Command_PORT21(4).Enabled = True
                Me.Command_PORT21(5).Enabled = True
                Me.Command_PORT21(6).Enabled = True
                Me.Command_PORT21(7).Enabled = True

            ' 0xB1 is 1011 0001 in binary. Bit 0 is set, so the buttons are disabled.
            Case "B1"
                ' 0xB1 is 177 in decimal. The value is odd, so the buttons are disabled.
                Me.Command_PORT21(0).Enabled = False
                Me.Command_PORT21(1).Enabled = False
                Me.Command_PORT21(2).Enabled = False
                Me.Command_PORT21(3).Enabled = False
                Me.Command_PORT21(4).Enabled = False
                Me.Command_PORT21(5).Enabled = False
                Me.Command_PORT21(6).Enabled = False
                Me.Command_PORT21(7).Enabled = False

            ' 0xB2 is 1011 0010, or 178. The value is even, so the buttons are enabled.
            Case "B2"
                Me.Command_PORT21(0).Enabled = True
                Me.Command_PORT21(1).Enabled = True
                Me.Command_PORT21(2).Enabled = True
                Me.Command_PORT21(3).Enabled = True
                Me.Command_PORT21(4).Enabled = True
                Me.Command_PORT21(5).Enabled = True
                Me.Command_PORT21(6).Enabled = True
                Me.Command_PORT21(7).Enabled = True

            ' 0xB3 is 1011 0011, or 179. The value is odd, so the buttons are disabled.
            Case "B3"
                Me.Command_PORT21(0).Enabled = False
                Me.Command_PORT21(1).Enabled = False
                Me.Command_PORT21(2).Enabled = False
                Me.Command_PORT21(3).Enabled = False
                Me.Command_PORT21(4).Enabled = False
                Me.Command_PORT21(5).Enabled = False
                Me.Command_PORT21(6).Enabled = False
                Me.Command_PORT21(7).Enabled = False

            ' 0xB4 is 1011 0100, or 180. The value is even, so the buttons are enabled.
            Case "B4"
                Me.Command_PORT21(0).Enabled = True
                Me.Command_PORT21(1).Enabled = True
                Me.Command_PORT21(2).Enabled = True
                Me.Command_PORT21(3).Enabled = True
                Me.Command_PORT21(4).Enabled = True
                Me.Command_PORT21(5).Enabled = True
                Me.Command_PORT21(6).Enabled = True
                Me.Command_PORT21(7).Enabled = True

            ' 0xB5 is 1011 0101, or 181. The value is odd, so the buttons are disabled.
            Case "B5"
                Me.Command_PORT21(0).Enabled = False
                Me.Command_PORT21(1).Enabled = False
                Me.Command_PORT21(2).Enabled = False
                Me.Command_PORT21(3).Enabled = False
                Me.Command_PORT21(4).Enabled = False
                Me.Command_PORT21(5).Enabled = False
                Me.Command_PORT21(6).Enabled = False
                Me.Command_PORT21(7).Enabled = False

            ' 0xB6 is 1011 0110, or 182. The value is even, so the buttons are enabled.
            Case "B6"
                Me.Command_PORT21(0).Enabled = True
                Me.Command_PORT21(1).Enabled = True
                Me.Command_PORT21(2).Enabled = True
                Me.Command_PORT21(3).Enabled = True
                Me.Command_PORT21(4).Enabled = True
                Me.Command_PORT21(5).Enabled = True
                Me.Command_PORT21(6).Enabled = True
                Me.Command_PORT21(7).Enabled = True

            ' 0xB7 is 1011 0111, or 183. The value is odd, so the buttons are disabled.
            Case "B7"
                Me.Command_PORT21(0).Enabled = False
                Me.Command_PORT21(1).Enabled = False
                Me.Command_PORT21(2).Enabled = False
                Me.Command_PORT21(3).Enabled = False
                Me.Command_PORT21(4).Enabled = False
                Me.Command_PORT21(5).Enabled = False
                Me.Command_PORT21(6).Enabled = False
                Me.Command_PORT21(7).Enabled = False

            ' 0xB8 is 1011 1000, or 184. Bit 3 is set and bit 0 is clear, so the buttons are
            ' enabled.
            Case "B8"
                Me.Command_PORT21(0).Enabled = True
                Me.Command_PORT21(1).Enabled = True
                Me.Command_PORT21(2).Enabled = True
                Me.Command_PORT21(3).Enabled = True
                Me.Command_PORT21(4).Enabled = True
                Me.Command_PORT21(5).Enabled = True
                Me.Command_PORT21(6).Enabled = True
                Me.Command_PORT21(7).Enabled = True

            ' 0xB9 is 1011 1001, or 185. The value is odd, so the buttons are disabled.
            Case "B9"
                Me.Command_PORT21(0).Enabled = False
                Me.Command_PORT21(1).Enabled = False
                Me.Command_PORT21(2).Enabled = False
                Me.Command_PORT21(3).Enabled = False
                Me.Command_PORT21(4).Enabled = False
                Me.Command_PORT21(5).Enabled = False
                Me.Command_PORT21(6).Enabled = False
                Me.Command_PORT21(7).Enabled = False

            ' 0xBA is 1011 1010 in binary. Bit 0 is clear, so the buttons are enabled, the same as
            ' for B0 and B2.
            Case "BA"
                Me.Command_PORT21(0).Enabled = True
                Me.Command_PORT21(1).Enabled = True
                Me.Command_PORT21(2).Enabled = True
                Me.Command_PORT21(3).Enabled = True
                Me.Command_PORT21(4).Enabled = True
                Me.Command_PORT21(5).Enabled = True
                Me.Command_PORT21(6).Enabled = True
                Me.Command_PORT21(7).Enabled = True

            ' 0xBB is 1011 1011, or 187. The value is odd, so the buttons are disabled.
            Case "BB"
                Me.Command_PORT21(0).Enabled = False
                Me.Command_PORT21(1).Enabled = False
                Me.Command_PORT21(2).Enabled = False
                Me.Command_PORT21(3).Enabled = False
                Me.Command_PORT21(4).Enabled = False
                Me.Command_PORT21(5).Enabled = False
                Me.Command_PORT21(6).Enabled = False
                Me.Command_PORT21(7).Enabled = False

            ' 0xBC is 1011 1100, or 188. The value is even, so the buttons are enabled.
            Case "BC"
                Me.Command_PORT21(0).Enabled = True
                Me.Command_PORT21(1).Enabled = True
                Me.Command_PORT21(2).Enabled = True
                Me.Command_PORT21(3).Enabled = True
                Me.Command_PORT21(4).Enabled = True
                Me.Command_PORT21(5).Enabled = True
                Me.Command_PORT21(6).Enabled = True
                Me.Command_PORT21(7).Enabled = True

            ' 0xBD is 1011 1101, or 189. The value is odd, so the buttons are disabled.
            Case "BD"
                Me.Command_PORT21(0).Enabled = False
                Me.Command_PORT21(1).Enabled = False
                Me.Command_PORT21(2).Enabled = False
                Me.Command_PORT21(3).Enabled = False
                Me.Command_PORT21(4).Enabled = False
                Me.Command_PORT21(5).Enabled = False
                Me.Command_PORT21(6).Enabled = False
                Me.Command_PORT21(7).Enabled = False

            ' 0xBE is 1011 1110, or 190, the highest even value in this routine. The buttons are
            ' enabled.
            Case "BE"
                Me.Command_PORT21(0).Enabled = True
                Me.Command_PORT21(1).Enabled = True
                Me.Command_PORT21(2).Enabled = True
                Me.Command_PORT21(3).Enabled = True
                Me.Command_PORT21(4).Enabled = True
                Me.Command_PORT21(5).Enabled = True
                Me.Command_PORT21(6).Enabled = True
                Me.Command_PORT21(7).Enabled = True

            ' 0xBF is 1011 1111 in binary, the highest value this routine handles. Bit 0 is set,
            ' so all buttons end up disabled.
            Case "BF"
                ' BF is 191, the last of this routine's sixteen values from 176 to 191. The next
                ' value, C0, is handled only by the following routine.
                Me.Command_PORT21(0).Enabled = False
                Me.Command_PORT21(1).Enabled = False
                Me.Command_PORT21(2).Enabled = False
                Me.Command_PORT21(3).Enabled = False
                Me.Command_PORT21(4).Enabled = False
                Me.Command_PORT21(5).Enabled = False
                Me.Command_PORT21(6).Enabled = False
                Me.Command_PORT21(7).Enabled = False

        End Select
    End Sub

    '***************************************************************
    Sub PortA_21_C0_CF()
        ' This follows the same rule as the two routines above: an even value enables all eight
        ' buttons and an odd value disables them. A value outside C0 to CF falls through with no
        ' change, and so does any value from D0 up, because none of the three routines has a case
        ' for it.
        Select Case Port20

            ' 0xC0 is 1100 0000 in binary. Bit 0 is clear, so the buttons are enabled.
            Case "C0"
                ' 0xC0 is 192 in decimal. Stepping from BF (191) to C0 crosses into this routine,
                ' and the parity flips from odd to even, so the buttons go from disabled to
                ' enabled.
                Me.Command_PORT21(0).Enabled = True
                Me.Command_PORT21(1).Enabled = True
                Me.Command_PORT21(2).Enabled = True
                Me.Command_PORT21(3).Enabled = True
                Me.Command_PORT21(4).Enabled = True
                Me.Command_PORT21(5).Enabled = True
                Me.Command_PORT21(6).Enabled = True
                Me.Command_PORT21(7).Enabled = True

            ' 0xC1 is 1100 0001 in binary. Bit 0 is set, so the buttons are disabled.
            Case "C1"
                ' 0xC1 is 193. The value is odd, so the buttons are disabled.
                Me.Command_PORT21(0).Enabled = False
                Me.Command_PORT21(1).Enabled = False
                Me.Command_PORT21(2).Enabled = False
                Me.Command_PORT21(3).Enabled = False
                Me.Command_PORT21(4).Enabled = False
                Me.Command_PORT21(5).Enabled = False
                Me.Command_PORT21(6).Enabled = False
                Me.Command_PORT21(7).Enabled = False

            ' 0xC2 is 1100 0010, or 194. The value is even, so the buttons are enabled.
            Case "C2"
                Me.Command_PORT21(0).Enabled = True
                Me.Command_PORT21(1).Enabled = True
                Me.Command_PORT21(2).Enabled = True
                Me.Command_PORT21(3).Enabled = True
                Me.Command_PORT21(4).Enabled = True
                Me.Command_PORT21(5).Enabled = True
                Me.Command_PORT21(6).Enabled = True
                Me.Command_PORT21(7).Enabled = True

            ' 0xC3 is 1100 0011, or 195. The value is odd, so the buttons are disabled.
            Case "C3"
                Me.Command_PORT21(0).Enabled = False
                Me.Command_PORT21(1).Enabled = False
                Me.Command_PORT21(2).Enabled = False
                Me.Command_PORT21(3).Enabled = False
                Me.Command_PORT21(4).Enabled = False
                Me.Command_PORT21(5).Enabled = False
                Me.Command_PORT21(6).Enabled = False
                Me.Command_PORT21(7).Enabled = False

            ' 0xC4 is 1100 0100, or 196. The value is even, so the buttons are enabled.
            Case "C4"
                Me.Command_PORT21(0).Enabled = True
                Me.Command_PORT21(1).Enabled = True
                Me.Command_PORT21(2).Enabled = True
                Me.Command_PORT21(3).Enabled = True
                Me.Command_PORT21(4).Enabled = True
                Me.Command_PORT21(5).Enabled = True
                Me.Command_PORT21(6).Enabled = True
                Me.Command_PORT21(7).Enabled = True

            ' 0xC5 is 1100 0101, or 197. The value is odd, so the buttons are disabled.
            Case "C5"
                Me.Command_PORT21(0).Enabled = False
                Me.Command_PORT21(1).Enabled = False
                Me.Command_PORT21(2).Enabled = False
                Me.Command_PORT21(3).Enabled = False
                Me.Command_PORT21(4).Enabled = False
                Me.Command_PORT21(5).Enabled = False
                Me.Command_PORT21(6).Enabled = False
                Me.Command_PORT21(7).Enabled = False

            ' 0xC6 is 1100 0110, or 198. The value is even, so the buttons are enabled.
            Case "C6"
                Me.Command_PORT21(0).Enabled = True
                Me.Command_PORT21(1).Enabled = True
                Me.Command_PORT21(2).Enabled = True
                Me.Command_PORT21(3).Enabled = True
                Me.Command_PORT21(4).Enabled = True
                Me.Command_PORT21(5).Enabled = True
                Me.Command_PORT21(6).Enabled = True
                Me.Command_PORT21(7).Enabled = True

            ' 0xC7 is 1100 0111, or 199. The value is odd, so the buttons are disabled.
            Case "C7"
                Me.Command_PORT21(0).Enabled = False
                Me.Command_PORT21(1).Enabled = False
                Me.Command_PORT21(2).Enabled = False
                Me.Command_PORT21(3).Enabled = False
                Me.Command_PORT21(4).Enabled = False
                Me.Command_PORT21(5).Enabled = False
                Me.Command_PORT21(6).Enabled = False
                Me.Command_PORT21(7).Enabled = False

            ' 0xC8 is 1100 1000, or 200. Bit 3 is set and bit 0 is clear, so the buttons are
            ' enabled.
            Case "C8"
                Me.Command_PORT21(0).Enabled = True
                Me.Command_PORT21(1).Enabled = True
                Me.Command_PORT21(2).Enabled = True
                Me.Command_PORT21(3).Enabled = True
                Me.Command_PORT21(4).Enabled = True
                Me.Command_PORT21(5).Enabled = True
                Me.Command_PORT21(6).Enabled = True
                Me.Command_PORT21(7).Enabled = True

            ' 0xC9 is 1100 1001, or 201. The value is odd, so the buttons are disabled.
            Case "C9"
                Me.Command_PORT21(0).Enabled = False
                Me.Command_PORT21(1).Enabled = False
                Me.Command_PORT21(2).Enabled = False
                Me.Command_PORT21(3).Enabled = False
                Me.Command_PORT21(4).Enabled = False
                Me.Command_PORT21(5).Enabled = False
                Me.Command_PORT21(6).Enabled = False
                Me.Command_PORT21(7).Enabled = False

            ' 0xCA is 1100 1010 in binary. Bit 0 is clear, so the buttons are enabled, the same as
            ' for C0.
            Case "CA"
                Me.Command_PORT21(0).Enabled = True
                Me.Command_PORT21(1).Enabled = True
                Me.Command_PORT21(2).Enabled = True
                Me.Command_PORT21(3).Enabled = True
                Me.Command_PORT21(4).Enabled = True
                Me.Command_PORT21(5).Enabled = True
                Me.Command_PORT21(6).Enabled = True
                Me.Command_PORT21(7).Enabled = True

            ' 0xCB is 1100 1011, or 203. The value is odd, so the buttons are disabled.
            Case "CB"
                Me.Command_PORT21(0).Enabled = False
                Me.Command_PORT21(1).Enabled = False
                Me.Command_PORT21(2).Enabled = False
                Me.Command_PORT21(3).Enabled = False
                Me.Command_PORT21(4).Enabled = False
                Me.Command_PORT21(5).Enabled = False
                Me.Command_PORT21(6).Enabled = False
                Me.Command_PORT21(7).Enabled = False

            ' 0xCC is 1100 1100, or 204. The value is even, so the buttons are enabled.
            Case "CC"
                Me.Command_PORT21(0).Enabled = True
                Me.Command_PORT21(1).Enabled = True
                Me.Command_PORT21(2).Enabled = True
                Me.Command_PORT21(3).Enabled = True
                Me.Command_PORT21(4).Enabled = True
                Me.Command_PORT21(5).Enabled = True
                Me.Command_PORT21(6).Enabled = True
                Me.Command_PORT21(7).Enabled = True

            ' 0xCD is 1100 1101, or 205. The value is odd, so the buttons are disabled.
            Case "CD"
                Me.Command_PORT21(0).Enabled = False
                Me.Command_PORT21(1).Enabled = False
                Me.Command_PORT21(2).Enabled = False
                Me.Command_PORT21(3).Enabled = False
                Me.Command_PORT21(4).Enabled = False
                Me.Command_PORT21(5).Enabled = False
                Me.Command_PORT21(6).Enabled = False
                Me.Command_PORT21(7).Enabled = False

            ' 0xCE is 1100 1110, or 206, the highest even value any of the three routines handles.
            ' The buttons are enabled.
            Case "CE"
                Me.Command_PORT21(0).Enabled = True
                Me.Command_PORT21(1).Enabled = True
                Me.Command_PORT21(2).Enabled = True
                Me.Command_PORT21(3).Enabled = True
                Me.Command_PORT21(4).Enabled = True
                Me.Command_PORT21(5).Enabled = True
                Me.Command_PORT21(6).Enabled = True
                Me.Command_PORT21(7).Enabled = True

            ' 0xCF is 1100 1111 in binary, the last value any of these routines handles. Bit 0 is
            ' set, so all buttons end up disabled.
            Case "CF"
                ' Neighbouring values such as CE and CF always differ in parity, so moving Port20
                ' by one within a handled range swaps the whole group between enabled and
                ' disabled.
                Me.Command_PORT21(0).Enabled = False
                Me.Command_PORT21(1).Enabled = False
                Me.Command_PORT21(2).Enabled = False
                Me.Command_PORT21(3).Enabled = False
                Me.Command_PORT21(4).Enabled = False
                Me.Command_PORT21(5).Enabled = False
                Me.Command_PORT21(6).Enabled = False
                Me.Command_PORT21(7).Enabled = False

        End Select
    End Sub

End Class
