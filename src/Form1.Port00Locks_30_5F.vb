' Turns a two-character hex string held in Port02 into an on/off pattern across eight controls,
' Command_PORT00(0) to Command_PORT00(7), with one control per bit and index 0 as the least
' significant bit. Three routines split the work by the value's first hex digit, 3, 4 or 5. Each
' one is a Select Case that writes all eight Enabled flags for the sixteen values it owns. Port02
' is only read here and the control array is the only thing written, so Port02 must already hold
' the new value when the matching routine is called. None of the routines returns anything, so the
' form's controls are the whole result.
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

        '** global variables **

    ''' <summary>
    ''' Sets the lights for the port values "30" to "3F" held in Port02. Each light's Enabled is the
    ''' inverse of its bit: False where the bit is 1, True where it is 0. Example: "30" is 0011
    ''' 0000, so lights 4 and 5 go False and the other six go True.
    ''' </summary>
    Public Sub PortA_30_3F()
        ' Any other value, including one outside 30 to 3F, lowercase hex digits or Nothing,
        ' matches no case, and the lights keep whatever state they had before. The caller must
        ' send each value to the routine that covers its first hex digit.
        Select Case Port02
            ' Every case sets all eight lights, so a value never inherits a light from the one
            ' before it. Dropping a line would leave that light stuck at its old state.
            Case "30"
                ' Bit n of the value drives Command_PORT00(n), so reading a case from index 0 to 7
                ' reads the byte from right to left. A control set to False here stops taking
                ' clicks and focus, as any disabled Windows Forms control does. Like every
                ' assignment in these routines, it must run on the thread that created the form.
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "31"
                ' "31" is 0011 0001. It differs from "30" only in bit 0, so index 0 is the one
                ' assignment that changes from the case above. Each step of one in the low digit
                ' flips index 0, and each carry flips the higher indices as well.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "32"
                ' "32" is 0011 0010. The carry from 1 to 2 clears bit 0 and sets bit 1, so index 0
                ' goes back to True and index 1 goes False.
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "33"
                ' "33" is 0011 0011, so indices 0 and 1 are both False. Indices 2 and 3 stay True
                ' until the low digit reaches 4 and 8.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "34"
                ' "34" is 0011 0100, so index 2 is False by itself among the low four. Index 2 is
                ' False exactly for low digits 4 to 7 and C to F, which gives a quick check when
                ' editing a case.
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "35"
                ' "35" is 0011 0101. Bits 0 and 2 are set, so indices 0 and 2 are False and
                ' indices 1 and 3 are True.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "36"
                ' "36" is 0011 0110. Bits 1 and 2 are set, so indices 1 and 2 go False. Index 0 is
                ' True because the low digit is even.
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "37"
                ' "37" is 0011 0111, so indices 0, 1 and 2 are all False. This is the last value
                ' in the routine where index 3 is still True.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "38"
                ' "38" is 0011 1000. The carry from 7 to 8 sets bit 3 and clears bits 0 to 2, so
                ' index 3 goes False and indices 0 to 2 return to True. Index 3 then stays False
                ' for 8 through F.
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "39"
                ' "39" is 0011 1001. Bits 0 and 3 are set, so indices 0 and 3 go False.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            ' "3A" is 0011 1010: bits 1 and 3 are set, so lights 1 and 3 go False and lights 0 and
            ' 2 go True.
            Case "3A"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "3B"
                ' "3B" is 0011 1011. Bits 0, 1 and 3 are set, so index 2 is the only one of the
                ' low four left True.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "3C"
                ' "3C" is 0011 1100. Bits 2 and 3 are set, so indices 2 and 3 are False and
                ' indices 0 and 1 are True.
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "3D"
                ' "3D" is 0011 1101. Bits 0, 2 and 3 are set, so only index 1 of the low four
                ' stays True.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            Case "3E"
                ' "3E" is 0011 1110, so indices 1 to 3 are False. Index 0 is True because index 0
                ' is False only for odd low digits: 1, 3, 5, 7, 9, B, D and F.
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True
            ' "3F" sets all four low bits, so lights 0 to 5 are all False. Only lights 6 and 7
            ' stay True.
            Case "3F"
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = False
                Command_PORT00(6).Enabled = True
                Command_PORT00(7).Enabled = True

        End Select

    End Sub
    ''' <summary>
    ''' Sets the lights for the port values "40" to "4F", using the same rule: Enabled is False
    ''' where the bit is 1. Example: "40" is 0100 0000, so only light 6 goes False.
    ''' </summary>
    Public Sub PortA_40_4F()
        ' Only "40" to "4F" match here. Anything else leaves the lights as they were.
        Select Case Port02
            ' For this whole routine the high digit is 4 (0100), so light 6 is always False and
            ' lights 4, 5 and 7 are always True. Lights 0 to 3 carry the low digit exactly as in
            ' PortA_30_3F.
            Case "40"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                ' 40 XOR 30 in hex is 70, which is bits 4, 5 and 6. So, against the matching 3x
                ' case, each 4x case flips exactly indices 4, 5 and 6 and leaves indices 0 to 3
                ' and 7 alone.
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = True
            Case "41"
                ' "41" is 0100 0001. Bit 0 joins bit 6, so index 0 is False alongside index 6.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = True
            Case "42"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = True
            Case "43"
                ' "43" is 0100 0011, so indices 0 and 1 go False. It matches "33" in the low four
                ' indices.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = True
            Case "44"
                ' "44" is 0100 0100. Only bit 2 is set in the low digit, so index 2 is the only
                ' low index set to False.
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = True
            Case "45"
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = True
            Case "46"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = True
            Case "47"
                ' "47" is 0100 0111, so indices 0 to 2 are False and index 3 is True. Together
                ' with index 6, four controls are disabled.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = True
            Case "48"
                ' "48" is 0100 1000. The carry into bit 3 turns index 3 False and brings indices 0
                ' to 2 back to True.
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = True
            Case "49"
                ' "49" is 0100 1001. Bits 0 and 3 are set, so indices 0 and 3 go False.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = True
            Case "4A"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = True
            Case "4B"
                ' "4B" is 0100 1011. Bits 0, 1 and 3 are set, so index 2 is the only low index
                ' that stays True.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = True
            ' "4C" is 0100 1100: bits 2 and 3 are set, so lights 2 and 3 go False, lights 0 and 1
            ' go True, and light 6 stays False.
            Case "4C"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = True
            Case "4D"
                ' "4D" is 0100 1101, so indices 0, 2 and 3 go False and index 1 alone stays True
                ' among the low four.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = True
            Case "4E"
                ' "4E" is 0100 1110, so indices 1, 2 and 3 are False. Index 0 is True because the
                ' value is even.
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = True
            ' "4F" clears lights 0 to 3 and light 6. Lights 4, 5 and 7 remain True.
            Case "4F"
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = True
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = True


        End Select

    End Sub

    ''' <summary>
    ''' Sets the lights for the port values "50" to "5F", using the same rule: Enabled is False
    ''' where the bit is 1. Example: "50" is 0101 0000, so lights 4 and 6 go False.
    ''' </summary>
    Public Sub PortA_50_5F()
        ' Only "50" to "5F" match here. Anything else leaves the lights unchanged.
        Select Case Port02
            ' For this whole routine the high digit is 5 (0101), so lights 4 and 6 are always
            ' False and lights 5 and 7 are always True. Light 7 is True in all three routines
            ' because bit 7 is 0 for every value from 30 to 5F.
            Case "50"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                ' 50 XOR 40 in hex is 10, so each 5x case differs from its 4x partner only at
                ' index 4, which goes from True to False. Against the 3x partner, 50 XOR 30 is 60,
                ' so indices 5 and 6 flip.
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = True
            Case "51"
                ' "51" is 0101 0001. Index 0 goes False, in addition to the fixed indices 4 and 6.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = True
            Case "52"
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = True
            Case "53"
                ' "53" is 0101 0011, so indices 0 and 1 are False. Indices 2 and 3 stay True.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = True
            Case "54"
                ' "54" is 0101 0100. Bit 2 is set, so index 2 goes False with indices 4 and 6,
                ' giving False at every even index from 2 up.
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = True
            Case "55"
                ' "55" is 0101 0101, an alternating pattern. Indices 0, 2, 4 and 6 are False and
                ' indices 1, 3, 5 and 7 are True.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = True
            Case "56"
                ' "56" is 0101 0110. Bits 1 and 2 are set, so indices 1 and 2 go False and index 0
                ' returns to True.
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = True
            ' "57" is 0101 0111: bits 0, 1, 2, 4 and 6 are set, so those lights go False and
            ' lights 3, 5 and 7 go True.
            Case "57"
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = True
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = True
            Case "58"
                ' "58" is 0101 1000. The carry sets bit 3 and clears bits 0 to 2, so index 3 goes
                ' False while indices 0 to 2 return to True.
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = True
            Case "59"
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = True
            Case "5A"
                ' "5A" is 0101 1010. Indices 1, 3, 4 and 6 are False and indices 0, 2, 5 and 7 are
                ' True. In the low four indices it is the mirror image of "55".
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = True
            Case "5B"
                ' "5B" is 0101 1011. Bits 0, 1 and 3 are set, so index 2 is the only low index
                ' left True.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = True
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = True
            Case "5C"
                ' "5C" is 0101 1100. Bits 2 and 3 are set, so indices 2 and 3 go False and indices
                ' 0 and 1 go True.
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = True
            Case "5D"
                ' "5D" is 0101 1101, so indices 0, 2 and 3 are False. Index 1 is True because bit
                ' 1 is clear.
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = True
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = True
            Case "5E"
                ' "5E" is 0101 1110, so indices 1 to 3 are False and index 0 is True. Only the
                ' jump to "5F" turns index 0 off as well.
                Command_PORT00(0).Enabled = True
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = True
            ' "5F" leaves only lights 5 and 7 True, because bits 5 and 7 are the only clear bits
            ' in 0101 1111.
            Case "5F"
                Command_PORT00(0).Enabled = False
                Command_PORT00(1).Enabled = False
                Command_PORT00(2).Enabled = False
                Command_PORT00(3).Enabled = False
                Command_PORT00(4).Enabled = False
                Command_PORT00(5).Enabled = True
                Command_PORT00(6).Enabled = False
                Command_PORT00(7).Enabled = True

        End Select
    End Sub


End Class
