' Maps Port21 values 90 to 9F hex onto the eight port 21 LED pictures, using the same controls and
' the same scheme as the 80 to 8F method. Each index has an on picture and an off picture, and
' every case sets the Visible property of both for all eight indices. Even values also set the
' PORT_21(0) back colour, while odd values leave it as it was. Each of the two methods handles
' only one high digit, so if both are called for one value, only the one whose range contains it
' changes the display.
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows Port21 as eight LEDs, where LED index n stands for bit n of the two-digit hex value.
    ''' Only the strings "90" to "9F" are handled. Any other text, such as a value with spaces or
    ''' more digits, matches no case and leaves every picture and the box as they were.
    ''' </summary>
    Public Sub Read_PortA_21_90_9F()
        ' Port21 is read once. Only the first Case whose string equals it runs and the rest are
        ' skipped, so cases never combine.
        Select Case Port21
            ' 90 hex = 1001 0000: the low digit is zero, so LEDs 0 to 3 are all dark.
            Case "90"
                ' Bit 0 is clear, so LED 0 shows its off picture. Every even case in this method
                ' opens with this pair followed by the colour line.
                LED_OFF_PORT_21(0).Visible = True
                LED_ON_PORT_21(0).Visible = False
                ' Only even values set this colour, and they all have bit 0 clear. Odd values
                ' leave the box colour as it already is. FromOle reads the number as an OLE
                ' colour, with red in the low byte, then green, then blue.
                PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(16761024)
                ' Bits 1 to 3 are clear in 90, so these LEDs show their off pictures.
                LED_OFF_PORT_21(1).Visible = True
                LED_ON_PORT_21(1).Visible = False
                LED_OFF_PORT_21(2).Visible = True
                LED_ON_PORT_21(2).Visible = False
                LED_OFF_PORT_21(3).Visible = True
                LED_ON_PORT_21(3).Visible = False
                ' The high digit 9 is binary 1001, so every case lights LEDs 7 and 4 and darkens
                ' LEDs 6 and 5. Only LEDs 0 to 3 follow the low digit.
                LED_ON_PORT_21(4).Visible = True
                LED_OFF_PORT_21(4).Visible = False
                LED_OFF_PORT_21(5).Visible = True
                LED_ON_PORT_21(5).Visible = False
                LED_OFF_PORT_21(6).Visible = True
                LED_ON_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False

            ' "91" is "90" with bit 0 set. LED 0 shows its on picture and hides its off one, and
            ' the box colour is not touched.
            Case "91"
                LED_ON_PORT_21(0).Visible = True
                LED_OFF_PORT_21(0).Visible = False
                LED_OFF_PORT_21(1).Visible = True
                LED_ON_PORT_21(1).Visible = False
                LED_OFF_PORT_21(2).Visible = True
                LED_ON_PORT_21(2).Visible = False
                LED_OFF_PORT_21(3).Visible = True
                LED_ON_PORT_21(3).Visible = False
                ' LED 4 is where this method differs from the 80 to 8F one, which shows LED 4's
                ' off picture. Because every case of both methods writes LED 4, either method can
                ' take over the display from the other without leaving a stale picture.
                LED_ON_PORT_21(4).Visible = True
                LED_OFF_PORT_21(4).Visible = False
                LED_OFF_PORT_21(5).Visible = True
                LED_ON_PORT_21(5).Visible = False
                LED_OFF_PORT_21(6).Visible = True
                LED_ON_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False

            ' "92" sets bit 1 only in the low digit. LED 1 is lit, and because the value is even
            ' the box is coloured.
            Case "92"
                LED_OFF_PORT_21(0).Visible = True
                LED_ON_PORT_21(0).Visible = False
                ' 16761024 is the decimal form of &HFFC0C0, the constant the 80 to 8F method uses.
                ' Both ranges therefore tint the box the same way for even values.
                PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(16761024)
                LED_ON_PORT_21(1).Visible = True
                LED_OFF_PORT_21(1).Visible = False
                LED_OFF_PORT_21(2).Visible = True
                LED_ON_PORT_21(2).Visible = False
                LED_OFF_PORT_21(3).Visible = True
                LED_ON_PORT_21(3).Visible = False
                LED_ON_PORT_21(4).Visible = True
                LED_OFF_PORT_21(4).Visible = False
                LED_OFF_PORT_21(5).Visible = True
                LED_ON_PORT_21(5).Visible = False
                LED_OFF_PORT_21(6).Visible = True
                LED_ON_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False

            ' 93 hex = 1001 0011: LEDs 0, 1, 4 and 7 are lit. The value is odd, so the box colour
            ' stays as it was.
            Case "93"
                LED_ON_PORT_21(0).Visible = True
                LED_OFF_PORT_21(0).Visible = False
                LED_ON_PORT_21(1).Visible = True
                LED_OFF_PORT_21(1).Visible = False
                LED_OFF_PORT_21(2).Visible = True
                LED_ON_PORT_21(2).Visible = False
                LED_OFF_PORT_21(3).Visible = True
                LED_ON_PORT_21(3).Visible = False
                LED_ON_PORT_21(4).Visible = True
                LED_OFF_PORT_21(4).Visible = False
                LED_OFF_PORT_21(5).Visible = True
                LED_ON_PORT_21(5).Visible = False
                LED_OFF_PORT_21(6).Visible = True
                LED_ON_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False

            ' 94 hex = 1001 0100: LEDs 2, 4 and 7 are lit, and the box is recoloured.
            Case "94"
                LED_OFF_PORT_21(0).Visible = True
                LED_ON_PORT_21(0).Visible = False
                PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(16761024)
                LED_OFF_PORT_21(1).Visible = True
                LED_ON_PORT_21(1).Visible = False
                LED_ON_PORT_21(2).Visible = True
                LED_OFF_PORT_21(2).Visible = False
                LED_OFF_PORT_21(3).Visible = True
                LED_ON_PORT_21(3).Visible = False
                LED_ON_PORT_21(4).Visible = True
                LED_OFF_PORT_21(4).Visible = False
                LED_OFF_PORT_21(5).Visible = True
                LED_ON_PORT_21(5).Visible = False
                LED_OFF_PORT_21(6).Visible = True
                LED_ON_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False

            ' Example: "95" is 1001 0101, so LEDs 0, 2, 4 and 7 show their on pictures and LEDs 1,
            ' 3, 5 and 6 show their off pictures.
            Case "95"
                LED_ON_PORT_21(0).Visible = True
                LED_OFF_PORT_21(0).Visible = False
                LED_OFF_PORT_21(1).Visible = True
                LED_ON_PORT_21(1).Visible = False
                LED_ON_PORT_21(2).Visible = True
                LED_OFF_PORT_21(2).Visible = False
                LED_OFF_PORT_21(3).Visible = True
                LED_ON_PORT_21(3).Visible = False
                LED_ON_PORT_21(4).Visible = True
                LED_OFF_PORT_21(4).Visible = False
                LED_OFF_PORT_21(5).Visible = True
                LED_ON_PORT_21(5).Visible = False
                LED_OFF_PORT_21(6).Visible = True
                LED_ON_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False

            ' 96 hex = 1001 0110: LEDs 1, 2, 4 and 7 are lit.
            Case "96"
                LED_OFF_PORT_21(0).Visible = True
                LED_ON_PORT_21(0).Visible = False
                ' The colour line follows the LED 0 pair. Moving it within the case would not
                ' change the final display, because it writes a different control from the LED
                ' pictures.
                PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(16761024)
                LED_ON_PORT_21(1).Visible = True
                LED_OFF_PORT_21(1).Visible = False
                LED_ON_PORT_21(2).Visible = True
                LED_OFF_PORT_21(2).Visible = False
                LED_OFF_PORT_21(3).Visible = True
                LED_ON_PORT_21(3).Visible = False
                LED_ON_PORT_21(4).Visible = True
                LED_OFF_PORT_21(4).Visible = False
                LED_OFF_PORT_21(5).Visible = True
                LED_ON_PORT_21(5).Visible = False
                LED_OFF_PORT_21(6).Visible = True
                LED_ON_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False

            ' 97 hex = 1001 0111: LEDs 0 to 2, 4 and 7 are lit. LED 3 stays dark until 98.
            Case "97"
                LED_ON_PORT_21(0).Visible = True
                LED_OFF_PORT_21(0).Visible = False
                LED_ON_PORT_21(1).Visible = True
                LED_OFF_PORT_21(1).Visible = False
                LED_ON_PORT_21(2).Visible = True
                LED_OFF_PORT_21(2).Visible = False
                LED_OFF_PORT_21(3).Visible = True
                LED_ON_PORT_21(3).Visible = False
                LED_ON_PORT_21(4).Visible = True
                LED_OFF_PORT_21(4).Visible = False
                LED_OFF_PORT_21(5).Visible = True
                LED_ON_PORT_21(5).Visible = False
                LED_OFF_PORT_21(6).Visible = True
                LED_ON_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False

            ' "98" is 1001 1000. In the low digit only bit 3 is set, so LED 3 is the only one of
            ' LEDs 0 to 3 that is lit.
            Case "98"
                LED_OFF_PORT_21(0).Visible = True
                LED_ON_PORT_21(0).Visible = False
                ' The low digit changes from case to case, but this colour line is identical in
                ' all eight even cases: 90, 92, 94, 96, 98, 9A, 9C and 9E. A change of colour has
                ' to be repeated in each of them and in the 80 to 8F method.
                PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(16761024)
                LED_OFF_PORT_21(1).Visible = True
                LED_ON_PORT_21(1).Visible = False
                LED_OFF_PORT_21(2).Visible = True
                LED_ON_PORT_21(2).Visible = False
                LED_ON_PORT_21(3).Visible = True
                LED_OFF_PORT_21(3).Visible = False
                LED_ON_PORT_21(4).Visible = True
                LED_OFF_PORT_21(4).Visible = False
                LED_OFF_PORT_21(5).Visible = True
                LED_ON_PORT_21(5).Visible = False
                LED_OFF_PORT_21(6).Visible = True
                LED_ON_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False

            ' 99 hex = 1001 1001: LEDs 0, 3, 4 and 7 are lit, and there is no colour write.
            Case "99"
                LED_ON_PORT_21(0).Visible = True
                LED_OFF_PORT_21(0).Visible = False
                LED_OFF_PORT_21(1).Visible = True
                LED_ON_PORT_21(1).Visible = False
                LED_OFF_PORT_21(2).Visible = True
                LED_ON_PORT_21(2).Visible = False
                LED_ON_PORT_21(3).Visible = True
                LED_OFF_PORT_21(3).Visible = False
                LED_ON_PORT_21(4).Visible = True
                LED_OFF_PORT_21(4).Visible = False
                LED_OFF_PORT_21(5).Visible = True
                LED_ON_PORT_21(5).Visible = False
                LED_OFF_PORT_21(6).Visible = True
                LED_ON_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False

            ' 9A hex = 1001 1010: LEDs 1, 3, 4 and 7 are lit.
            Case "9A"
                LED_OFF_PORT_21(0).Visible = True
                LED_ON_PORT_21(0).Visible = False
                PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(16761024)
                LED_ON_PORT_21(1).Visible = True
                LED_OFF_PORT_21(1).Visible = False
                LED_OFF_PORT_21(2).Visible = True
                LED_ON_PORT_21(2).Visible = False
                LED_ON_PORT_21(3).Visible = True
                LED_OFF_PORT_21(3).Visible = False
                LED_ON_PORT_21(4).Visible = True
                LED_OFF_PORT_21(4).Visible = False
                LED_OFF_PORT_21(5).Visible = True
                LED_ON_PORT_21(5).Visible = False
                LED_OFF_PORT_21(6).Visible = True
                LED_ON_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False

            ' 9B hex = 1001 1011: LEDs 0, 1, 3, 4 and 7 are lit.
            Case "9B"
                LED_ON_PORT_21(0).Visible = True
                LED_OFF_PORT_21(0).Visible = False
                LED_ON_PORT_21(1).Visible = True
                LED_OFF_PORT_21(1).Visible = False
                LED_OFF_PORT_21(2).Visible = True
                LED_ON_PORT_21(2).Visible = False
                LED_ON_PORT_21(3).Visible = True
                LED_OFF_PORT_21(3).Visible = False
                LED_ON_PORT_21(4).Visible = True
                LED_OFF_PORT_21(4).Visible = False
                LED_OFF_PORT_21(5).Visible = True
                LED_ON_PORT_21(5).Visible = False
                LED_OFF_PORT_21(6).Visible = True
                LED_ON_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False

            ' 9C hex = 1001 1100: LEDs 2, 3, 4 and 7 are lit, and the box is recoloured.
            Case "9C"
                LED_OFF_PORT_21(0).Visible = True
                LED_ON_PORT_21(0).Visible = False
                PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(16761024)
                LED_OFF_PORT_21(1).Visible = True
                LED_ON_PORT_21(1).Visible = False
                LED_ON_PORT_21(2).Visible = True
                LED_OFF_PORT_21(2).Visible = False
                LED_ON_PORT_21(3).Visible = True
                LED_OFF_PORT_21(3).Visible = False
                LED_ON_PORT_21(4).Visible = True
                LED_OFF_PORT_21(4).Visible = False
                LED_OFF_PORT_21(5).Visible = True
                LED_ON_PORT_21(5).Visible = False
                LED_OFF_PORT_21(6).Visible = True
                LED_ON_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False

            ' 9D hex = 1001 1101: LEDs 0, 2, 3, 4 and 7 are lit.
            Case "9D"
                LED_ON_PORT_21(0).Visible = True
                LED_OFF_PORT_21(0).Visible = False
                LED_OFF_PORT_21(1).Visible = True
                LED_ON_PORT_21(1).Visible = False
                LED_ON_PORT_21(2).Visible = True
                LED_OFF_PORT_21(2).Visible = False
                LED_ON_PORT_21(3).Visible = True
                LED_OFF_PORT_21(3).Visible = False
                LED_ON_PORT_21(4).Visible = True
                LED_OFF_PORT_21(4).Visible = False
                LED_OFF_PORT_21(5).Visible = True
                LED_ON_PORT_21(5).Visible = False
                LED_OFF_PORT_21(6).Visible = True
                LED_ON_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False

            ' 9E hex = 1001 1110: LEDs 1 to 4 and 7 are lit. As the last even value, this is the
            ' last case that writes the box colour.
            Case "9E"
                LED_OFF_PORT_21(0).Visible = True
                LED_ON_PORT_21(0).Visible = False
                PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(16761024)
                LED_ON_PORT_21(1).Visible = True
                LED_OFF_PORT_21(1).Visible = False
                LED_ON_PORT_21(2).Visible = True
                LED_OFF_PORT_21(2).Visible = False
                LED_ON_PORT_21(3).Visible = True
                LED_OFF_PORT_21(3).Visible = False
                LED_ON_PORT_21(4).Visible = True
                LED_OFF_PORT_21(4).Visible = False
                LED_OFF_PORT_21(5).Visible = True
                LED_ON_PORT_21(5).Visible = False
                LED_OFF_PORT_21(6).Visible = True
                LED_ON_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False

            ' "9F" is 1001 1111, so LEDs 0 to 4 and 7 are lit and only LEDs 5 and 6 stay dark.
            Case "9F"
                LED_ON_PORT_21(0).Visible = True
                LED_OFF_PORT_21(0).Visible = False
                LED_ON_PORT_21(1).Visible = True
                LED_OFF_PORT_21(1).Visible = False
                LED_ON_PORT_21(2).Visible = True
                LED_OFF_PORT_21(2).Visible = False
                LED_ON_PORT_21(3).Visible = True
                LED_OFF_PORT_21(3).Visible = False
                LED_ON_PORT_21(4).Visible = True
                LED_OFF_PORT_21(4).Visible = False
                ' LEDs 5 and 6 are dark in every case of this method, and also in every case of
                ' the 80 to 8F method.
                LED_OFF_PORT_21(5).Visible = True
                LED_ON_PORT_21(5).Visible = False
                LED_OFF_PORT_21(6).Visible = True
                LED_ON_PORT_21(6).Visible = False
                ' LED 7 ends lit in every case here, as it does in the 80 to 8F method, because
                ' bit 7 is set throughout both ranges.
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False

        End Select

    End Sub

End Class
