' Sets the enabled state of the eight Command_PORT21 entries from the two-character hex text held
' in Port20, split over three methods by its high digit, 4, 5 or 6. A caller picks the method that
' matches the high digit, and that method compares Port20 against sixteen literal strings. Each
' matching value gives all eight entries the same state, so bit 0 decides the result and the other
' bits never pick out a single entry. Nothing is returned: the only output is the Enabled state
' left on the entries, which holds until a later call matches a value.
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

#Region "Port Area 21 Ser 1/Ser B/Par B Control Display"
    ''' <summary>
    ''' Handles control values 40 through 4F only. The caller has to pick this method by the high
    ''' digit, since a value from another range finds no Case here. Across all three methods the
    ''' rule is the lowest bit of the value: an even value enables the buttons and an odd value
    ''' disables them. There is no Case Else, so an unmatched value leaves the buttons in whatever
    ''' state they already had.
    ''' </summary>
    Sub PortA_21_40_4F() 'Port Area 21 - Ser 1/Ser B/Par B Control Display
        '^See Ser 1 in 20's
        Select Case Port20
            ' 40 is 0100 0000 in binary. Bit 0 is clear, so all eight buttons are enabled. The
            ' same holds for every even value up to 4E.
            Case "40"
                ' Entries are set one after another from index 0 to 7, so the collection needs
                ' entries at all eight indexes. If a lower index exists but a higher one does not,
                ' the earlier entries have already changed when the bad index stops the method.
                Command_PORT21(0).Enabled = True : Command_PORT21(1).Enabled = True : Command_PORT21(2).Enabled = True : Command_PORT21(3).Enabled = True
                ' Indexes 4 through 7 finish the set begun on the line above. Together the two
                ' lines touch every entry, which is why no earlier state survives a matching
                ' value.
                Command_PORT21(4).Enabled = True : Command_PORT21(5).Enabled = True : Command_PORT21(6).Enabled = True : Command_PORT21(7).Enabled = True

            ' 41 is 0100 0001 in binary. Bit 0 is set, so all eight buttons are disabled. Every
            ' odd value in the range does the same, for example 4B = 0100 1011.
            Case "41"
                ' Disabling is written out in full for each odd value rather than worked out from
                ' the number. Changing what any value does therefore means editing that Case in
                ' each method where it appears.
                Command_PORT21(0).Enabled = False : Command_PORT21(1).Enabled = False : Command_PORT21(2).Enabled = False : Command_PORT21(3).Enabled = False
                ' Both lines write the same False value, so running this Case twice in a row
                ' leaves the entries exactly as the first run left them.
                Command_PORT21(4).Enabled = False : Command_PORT21(5).Enabled = False : Command_PORT21(6).Enabled = False : Command_PORT21(7).Enabled = False

            ' 42 is 0100 0010. Bits 1 and 6 are set, but only bit 0 counts here, and it is clear,
            ' so the entries end up enabled just as for 40.
            Case "42"
                Command_PORT21(0).Enabled = True : Command_PORT21(1).Enabled = True : Command_PORT21(2).Enabled = True : Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True : Command_PORT21(5).Enabled = True : Command_PORT21(6).Enabled = True : Command_PORT21(7).Enabled = True

            ' 43 is 0100 0011, odd, so it disables. The match is on exact text, so the same number
            ' written with a leading zero, as "043", finds no Case and leaves the entries
            ' unchanged.
            Case "43"
                Command_PORT21(0).Enabled = False : Command_PORT21(1).Enabled = False : Command_PORT21(2).Enabled = False : Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False : Command_PORT21(5).Enabled = False : Command_PORT21(6).Enabled = False : Command_PORT21(7).Enabled = False

            ' 44 is 0100 0100. Going from 43 to 44 clears bit 0 and turns every entry from
            ' disabled back to enabled, because each Case overwrites the previous state in full.
            Case "44"
                Command_PORT21(0).Enabled = True : Command_PORT21(1).Enabled = True : Command_PORT21(2).Enabled = True : Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True : Command_PORT21(5).Enabled = True : Command_PORT21(6).Enabled = True : Command_PORT21(7).Enabled = True

            ' 45 is 0100 0101, odd, so it disables. The entries then stay disabled through any
            ' later call whose value matches no Case, such as 70.
            Case "45"
                Command_PORT21(0).Enabled = False : Command_PORT21(1).Enabled = False : Command_PORT21(2).Enabled = False : Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False : Command_PORT21(5).Enabled = False : Command_PORT21(6).Enabled = False : Command_PORT21(7).Enabled = False

            ' 46 is 0100 0110, even, so it enables. Only the last matching call counts: 45
            ' followed by 46 leaves the entries enabled.
            Case "46"
                Command_PORT21(0).Enabled = True : Command_PORT21(1).Enabled = True : Command_PORT21(2).Enabled = True : Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True : Command_PORT21(5).Enabled = True : Command_PORT21(6).Enabled = True : Command_PORT21(7).Enabled = True

            ' 47 is 0100 0111. The low hex digit 7 is odd, so bit 0 is set and the entries are
            ' disabled.
            Case "47"
                Command_PORT21(0).Enabled = False : Command_PORT21(1).Enabled = False : Command_PORT21(2).Enabled = False : Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False : Command_PORT21(5).Enabled = False : Command_PORT21(6).Enabled = False : Command_PORT21(7).Enabled = False

            ' 48 is 0100 1000. Bit 3 is set and bit 0 is clear, so the entries are enabled.
            Case "48"
                Command_PORT21(0).Enabled = True : Command_PORT21(1).Enabled = True : Command_PORT21(2).Enabled = True : Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True : Command_PORT21(5).Enabled = True : Command_PORT21(6).Enabled = True : Command_PORT21(7).Enabled = True

            ' 49 is 0100 1001. Low digits 0 to 9 split between even and odd the same way the
            ' letters A to F do, so 49 disables just as an odd letter digit does.
            Case "49"
                Command_PORT21(0).Enabled = False : Command_PORT21(1).Enabled = False : Command_PORT21(2).Enabled = False : Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False : Command_PORT21(5).Enabled = False : Command_PORT21(6).Enabled = False : Command_PORT21(7).Enabled = False

            ' 4A is 0100 1010, so A is even and the entries are enabled. The Case text uses an
            ' uppercase letter, so under the binary string comparison Visual Basic uses by
            ' default, Port20 has to carry the letter in the same case to match.
            Case "4A"
                Command_PORT21(0).Enabled = True : Command_PORT21(1).Enabled = True : Command_PORT21(2).Enabled = True : Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True : Command_PORT21(5).Enabled = True : Command_PORT21(6).Enabled = True : Command_PORT21(7).Enabled = True

            Case "4B"
                Command_PORT21(0).Enabled = False : Command_PORT21(1).Enabled = False : Command_PORT21(2).Enabled = False : Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False : Command_PORT21(5).Enabled = False : Command_PORT21(6).Enabled = False : Command_PORT21(7).Enabled = False

            ' 4C is 0100 1100, even, so it enables.
            Case "4C"
                Command_PORT21(0).Enabled = True : Command_PORT21(1).Enabled = True : Command_PORT21(2).Enabled = True : Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True : Command_PORT21(5).Enabled = True : Command_PORT21(6).Enabled = True : Command_PORT21(7).Enabled = True

            ' 4D is 0100 1101, odd, so it disables.
            Case "4D"
                Command_PORT21(0).Enabled = False : Command_PORT21(1).Enabled = False : Command_PORT21(2).Enabled = False : Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False : Command_PORT21(5).Enabled = False : Command_PORT21(6).Enabled = False : Command_PORT21(7).Enabled = False

            ' 4E is 0100 1110, the largest even value this method handles.
            Case "4E"
                Command_PORT21(0).Enabled = True : Command_PORT21(1).Enabled = True : Command_PORT21(2).Enabled = True : Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True : Command_PORT21(5).Enabled = True : Command_PORT21(6).Enabled = True : Command_PORT21(7).Enabled = True

            ' 4F is 0100 1111, the last value this method handles. 50 belongs to PortA_21_50_5F,
            ' so a caller that routes 50 here gets no change at all.
            Case "4F"
                Command_PORT21(0).Enabled = False : Command_PORT21(1).Enabled = False : Command_PORT21(2).Enabled = False : Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False : Command_PORT21(5).Enabled = False : Command_PORT21(6).Enabled = False : Command_PORT21(7).Enabled = False
        End Select
    End Sub

    ''' <summary>
    ''' Same rule for 50 through 5F. An even value enables all eight buttons, an odd value disables
    ''' them, and anything else changes nothing. For example, 5C = 0101 1100 enables them and 5D =
    ''' 0101 1101 disables them.
    ''' </summary>
    Sub PortA_21_50_5F() 'Port Area 21 - Ser 1/Ser B/Par B Control Display
        '^See Ser 1 in 20's
        Select Case Port20
            ' 50 is 0101 0000. Bit 4 separates this range from the 40s, but because every Case
            ' sets the entries the same way, 50 has the same outcome as 40.
            Case "50"
                Command_PORT21(0).Enabled = True : Command_PORT21(1).Enabled = True : Command_PORT21(2).Enabled = True : Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True : Command_PORT21(5).Enabled = True : Command_PORT21(6).Enabled = True : Command_PORT21(7).Enabled = True

            ' 51 is 0101 0001. Bit 0 is set, so all entries are disabled, as for 41.
            Case "51"
                Command_PORT21(0).Enabled = False : Command_PORT21(1).Enabled = False : Command_PORT21(2).Enabled = False : Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False : Command_PORT21(5).Enabled = False : Command_PORT21(6).Enabled = False : Command_PORT21(7).Enabled = False

            Case "52"
                Command_PORT21(0).Enabled = True : Command_PORT21(1).Enabled = True : Command_PORT21(2).Enabled = True : Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True : Command_PORT21(5).Enabled = True : Command_PORT21(6).Enabled = True : Command_PORT21(7).Enabled = True

            ' 53 is 0101 0011, odd, so it disables.
            Case "53"
                Command_PORT21(0).Enabled = False : Command_PORT21(1).Enabled = False : Command_PORT21(2).Enabled = False : Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False : Command_PORT21(5).Enabled = False : Command_PORT21(6).Enabled = False : Command_PORT21(7).Enabled = False

            ' 54 is 0101 0100, even, so it enables.
            Case "54"
                Command_PORT21(0).Enabled = True : Command_PORT21(1).Enabled = True : Command_PORT21(2).Enabled = True : Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True : Command_PORT21(5).Enabled = True : Command_PORT21(6).Enabled = True : Command_PORT21(7).Enabled = True

            Case "55"
                Command_PORT21(0).Enabled = False : Command_PORT21(1).Enabled = False : Command_PORT21(2).Enabled = False : Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False : Command_PORT21(5).Enabled = False : Command_PORT21(6).Enabled = False : Command_PORT21(7).Enabled = False

            ' 56 is 0101 0110, even, so it enables.
            Case "56"
                Command_PORT21(0).Enabled = True : Command_PORT21(1).Enabled = True : Command_PORT21(2).Enabled = True : Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True : Command_PORT21(5).Enabled = True : Command_PORT21(6).Enabled = True : Command_PORT21(7).Enabled = True

            ' 57 is 0101 0111, odd, so it disables.
            Case "57"
                Command_PORT21(0).Enabled = False : Command_PORT21(1).Enabled = False : Command_PORT21(2).Enabled = False : Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False : Command_PORT21(5).Enabled = False : Command_PORT21(6).Enabled = False : Command_PORT21(7).Enabled = False

            ' 58 is 0101 1000. Bit 0 is clear, so it enables.
            Case "58"
                Command_PORT21(0).Enabled = True : Command_PORT21(1).Enabled = True : Command_PORT21(2).Enabled = True : Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True : Command_PORT21(5).Enabled = True : Command_PORT21(6).Enabled = True : Command_PORT21(7).Enabled = True

            Case "59"
                Command_PORT21(0).Enabled = False : Command_PORT21(1).Enabled = False : Command_PORT21(2).Enabled = False : Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False : Command_PORT21(5).Enabled = False : Command_PORT21(6).Enabled = False : Command_PORT21(7).Enabled = False

            ' 5A is 0101 1010. The uppercase letter form applies here as in the 40s, and A is
            ' even, so it enables.
            Case "5A"
                Command_PORT21(0).Enabled = True : Command_PORT21(1).Enabled = True : Command_PORT21(2).Enabled = True : Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True : Command_PORT21(5).Enabled = True : Command_PORT21(6).Enabled = True : Command_PORT21(7).Enabled = True

            ' 5B is 0101 1011, odd, so it disables.
            Case "5B"
                Command_PORT21(0).Enabled = False : Command_PORT21(1).Enabled = False : Command_PORT21(2).Enabled = False : Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False : Command_PORT21(5).Enabled = False : Command_PORT21(6).Enabled = False : Command_PORT21(7).Enabled = False

            Case "5C"
                Command_PORT21(0).Enabled = True : Command_PORT21(1).Enabled = True : Command_PORT21(2).Enabled = True : Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True : Command_PORT21(5).Enabled = True : Command_PORT21(6).Enabled = True : Command_PORT21(7).Enabled = True

            Case "5D"
                Command_PORT21(0).Enabled = False : Command_PORT21(1).Enabled = False : Command_PORT21(2).Enabled = False : Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False : Command_PORT21(5).Enabled = False : Command_PORT21(6).Enabled = False : Command_PORT21(7).Enabled = False

            Case "5E"
                Command_PORT21(0).Enabled = True : Command_PORT21(1).Enabled = True : Command_PORT21(2).Enabled = True : Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True : Command_PORT21(5).Enabled = True : Command_PORT21(6).Enabled = True : Command_PORT21(7).Enabled = True

            ' 5F is 0101 1111, the top of this method's range. 60 goes to PortA_21_60_6F and
            ' matches nothing here.
            Case "5F"
                Command_PORT21(0).Enabled = False : Command_PORT21(1).Enabled = False : Command_PORT21(2).Enabled = False : Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False : Command_PORT21(5).Enabled = False : Command_PORT21(6).Enabled = False : Command_PORT21(7).Enabled = False
        End Select
    End Sub

    ''' <summary>
    ''' Same rule for 60 through 6F. For example, 6A = 0110 1010 enables the buttons and 6F = 0110
    ''' 1111 disables them. Values below 40 or above 6F match no Case in any of these three methods,
    ''' so these methods leave the buttons untouched for them.
    ''' </summary>
    Sub PortA_21_60_6F() 'Port Area 21 - Ser 1/Ser B/Par B Control Display
        '^See Ser 1 in 20's
        Select Case Port20
            ' 60 is 0110 0000. Bits 5 and 6 mark this range. The low bit is clear, so it enables,
            ' just as 40 and 50 do.
            Case "60"
                Command_PORT21(0).Enabled = True : Command_PORT21(1).Enabled = True : Command_PORT21(2).Enabled = True : Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True : Command_PORT21(5).Enabled = True : Command_PORT21(6).Enabled = True : Command_PORT21(7).Enabled = True

            ' 61 is 0110 0001, odd, so it disables.
            Case "61"
                Command_PORT21(0).Enabled = False : Command_PORT21(1).Enabled = False : Command_PORT21(2).Enabled = False : Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False : Command_PORT21(5).Enabled = False : Command_PORT21(6).Enabled = False : Command_PORT21(7).Enabled = False

            Case "62"
                Command_PORT21(0).Enabled = True : Command_PORT21(1).Enabled = True : Command_PORT21(2).Enabled = True : Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True : Command_PORT21(5).Enabled = True : Command_PORT21(6).Enabled = True : Command_PORT21(7).Enabled = True

            ' 63 is 0110 0011, odd, so it disables.
            Case "63"
                Command_PORT21(0).Enabled = False : Command_PORT21(1).Enabled = False : Command_PORT21(2).Enabled = False : Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False : Command_PORT21(5).Enabled = False : Command_PORT21(6).Enabled = False : Command_PORT21(7).Enabled = False

            ' 64 is 0110 0100, even, so it enables.
            Case "64"
                Command_PORT21(0).Enabled = True : Command_PORT21(1).Enabled = True : Command_PORT21(2).Enabled = True : Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True : Command_PORT21(5).Enabled = True : Command_PORT21(6).Enabled = True : Command_PORT21(7).Enabled = True

            Case "65"
                Command_PORT21(0).Enabled = False : Command_PORT21(1).Enabled = False : Command_PORT21(2).Enabled = False : Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False : Command_PORT21(5).Enabled = False : Command_PORT21(6).Enabled = False : Command_PORT21(7).Enabled = False

            ' 66 is 0110 0110, even, so it enables.
            Case "66"
                Command_PORT21(0).Enabled = True : Command_PORT21(1).Enabled = True : Command_PORT21(2).Enabled = True : Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True : Command_PORT21(5).Enabled = True : Command_PORT21(6).Enabled = True : Command_PORT21(7).Enabled = True

            Case "67"
                Command_PORT21(0).Enabled = False : Command_PORT21(1).Enabled = False : Command_PORT21(2).Enabled = False : Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False : Command_PORT21(5).Enabled = False : Command_PORT21(6).Enabled = False : Command_PORT21(7).Enabled = False

            ' 68 is 0110 1000, even, so it enables.
            Case "68"
                Command_PORT21(0).Enabled = True : Command_PORT21(1).Enabled = True : Command_PORT21(2).Enabled = True : Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True : Command_PORT21(5).Enabled = True : Command_PORT21(6).Enabled = True : Command_PORT21(7).Enabled = True

            ' 69 is 0110 1001, odd, so it disables.
            Case "69"
                Command_PORT21(0).Enabled = False : Command_PORT21(1).Enabled = False : Command_PORT21(2).Enabled = False : Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False : Command_PORT21(5).Enabled = False : Command_PORT21(6).Enabled = False : Command_PORT21(7).Enabled = False

            Case "6A"
                Command_PORT21(0).Enabled = True : Command_PORT21(1).Enabled = True : Command_PORT21(2).Enabled = True : Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True : Command_PORT21(5).Enabled = True : Command_PORT21(6).Enabled = True : Command_PORT21(7).Enabled = True

            Case "6B"
                Command_PORT21(0).Enabled = False : Command_PORT21(1).Enabled = False : Command_PORT21(2).Enabled = False : Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False : Command_PORT21(5).Enabled = False : Command_PORT21(6).Enabled = False : Command_PORT21(7).Enabled = False

            ' 6C is 0110 1100, even, so it enables.
            Case "6C"
                Command_PORT21(0).Enabled = True : Command_PORT21(1).Enabled = True : Command_PORT21(2).Enabled = True : Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True : Command_PORT21(5).Enabled = True : Command_PORT21(6).Enabled = True : Command_PORT21(7).Enabled = True

            ' 6D is 0110 1101, odd, so it disables.
            Case "6D"
                Command_PORT21(0).Enabled = False : Command_PORT21(1).Enabled = False : Command_PORT21(2).Enabled = False : Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False : Command_PORT21(5).Enabled = False : Command_PORT21(6).Enabled = False : Command_PORT21(7).Enabled = False

            ' 6E is 0110 1110, the largest even value handled across the three methods.
            Case "6E"
                Command_PORT21(0).Enabled = True : Command_PORT21(1).Enabled = True : Command_PORT21(2).Enabled = True : Command_PORT21(3).Enabled = True
                Command_PORT21(4).Enabled = True : Command_PORT21(5).Enabled = True : Command_PORT21(6).Enabled = True : Command_PORT21(7).Enabled = True

            ' 6F is 0110 1111, the highest value any of the three methods matches. Its Case sets
            ' the same False state that 41 and 51 do.
            Case "6F"
                Command_PORT21(0).Enabled = False : Command_PORT21(1).Enabled = False : Command_PORT21(2).Enabled = False : Command_PORT21(3).Enabled = False
                Command_PORT21(4).Enabled = False : Command_PORT21(5).Enabled = False : Command_PORT21(6).Enabled = False : Command_PORT21(7).Enabled = False

        End Select
    End Sub
#End Region

End Class
