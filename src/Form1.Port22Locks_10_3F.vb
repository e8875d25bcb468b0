' Sets the Enabled state of the eight Command_PORT22 buttons from the current Port20 value, which
' is compared against two-character hexadecimal text from 10 to 3F. The range is split across
' three routines, one for each leading digit 1, 2 and 3. Every case writes the same Boolean to
' indices 0 through 7, so the buttons are always switched as one group and never individually. In
' all three routines the result depends only on the bit worth 2 in the second digit: the buttons
' are enabled when that bit is clear and disabled when it is set. A caller must pass Port20 to the
' routine whose range contains it, because any other value matches no case and leaves the buttons
' as they were.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Handles Port20 values 10 through 1F. Reading the cases in order gives a repeating pattern
    ''' with period four: two values enable the group, then two values disable it. Command_PORT22
    ''' must have elements at indices 0 to 7, because every matching case touches all eight.
    ''' </summary>
    Sub PortB_22_10_1F()
        ' There is no Case Else. A value outside 10–1F, including any value from 20–3F, changes
        ' nothing here, so the buttons keep whatever state the last matching call gave them.
        Select Case Port20
            ' Second digit 0 is binary 0000, so the bit worth 2 is clear and the whole group is
            ' enabled.
            Case "10"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True
            ' Second digit 1 is binary 0001. The bit worth 1 does not affect the outcome, so this
            ' case matches "10" and enables all eight buttons.
            Case "11"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True
            ' Second digit 2 is binary 0010. The bit worth 2 is set, which disables all eight
            ' buttons together.
            Case "12"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False
            ' Second digit 3 is binary 0011. The bit worth 2 is still set, so the group stays
            ' disabled, just as for "12".
            Case "13"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False
            ' Second digit 4 is binary 0100. The bit worth 4 is set but the bit worth 2 is clear,
            ' so the group is enabled again. The bit worth 4 has no effect on the result.
            Case "14"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True
            Case "15"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True
            ' Second digit 6 is binary 0110. The bit worth 2 is set, so the group is disabled, the
            ' same as for "12" and "13".
            Case "16"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False
            Case "17"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False
            ' Second digit 8 is binary 1000. The bit worth 8 has no influence either, so the bit
            ' worth 2 being clear enables the group.
            Case "18"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True
            Case "19"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True
            ' Second digit A is binary 1010, so the group is disabled. The labels use uppercase
            ' letters. Under Option Compare Binary, the Visual Basic default, lowercase text such
            ' as "1a" would not match any case and would leave the buttons unchanged.
            Case "1A"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False
            Case "1B"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False
            ' Second digit C is binary 1100. The bit worth 2 is clear, so all eight buttons are
            ' enabled.
            Case "1C"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True
            Case "1D"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True
            ' Second digit E is binary 1110. The bit worth 2 is set, so all eight buttons are
            ' disabled.
            Case "1E"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False
            ' Second digit F is binary 1111, the last value in this routine's range. The bit worth
            ' 2 is set, so the group is disabled.
            Case "1F"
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
    ''' Handles Port20 values 20 through 2F. It applies the same second-digit rule as the routine
    ''' for 10–1F, so any pair such as "1C" and "2C" gives the same Enabled state. Only the leading
    ''' digit determines which routine must be called.
    ''' </summary>
    Sub PortB_22_20_2F()
        ' As in the other routines, an unmatched value, including any value from 10–1F or 30–3F,
        ' leaves the buttons untouched.
        Select Case Port20
            ' Second digit 0, binary 0000: the bit worth 2 is clear, so the group is enabled.
            Case "20"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True
            Case "21"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True
            ' Second digit 2, binary 0010: the bit worth 2 is set, so all eight buttons are
            ' disabled.
            Case "22"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False
            Case "23"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False
            ' Second digit 4, binary 0100: the bit worth 2 is clear, so the group is enabled,
            ' matching "14" in the routine for 10–1F.
            Case "24"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True
            Case "25"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True
            ' Second digit 6, binary 0110: the bit worth 2 is set, so the group is disabled.
            Case "26"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False
            Case "27"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False
            ' Second digit 8, binary 1000: the bit worth 2 is clear, so the group is enabled.
            Case "28"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True
            Case "29"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True
            ' Second digit A, binary 1010: the bit worth 2 is set, so the group is disabled. The
            ' uppercase label needs uppercase text under a binary comparison.
            Case "2A"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False
            Case "2B"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False
            ' Second digit C, binary 1100: the bit worth 2 is clear, so the group is enabled.
            Case "2C"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True
            Case "2D"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True
            ' Second digit E, binary 1110: the bit worth 2 is set, so the group is disabled.
            Case "2E"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False
            ' Second digit F, binary 1111, ends this routine's range and leaves the group
            ' disabled.
            Case "2F"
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
    ''' Handles Port20 values 30 through 3F with the same second-digit rule. Across the three
    ''' routines, 24 of the 48 values enable the group and 24 disable it.
    ''' </summary>
    Sub PortB_22_30_3F()
        ' Values below 30, and any text that is not one of these sixteen exact labels, match
        ' nothing here. In that case the buttons keep their earlier state.
        Select Case Port20
            ' Second digit 0, binary 0000: the bit worth 2 is clear, so all eight buttons are
            ' enabled.
            Case "30"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True
            Case "31"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True
            ' Second digit 2, binary 0010: the bit worth 2 is set, so the group is disabled.
            Case "32"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False
            Case "33"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False
            ' Second digit 4, binary 0100: the bit worth 2 is clear, so the group is enabled.
            Case "34"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True
            Case "35"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True
            ' Second digit 6, binary 0110: the bit worth 2 is set, so the group is disabled.
            Case "36"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False
            Case "37"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False
            ' Second digit 8, binary 1000: the bit worth 2 is clear, so the group is enabled.
            Case "38"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True
            Case "39"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True
            ' Second digit A, binary 1010: the bit worth 2 is set, so the group is disabled.
            Case "3A"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False
            Case "3B"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False
            ' Second digit C, binary 1100: the bit worth 2 is clear, so the group is enabled.
            Case "3C"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True
            Case "3D"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True
            ' Second digit E, binary 1110: the bit worth 2 is set, so the group is disabled.
            Case "3E"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False
            ' Second digit F, binary 1111, is the highest value any of the three routines accept.
            ' It disables the group, and anything above it matches no case in this file.
            Case "3F"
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
End Class
