' Enables or disables the eight controls Command_PORT22(0) to Command_PORT22(7) based on the value
' in Port20. Three methods each cover sixteen values: 70 to 7F, 80 to 8F and 90 to 9F. Each method
' matches Port20 against string literals, and on a match writes the same Enabled state to all
' eight controls, so they are switched as one group. In every range the state follows bit 1 of the
' value: clear means enabled and set means disabled. A value outside a method's range matches no
' case, so that method leaves the controls as they were; Port20 must be set before the call.
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form
    '***************************************
    ''' <summary>
    ''' Sets the switches for command values 70 to 7F, held in Port20 as two hex digits. Only bit 1
    ''' (value 2) of that byte decides the outcome: when it is clear, all eight switches are
    ''' enabled, and when it is set, all eight are disabled. For example, "75" is 0111 0101, so bit
    ''' 1 is clear and the switches are on. "7A" is 0111 1010, so bit 1 is set and the switches are
    ''' off. Across the sixteen values this gives a repeating pattern of two on, then two off.
    ''' </summary>
    Public Sub PortB_22_70_7F()
        ' Port20 is matched against two-character literals that use upper-case hex letters. A
        ' value with no matching case, such as 6F or 80, runs no branch, and the controls keep
        ' whatever state an earlier call left them in.
        Select Case Port20
            ' 70 is 0111 0000. Bit 1 is clear, so all eight controls are enabled, written from
            ' index 0 through index 7 in order.
            Case "70"
                ' Every branch writes each index from 0 to 7, so Command_PORT22 must have elements
                ' at all of those indices before any matching value arrives.
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True
            ' 71 differs from 70 only in bit 0, which the outcome does not depend on, so this
            ' block is identical to the one above.
            Case "71"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True
            ' 72 is 0111 0010. Bit 1 is set, so all eight are disabled; this begins the first off
            ' pair of the on, on, off, off cycle.
            Case "72"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False
            ' 73 is 0111 0011, with bit 1 still set, so the controls stay disabled just as for 72.
            Case "73"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False
            ' 74 is 0111 0100. Bit 2 is set but plays no part; bit 1 is clear, so the controls are
            ' enabled again.
            Case "74"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True
            Case "75"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True
            ' 76 is 0111 0110. Bit 1 is set, so all eight are disabled.
            Case "76"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False
            Case "77"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False
            ' 78 is 0111 1000. Bit 3 is set and bit 1 is clear, so the controls are enabled; the
            ' cycle repeats every four values because bit 1 flips every two.
            Case "78"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True
            Case "79"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True
            Case "7A"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False
            ' 7B is 0111 1011. Bits 0 and 1 are both set, and bit 1 alone makes the result
            ' disabled.
            Case "7B"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False
            ' 7C is 0111 1100. Bit 1 is clear, so the controls are enabled.
            Case "7C"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True
            Case "7D"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True
            Case "7E"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False
            ' 7F is 0111 1111, the last value this method matches. Bit 1 is set, so the controls
            ' are disabled; 80 is matched only by PortB_22_80_8F.
            Case "7F"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                ' After the final assignment of any branch, all eight controls share one Enabled
                ' state, since no branch writes a mix of True and False.
                Command_PORT22(7).Enabled = False
        End Select
    End Sub
    '***************************************
    Public Sub PortB_22_80_8F()
        ' Handles Port20 values 80 to 8F with the same rule as PortB_22_70_7F. The high digit
        ' never changes the result, and only bit 1 of the low digit picks enabled or disabled.
        ' Values outside 80 to 8F match no case, so nothing changes.
        Select Case Port20
            ' 80 is 1000 0000. Bit 1 is clear, so all eight are enabled.
            Case "80"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True
            ' 81 is 1000 0001. Bit 0 plays no part, so the result is the same as for 80.
            Case "81"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True
            ' 82 is 1000 0010. Bit 1 is set, so all eight are disabled.
            Case "82"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False
            Case "83"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False
            ' 84 is 1000 0100. Bit 1 is clear, so the controls are enabled.
            Case "84"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True
            Case "85"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True
            Case "86"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False
            ' 87 is 1000 0111. Bit 1 is set, so the controls are disabled.
            Case "87"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False
            ' 88 is 1000 1000. Bit 3 is set and bit 1 is clear, so the controls are enabled, just
            ' as for 80.
            Case "88"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True
            Case "89"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True
            ' 8A is 1000 1010. Bit 1 is set, so the controls are disabled.
            Case "8A"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False
            Case "8B"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False
            Case "8C"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True
            ' 8D is 1000 1101. Bit 1 is clear, so the controls are enabled.
            Case "8D"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True
            Case "8E"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False
            ' 8F is 1000 1111, the last value this method matches. Bit 1 is set, so the controls
            ' are disabled.
            Case "8F"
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
    '***************************************
    Public Sub PortB_22_90_9F()
        ' Handles Port20 values 90 to 9F with the same mapping as the two methods above. For a
        ' given low digit the result matches the 7x and 8x values: 93, 83 and 73 all disable the
        ' controls.
        Select Case Port20
            ' 90 is 1001 0000. Bit 1 is clear, so all eight are enabled.
            Case "90"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True
            Case "91"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True
            ' 92 is 1001 0010. Bit 1 is set, so all eight are disabled.
            Case "92"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False
            Case "93"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False
            ' 94 is 1001 0100. Bit 1 is clear, so the controls are enabled.
            Case "94"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True
            Case "95"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True
            Case "96"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False
            ' 97 is 1001 0111. Bit 1 is set, so the controls are disabled.
            Case "97"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False
            ' 98 is 1001 1000. Bit 1 is clear, so the controls are enabled.
            Case "98"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True
            Case "99"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True
            ' 9A is 1001 1010. Bit 1 is set, so the controls are disabled.
            Case "9A"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False
            Case "9B"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False
            ' 9C is 1001 1100. Bit 1 is clear, so the controls are enabled.
            Case "9C"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True
            Case "9D"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True
            Case "9E"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False
            ' 9F is 1001 1111. Bit 1 is set, so the controls are disabled. A0 and above match no
            ' case in any of the three methods.
            Case "9F"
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
    '*******************************************************************
End Class
