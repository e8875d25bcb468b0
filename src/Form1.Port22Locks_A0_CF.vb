' Sets the Enabled state of the eight Command_PORT22 controls from the two-character hex text in
' Port20, with one method for each high digit: A, B and C. Each method matches only the sixteen
' labels that start with its own digit and does nothing for any other value, so a caller must use
' the method whose range covers Port20. In every range the rule is the same. The controls are
' enabled when the low hex digit has its value-2 bit clear (0, 1, 4, 5, 8, 9, C, D) and disabled
' when that bit is set (2, 3, 6, 7, A, B, E, F).
Option Strict Off
Option Explicit On
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles the Port20 values A0 through AF and returns nothing; its only effect is on the
    ''' Enabled flags of Command_PORT22. Port20 is only read, so calling it again with the same
    ''' value gives the same states. A value outside A0–AF matches no Case and leaves every control
    ''' exactly as it was before the call.
    ''' </summary>
    Public Sub PortB_22_A0_AF()

        ' The match is on whole two-character labels; nothing here parses hex. Each label's state
        ' is written out in full rather than computed from the low digit, so changing the rule
        ' means editing every affected Case by hand.
        Select Case Port20
            ' Low digit 0 is binary 0000; its value-2 bit is clear, so all eight controls are
            ' enabled.
            Case "A0"
                ' Indices 0 through 7 are set one at a time, and Command_PORT22 must accept all
                ' eight. If an index fails, the assignments made before it have already taken
                ' effect, so the controls could be left in a mixed state.
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True

            ' A1 is 0001. It differs from A0 only in the value-1 bit, which plays no part in the
            ' choice, so the state matches A0.
            Case "A1"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True

            ' A2 is 0010 and sets the value-2 bit, which turns the result to disabled. This is the
            ' first disabled pair in the range.
            Case "A2"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

            ' A3 is 0011 and keeps the value-2 bit set, so it disables the controls just as A2
            ' does.
            Case "A3"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

            ' A4 is 0100. The value-4 bit on its own does not count, so the controls are enabled
            ' again; the pattern repeats every four values.
            Case "A4"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True

            Case "A5"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True

            ' A6 is 0110. The value-2 bit is set next to the value-4 bit, so all eight controls
            ' are disabled.
            Case "A6"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

            Case "A7"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

            ' A8 is 1000 and starts the enabled/disabled cycle again; the value-8 bit has no
            ' effect on the outcome.
            Case "A8"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True

            Case "A9"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True

            ' AA is 1010. The value-2 bit is set, so the controls are disabled even though the
            ' value-8 bit is also on.
            Case "AA"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

            Case "AB"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

            ' AC is 1100. The value-2 bit is clear, so the controls are enabled.
            Case "AC"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True

            Case "AD"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True

            Case "AE"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

            ' AF is 1111, the last label this method handles, and its set value-2 bit leaves the
            ' controls disabled. A value such as B0 falls through to End Select here and is
            ' handled only by PortB_22_B0_BF.
            Case "AF"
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
    ''' Handles B0 through BF with the same low-digit rule as the A range. Within these labels the
    ''' high digit does not change the outcome; it only decides which method receives the value. Any
    ''' value outside B0–BF leaves the controls untouched.
    ''' </summary>
    Public Sub PortB_22_B0_BF()

        ' Port20 is read once, here. If it changes later, the controls keep the state chosen from
        ' the earlier value until one of these methods is called again.
        Select Case Port20
            ' B0 has low digit 0 with the value-2 bit clear, so the controls are enabled.
            Case "B0"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True

            Case "B1"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True

            ' B2 is 0010 and switches the result to disabled. From here the low digits alternate
            ' in pairs: two enabled, then two disabled.
            Case "B2"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

            Case "B3"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

            ' For B4, 4 And 2 = 0, so the rule picks enabled.
            Case "B4"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True

            Case "B5"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True

            ' For B6, 6 And 2 = 2, so the controls are disabled.
            Case "B6"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

            Case "B7"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

            ' For B8, 8 And 2 = 0, so the controls are enabled.
            Case "B8"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True

            Case "B9"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True

            ' For BA, hex A is 10 and 10 And 2 = 2, so the controls are disabled.
            Case "BA"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

            Case "BB"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

            ' For BC, hex C is 12 and 12 And 2 = 0, so the controls are enabled.
            Case "BC"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True

            Case "BD"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True

            ' For BE, hex E is 14 and 14 And 2 = 2, so the controls are disabled.
            Case "BE"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

            ' BF ends the B range with the controls disabled. Values starting with C are left to
            ' PortB_22_C0_CF.
            Case "BF"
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
    ''' Handles C0 through CF. The labels follow the same cycle of two enabled and two disabled, so
    ''' all three methods give the same result for equal low digits; for example, A5, B5 and C5 all
    ''' enable the controls.
    ''' </summary>
    Public Sub PortB_22_C0_CF()

        ' Only labels starting with C can match here, so A or B values pass through with no
        ' effect.
        Select Case Port20
            ' C0 and C1 enable the controls, because 0 And 2 and 1 And 2 are both 0.
            Case "C0"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True

            Case "C1"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True

            ' C2 and C3 disable the controls, because 2 And 2 and 3 And 2 both give 2.
            Case "C2"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

            Case "C3"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

            ' C4 and C5 enable the controls, because 4 And 2 and 5 And 2 are both 0.
            Case "C4"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True

            Case "C5"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True

            ' C6 and C7 disable the controls, because 6 And 2 and 7 And 2 both give 2.
            Case "C6"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

            Case "C7"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

            ' C8 and C9 enable the controls, because 8 And 2 and 9 And 2 are both 0.
            Case "C8"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True

            Case "C9"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True

            ' CA (10) and CB (11) each give 2 when masked with 2, so the controls are disabled.
            Case "CA"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

            Case "CB"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

            ' CC (12) and CD (13) each give 0 when masked with 2, so the controls are enabled.
            Case "CC"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True

            Case "CD"
                Command_PORT22(0).Enabled = True
                Command_PORT22(1).Enabled = True
                Command_PORT22(2).Enabled = True
                Command_PORT22(3).Enabled = True
                Command_PORT22(4).Enabled = True
                Command_PORT22(5).Enabled = True
                Command_PORT22(6).Enabled = True
                Command_PORT22(7).Enabled = True

            ' CE (14) and CF (15) each give 2 when masked with 2, so the controls are disabled.
            Case "CE"
                Command_PORT22(0).Enabled = False
                Command_PORT22(1).Enabled = False
                Command_PORT22(2).Enabled = False
                Command_PORT22(3).Enabled = False
                Command_PORT22(4).Enabled = False
                Command_PORT22(5).Enabled = False
                Command_PORT22(6).Enabled = False
                Command_PORT22(7).Enabled = False

            Case "CF"
                ' After any matched label, all eight controls share one Enabled value; no branch
                ' sets them to different states.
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
