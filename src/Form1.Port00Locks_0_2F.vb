' Turns a hex value held as text in the form's Port02 field into the Enabled states of eight
' controls, Command_PORT00(0) to Command_PORT00(7), with one control per bit and a set bit shown
' as a disabled control. The work is split over three methods by value range: 0 to F, 10 to 1F and
' 20 to 2F. Each method is a Select Case that matches Port02 exactly and then writes all eight
' states. The methods only read Port02 and only write Command_PORT00, and they do not call one
' another. The only order the code needs is that Port02 holds the new value before the chosen
' method runs.
Option Strict Off
Option Explicit On

Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Handles single-digit values "0" to "F" only. Two-digit strings fall through untouched, so
    ''' the caller must pick PortA_0_F, PortA_10_1F or PortA_20_2F by the value's range. Calling the
    ''' wrong one leaves the display unchanged.
    ''' </summary>
    Public Sub PortA_0_F()
        ' The match is an exact string comparison. Under the default binary compare, lowercase
        ' digits such as "a" or "1f" match nothing. Padded forms such as "0A" or "00" also match
        ' nothing. An empty or Nothing value matches no case either. When no case matches, there
        ' is no Case Else, so all eight lamps keep whatever state they had before.
        Select Case Port02
            ' Each case writes all eight elements, so the result does not depend on the previous
            ' display state or on the order of the assignments. Index i stands for bit i of the
            ' value. A set bit gives Enabled = False and a clear bit gives Enabled = True, so "0"
            ' leaves every element enabled.
            Case "0"
                ' Windows Forms controls must be changed on the thread that created them, and
                ' these assignments make no Invoke call, so each of the three methods needs a
                ' caller on the form's UI thread.
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = True
                ' Indexes 4 to 7 are enabled in every case of this method, because no value from 0
                ' to F has any of bits 4 to 7 set.
                Command_PORT00(7).Enabled = True
            ' From here on, the low four indexes follow the low hex digit in the same way as in
            ' the other two methods. Only the cases for indexes 4 and 5 differ between the
            ' methods.
            Case "1"
                ' "1" is binary 0001, so only bit 0 is set and only index 0 is disabled, while the
                ' other seven stay enabled.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "2"
                ' "2" is binary 0010, and index 1 is the only disabled element, which shows that
                ' index 0 is the least significant bit and not the most significant.
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "3"
                ' "3" is binary 0011, so indexes 0 and 1 are disabled together.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "4"
                ' "4" is binary 0100, so only index 2 is disabled.
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "5"
                ' "5" is binary 0101, so bits 0 and 2 are set: indexes 0 and 2 are disabled while
                ' 1 and 3 stay enabled.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "6"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "7"
                ' "7" is binary 0111, which disables indexes 0 to 2, and index 3 stays enabled
                ' until the value reaches 8.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "8"
                ' "8" is binary 1000, the first value in this method with bit 3 set, so index 3 is
                ' disabled and indexes 0 to 2 are enabled again.
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "9"
                ' "9" is binary 1001, giving disabled indexes 0 and 3.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            ' "A" is binary 1010, so bits 1 and 3 are set and only indexes 1 and 3 are disabled.
            Case "A"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "B"
                ' "B" is binary 1011, so indexes 0, 1 and 3 are disabled and index 2 is the only
                ' one of the low four still enabled. Only the uppercase "B" reaches this case.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "C"
                ' "C" is binary 1100, so indexes 2 and 3 are disabled and indexes 0 and 1 are
                ' enabled.
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "D"
                ' "D" is binary 1101, which disables indexes 0, 2 and 3.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "E"
                ' "E" is binary 1110, which disables indexes 1 to 3 and leaves index 0 enabled.
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            ' "F" is binary 1111, so indexes 0 to 3 are disabled and 4 to 7 stay enabled. This is
            ' the largest value the single-digit range can show.
            Case "F"
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
        End Select
    End Sub
    ''' <summary>
    ''' Handles "10" to "1F", where bit 4 is always set. Index 4 is therefore disabled in every case
    ''' here, and indexes 5 to 7 are always enabled.
    ''' </summary>
    Public Sub PortA_10_1F()
        ' The same exact-match rules as in PortA_0_F hold here. A value from another range, such
        ' as "5" or "2A", or a lowercase form such as "1a", matches no case and leaves all eight
        ' elements as they were.
        Select Case Port02
            ' "10" is binary 0001 0000, so only index 4 is disabled.
            Case "10"
                ' Compared with Case "0" in PortA_0_F, only index 4 differs. Each case in this
                ' method is the matching single-digit case with index 4 switched to disabled.
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                ' Going from "F" to "10" changes five elements: indexes 0 to 3 come back on and
                ' index 4 goes off. This is shown correctly only because every case writes all
                ' eight states, not just the bits that changed.
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "11"
                ' "11" is binary 0001 0001, so index 0 and index 4 are disabled.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "12"
                ' "12" is binary 0001 0010, which disables indexes 1 and 4.
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "13"
                ' "13" is binary 0001 0011, so indexes 0, 1 and 4 are disabled.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "14"
                ' "14" is binary 0001 0100, which disables indexes 2 and 4.
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "15"
                ' "15" is binary 0001 0101, so indexes 0, 2 and 4 are disabled.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "16"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "17"
                ' "17" is binary 0001 0111, so indexes 0 to 2 and 4 are disabled, and index 3 is
                ' the only one of the low five still enabled.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "18"
                ' "18" is binary 0001 1000, giving disabled indexes 3 and 4, two adjacent elements
                ' at the top of the low five.
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "19"
                ' "19" is binary 0001 1001, which disables indexes 0, 3 and 4.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            ' "1A" is binary 0001 1010, so indexes 1, 3 and 4 are disabled.
            Case "1A"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "1B"
                ' "1B" is binary 0001 1011, which disables indexes 0, 1, 3 and 4 and leaves index
                ' 2 enabled among the low five.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "1C"
                ' "1C" is binary 0001 1100, which disables indexes 2, 3 and 4.
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "1D"
                ' "1D" is binary 0001 1101, so indexes 0, 2, 3 and 4 are disabled.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "1E"
                ' "1E" is binary 0001 1110, which disables indexes 1 to 4 and leaves only index 0
                ' enabled among the low five.
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            ' "1F" is binary 0001 1111, so indexes 0 to 4 are disabled.
            Case "1F"
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
        End Select
    End Sub
    ''' <summary>
    ''' Handles "20" to "2F", where bit 5 is set and bit 4 is clear. Index 5 is disabled and index 4
    ''' is enabled in every case here. Values above 2F, and any with bit 6 or 7 set, are not handled
    ''' by any of the three methods, so indexes 6 and 7 are never disabled.
    ''' </summary>
    Public Sub PortA_20_2F()
        ' As in the other two methods, only the exact uppercase strings from "20" to "2F" match. A
        ' value such as "30", "2f" or a single digit falls through with no change, because there
        ' is no Case Else.
        Select Case Port02
            ' "20" is binary 0010 0000, so only index 5 is disabled.
            Case "20"
                ' Index 4 is enabled here even though "1F" disables it. Going from "1F" to "20"
                ' therefore changes six elements at once: indexes 0 to 4 become enabled and index
                ' 5 becomes disabled.
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "21"
                ' "21" is binary 0010 0001, so indexes 0 and 5 are disabled.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "22"
                ' "22" is binary 0010 0010, which disables indexes 1 and 5.
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "23"
                ' "23" is binary 0010 0011, which disables indexes 0, 1 and 5.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "24"
                ' "24" is binary 0010 0100, so indexes 2 and 5 are disabled.
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "25"
                ' "25" is binary 0010 0101, so indexes 0, 2 and 5 are disabled.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "26"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "27"
                ' "27" is binary 0010 0111, which disables indexes 0 to 2 and 5 while indexes 3
                ' and 4 stay enabled.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "28"
                ' "28" is binary 0010 1000, which disables indexes 3 and 5.
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "29"
                ' "29" is binary 0010 1001, so indexes 0, 3 and 5 are disabled.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "2A"
                ' "2A" is binary 0010 1010, so indexes 1, 3 and 5 are disabled, every second
                ' element from index 1 up to index 5.
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "2B"
                ' "2B" is binary 0010 1011, which disables indexes 0, 1, 3 and 5.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "2C"
                ' "2C" is binary 0010 1100, so indexes 2, 3 and 5 are disabled.
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            ' "2D" is binary 0010 1101, so indexes 0, 2, 3 and 5 are disabled.
            Case "2D"
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "2E"
                ' "2E" is binary 0010 1110, which disables indexes 1, 2, 3 and 5 and leaves
                ' indexes 0 and 4 enabled among the low six.
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            ' "2F" is binary 0010 1111, so indexes 0 to 3 and 5 are disabled. This is the highest
            ' value any of the three methods recognises.
            Case "2F"
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                ' Index 4 stays enabled here because bit 4 of 0010 1111 is clear. In "1F", by
                ' contrast, index 4 is disabled.
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
        End Select
    End Sub
End Class
