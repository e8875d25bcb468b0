' Enables or disables all eight buttons of the Command_PORT21 control array together, based on the
' text held in the shared form field Port20, which is set elsewhere on the form. Each of the three
' methods covers one block of sixteen two-character labels that run as hexadecimal digits: 10 to
' 1F, 20 to 2F and 30 to 3F. The blocks do not overlap, so calling one, or all three in turn,
' gives the same final state for a given Port20. Within every block only the last character
' decides the outcome: 0, 2, 4, 6, 8, A, C or E enables all eight buttons, and 1, 3, 5, 7, 9, B, D
' or F disables them. A Port20 value outside a method's block matches no case and leaves the
' buttons exactly as they were.
Option Strict Off
Option Explicit On

Partial Friend Class Form1
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Handles only Port20 values from 10 to 1F; any other value falls through the Select with no
	''' effect, so the caller must pick this method, or call all three, for the buttons to follow
	''' Port20.
	''' </summary>
	Public Sub PortA_21_10_1F()

		' The cases compare whole strings, so Port20 must hold exactly two characters in the form
		' written here, with letters in upper case as in the labels below, for any branch to run.
		Select Case Port20
			' Label 10 ends in the even digit 0, so this branch enables the buttons; every even
			' label in the block does the same.
			Case "10"
				' Indexes 0 to 7 are each set, so the control array needs at least eight elements;
				' setting them all the same way means no button keeps a state from an earlier
				' call.
				Command_PORT21(0).Enabled = True
				Command_PORT21(1).Enabled = True
				Command_PORT21(2).Enabled = True
				Command_PORT21(3).Enabled = True
				Command_PORT21(4).Enabled = True
				Command_PORT21(5).Enabled = True
				Command_PORT21(6).Enabled = True
				Command_PORT21(7).Enabled = True
			' Label 11 ends in the odd digit 1, so all eight buttons are disabled; enabled and
			' disabled branches alternate from here to the end of the block.
			Case "11"
				Command_PORT21(0).Enabled = False
				Command_PORT21(1).Enabled = False
				Command_PORT21(2).Enabled = False
				Command_PORT21(3).Enabled = False
				Command_PORT21(4).Enabled = False
				Command_PORT21(5).Enabled = False
				Command_PORT21(6).Enabled = False
				Command_PORT21(7).Enabled = False
			' Label 12 repeats the enabled pattern of 10; as hexadecimal, 12 is 18, an even
			' number, so the low bit is clear.
			Case "12"
				Command_PORT21(0).Enabled = True
				Command_PORT21(1).Enabled = True
				Command_PORT21(2).Enabled = True
				Command_PORT21(3).Enabled = True
				Command_PORT21(4).Enabled = True
				Command_PORT21(5).Enabled = True
				Command_PORT21(6).Enabled = True
				Command_PORT21(7).Enabled = True
			' Label 13 is 19 in decimal, odd, so the buttons are disabled like 11.
			Case "13"
				Command_PORT21(0).Enabled = False
				Command_PORT21(1).Enabled = False
				Command_PORT21(2).Enabled = False
				Command_PORT21(3).Enabled = False
				Command_PORT21(4).Enabled = False
				Command_PORT21(5).Enabled = False
				Command_PORT21(6).Enabled = False
				Command_PORT21(7).Enabled = False
			Case "14"
				Command_PORT21(0).Enabled = True
				Command_PORT21(1).Enabled = True
				Command_PORT21(2).Enabled = True
				Command_PORT21(3).Enabled = True
				Command_PORT21(4).Enabled = True
				Command_PORT21(5).Enabled = True
				Command_PORT21(6).Enabled = True
				Command_PORT21(7).Enabled = True
			' Label 15 ends in 5, an odd digit, so this branch disables the eight buttons.
			Case "15"
				Command_PORT21(0).Enabled = False
				Command_PORT21(1).Enabled = False
				Command_PORT21(2).Enabled = False
				Command_PORT21(3).Enabled = False
				Command_PORT21(4).Enabled = False
				Command_PORT21(5).Enabled = False
				Command_PORT21(6).Enabled = False
				Command_PORT21(7).Enabled = False
			Case "16"
				Command_PORT21(0).Enabled = True
				Command_PORT21(1).Enabled = True
				Command_PORT21(2).Enabled = True
				Command_PORT21(3).Enabled = True
				Command_PORT21(4).Enabled = True
				Command_PORT21(5).Enabled = True
				Command_PORT21(6).Enabled = True
				Command_PORT21(7).Enabled = True
			Case "17"
				Command_PORT21(0).Enabled = False
				Command_PORT21(1).Enabled = False
				Command_PORT21(2).Enabled = False
				Command_PORT21(3).Enabled = False
				Command_PORT21(4).Enabled = False
				Command_PORT21(5).Enabled = False
				Command_PORT21(6).Enabled = False
				Command_PORT21(7).Enabled = False
			' Label 18 ends in 8, which is even, so the buttons are enabled.
			Case "18"
				Command_PORT21(0).Enabled = True
				Command_PORT21(1).Enabled = True
				Command_PORT21(2).Enabled = True
				Command_PORT21(3).Enabled = True
				Command_PORT21(4).Enabled = True
				Command_PORT21(5).Enabled = True
				Command_PORT21(6).Enabled = True
				Command_PORT21(7).Enabled = True
			Case "19"
				Command_PORT21(0).Enabled = False
				Command_PORT21(1).Enabled = False
				Command_PORT21(2).Enabled = False
				Command_PORT21(3).Enabled = False
				Command_PORT21(4).Enabled = False
				Command_PORT21(5).Enabled = False
				Command_PORT21(6).Enabled = False
				Command_PORT21(7).Enabled = False
			' Letter labels follow the same rule: 1A is 26 in decimal, even, so the buttons are
			' enabled.
			Case "1A"
				Command_PORT21(0).Enabled = True
				Command_PORT21(1).Enabled = True
				Command_PORT21(2).Enabled = True
				Command_PORT21(3).Enabled = True
				Command_PORT21(4).Enabled = True
				Command_PORT21(5).Enabled = True
				Command_PORT21(6).Enabled = True
				Command_PORT21(7).Enabled = True
			' 1B is 27 in decimal, odd, so the buttons are disabled.
			Case "1B"
				Command_PORT21(0).Enabled = False
				Command_PORT21(1).Enabled = False
				Command_PORT21(2).Enabled = False
				Command_PORT21(3).Enabled = False
				Command_PORT21(4).Enabled = False
				Command_PORT21(5).Enabled = False
				Command_PORT21(6).Enabled = False
				Command_PORT21(7).Enabled = False
			Case "1C"
				Command_PORT21(0).Enabled = True
				Command_PORT21(1).Enabled = True
				Command_PORT21(2).Enabled = True
				Command_PORT21(3).Enabled = True
				Command_PORT21(4).Enabled = True
				Command_PORT21(5).Enabled = True
				Command_PORT21(6).Enabled = True
				Command_PORT21(7).Enabled = True
			Case "1D"
				Command_PORT21(0).Enabled = False
				Command_PORT21(1).Enabled = False
				Command_PORT21(2).Enabled = False
				Command_PORT21(3).Enabled = False
				Command_PORT21(4).Enabled = False
				Command_PORT21(5).Enabled = False
				Command_PORT21(6).Enabled = False
				Command_PORT21(7).Enabled = False
			' 1E is 30 in decimal, even, so all eight are enabled.
			Case "1E"
				Command_PORT21(0).Enabled = True
				Command_PORT21(1).Enabled = True
				Command_PORT21(2).Enabled = True
				Command_PORT21(3).Enabled = True
				Command_PORT21(4).Enabled = True
				Command_PORT21(5).Enabled = True
				Command_PORT21(6).Enabled = True
				Command_PORT21(7).Enabled = True
			' 1F is the last label in this block; with no Case Else, a value such as 20 leaves
			' this method without touching the buttons and is left to PortA_21_20_2F.
			Case "1F"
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
	''' Same even-enables, odd-disables rule as PortA_21_10_1F, but for labels 20 to 2F; only the
	''' leading character differs from the first block.
	''' </summary>
	Public Sub PortA_21_20_2F()
		' A Port20 from the 10 or 30 block matches none of these cases, so calling this method
		' then does nothing.
		Select Case Port20
			' Label 20 ends in 0, so the buttons are enabled, matching the 10 case in the first
			' method.
			Case "20"
				Command_PORT21(0).Enabled = True
				Command_PORT21(1).Enabled = True
				Command_PORT21(2).Enabled = True
				Command_PORT21(3).Enabled = True
				Command_PORT21(4).Enabled = True
				Command_PORT21(5).Enabled = True
				Command_PORT21(6).Enabled = True
				Command_PORT21(7).Enabled = True
			' 21 ends in the odd digit 1, so all eight buttons are disabled.
			Case "21"
				Command_PORT21(0).Enabled = False
				Command_PORT21(1).Enabled = False
				Command_PORT21(2).Enabled = False
				Command_PORT21(3).Enabled = False
				Command_PORT21(4).Enabled = False
				Command_PORT21(5).Enabled = False
				Command_PORT21(6).Enabled = False
				Command_PORT21(7).Enabled = False
			Case "22"
				Command_PORT21(0).Enabled = True
				Command_PORT21(1).Enabled = True
				Command_PORT21(2).Enabled = True
				Command_PORT21(3).Enabled = True
				Command_PORT21(4).Enabled = True
				Command_PORT21(5).Enabled = True
				Command_PORT21(6).Enabled = True
				Command_PORT21(7).Enabled = True
			Case "23"
				Command_PORT21(0).Enabled = False
				Command_PORT21(1).Enabled = False
				Command_PORT21(2).Enabled = False
				Command_PORT21(3).Enabled = False
				Command_PORT21(4).Enabled = False
				Command_PORT21(5).Enabled = False
				Command_PORT21(6).Enabled = False
				Command_PORT21(7).Enabled = False
			' 24 ends in 4, even, so this branch enables the eight buttons.
			Case "24"
				Command_PORT21(0).Enabled = True
				Command_PORT21(1).Enabled = True
				Command_PORT21(2).Enabled = True
				Command_PORT21(3).Enabled = True
				Command_PORT21(4).Enabled = True
				Command_PORT21(5).Enabled = True
				Command_PORT21(6).Enabled = True
				Command_PORT21(7).Enabled = True
			Case "25"
				Command_PORT21(0).Enabled = False
				Command_PORT21(1).Enabled = False
				Command_PORT21(2).Enabled = False
				Command_PORT21(3).Enabled = False
				Command_PORT21(4).Enabled = False
				Command_PORT21(5).Enabled = False
				Command_PORT21(6).Enabled = False
				Command_PORT21(7).Enabled = False
			Case "26"
				Command_PORT21(0).Enabled = True
				Command_PORT21(1).Enabled = True
				Command_PORT21(2).Enabled = True
				Command_PORT21(3).Enabled = True
				Command_PORT21(4).Enabled = True
				Command_PORT21(5).Enabled = True
				Command_PORT21(6).Enabled = True
				Command_PORT21(7).Enabled = True
			' 27 ends in 7, odd, so the buttons are disabled.
			Case "27"
				Command_PORT21(0).Enabled = False
				Command_PORT21(1).Enabled = False
				Command_PORT21(2).Enabled = False
				Command_PORT21(3).Enabled = False
				Command_PORT21(4).Enabled = False
				Command_PORT21(5).Enabled = False
				Command_PORT21(6).Enabled = False
				Command_PORT21(7).Enabled = False
			Case "28"
				Command_PORT21(0).Enabled = True
				Command_PORT21(1).Enabled = True
				Command_PORT21(2).Enabled = True
				Command_PORT21(3).Enabled = True
				Command_PORT21(4).Enabled = True
				Command_PORT21(5).Enabled = True
				Command_PORT21(6).Enabled = True
				Command_PORT21(7).Enabled = True
			Case "29"
				Command_PORT21(0).Enabled = False
				Command_PORT21(1).Enabled = False
				Command_PORT21(2).Enabled = False
				Command_PORT21(3).Enabled = False
				Command_PORT21(4).Enabled = False
				Command_PORT21(5).Enabled = False
				Command_PORT21(6).Enabled = False
				Command_PORT21(7).Enabled = False
			' 2A is 42 in decimal, even, so the buttons are enabled.
			Case "2A"
				Command_PORT21(0).Enabled = True
				Command_PORT21(1).Enabled = True
				Command_PORT21(2).Enabled = True
				Command_PORT21(3).Enabled = True
				Command_PORT21(4).Enabled = True
				Command_PORT21(5).Enabled = True
				Command_PORT21(6).Enabled = True
				Command_PORT21(7).Enabled = True
			Case "2B"
				Command_PORT21(0).Enabled = False
				Command_PORT21(1).Enabled = False
				Command_PORT21(2).Enabled = False
				Command_PORT21(3).Enabled = False
				Command_PORT21(4).Enabled = False
				Command_PORT21(5).Enabled = False
				Command_PORT21(6).Enabled = False
				Command_PORT21(7).Enabled = False
			' 2C is 44 in decimal, even, so the buttons are enabled.
			Case "2C"
				Command_PORT21(0).Enabled = True
				Command_PORT21(1).Enabled = True
				Command_PORT21(2).Enabled = True
				Command_PORT21(3).Enabled = True
				Command_PORT21(4).Enabled = True
				Command_PORT21(5).Enabled = True
				Command_PORT21(6).Enabled = True
				Command_PORT21(7).Enabled = True
			' 2D is 45 in decimal, odd, so the buttons are disabled.
			Case "2D"
				Command_PORT21(0).Enabled = False
				Command_PORT21(1).Enabled = False
				Command_PORT21(2).Enabled = False
				Command_PORT21(3).Enabled = False
				Command_PORT21(4).Enabled = False
				Command_PORT21(5).Enabled = False
				Command_PORT21(6).Enabled = False
				Command_PORT21(7).Enabled = False
			Case "2E"
				Command_PORT21(0).Enabled = True
				Command_PORT21(1).Enabled = True
				Command_PORT21(2).Enabled = True
				Command_PORT21(3).Enabled = True
				Command_PORT21(4).Enabled = True
				Command_PORT21(5).Enabled = True
				Command_PORT21(6).Enabled = True
				Command_PORT21(7).Enabled = True
			' 2F closes this block; the next value in sequence, 30, is handled only by
			' PortA_21_30_3F.
			Case "2F"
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
	''' Covers labels 30 to 3F with the same rule as the other two methods; calling all three in any
	''' order ends in one state, because at most one of them matches.
	''' </summary>
	Public Sub PortA_21_30_3F()
		' Values past 3F, or from the lower blocks, match no case here, so the buttons keep their
		' previous Enabled states.
		Select Case Port20
			' Label 30 ends in 0, so the buttons are enabled.
			Case "30"
				Command_PORT21(0).Enabled = True
				Command_PORT21(1).Enabled = True
				Command_PORT21(2).Enabled = True
				Command_PORT21(3).Enabled = True
				Command_PORT21(4).Enabled = True
				Command_PORT21(5).Enabled = True
				Command_PORT21(6).Enabled = True
				Command_PORT21(7).Enabled = True
			' 31 ends in 1, odd, so all eight are disabled.
			Case "31"
				Command_PORT21(0).Enabled = False
				Command_PORT21(1).Enabled = False
				Command_PORT21(2).Enabled = False
				Command_PORT21(3).Enabled = False
				Command_PORT21(4).Enabled = False
				Command_PORT21(5).Enabled = False
				Command_PORT21(6).Enabled = False
				Command_PORT21(7).Enabled = False
			Case "32"
				Command_PORT21(0).Enabled = True
				Command_PORT21(1).Enabled = True
				Command_PORT21(2).Enabled = True
				Command_PORT21(3).Enabled = True
				Command_PORT21(4).Enabled = True
				Command_PORT21(5).Enabled = True
				Command_PORT21(6).Enabled = True
				Command_PORT21(7).Enabled = True
			Case "33"
				Command_PORT21(0).Enabled = False
				Command_PORT21(1).Enabled = False
				Command_PORT21(2).Enabled = False
				Command_PORT21(3).Enabled = False
				Command_PORT21(4).Enabled = False
				Command_PORT21(5).Enabled = False
				Command_PORT21(6).Enabled = False
				Command_PORT21(7).Enabled = False
			' 34 ends in 4, even, so the buttons are enabled.
			Case "34"
				Command_PORT21(0).Enabled = True
				Command_PORT21(1).Enabled = True
				Command_PORT21(2).Enabled = True
				Command_PORT21(3).Enabled = True
				Command_PORT21(4).Enabled = True
				Command_PORT21(5).Enabled = True
				Command_PORT21(6).Enabled = True
				Command_PORT21(7).Enabled = True
			Case "35"
				Command_PORT21(0).Enabled = False
				Command_PORT21(1).Enabled = False
				Command_PORT21(2).Enabled = False
				Command_PORT21(3).Enabled = False
				Command_PORT21(4).Enabled = False
				Command_PORT21(5).Enabled = False
				Command_PORT21(6).Enabled = False
				Command_PORT21(7).Enabled = False
			Case "36"
				Command_PORT21(0).Enabled = True
				Command_PORT21(1).Enabled = True
				Command_PORT21(2).Enabled = True
				Command_PORT21(3).Enabled = True
				Command_PORT21(4).Enabled = True
				Command_PORT21(5).Enabled = True
				Command_PORT21(6).Enabled = True
				Command_PORT21(7).Enabled = True
			' 37 ends in 7, odd, so the buttons are disabled.
			Case "37"
				Command_PORT21(0).Enabled = False
				Command_PORT21(1).Enabled = False
				Command_PORT21(2).Enabled = False
				Command_PORT21(3).Enabled = False
				Command_PORT21(4).Enabled = False
				Command_PORT21(5).Enabled = False
				Command_PORT21(6).Enabled = False
				Command_PORT21(7).Enabled = False
			Case "38"
				Command_PORT21(0).Enabled = True
				Command_PORT21(1).Enabled = True
				Command_PORT21(2).Enabled = True
				Command_PORT21(3).Enabled = True
				Command_PORT21(4).Enabled = True
				Command_PORT21(5).Enabled = True
				Command_PORT21(6).Enabled = True
				Command_PORT21(7).Enabled = True
			Case "39"
				Command_PORT21(0).Enabled = False
				Command_PORT21(1).Enabled = False
				Command_PORT21(2).Enabled = False
				Command_PORT21(3).Enabled = False
				Command_PORT21(4).Enabled = False
				Command_PORT21(5).Enabled = False
				Command_PORT21(6).Enabled = False
				Command_PORT21(7).Enabled = False
			' 3A is 58 in decimal, even, so this branch enables the eight buttons.
			Case "3A"
				Command_PORT21(0).Enabled = True
				Command_PORT21(1).Enabled = True
				Command_PORT21(2).Enabled = True
				Command_PORT21(3).Enabled = True
				Command_PORT21(4).Enabled = True
				Command_PORT21(5).Enabled = True
				Command_PORT21(6).Enabled = True
				Command_PORT21(7).Enabled = True
			' 3B is 59 in decimal, odd, so the buttons are disabled.
			Case "3B"
				Command_PORT21(0).Enabled = False
				Command_PORT21(1).Enabled = False
				Command_PORT21(2).Enabled = False
				Command_PORT21(3).Enabled = False
				Command_PORT21(4).Enabled = False
				Command_PORT21(5).Enabled = False
				Command_PORT21(6).Enabled = False
				Command_PORT21(7).Enabled = False
			Case "3C"
				Command_PORT21(0).Enabled = True
				Command_PORT21(1).Enabled = True
				Command_PORT21(2).Enabled = True
				Command_PORT21(3).Enabled = True
				Command_PORT21(4).Enabled = True
				Command_PORT21(5).Enabled = True
				Command_PORT21(6).Enabled = True
				Command_PORT21(7).Enabled = True
			Case "3D"
				Command_PORT21(0).Enabled = False
				Command_PORT21(1).Enabled = False
				Command_PORT21(2).Enabled = False
				Command_PORT21(3).Enabled = False
				Command_PORT21(4).Enabled = False
				Command_PORT21(5).Enabled = False
				Command_PORT21(6).Enabled = False
				Command_PORT21(7).Enabled = False
			' 3E is 62 in decimal, even, so the buttons are enabled.
			Case "3E"
				Command_PORT21(0).Enabled = True
				Command_PORT21(1).Enabled = True
				Command_PORT21(2).Enabled = True
				Command_PORT21(3).Enabled = True
				Command_PORT21(4).Enabled = True
				Command_PORT21(5).Enabled = True
				Command_PORT21(6).Enabled = True
				Command_PORT21(7).Enabled = True
			' 3F is 63 in decimal, odd, so all eight buttons are disabled; it is the highest label
			' handled by any of the three methods.
			Case "3F"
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
End Class
