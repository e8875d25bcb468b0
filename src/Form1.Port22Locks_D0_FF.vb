' Enables or disables the eight Command_PORT22 entries as a group, based on the two-character
' value in Port20. Each of the three methods handles one block of sixteen values: D0–DF, E0–EF and
' F0–FF. A method acts only when Port20 falls in its block, so a caller can run the one matching
' the first character, or all three, without them interfering. Within every block only the second
' character matters: read as a hexadecimal digit, the group is enabled when its bit of value 2 is
' clear (0, 1, 4, 5, 8, 9, C, D) and disabled when that bit is set (2, 3, 6, 7, A, B, E, F). A
' value that no Case lists changes nothing, so the entries keep their earlier state.
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

#Region " PIO Chips "



    ''' <summary>
    ''' Covers Port20 values D0 through DF. Every Case assigns the same value to all eight entries,
    ''' so this method never leaves them in a mixed state. It indexes Command_PORT22 from 0 to 7, so
    ''' that collection must hold at least eight entries before this runs.
    ''' </summary>
    Public Sub PortB_22_D0_DF()
        ' There is no Case Else, and that is what leaves the entries untouched for any value
        ' outside D0–DF, including every E and F value. The labels are written in uppercase, so a
        ' value in another letter case matches only if the project compares strings as text.
        Select Case Port20

            ' D0: digit 0 is 0000 in binary, so the bit of value 2 is clear and all eight entries
            ' are enabled.
            Case "D0"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True


            ' D1 (0001) also has that bit clear and gives the same result as D0. The two differ
            ' only in the lowest bit, which never affects the outcome here.
            Case "D1"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True

            ' D2 (0010) has the bit of value 2 set, so every entry is disabled. D2 and D3 form the
            ' first disabling pair of the block.
            Case "D2"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

            ' D3 (0011) keeps that bit set, so it disables just like D2.
            Case "D3"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

            ' D4 (0100) clears the bit of value 2 again and re-enables all eight. The set bit of
            ' value 4 plays no part in the decision.
            Case "D4"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True


            ' D5 (0101) = 4 + 1, with no 2 in it, so it is enabled like D4.
            Case "D5"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True

            ' D6 (0110) = 4 + 2. The 2 decides, so all eight are disabled even though the bit of
            ' value 4 is also set.
            Case "D6"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

            ' D7 (0111) = 4 + 2 + 1 has all three low bits set. Only the 2 counts, so the result
            ' is disabled.
            Case "D7"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

            ' D8 (1000) sets the top bit of the digit (value 8) but not the bit of value 2, so it
            ' is enabled. Digits 8–F repeat the pattern of 0–7 exactly.
            Case "D8"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True


            ' D9 (1001) = 8 + 1 is enabled, mirroring D1.
            Case "D9"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True

            ' DA (1010) = 8 + 2 in decimal terms (10). It contains the 2, so it is disabled like
            ' D2.
            Case "DA"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

            ' DB (1011) = 8 + 2 + 1 (11) is disabled, mirroring D3.
            Case "DB"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

            ' DC (1100) = 8 + 4 (12) lacks the 2, so it is enabled like D4.
            Case "DC"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True

            ' DD (1101) = 8 + 4 + 1 (13) is enabled, mirroring D5.
            Case "DD"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True

            ' DE (1110) = 8 + 4 + 2 (14) is disabled, mirroring D6.
            Case "DE"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

            ' DF (1111), the last value of this block, has every bit set and is disabled. The next
            ' value, E0, is matched only by the following method.
            Case "DF"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

        End Select
    End Sub

    ''' <summary>
    ''' Handles E0 through EF with the same sixteen outcomes as the D block, case for case. The
    ''' first character never changes the result, so any edit to which second digits enable the
    ''' entries must be repeated in all three methods to keep the blocks consistent.
    ''' </summary>
    Public Sub PortB_22_E0_EF()
        ' Values from the D or F blocks match no label here. Calling this method for the wrong
        ' block therefore does no harm, but it also has no effect.
        Select Case Port20

            ' E0 and E1 enable the group, because neither 0 nor 1 contains the bit of value 2.
            Case "E0"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True


            Case "E1"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True

            ' E2 is the first value in this block that disables the group, for the same reason as
            ' D2.
            Case "E2"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

            Case "E3"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

            ' E4 and E5 enable again, since 4 and 5 both leave the bit of value 2 clear.
            Case "E4"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True


            Case "E5"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True

            ' E6 and E7 disable: 6 = 4 + 2 and 7 = 4 + 2 + 1 both include the 2.
            Case "E6"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

            Case "E7"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

            ' E8 and E9 enable, because 8 and 9 lack the 2.
            Case "E8"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True


            Case "E9"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True

            ' EA (10 = 8 + 2) and EB (11 = 8 + 2 + 1) disable.
            Case "EA"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

            Case "EB"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

            ' EC (12 = 8 + 4) and ED (13 = 8 + 4 + 1) enable.
            Case "EC"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True

            Case "ED"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True

            ' EE (14) and EF (15) both include the 2 and disable. After EF the block ends.
            Case "EE"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

            Case "EF"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

        End Select
    End Sub


    ''' <summary>
    ''' Handles F0 through FF and repeats the D and E outcomes. Together, the three methods map each
    ''' of the forty-eight labels from D0 to FF to either all-enabled or all-disabled.
    ''' </summary>
    Public Sub PortB_22_F0_FF()
        ' Labels are compared as strings, not numbers. A Port20 value such as "F" alone or "F00"
        ' therefore matches nothing and leaves the entries as they were.
        Select Case Port20

            ' F0 and F1 enable the group, exactly as D0/D1 and E0/E1 do.
            Case "F0"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True


            Case "F1"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True

            ' F2 and F3 disable it. Worked case: for F3, the digit 3 = 2 + 1 contains the bit of
            ' value 2, so all eight go False.
            Case "F2"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

            Case "F3"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

            ' F4 and F5 enable, because 4 and 5 lack the 2.
            Case "F4"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True


            Case "F5"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True

            ' F6 (4 + 2) and F7 (4 + 2 + 1) disable.
            Case "F6"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

            Case "F7"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

            ' F8 and F9 enable; only the bit of value 8, plus 1 for F9, is set.
            Case "F8"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True


            Case "F9"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True

            ' FA (8 + 2) and FB (8 + 2 + 1) disable.
            Case "FA"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

            Case "FB"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

            ' FC (8 + 4) and FD (8 + 4 + 1) enable.
            Case "FC"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True

            Case "FD"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True

            ' FE (8 + 4 + 2) disables.
            Case "FE"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

            ' FF is the final label of all three methods and disables the group. The entries then
            ' keep the state set by this call until another call or other code changes them.
            Case "FF"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

        End Select
    End Sub

#End Region

End Class
