' Drives the port 22 LED display of the form for port values 10 to 1F. A Select Case on Port22
' picks the branch whose literal matches. That branch writes the Visible flag of every picture in
' LED_ON_PORT_22 and LED_OFF_PORT_22 at indices 0 to 7, so the display depends only on the current
' value and not on what an earlier call showed. Port22 must be set before the call, and both
' collections must hold indices 0 to 7 or the Item lookups fail. A value not listed here reaches
' no branch, so every picture keeps the state it already had.
Imports Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

	''' <summary>
	''' Shows Port22 on the eight port 22 LEDs when its value lies in 10 to 1F. Each LED i has an ON
	''' and an OFF picture at the same index, and one of the pair is left visible: ON when bit i of
	''' the value is set. Bit 4 is lit in every case here and bits 5 to 7 are always dark, so only
	''' LEDs 0 to 3 differ between cases. For example "1B" is 0001 1011, which lights LEDs 0, 1, 3
	''' and 4 and darkens 2, 5, 6 and 7.
	''' </summary>
	Public Sub Read_PortB_22_10_1F()
		'Port 22 (1)
		Select Case Port22
			' Only bit 4 is set, so LED 4 is the only one lit.
			Case "10"
				' In each pair the picture to be shown is made visible first and the other is
				' hidden second. Every case keeps this order, so keep it when adding or editing
				' cases.
				LED_OFF_PORT_22.Item(0).Visible = True
				' After each pair is written, exactly one of its two pictures is visible; if both
				' lines of a pair were given the same value, the LED would show both pictures or
				' neither.
				LED_ON_PORT_22.Item(0).Visible = False
				LED_OFF_PORT_22.Item(1).Visible = True
				LED_ON_PORT_22.Item(1).Visible = False
				LED_OFF_PORT_22.Item(2).Visible = True
				LED_ON_PORT_22.Item(2).Visible = False
				LED_OFF_PORT_22.Item(3).Visible = True
				LED_ON_PORT_22.Item(3).Visible = False
				' LED 4 reverses the pair order because its ON picture is the one to show, which
				' keeps the show-then-hide rule for lit LEDs.
				LED_ON_PORT_22.Item(4).Visible = True
				LED_OFF_PORT_22.Item(4).Visible = False
				' LEDs 5 to 7 are written in every branch although they are always dark here, so
				' whatever state an earlier call left on them is reset to OFF.
				LED_OFF_PORT_22.Item(5).Visible = True
				LED_ON_PORT_22.Item(5).Visible = False
				LED_OFF_PORT_22.Item(6).Visible = True
				LED_ON_PORT_22.Item(6).Visible = False
				' Index 7 is the highest one written; no branch touches either collection past it.
				LED_OFF_PORT_22.Item(7).Visible = True
				LED_ON_PORT_22.Item(7).Visible = False
			' This case adds bit 0 to the "10" pattern. Each later case adds the bits of its
			' second hex digit the same way: "16" has low digit 0110, so it lights LEDs 1 and 2
			' along with 4.
			Case "11"
				' Low digit 1 is 0001, so LED 0 moves to its ON picture while LEDs 1 to 3 stay OFF
				' as in the "10" case.
				LED_ON_PORT_22.Item(0).Visible = True
				LED_OFF_PORT_22.Item(0).Visible = False
				LED_OFF_PORT_22.Item(1).Visible = True
				LED_ON_PORT_22.Item(1).Visible = False
				LED_OFF_PORT_22.Item(2).Visible = True
				LED_ON_PORT_22.Item(2).Visible = False
				' LED 3 stays dark in every case from "10" through "17", because bit 3 of the
				' value is set only from "18" upward.
				LED_OFF_PORT_22.Item(3).Visible = True
				LED_ON_PORT_22.Item(3).Visible = False
				LED_ON_PORT_22.Item(4).Visible = True
				LED_OFF_PORT_22.Item(4).Visible = False
				LED_OFF_PORT_22.Item(5).Visible = True
				LED_ON_PORT_22.Item(5).Visible = False
				LED_OFF_PORT_22.Item(6).Visible = True
				LED_ON_PORT_22.Item(6).Visible = False
				LED_OFF_PORT_22.Item(7).Visible = True
				LED_ON_PORT_22.Item(7).Visible = False
			' Low digit 2 is 0010, so only LED 1 joins LED 4 and LED 0 goes back to OFF; going
			' from "11" to "12" therefore changes two LEDs at once.
			Case "12"
				LED_OFF_PORT_22.Item(0).Visible = True
				LED_ON_PORT_22.Item(0).Visible = False
				LED_ON_PORT_22.Item(1).Visible = True
				LED_OFF_PORT_22.Item(1).Visible = False
				LED_OFF_PORT_22.Item(2).Visible = True
				LED_ON_PORT_22.Item(2).Visible = False
				LED_OFF_PORT_22.Item(3).Visible = True
				LED_ON_PORT_22.Item(3).Visible = False
				LED_ON_PORT_22.Item(4).Visible = True
				LED_OFF_PORT_22.Item(4).Visible = False
				LED_OFF_PORT_22.Item(5).Visible = True
				LED_ON_PORT_22.Item(5).Visible = False
				LED_OFF_PORT_22.Item(6).Visible = True
				LED_ON_PORT_22.Item(6).Visible = False
				LED_OFF_PORT_22.Item(7).Visible = True
				LED_ON_PORT_22.Item(7).Visible = False
			' For "13" the low digit 0011 lights LEDs 0 and 1 together with LED 4.
			Case "13"
				LED_ON_PORT_22.Item(0).Visible = True
				LED_OFF_PORT_22.Item(0).Visible = False
				LED_ON_PORT_22.Item(1).Visible = True
				LED_OFF_PORT_22.Item(1).Visible = False
				LED_OFF_PORT_22.Item(2).Visible = True
				LED_ON_PORT_22.Item(2).Visible = False
				LED_OFF_PORT_22.Item(3).Visible = True
				LED_ON_PORT_22.Item(3).Visible = False
				LED_ON_PORT_22.Item(4).Visible = True
				LED_OFF_PORT_22.Item(4).Visible = False
				LED_OFF_PORT_22.Item(5).Visible = True
				LED_ON_PORT_22.Item(5).Visible = False
				LED_OFF_PORT_22.Item(6).Visible = True
				LED_ON_PORT_22.Item(6).Visible = False
				LED_OFF_PORT_22.Item(7).Visible = True
				LED_ON_PORT_22.Item(7).Visible = False
			' Low digit 4 is 0100, the first value here to reach bit 2, so LED 2 lights with LED 4
			' while LEDs 0, 1 and 3 are dark.
			Case "14"
				LED_OFF_PORT_22.Item(0).Visible = True
				LED_ON_PORT_22.Item(0).Visible = False
				LED_OFF_PORT_22.Item(1).Visible = True
				LED_ON_PORT_22.Item(1).Visible = False
				LED_ON_PORT_22.Item(2).Visible = True
				LED_OFF_PORT_22.Item(2).Visible = False
				LED_OFF_PORT_22.Item(3).Visible = True
				LED_ON_PORT_22.Item(3).Visible = False
				LED_ON_PORT_22.Item(4).Visible = True
				LED_OFF_PORT_22.Item(4).Visible = False
				LED_OFF_PORT_22.Item(5).Visible = True
				LED_ON_PORT_22.Item(5).Visible = False
				LED_OFF_PORT_22.Item(6).Visible = True
				LED_ON_PORT_22.Item(6).Visible = False
				LED_OFF_PORT_22.Item(7).Visible = True
				LED_ON_PORT_22.Item(7).Visible = False
			' "15" is 0001 0101, giving LEDs 0, 2 and 4 on and all others off.
			Case "15"
				LED_ON_PORT_22.Item(0).Visible = True
				LED_OFF_PORT_22.Item(0).Visible = False
				LED_OFF_PORT_22.Item(1).Visible = True
				LED_ON_PORT_22.Item(1).Visible = False
				LED_ON_PORT_22.Item(2).Visible = True
				LED_OFF_PORT_22.Item(2).Visible = False
				LED_OFF_PORT_22.Item(3).Visible = True
				LED_ON_PORT_22.Item(3).Visible = False
				LED_ON_PORT_22.Item(4).Visible = True
				LED_OFF_PORT_22.Item(4).Visible = False
				LED_OFF_PORT_22.Item(5).Visible = True
				LED_ON_PORT_22.Item(5).Visible = False
				LED_OFF_PORT_22.Item(6).Visible = True
				LED_ON_PORT_22.Item(6).Visible = False
				LED_OFF_PORT_22.Item(7).Visible = True
				LED_ON_PORT_22.Item(7).Visible = False
			Case "16"
				LED_OFF_PORT_22.Item(0).Visible = True
				LED_ON_PORT_22.Item(0).Visible = False
				LED_ON_PORT_22.Item(1).Visible = True
				LED_OFF_PORT_22.Item(1).Visible = False
				LED_ON_PORT_22.Item(2).Visible = True
				LED_OFF_PORT_22.Item(2).Visible = False
				LED_OFF_PORT_22.Item(3).Visible = True
				LED_ON_PORT_22.Item(3).Visible = False
				LED_ON_PORT_22.Item(4).Visible = True
				LED_OFF_PORT_22.Item(4).Visible = False
				LED_OFF_PORT_22.Item(5).Visible = True
				LED_ON_PORT_22.Item(5).Visible = False
				LED_OFF_PORT_22.Item(6).Visible = True
				LED_ON_PORT_22.Item(6).Visible = False
				LED_OFF_PORT_22.Item(7).Visible = True
				LED_ON_PORT_22.Item(7).Visible = False
			' "17" sets bits 0 to 2 of the low digit, lighting LEDs 0, 1, 2 and 4; LED 3 is the
			' only one of the lower four that stays dark.
			Case "17"
				LED_ON_PORT_22.Item(0).Visible = True
				LED_OFF_PORT_22.Item(0).Visible = False
				LED_ON_PORT_22.Item(1).Visible = True
				LED_OFF_PORT_22.Item(1).Visible = False
				LED_ON_PORT_22.Item(2).Visible = True
				LED_OFF_PORT_22.Item(2).Visible = False
				LED_OFF_PORT_22.Item(3).Visible = True
				LED_ON_PORT_22.Item(3).Visible = False
				LED_ON_PORT_22.Item(4).Visible = True
				LED_OFF_PORT_22.Item(4).Visible = False
				LED_OFF_PORT_22.Item(5).Visible = True
				LED_ON_PORT_22.Item(5).Visible = False
				LED_OFF_PORT_22.Item(6).Visible = True
				LED_ON_PORT_22.Item(6).Visible = False
				LED_OFF_PORT_22.Item(7).Visible = True
				LED_ON_PORT_22.Item(7).Visible = False
			' Low digit 8 is 1000, so LED 3 lights for the first time in this method and LEDs 0 to
			' 2 return to OFF.
			Case "18"
				LED_OFF_PORT_22.Item(0).Visible = True
				LED_ON_PORT_22.Item(0).Visible = False
				LED_OFF_PORT_22.Item(1).Visible = True
				LED_ON_PORT_22.Item(1).Visible = False
				LED_OFF_PORT_22.Item(2).Visible = True
				LED_ON_PORT_22.Item(2).Visible = False
				LED_ON_PORT_22.Item(3).Visible = True
				LED_OFF_PORT_22.Item(3).Visible = False
				LED_ON_PORT_22.Item(4).Visible = True
				LED_OFF_PORT_22.Item(4).Visible = False
				LED_OFF_PORT_22.Item(5).Visible = True
				LED_ON_PORT_22.Item(5).Visible = False
				LED_OFF_PORT_22.Item(6).Visible = True
				LED_ON_PORT_22.Item(6).Visible = False
				LED_OFF_PORT_22.Item(7).Visible = True
				LED_ON_PORT_22.Item(7).Visible = False
			' "19" is 0001 1001, giving LEDs 0, 3 and 4.
			Case "19"
				LED_ON_PORT_22.Item(0).Visible = True
				LED_OFF_PORT_22.Item(0).Visible = False
				LED_OFF_PORT_22.Item(1).Visible = True
				LED_ON_PORT_22.Item(1).Visible = False
				LED_OFF_PORT_22.Item(2).Visible = True
				LED_ON_PORT_22.Item(2).Visible = False
				LED_ON_PORT_22.Item(3).Visible = True
				LED_OFF_PORT_22.Item(3).Visible = False
				LED_ON_PORT_22.Item(4).Visible = True
				LED_OFF_PORT_22.Item(4).Visible = False
				LED_OFF_PORT_22.Item(5).Visible = True
				LED_ON_PORT_22.Item(5).Visible = False
				LED_OFF_PORT_22.Item(6).Visible = True
				LED_ON_PORT_22.Item(6).Visible = False
				LED_OFF_PORT_22.Item(7).Visible = True
				LED_ON_PORT_22.Item(7).Visible = False
			' Hex digit A is 1010, so LEDs 1 and 3 join LED 4; the letter cases follow the same
			' bit rule as the digit cases.
			Case "1A"
				LED_OFF_PORT_22.Item(0).Visible = True
				LED_ON_PORT_22.Item(0).Visible = False
				LED_ON_PORT_22.Item(1).Visible = True
				LED_OFF_PORT_22.Item(1).Visible = False
				LED_OFF_PORT_22.Item(2).Visible = True
				LED_ON_PORT_22.Item(2).Visible = False
				LED_ON_PORT_22.Item(3).Visible = True
				LED_OFF_PORT_22.Item(3).Visible = False
				LED_ON_PORT_22.Item(4).Visible = True
				LED_OFF_PORT_22.Item(4).Visible = False
				LED_OFF_PORT_22.Item(5).Visible = True
				LED_ON_PORT_22.Item(5).Visible = False
				LED_OFF_PORT_22.Item(6).Visible = True
				LED_ON_PORT_22.Item(6).Visible = False
				LED_OFF_PORT_22.Item(7).Visible = True
				LED_ON_PORT_22.Item(7).Visible = False
			Case "1B"
				LED_ON_PORT_22.Item(0).Visible = True
				LED_OFF_PORT_22.Item(0).Visible = False
				LED_ON_PORT_22.Item(1).Visible = True
				LED_OFF_PORT_22.Item(1).Visible = False
				LED_OFF_PORT_22.Item(2).Visible = True
				LED_ON_PORT_22.Item(2).Visible = False
				LED_ON_PORT_22.Item(3).Visible = True
				LED_OFF_PORT_22.Item(3).Visible = False
				LED_ON_PORT_22.Item(4).Visible = True
				LED_OFF_PORT_22.Item(4).Visible = False
				LED_OFF_PORT_22.Item(5).Visible = True
				LED_ON_PORT_22.Item(5).Visible = False
				LED_OFF_PORT_22.Item(6).Visible = True
				LED_ON_PORT_22.Item(6).Visible = False
				LED_OFF_PORT_22.Item(7).Visible = True
				LED_ON_PORT_22.Item(7).Visible = False
			' C is 1100, so LEDs 2, 3 and 4 are lit while LEDs 0 and 1 are dark.
			Case "1C"
				LED_OFF_PORT_22.Item(0).Visible = True
				LED_ON_PORT_22.Item(0).Visible = False
				LED_OFF_PORT_22.Item(1).Visible = True
				LED_ON_PORT_22.Item(1).Visible = False
				LED_ON_PORT_22.Item(2).Visible = True
				LED_OFF_PORT_22.Item(2).Visible = False
				LED_ON_PORT_22.Item(3).Visible = True
				LED_OFF_PORT_22.Item(3).Visible = False
				LED_ON_PORT_22.Item(4).Visible = True
				LED_OFF_PORT_22.Item(4).Visible = False
				LED_OFF_PORT_22.Item(5).Visible = True
				LED_ON_PORT_22.Item(5).Visible = False
				LED_OFF_PORT_22.Item(6).Visible = True
				LED_ON_PORT_22.Item(6).Visible = False
				LED_OFF_PORT_22.Item(7).Visible = True
				LED_ON_PORT_22.Item(7).Visible = False
			' D is 1101, so LED 1 is the only dark one among LEDs 0 to 4.
			Case "1D"
				LED_ON_PORT_22.Item(0).Visible = True
				LED_OFF_PORT_22.Item(0).Visible = False
				LED_OFF_PORT_22.Item(1).Visible = True
				LED_ON_PORT_22.Item(1).Visible = False
				LED_ON_PORT_22.Item(2).Visible = True
				LED_OFF_PORT_22.Item(2).Visible = False
				LED_ON_PORT_22.Item(3).Visible = True
				LED_OFF_PORT_22.Item(3).Visible = False
				LED_ON_PORT_22.Item(4).Visible = True
				LED_OFF_PORT_22.Item(4).Visible = False
				' As in every branch, LEDs 5 to 7 are forced to their OFF pictures here too.
				LED_OFF_PORT_22.Item(5).Visible = True
				LED_ON_PORT_22.Item(5).Visible = False
				LED_OFF_PORT_22.Item(6).Visible = True
				LED_ON_PORT_22.Item(6).Visible = False
				LED_OFF_PORT_22.Item(7).Visible = True
				LED_ON_PORT_22.Item(7).Visible = False
			' E is 1110, lighting LEDs 1 to 4 with LED 0 dark, one bit short of the "1F" pattern
			' below.
			Case "1E"
				LED_OFF_PORT_22.Item(0).Visible = True
				LED_ON_PORT_22.Item(0).Visible = False
				LED_ON_PORT_22.Item(1).Visible = True
				LED_OFF_PORT_22.Item(1).Visible = False
				LED_ON_PORT_22.Item(2).Visible = True
				LED_OFF_PORT_22.Item(2).Visible = False
				LED_ON_PORT_22.Item(3).Visible = True
				LED_OFF_PORT_22.Item(3).Visible = False
				LED_ON_PORT_22.Item(4).Visible = True
				LED_OFF_PORT_22.Item(4).Visible = False
				LED_OFF_PORT_22.Item(5).Visible = True
				LED_ON_PORT_22.Item(5).Visible = False
				LED_OFF_PORT_22.Item(6).Visible = True
				LED_ON_PORT_22.Item(6).Visible = False
				LED_OFF_PORT_22.Item(7).Visible = True
				LED_ON_PORT_22.Item(7).Visible = False
			' Bits 0 to 4 are all set here. LEDs 5 to 7 stay dark, as in every case of this
			' method.
			Case "1F"
				' Every one of LEDs 0 to 4 takes its ON picture here, so each of those pairs runs
				' ON then OFF.
				LED_ON_PORT_22.Item(0).Visible = True
				LED_OFF_PORT_22.Item(0).Visible = False
				LED_ON_PORT_22.Item(1).Visible = True
				LED_OFF_PORT_22.Item(1).Visible = False
				LED_ON_PORT_22.Item(2).Visible = True
				LED_OFF_PORT_22.Item(2).Visible = False
				LED_ON_PORT_22.Item(3).Visible = True
				LED_OFF_PORT_22.Item(3).Visible = False
				LED_ON_PORT_22.Item(4).Visible = True
				LED_OFF_PORT_22.Item(4).Visible = False
				' The three dark LEDs keep the OFF-then-ON order used for unlit pairs in every
				' other branch.
				LED_OFF_PORT_22.Item(5).Visible = True
				LED_ON_PORT_22.Item(5).Visible = False
				LED_OFF_PORT_22.Item(6).Visible = True
				LED_ON_PORT_22.Item(6).Visible = False
				LED_OFF_PORT_22.Item(7).Visible = True
				' This is the last write on the display; after the method returns, the pictures
				' hold this pattern until another call changes them.
				LED_ON_PORT_22.Item(7).Visible = False
		End Select
    End Sub

End Class
