' Turns a two-character hex string in Port01, from D0 to DF, into eight LEDs on the form. For each
' bit position it chooses whether the lit picture in LED_ON_PORT_01 or the dark picture in
' LED_OFF_PORT_01 is visible. Port01, the two picture arrays and the PORT_01 boxes are Form1
' members that the method only reads or sets, and its only result is that control state.
' Read_PortB_E0_EF writes the same arrays and boxes for E0 to EF, so whichever of the two methods
' last matched decides what the LEDs show. Each Case is a fixed table row, not a computed bit
' test, so Port01 is compared as a string and never parsed as a number.
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

#Region "READ PORT 01 SWITCH D0-DF"
    ''' <summary>
    ''' Shows an 8-bit value from D0 to DF on the port LEDs, with LED i standing for bit i. For
    ''' example, "D0" is 1101 0000, so LEDs 4, 6 and 7 are lit and 0 to 3 and 5 are dark. Values
    ''' outside this range do nothing here.
    ''' </summary>
    Public Sub Read_PortB_D0_DF()
        ' Each Case writes both pictures of all eight positions, so no LED state carries over from
        ' the previous value. Box colours are different: only boxes 4 and 6 are set, and the other
        ' boxes keep their current BackColor.
        Select Case Port01
            ' Low digit 0 is 0000, so LEDs 0 to 3 are all dark.
            Case "D0"
                ' Each position is a pair in which one picture is set visible and its partner
                ' hidden, so after any matched Case exactly one picture per position shows.
                ' Writing only one of the two would leave both pictures shown or both hidden.
                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False
                ' The high digit D is 1101 in every Case. Because of that, LEDs 4 to 7 are set the
                ' same way throughout: 4, 6 and 7 are lit and 5 is dark. Only LEDs 0 to 3 differ
                ' from Case to Case.
                LED_ON_PORT_01(4).Visible = True
                LED_OFF_PORT_01(4).Visible = False
                ' FromOle reads the number as an OLE colour, which puts red in the lowest byte and
                ' blue in the highest. A colour copied from a .NET Color.ToArgb value will
                ' therefore come out with red and blue swapped.
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                ' In D0, bit 5 (weight 32) is clear, so the value 208 is made only of 128 + 64 +
                ' 16 from LEDs 7, 6 and 4.
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                ' Read_PortB_E0_EF paints box 6 with this same value but paints box 4 with
                ' &HFFC0C0 instead. Box 6 therefore looks the same after either method, while box
                ' 4's colour shows which of the two last matched.
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                ' Bit 7 (weight 128) is set in every value from D0 to DF and from E0 to EF, so
                ' every Case of both methods lights LED 7.
                LED_ON_PORT_01(7).Visible = True
                LED_OFF_PORT_01(7).Visible = False

            ' Low digit 1 is 0001: only LED 0 is lit.
            Case "D1"
                ' D1 is 209, which is 208 + 1. Compared with D0 only bit 0 changes, so LED 0 is
                ' the one pair that differs from the rows above.
                LED_ON_PORT_01(0).Visible = True
                LED_OFF_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False
                LED_ON_PORT_01(4).Visible = True
                LED_OFF_PORT_01(4).Visible = False
                ' Box 4 is rewritten with the same colour in every Case, so it is set after the
                ' first handled value, and nothing in this method returns it to an earlier colour.
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_01(7).Visible = True
                LED_OFF_PORT_01(7).Visible = False

            ' Low digit 2 is 0010: only LED 1 is lit.
            Case "D2"
                ' D2 is 210 = 208 + 2. Going from D1 to D2 clears bit 0 and sets bit 1, so two of
                ' the low pairs change at once.
                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False
                LED_ON_PORT_01(4).Visible = True
                LED_OFF_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_01(7).Visible = True
                LED_OFF_PORT_01(7).Visible = False

            ' Low digit 3 is 0011: LEDs 0 and 1 are lit.
            Case "D3"
                ' D3 is 211 = 208 + 2 + 1, the first value in this range with two of the low four
                ' LEDs lit.
                LED_ON_PORT_01(0).Visible = True
                LED_OFF_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False
                LED_ON_PORT_01(4).Visible = True
                LED_OFF_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_01(7).Visible = True
                LED_OFF_PORT_01(7).Visible = False

            ' Low digit 4 is 0100: only LED 2 is lit.
            Case "D4"
                ' D4 is 212 = 208 + 4. Stepping up from D3 carries: bits 0 and 1 clear and bit 2
                ' sets, so three of the low pairs flip together.
                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False
                LED_ON_PORT_01(4).Visible = True
                LED_OFF_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_01(7).Visible = True
                LED_OFF_PORT_01(7).Visible = False

            ' Low digit 5 is 0101, so LEDs 0 and 2 are lit and 1 and 3 are dark, giving 213 = 208
            ' + 4 + 1.
            Case "D5"
                LED_ON_PORT_01(0).Visible = True
                LED_OFF_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False
                LED_ON_PORT_01(4).Visible = True
                LED_OFF_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_01(7).Visible = True
                LED_OFF_PORT_01(7).Visible = False

            ' Low digit 6 is 0110: LEDs 1 and 2 are lit.
            Case "D6"
                ' D6 is 214 = 208 + 4 + 2. Of the low four LEDs, only LED 0 differs from D7 below,
                ' which adds 1.
                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False
                LED_ON_PORT_01(4).Visible = True
                LED_OFF_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_01(7).Visible = True
                LED_OFF_PORT_01(7).Visible = False

            ' Low digit 7 is 0111: LEDs 0, 1 and 2 are lit, and 3 is dark.
            Case "D7"
                ' D7 is 215 = 208 + 4 + 2 + 1. The next value, D8, carries through all four low
                ' bits, so each of pairs 0 to 3 flips on the way up.
                LED_ON_PORT_01(0).Visible = True
                LED_OFF_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False
                LED_ON_PORT_01(4).Visible = True
                LED_OFF_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_01(7).Visible = True
                LED_OFF_PORT_01(7).Visible = False

            ' Low digit 8 is 1000: only LED 3 is lit.
            Case "D8"
                ' D8 is 216 = 208 + 8. LED 3 carries weight 8, the highest weight in the low
                ' digit.
                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False
                LED_ON_PORT_01(4).Visible = True
                LED_OFF_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_01(7).Visible = True
                LED_OFF_PORT_01(7).Visible = False

            ' Low digit 9 is 1001: LEDs 0 and 3 are lit.
            Case "D9"
                ' D9 is 217 = 208 + 8 + 1.
                LED_ON_PORT_01(0).Visible = True
                LED_OFF_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False
                LED_ON_PORT_01(4).Visible = True
                LED_OFF_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_01(7).Visible = True
                LED_OFF_PORT_01(7).Visible = False

            ' Low digit A is 1010: LEDs 1 and 3 are lit.
            Case "DA"
                ' DA is 218 = 208 + 8 + 2. The letter digits A to F continue the count past 9, so
                ' DA is one more than D9.
                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False
                LED_ON_PORT_01(4).Visible = True
                LED_OFF_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_01(7).Visible = True
                LED_OFF_PORT_01(7).Visible = False

            ' Low digit B is 1011: LEDs 0, 1 and 3 are lit.
            Case "DB"
                ' DB is 219 = 208 + 8 + 2 + 1.
                LED_ON_PORT_01(0).Visible = True
                LED_OFF_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False
                LED_ON_PORT_01(4).Visible = True
                LED_OFF_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_01(7).Visible = True
                LED_OFF_PORT_01(7).Visible = False

            ' Low digit C is 1100: LEDs 2 and 3 are lit.
            Case "DC"
                ' DC is 220 = 208 + 8 + 4. Coming from DB, bits 0 and 1 clear and bit 2 sets, the
                ' same carry as from D3 to D4.
                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False
                LED_ON_PORT_01(4).Visible = True
                LED_OFF_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_01(7).Visible = True
                LED_OFF_PORT_01(7).Visible = False

            ' Low digit D is 1101: LEDs 0, 2 and 3 are lit.
            Case "DD"
                ' DD is 221 = 208 + 8 + 4 + 1. Its low digit equals its high digit, so lit
                ' positions 0, 2 and 3 mirror lit positions 4, 6 and 7, shifted down by four.
                LED_ON_PORT_01(0).Visible = True
                LED_OFF_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False
                LED_ON_PORT_01(4).Visible = True
                LED_OFF_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_01(7).Visible = True
                LED_OFF_PORT_01(7).Visible = False

            ' Low digit E is 1110: LEDs 1, 2 and 3 are lit.
            Case "DE"
                ' DE is 222 = 208 + 8 + 4 + 2.
                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False
                LED_ON_PORT_01(4).Visible = True
                LED_OFF_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_01(7).Visible = True
                LED_OFF_PORT_01(7).Visible = False

            ' "DF" is 1101 1111: every LED is lit except LED 5.
            Case "DF"
                ' DF is 223 = 208 + 15, the top of this range. The next value, E0, is handled by
                ' Read_PortB_E0_EF, where LED 4 turns dark and LED 5 lit.
                LED_ON_PORT_01(0).Visible = True
                LED_OFF_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False
                LED_ON_PORT_01(4).Visible = True
                LED_OFF_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                ' LED 5 stays dark even in DF, because the high digit D leaves bit 5 clear. In the
                ' E range, by contrast, bit 5 is set and bit 4 is clear.
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_01(7).Visible = True
                LED_OFF_PORT_01(7).Visible = False

        End Select
    End Sub
#End Region

End Class
