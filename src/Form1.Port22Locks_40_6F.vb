' Sets one enabled state for all eight buttons in the Command_PORT22 array from a two-digit hex
' control word held as text in Port20. Each of the three methods covers one block of sixteen
' values: 40h–4Fh, 50h–5Fh or 60h–6Fh. For any word, at most one method changes anything, so
' calling all three in any order gives the same result as calling the matching one alone. Only bit
' 1 of the word decides the result: clear enables every button and set disables every button.
' Nothing is read back from the buttons and nothing is returned, so Port20 must hold the word
' before a call.
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Handles control words 40h through 4Fh. Buttons are disabled exactly when bit 1 of the word
	''' is set, so the cases come in pairs: two enabling, then two disabling, repeating every four
	''' values.
	''' </summary>
	Public Sub PortB_22_40_4F()
		' Only exact matches of the sixteen listed strings act. With no Case Else, any other
		' value, including Nothing or a word outside 40h–4Fh, leaves every button as it was.
		Select Case Port20
			' 40h = 0100 0000 and 41h = 0100 0001 both have bit 1 clear, so all eight buttons are
			' enabled. Bit 0 makes no difference here.
			Case "40"
				' Every case writes all eight elements, indices 0 through 7, so the result never
				' depends on the buttons' earlier state. Command_PORT22 must hold an element at
				' each of these indices.
				Command_PORT22(0).Enabled = True
				Command_PORT22(1).Enabled = True
				Command_PORT22(2).Enabled = True
				Command_PORT22(3).Enabled = True
				Command_PORT22(4).Enabled = True
				Command_PORT22(5).Enabled = True
				Command_PORT22(6).Enabled = True
				Command_PORT22(7).Enabled = True
			' Tracing 41h: 41h And 02h = 0, so the enabling branch applies. The same test gives 0
			' for 40h, 44h, 45h, 48h, 49h, 4Ch and 4Dh.
			Case "41"
				Command_PORT22(0).Enabled = True
				Command_PORT22(1).Enabled = True
				Command_PORT22(2).Enabled = True
				Command_PORT22(3).Enabled = True
				Command_PORT22(4).Enabled = True
				Command_PORT22(5).Enabled = True
				Command_PORT22(6).Enabled = True
				Command_PORT22(7).Enabled = True
			' 42h = 0100 0010 has bit 1 set, so all eight buttons are disabled, the same as for
			' 43h.
			Case "42"
				' The writes go in index order, 0 to 7. If an index is missing from
				' Command_PORT22, the failing write leaves the lower indices already updated and
				' the higher ones untouched.
				Command_PORT22(0).Enabled = False
				Command_PORT22(1).Enabled = False
				Command_PORT22(2).Enabled = False
				Command_PORT22(3).Enabled = False
				Command_PORT22(4).Enabled = False
				Command_PORT22(5).Enabled = False
				Command_PORT22(6).Enabled = False
				Command_PORT22(7).Enabled = False
			' 43h And 02h = 02h, so this case disables the buttons, like 42h. The other disabling
			' words in this block are 46h, 47h, 4Ah, 4Bh, 4Eh and 4Fh.
			Case "43"
				Command_PORT22(0).Enabled = False
				Command_PORT22(1).Enabled = False
				Command_PORT22(2).Enabled = False
				Command_PORT22(3).Enabled = False
				Command_PORT22(4).Enabled = False
				Command_PORT22(5).Enabled = False
				Command_PORT22(6).Enabled = False
				Command_PORT22(7).Enabled = False
			' 44h = 0100 0100 sets bit 2 but not bit 1, so the pattern starts again with two
			' enabling cases. Bit 2 has no effect on the outcome.
			Case "44"
				Command_PORT22(0).Enabled = True
				Command_PORT22(1).Enabled = True
				Command_PORT22(2).Enabled = True
				Command_PORT22(3).Enabled = True
				Command_PORT22(4).Enabled = True
				Command_PORT22(5).Enabled = True
				Command_PORT22(6).Enabled = True
				Command_PORT22(7).Enabled = True
			' 45h = 0100 0101 sets bits 0 and 2. Neither one matters, so the buttons are enabled.
			Case "45"
				Command_PORT22(0).Enabled = True
				Command_PORT22(1).Enabled = True
				Command_PORT22(2).Enabled = True
				Command_PORT22(3).Enabled = True
				Command_PORT22(4).Enabled = True
				Command_PORT22(5).Enabled = True
				Command_PORT22(6).Enabled = True
				Command_PORT22(7).Enabled = True
			' 46h = 0100 0110 sets bit 1 again, which starts the second disabling pair of this
			' block.
			Case "46"
				Command_PORT22(0).Enabled = False
				Command_PORT22(1).Enabled = False
				Command_PORT22(2).Enabled = False
				Command_PORT22(3).Enabled = False
				Command_PORT22(4).Enabled = False
				Command_PORT22(5).Enabled = False
				Command_PORT22(6).Enabled = False
				Command_PORT22(7).Enabled = False
			' 47h sets both bits 0 and 1 and disables the buttons. So does every word in these
			' blocks whose low hex digit is 3, 7, B or F.
			Case "47"
				Command_PORT22(0).Enabled = False
				Command_PORT22(1).Enabled = False
				Command_PORT22(2).Enabled = False
				Command_PORT22(3).Enabled = False
				Command_PORT22(4).Enabled = False
				Command_PORT22(5).Enabled = False
				Command_PORT22(6).Enabled = False
				Command_PORT22(7).Enabled = False
			' 48h = 0100 1000 sets only bit 3 in its low digit. Bit 1 is clear, so the buttons are
			' enabled.
			Case "48"
				Command_PORT22(0).Enabled = True
				Command_PORT22(1).Enabled = True
				Command_PORT22(2).Enabled = True
				Command_PORT22(3).Enabled = True
				Command_PORT22(4).Enabled = True
				Command_PORT22(5).Enabled = True
				Command_PORT22(6).Enabled = True
				Command_PORT22(7).Enabled = True
			' 49h adds bit 0 to 48h and gives the same enabled result.
			Case "49"
				Command_PORT22(0).Enabled = True
				Command_PORT22(1).Enabled = True
				Command_PORT22(2).Enabled = True
				Command_PORT22(3).Enabled = True
				Command_PORT22(4).Enabled = True
				Command_PORT22(5).Enabled = True
				Command_PORT22(6).Enabled = True
				Command_PORT22(7).Enabled = True
			' 4Ah = 0100 1010 has bit 1 set, so the buttons are disabled even though bit 3 is also
			' set.
			Case "4A"
				Command_PORT22(0).Enabled = False
				Command_PORT22(1).Enabled = False
				Command_PORT22(2).Enabled = False
				Command_PORT22(3).Enabled = False
				Command_PORT22(4).Enabled = False
				Command_PORT22(5).Enabled = False
				Command_PORT22(6).Enabled = False
				Command_PORT22(7).Enabled = False
			' 4Bh = 0100 1011 sets bits 0, 1 and 3. Only bit 1 counts, so the buttons are
			' disabled.
			Case "4B"
				Command_PORT22(0).Enabled = False
				Command_PORT22(1).Enabled = False
				Command_PORT22(2).Enabled = False
				Command_PORT22(3).Enabled = False
				Command_PORT22(4).Enabled = False
				Command_PORT22(5).Enabled = False
				Command_PORT22(6).Enabled = False
				Command_PORT22(7).Enabled = False
			' 4Ch = 0100 1100 clears bit 1 again, which starts the last enabling pair of this
			' block.
			Case "4C"
				Command_PORT22(0).Enabled = True
				Command_PORT22(1).Enabled = True
				Command_PORT22(2).Enabled = True
				Command_PORT22(3).Enabled = True
				Command_PORT22(4).Enabled = True
				Command_PORT22(5).Enabled = True
				Command_PORT22(6).Enabled = True
				Command_PORT22(7).Enabled = True
			' 4Dh = 0100 1101 has bit 1 clear, so the buttons are enabled whatever bits 0, 2 and 3
			' hold.
			Case "4D"
				Command_PORT22(0).Enabled = True
				Command_PORT22(1).Enabled = True
				Command_PORT22(2).Enabled = True
				Command_PORT22(3).Enabled = True
				Command_PORT22(4).Enabled = True
				Command_PORT22(5).Enabled = True
				Command_PORT22(6).Enabled = True
				Command_PORT22(7).Enabled = True
			' 4Eh = 0100 1110 sets bits 1, 2 and 3, so the buttons are disabled.
			Case "4E"
				Command_PORT22(0).Enabled = False
				Command_PORT22(1).Enabled = False
				Command_PORT22(2).Enabled = False
				Command_PORT22(3).Enabled = False
				Command_PORT22(4).Enabled = False
				Command_PORT22(5).Enabled = False
				Command_PORT22(6).Enabled = False
				Command_PORT22(7).Enabled = False
			' 4Fh is the last word this method acts on. The word 50h matches no case here, so it
			' has to reach PortB_22_50_5F.
			Case "4F"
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
	''' Applies the same rule as PortB_22_40_4F to control words 50h through 5Fh. A word from
	''' another range changes nothing here, so the caller has to pick the method by the first hex
	''' digit.
	''' </summary>
	Public Sub PortB_22_50_5F()
		' Any string not listed below leaves the buttons unchanged, as in PortB_22_40_4F.
		Select Case Port20
			' 50h = 0101 0000 differs from the 40h block only in bit 4, which the rule ignores. So
			' each low hex digit gives the same outcome here as in PortB_22_40_4F.
			Case "50"
				Command_PORT22(0).Enabled = True
				Command_PORT22(1).Enabled = True
				Command_PORT22(2).Enabled = True
				Command_PORT22(3).Enabled = True
				Command_PORT22(4).Enabled = True
				Command_PORT22(5).Enabled = True
				Command_PORT22(6).Enabled = True
				Command_PORT22(7).Enabled = True
			' 51h And 02h = 0, so the buttons are enabled, as for 41h.
			Case "51"
				Command_PORT22(0).Enabled = True
				Command_PORT22(1).Enabled = True
				Command_PORT22(2).Enabled = True
				Command_PORT22(3).Enabled = True
				Command_PORT22(4).Enabled = True
				Command_PORT22(5).Enabled = True
				Command_PORT22(6).Enabled = True
				Command_PORT22(7).Enabled = True
			' 52h = 0101 0010 has bit 1 set and starts the first disabling pair of this block.
			Case "52"
				Command_PORT22(0).Enabled = False
				Command_PORT22(1).Enabled = False
				Command_PORT22(2).Enabled = False
				Command_PORT22(3).Enabled = False
				Command_PORT22(4).Enabled = False
				Command_PORT22(5).Enabled = False
				Command_PORT22(6).Enabled = False
				Command_PORT22(7).Enabled = False
			' 53h disables all eight buttons, just as 43h does.
			Case "53"
				Command_PORT22(0).Enabled = False
				Command_PORT22(1).Enabled = False
				Command_PORT22(2).Enabled = False
				Command_PORT22(3).Enabled = False
				Command_PORT22(4).Enabled = False
				Command_PORT22(5).Enabled = False
				Command_PORT22(6).Enabled = False
				Command_PORT22(7).Enabled = False
			' 54h has low digit 4 = 0100, which leaves bit 1 clear, so the buttons are enabled.
			Case "54"
				Command_PORT22(0).Enabled = True
				Command_PORT22(1).Enabled = True
				Command_PORT22(2).Enabled = True
				Command_PORT22(3).Enabled = True
				Command_PORT22(4).Enabled = True
				Command_PORT22(5).Enabled = True
				Command_PORT22(6).Enabled = True
				Command_PORT22(7).Enabled = True
			Case "55"
				Command_PORT22(0).Enabled = True
				Command_PORT22(1).Enabled = True
				Command_PORT22(2).Enabled = True
				Command_PORT22(3).Enabled = True
				Command_PORT22(4).Enabled = True
				Command_PORT22(5).Enabled = True
				Command_PORT22(6).Enabled = True
				Command_PORT22(7).Enabled = True
			' 56h = 0101 0110 has bit 1 set, so the buttons are disabled.
			Case "56"
				Command_PORT22(0).Enabled = False
				Command_PORT22(1).Enabled = False
				Command_PORT22(2).Enabled = False
				Command_PORT22(3).Enabled = False
				Command_PORT22(4).Enabled = False
				Command_PORT22(5).Enabled = False
				Command_PORT22(6).Enabled = False
				Command_PORT22(7).Enabled = False
			' 57h sets bits 0, 1 and 2. Bit 1 decides, so the buttons are disabled.
			Case "57"
				Command_PORT22(0).Enabled = False
				Command_PORT22(1).Enabled = False
				Command_PORT22(2).Enabled = False
				Command_PORT22(3).Enabled = False
				Command_PORT22(4).Enabled = False
				Command_PORT22(5).Enabled = False
				Command_PORT22(6).Enabled = False
				Command_PORT22(7).Enabled = False
			' 58h = 0101 1000 has only bit 3 set in its low digit. Bit 1 is clear, so the buttons
			' are enabled.
			Case "58"
				Command_PORT22(0).Enabled = True
				Command_PORT22(1).Enabled = True
				Command_PORT22(2).Enabled = True
				Command_PORT22(3).Enabled = True
				Command_PORT22(4).Enabled = True
				Command_PORT22(5).Enabled = True
				Command_PORT22(6).Enabled = True
				Command_PORT22(7).Enabled = True
			Case "59"
				Command_PORT22(0).Enabled = True
				Command_PORT22(1).Enabled = True
				Command_PORT22(2).Enabled = True
				Command_PORT22(3).Enabled = True
				Command_PORT22(4).Enabled = True
				Command_PORT22(5).Enabled = True
				Command_PORT22(6).Enabled = True
				Command_PORT22(7).Enabled = True
			' 5Ah matches 4Ah: its low digit A = 1010 has bit 1 set, so the buttons are disabled.
			Case "5A"
				Command_PORT22(0).Enabled = False
				Command_PORT22(1).Enabled = False
				Command_PORT22(2).Enabled = False
				Command_PORT22(3).Enabled = False
				Command_PORT22(4).Enabled = False
				Command_PORT22(5).Enabled = False
				Command_PORT22(6).Enabled = False
				Command_PORT22(7).Enabled = False
			Case "5B"
				Command_PORT22(0).Enabled = False
				Command_PORT22(1).Enabled = False
				Command_PORT22(2).Enabled = False
				Command_PORT22(3).Enabled = False
				Command_PORT22(4).Enabled = False
				Command_PORT22(5).Enabled = False
				Command_PORT22(6).Enabled = False
				Command_PORT22(7).Enabled = False
			' 5Ch has low digit C = 1100, which clears bit 1, so the buttons are enabled.
			Case "5C"
				Command_PORT22(0).Enabled = True
				Command_PORT22(1).Enabled = True
				Command_PORT22(2).Enabled = True
				Command_PORT22(3).Enabled = True
				Command_PORT22(4).Enabled = True
				Command_PORT22(5).Enabled = True
				Command_PORT22(6).Enabled = True
				Command_PORT22(7).Enabled = True
			Case "5D"
				Command_PORT22(0).Enabled = True
				Command_PORT22(1).Enabled = True
				Command_PORT22(2).Enabled = True
				Command_PORT22(3).Enabled = True
				Command_PORT22(4).Enabled = True
				Command_PORT22(5).Enabled = True
				Command_PORT22(6).Enabled = True
				Command_PORT22(7).Enabled = True
			' 5Eh has low digit E = 1110, which sets bit 1, so the buttons are disabled.
			Case "5E"
				Command_PORT22(0).Enabled = False
				Command_PORT22(1).Enabled = False
				Command_PORT22(2).Enabled = False
				Command_PORT22(3).Enabled = False
				Command_PORT22(4).Enabled = False
				Command_PORT22(5).Enabled = False
				Command_PORT22(6).Enabled = False
				Command_PORT22(7).Enabled = False
			' 5Fh ends this method's range. Each method writes only on its own sixteen strings, so
			' the caller decides which method sees the word.
			Case "5F"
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
	''' Applies the same rule to 60h through 6Fh. Words of 70h and above are handled by none of
	''' these three methods and leave the buttons as they were.
	''' </summary>
	Public Sub PortB_22_60_6F()
		' As in the other two methods, a match needs the exact two-character text. A value such as
		' "060" or " 60" falls through every case and changes nothing.
		Select Case Port20
			' 60h = 0110 0000 has bits 5 and 6 set in its high digit, which are ignored. Bit 1 is
			' clear, so the buttons are enabled.
			Case "60"
				Command_PORT22(0).Enabled = True
				Command_PORT22(1).Enabled = True
				Command_PORT22(2).Enabled = True
				Command_PORT22(3).Enabled = True
				Command_PORT22(4).Enabled = True
				Command_PORT22(5).Enabled = True
				Command_PORT22(6).Enabled = True
				Command_PORT22(7).Enabled = True
			Case "61"
				Command_PORT22(0).Enabled = True
				Command_PORT22(1).Enabled = True
				Command_PORT22(2).Enabled = True
				Command_PORT22(3).Enabled = True
				Command_PORT22(4).Enabled = True
				Command_PORT22(5).Enabled = True
				Command_PORT22(6).Enabled = True
				Command_PORT22(7).Enabled = True
			' 62h And 02h = 02h, so the buttons are disabled.
			Case "62"
				Command_PORT22(0).Enabled = False
				Command_PORT22(1).Enabled = False
				Command_PORT22(2).Enabled = False
				Command_PORT22(3).Enabled = False
				Command_PORT22(4).Enabled = False
				Command_PORT22(5).Enabled = False
				Command_PORT22(6).Enabled = False
				Command_PORT22(7).Enabled = False
			Case "63"
				Command_PORT22(0).Enabled = False
				Command_PORT22(1).Enabled = False
				Command_PORT22(2).Enabled = False
				Command_PORT22(3).Enabled = False
				Command_PORT22(4).Enabled = False
				Command_PORT22(5).Enabled = False
				Command_PORT22(6).Enabled = False
				Command_PORT22(7).Enabled = False
			' 64h has low digit 4, which keeps bit 1 clear, so the buttons are enabled, as for 44h
			' and 54h.
			Case "64"
				Command_PORT22(0).Enabled = True
				Command_PORT22(1).Enabled = True
				Command_PORT22(2).Enabled = True
				Command_PORT22(3).Enabled = True
				Command_PORT22(4).Enabled = True
				Command_PORT22(5).Enabled = True
				Command_PORT22(6).Enabled = True
				Command_PORT22(7).Enabled = True
			Case "65"
				Command_PORT22(0).Enabled = True
				Command_PORT22(1).Enabled = True
				Command_PORT22(2).Enabled = True
				Command_PORT22(3).Enabled = True
				Command_PORT22(4).Enabled = True
				Command_PORT22(5).Enabled = True
				Command_PORT22(6).Enabled = True
				Command_PORT22(7).Enabled = True
			' 66h has low digit 6 = 0110, which sets bit 1, so the buttons are disabled.
			Case "66"
				Command_PORT22(0).Enabled = False
				Command_PORT22(1).Enabled = False
				Command_PORT22(2).Enabled = False
				Command_PORT22(3).Enabled = False
				Command_PORT22(4).Enabled = False
				Command_PORT22(5).Enabled = False
				Command_PORT22(6).Enabled = False
				Command_PORT22(7).Enabled = False
			Case "67"
				Command_PORT22(0).Enabled = False
				Command_PORT22(1).Enabled = False
				Command_PORT22(2).Enabled = False
				Command_PORT22(3).Enabled = False
				Command_PORT22(4).Enabled = False
				Command_PORT22(5).Enabled = False
				Command_PORT22(6).Enabled = False
				Command_PORT22(7).Enabled = False
			' 68h enables the buttons. So does every word in these blocks whose low digit is 0, 1,
			' 4, 5, 8, 9, C or D.
			Case "68"
				Command_PORT22(0).Enabled = True
				Command_PORT22(1).Enabled = True
				Command_PORT22(2).Enabled = True
				Command_PORT22(3).Enabled = True
				Command_PORT22(4).Enabled = True
				Command_PORT22(5).Enabled = True
				Command_PORT22(6).Enabled = True
				Command_PORT22(7).Enabled = True
			Case "69"
				Command_PORT22(0).Enabled = True
				Command_PORT22(1).Enabled = True
				Command_PORT22(2).Enabled = True
				Command_PORT22(3).Enabled = True
				Command_PORT22(4).Enabled = True
				Command_PORT22(5).Enabled = True
				Command_PORT22(6).Enabled = True
				Command_PORT22(7).Enabled = True
			' 6Ah disables the buttons. So does every word in these blocks whose low digit is 2,
			' 3, 6, 7, A, B, E or F.
			Case "6A"
				Command_PORT22(0).Enabled = False
				Command_PORT22(1).Enabled = False
				Command_PORT22(2).Enabled = False
				Command_PORT22(3).Enabled = False
				Command_PORT22(4).Enabled = False
				Command_PORT22(5).Enabled = False
				Command_PORT22(6).Enabled = False
				Command_PORT22(7).Enabled = False
			Case "6B"
				Command_PORT22(0).Enabled = False
				Command_PORT22(1).Enabled = False
				Command_PORT22(2).Enabled = False
				Command_PORT22(3).Enabled = False
				Command_PORT22(4).Enabled = False
				Command_PORT22(5).Enabled = False
				Command_PORT22(6).Enabled = False
				Command_PORT22(7).Enabled = False
			' 6Ch = 0110 1100 has bit 1 clear, so the buttons are enabled.
			Case "6C"
				Command_PORT22(0).Enabled = True
				Command_PORT22(1).Enabled = True
				Command_PORT22(2).Enabled = True
				Command_PORT22(3).Enabled = True
				Command_PORT22(4).Enabled = True
				Command_PORT22(5).Enabled = True
				Command_PORT22(6).Enabled = True
				Command_PORT22(7).Enabled = True
			Case "6D"
				Command_PORT22(0).Enabled = True
				Command_PORT22(1).Enabled = True
				Command_PORT22(2).Enabled = True
				Command_PORT22(3).Enabled = True
				Command_PORT22(4).Enabled = True
				Command_PORT22(5).Enabled = True
				Command_PORT22(6).Enabled = True
				Command_PORT22(7).Enabled = True
			' 6Eh = 0110 1110 has bit 1 set, so the buttons are disabled.
			Case "6E"
				Command_PORT22(0).Enabled = False
				Command_PORT22(1).Enabled = False
				Command_PORT22(2).Enabled = False
				Command_PORT22(3).Enabled = False
				Command_PORT22(4).Enabled = False
				Command_PORT22(5).Enabled = False
				Command_PORT22(6).Enabled = False
				Command_PORT22(7).Enabled = False
			' 6Fh = 0110 1111 is the top of the range handled here. Bit 1 is set, so the buttons
			' end up disabled.
			Case "6F"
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
