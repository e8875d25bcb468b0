' Shows a Port22 value from 80 to 8F hexadecimal as eight on/off LED pictures on the form. Each
' index 0 to 7 has a pair of controls, one in LED_ON_PORT_22 and one in LED_OFF_PORT_22, and
' exactly one of the pair is left visible. Index i shows bit i of the value, so index 0 follows
' the lowest bit and index 7 the highest. Port22 and both control arrays are members of the form
' rather than parameters, so a caller sets Port22 first and then calls the method. Nothing is
' returned, and the visible pictures are the only result.
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets all eight LEDs for a Port22 value from 80 to 8F hexadecimal. When Port22 holds anything
    ''' else, no case matches and every LED keeps its earlier picture.
    ''' </summary>
    Public Sub Read_PortB_22_80_8F()
        '1   0   0   0   |   0   0   0   0   - 0x80
        '1   0   0   0   |   0   0   0   1   - 0x81
        '1   0   0   0   |   0   0   1   0   - 0x82
        '1   0   0   0   |   0   0   1   1   - 0x83
        '1   0   0   0   |   0   1   0   0   - 0x84
        '1   0   0   0   |   0   1   0   1   - 0x85
        '1   0   0   0   |   0   1   1   0   - 0x86
        '1   0   0   0   |   0   1   1   1   - 0x87
        '1   0   0   0   |   1   0   0   0   - 0x88
        '1   0   0   0   |   1   0   0   1   - 0x89
        '1   0   0   0   |   1   0   1   0   - 0x8A
        '1   0   0   0   |   1   0   1   1   - 0x8B
        '1   0   0   0   |   1   1   0   0   - 0x8C
        '1   0   0   0   |   1   1   0   1   - 0x8D
        '1   0   0   0   |   1   1   1   0   - 0x8E
        '1   0   0   0   |   1   1   1   1   - 0x8F
        Select Case Port22
            ' Every case writes all sixteen pictures, so the result does not depend on what an
            ' earlier value left lit. A new case must do the same, or LEDs from the previous value
            ' stay on.
            Case "80"
                ' For 80 the lower digit is 0, so indexes 0 to 3 all go dark. For a dark index the
                ' order is the same show-then-hide: LED_OFF_PORT_22 is shown first and
                ' LED_ON_PORT_22 is hidden second.
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False
                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False
                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False
                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False
                ' In every case of this range, indexes 4 to 6 are off, because the upper digit 8
                ' is binary 1000.
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_OFF_PORT_22(5).Visible = True
                LED_ON_PORT_22(5).Visible = False
                LED_OFF_PORT_22(6).Visible = True
                LED_ON_PORT_22(6).Visible = False
                ' Index 7 is on in every case here, for the top bit of the upper digit 8. This is
                ' the only LED lit for 80.
                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False
            ' Each case sets the lit picture visible before hiding the other one. Only indexes 0
            ' to 3 differ between cases, following the lower hex digit.
            Case "81"
                ' 81 is binary 1000 0001, so index 0 joins index 7.
                LED_ON_PORT_22(0).Visible = True
                ' A case must change both pictures of an index. Changing only one would leave both
                ' pictures showing or both hidden for that LED.
                LED_OFF_PORT_22(0).Visible = False
                ' Indexes 1 to 3 stay dark because bits 1, 2 and 3 of 81 are zero, so index 0 is
                ' the only pair that differs from case 80.
                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False
                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False
                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_OFF_PORT_22(5).Visible = True
                LED_ON_PORT_22(5).Visible = False
                LED_OFF_PORT_22(6).Visible = True
                LED_ON_PORT_22(6).Visible = False
                ' Index 7 is the last pair written in each case. A change to how the top bit is
                ' drawn must therefore be repeated at the end of all sixteen blocks.
                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False
            Case "82"
                ' Index 0 goes dark again because 82 is even. Across the cases, index 0 alternates
                ' between lit and dark with odd and even values.
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False
                ' 82 is binary 1000 0010, so index 1 is lit and index 0 is off.
                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False
                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False
                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_OFF_PORT_22(5).Visible = True
                LED_ON_PORT_22(5).Visible = False
                LED_OFF_PORT_22(6).Visible = True
                LED_ON_PORT_22(6).Visible = False
                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False
            Case "83"
                ' 83 is binary 1000 0011, so indexes 0 and 1 are both lit, combining the lit lower
                ' indexes of 81 and 82.
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False
                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False
                ' Indexes 2 and 3 stay dark for 83 because the lower digit 3 is below 4 and so has
                ' no bit 2 or bit 3.
                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False
                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_OFF_PORT_22(5).Visible = True
                LED_ON_PORT_22(5).Visible = False
                LED_OFF_PORT_22(6).Visible = True
                LED_ON_PORT_22(6).Visible = False
                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False
            Case "84"
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False
                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False
                ' 84 is binary 1000 0100, so index 2 alone follows the value among the lower four.
                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False
                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_OFF_PORT_22(5).Visible = True
                LED_ON_PORT_22(5).Visible = False
                LED_OFF_PORT_22(6).Visible = True
                LED_ON_PORT_22(6).Visible = False
                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False
            Case "85"
                ' 85 is binary 1000 0101, lighting indexes 0 and 2 with index 1 dark between them,
                ' so lit LEDs need not be adjacent.
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False
                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False
                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False
                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_OFF_PORT_22(5).Visible = True
                LED_ON_PORT_22(5).Visible = False
                LED_OFF_PORT_22(6).Visible = True
                LED_ON_PORT_22(6).Visible = False
                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False
            Case "86"
                ' 86 is binary 1000 0110, lighting indexes 1 and 2 while index 0 stays dark
                ' because the value is even.
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False
                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False
                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False
                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_OFF_PORT_22(5).Visible = True
                LED_ON_PORT_22(5).Visible = False
                LED_OFF_PORT_22(6).Visible = True
                LED_ON_PORT_22(6).Visible = False
                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False
            Case "87"
                ' 87 is binary 1000 0111, the largest value here whose index 3 stays dark. From 88
                ' onward, index 3 is lit in every case.
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False
                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False
                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False
                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_OFF_PORT_22(5).Visible = True
                LED_ON_PORT_22(5).Visible = False
                LED_OFF_PORT_22(6).Visible = True
                LED_ON_PORT_22(6).Visible = False
                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False
            Case "88"
                ' Indexes 0 to 2 repeat the dark pattern of case 80, because 88 has zero in its
                ' lowest three bits.
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False
                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False
                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False
                ' 88 is binary 1000 1000, so index 3, the highest of the lower four, is lit.
                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_OFF_PORT_22(5).Visible = True
                LED_ON_PORT_22(5).Visible = False
                LED_OFF_PORT_22(6).Visible = True
                LED_ON_PORT_22(6).Visible = False
                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False
            Case "89"
                ' 89 is binary 1000 1001, so it is case 81 with index 3 also lit. Each case from
                ' 88 to 8F equals the case eight below it plus a lit index 3.
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False
                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False
                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False
                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_OFF_PORT_22(5).Visible = True
                LED_ON_PORT_22(5).Visible = False
                LED_OFF_PORT_22(6).Visible = True
                LED_ON_PORT_22(6).Visible = False
                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False
            ' The labels 8A to 8F use uppercase letters, so under a case-sensitive string
            ' comparison Port22 must hold uppercase hex digits for these cases to run.
            Case "8A"
                ' 8A is binary 1000 1010, lighting indexes 1, 3 and 7 and leaving indexes 0, 2, 4,
                ' 5 and 6 dark.
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False
                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False
                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False
                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_OFF_PORT_22(5).Visible = True
                LED_ON_PORT_22(5).Visible = False
                LED_OFF_PORT_22(6).Visible = True
                LED_ON_PORT_22(6).Visible = False
                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False
            ' Worked example: 8B is binary 1000 1011, so indexes 0, 1, 3 and 7 are on and indexes
            ' 2, 4, 5 and 6 are off.
            Case "8B"
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False
                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False
                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False
                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_OFF_PORT_22(5).Visible = True
                LED_ON_PORT_22(5).Visible = False
                LED_OFF_PORT_22(6).Visible = True
                LED_ON_PORT_22(6).Visible = False
                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False
            Case "8C"
                ' 8C is binary 1000 1100, so indexes 2 and 3 are lit and indexes 0 and 1 are dark.
                ' This mirrors case 83, with the lower and upper pairs of the low four bits
                ' swapped.
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False
                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False
                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False
                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_OFF_PORT_22(5).Visible = True
                LED_ON_PORT_22(5).Visible = False
                LED_OFF_PORT_22(6).Visible = True
                LED_ON_PORT_22(6).Visible = False
                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False
            Case "8D"
                ' 8D is binary 1000 1101, lighting indexes 0, 2, 3 and 7. Index 1 is the only dark
                ' one among the lower four.
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False
                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False
                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False
                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_OFF_PORT_22(5).Visible = True
                LED_ON_PORT_22(5).Visible = False
                LED_OFF_PORT_22(6).Visible = True
                LED_ON_PORT_22(6).Visible = False
                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False
            Case "8E"
                ' 8E is binary 1000 1110, so indexes 1 to 3 are lit and index 0 is dark, as for
                ' every even value in this range.
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False
                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False
                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False
                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_OFF_PORT_22(5).Visible = True
                LED_ON_PORT_22(5).Visible = False
                LED_OFF_PORT_22(6).Visible = True
                LED_ON_PORT_22(6).Visible = False
                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False
            ' 8F is binary 1000 1111, so indexes 0 to 3 and 7 are on. This is the most LEDs any
            ' value in this range can light.
            Case "8F"
                ' Compared with case 80, all four lower pairs are inverted here, while the pairs
                ' for indexes 4 to 7 are written exactly as in case 80.
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False
                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False
                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False
                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False
                ' If an earlier value such as F0 left indexes 4 to 6 lit, these three pairs are
                ' what turn them off when Port22 changes to 8F.
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_OFF_PORT_22(5).Visible = True
                LED_ON_PORT_22(5).Visible = False
                LED_OFF_PORT_22(6).Visible = True
                LED_ON_PORT_22(6).Visible = False
                ' Index 7 is the final pair written, so after this line the display matches 8F.
                ' The Select Case then ends with no further action.
                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False
        End Select
    End Sub

End Class
