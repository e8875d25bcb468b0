' Turns the two-digit hex text in Port22 into the look of eight LEDs on the form, each drawn as a
' pair of boxes taken from LED_ON_PORT_22 and LED_OFF_PORT_22 at the same index. Index n in both
' arrays stands for bit n of the byte, worth 2 to the power n, so both arrays must reach index 7.
' The routine only reads Port22 and only writes Visible flags, so Port22 must already hold the new
' value when it is called, and calling it again with an unchanged value alters nothing. Each
' matched case is a fixed row of sixteen assignments, not a computed bit test.
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Updates all eight LEDs from Port22 when it holds a value from 20 to 2F. Every case sets both
    ''' boxes of all eight pairs, so no LED keeps a state from an earlier value. If a case skipped a
    ''' pair, that LED would keep its old look, and both or neither image could show.
    ''' </summary>
    Public Sub Read_PortB_22_20_2F()
        ' No Case Else: for any other value, including an empty or unset Port22, the LEDs keep
        ' whatever they last showed.
        Select Case Port22
            ' All bits are clear except bit 5, so only LED 5 lights.
            Case "20"
                ' Within each pair, the box being shown is always set before its partner is
                ' hidden. Between the two assignments both boxes are briefly visible, but the pair
                ' is never blank. Here the OFF box comes first because bit 0 of 20 is clear.
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False
                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False
                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False
                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False
                ' Bit 4 is clear in every value from 20 to 2F, so LED 4 is off in every case.
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False


                ' Bit 5 is set in every value from 20 to 2F, so LED 5 is on in every case, even
                ' for "20".
                LED_ON_PORT_22(5).Visible = True
                ' The same show-then-hide order holds for the lit LED, so for LED 5 the ON box is
                ' set first and its OFF box is hidden second.
                LED_OFF_PORT_22(5).Visible = False
                ' Bits 6 and 7 are clear across this range, so LEDs 6 and 7 are off in every case.
                LED_OFF_PORT_22(6).Visible = True
                LED_ON_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False
            Case "21"
                ' Only the low hex digit changes between cases. LEDs 0 to 3 follow its bits, with
                ' LED 0 as the least significant bit. For 21, bit 0 is set, so LED 0 lights along
                ' with LED 5.
                LED_ON_PORT_22(0).Visible = True
                ' Hiding the OFF box completes the flip of LED 0 from how it looks under 20. 21 is
                ' 32 + 1 = 33 decimal, so only weights 32 and 1 are present.
                LED_OFF_PORT_22(0).Visible = False
                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False
                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False
                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False


                ' The six lines for LEDs 5 to 7, and the pair for LED 4 above them, are the same
                ' in all sixteen cases. Any change to how the high digit is shown must be repeated
                ' in every case to keep them consistent.
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_OFF_PORT_22(6).Visible = True
                LED_ON_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False


            ' 22 hex is 34 decimal, 32 + 2. Compared with 20, only the weight-2 pair at index 1
            ' differs.
            Case "22"
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False
                ' 22 is binary 0010 0010, so LEDs 1 and 5 are lit.
                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False
                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False
                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False


                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_OFF_PORT_22(6).Visible = True
                LED_ON_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False


            ' 23 hex is 35 decimal, 32 + 2 + 1. The low digit 3 is 0011, so LEDs 0 and 1 light
            ' beside LED 5, while LEDs 2 and 3 stay dark.
            Case "23"
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False
                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False
                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False
                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False


                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_OFF_PORT_22(6).Visible = True
                LED_ON_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False


            ' 24 hex is 36 decimal, 32 + 4. The low digit 4 is 0100, so index 2, worth 4, is the
            ' only low LED shown lit.
            Case "24"
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False
                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False
                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False
                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False


                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_OFF_PORT_22(6).Visible = True
                LED_ON_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False


            ' 25 hex is 37 decimal, 32 + 4 + 1. The low digit 5 is 0101, so LEDs 0 and 2 light and
            ' LEDs 1 and 3 stay dark.
            Case "25"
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


                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_OFF_PORT_22(6).Visible = True
                LED_ON_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False


            ' 26 hex is 38 decimal, 32 + 4 + 2. The low digit 6 is 0110, so LEDs 1 and 2 light
            ' while LED 0 goes dark again.
            Case "26"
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


                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_OFF_PORT_22(6).Visible = True
                LED_ON_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False


            ' 27 hex is 39 decimal, 32 + 4 + 2 + 1. The low digit 7 is 0111, so LEDs 0 to 2 light
            ' and only LED 3 of the low four stays dark.
            Case "27"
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


                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_OFF_PORT_22(6).Visible = True
                LED_ON_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False


            ' 28 hex is 40 decimal, 32 + 8. The low digit 8 is 1000, so LED 3, worth 8, lights for
            ' the first time in this range, and LEDs 0 to 2 all go dark.
            Case "28"
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False
                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False
                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False
                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False


                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_OFF_PORT_22(6).Visible = True
                LED_ON_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False


            ' 29 hex is 41 decimal, 32 + 8 + 1. The low digit 9 is 1001, so LEDs 0 and 3 light
            ' together.
            Case "29"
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


                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_OFF_PORT_22(6).Visible = True
                LED_ON_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False


            ' The letter digits must match these cases exactly, so a value arriving in another
            ' form falls through with no LED change.
            Case "2A"
                ' 2A hex is 42 decimal, 32 + 8 + 2. The low digit A is 1010, so LEDs 1 and 3 light
                ' and LEDs 0 and 2 stay dark.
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


                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_OFF_PORT_22(6).Visible = True
                LED_ON_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False


            ' Worked example: 2B is binary 0010 1011 (32 + 8 + 2 + 1 = 43), so LEDs 0, 1, 3 and 5
            ' are lit and LEDs 2, 4, 6 and 7 are dark.
            Case "2B"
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


                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_OFF_PORT_22(6).Visible = True
                LED_ON_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False


            ' 2C hex is 44 decimal, 32 + 8 + 4. The low digit C is 1100, so the two upper low
            ' LEDs, 2 and 3, light and LEDs 0 and 1 stay dark.
            Case "2C"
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

                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_OFF_PORT_22(6).Visible = True
                LED_ON_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False


            ' 2D hex is 45 decimal, 32 + 8 + 4 + 1. The low digit D is 1101, so LEDs 0, 2 and 3
            ' light and only LED 1 stays dark.
            Case "2D"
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


                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_OFF_PORT_22(6).Visible = True
                LED_ON_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False


            ' 2E hex is 46 decimal, 32 + 8 + 4 + 2. The low digit E is 1110, so LEDs 1 to 3 light
            ' and only LED 0 stays dark.
            Case "2E"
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


                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_OFF_PORT_22(6).Visible = True
                LED_ON_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False


            ' 2F is the top of this range: LEDs 0 to 3 and LED 5 are lit, and LEDs 4, 6 and 7 are
            ' dark. Values from 30 upward are not handled here.
            Case "2F"
                ' 2F hex is 47 decimal, 32 + 15, so every low bit is set and each of the four low
                ' pairs shows its ON box.
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False
                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False
                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False
                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False

                ' At 2F the low digit is full, so the next value up, 30, would carry into bit 4.
                ' That is why bit 4 stays clear, and LED 4 dark, across all sixteen cases here.
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_OFF_PORT_22(6).Visible = True
                LED_ON_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False

        End Select

    End Sub

End Class
