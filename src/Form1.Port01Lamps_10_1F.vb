' Shows one port value, held in Port01 as a two-digit upper-case hex string from 10 to 1F, on a
' row of eight LED images and two coloured fields of the form. Read_PortB_10_1F reads Port01 once
' and picks the Case whose label matches the text exactly. The matching Case sets each bit's lit
' or dark image and repaints fields 4 and 6. No bits are computed at run time: each Case spells
' out its value's bit pattern by hand. The method only reads Port01 and writes form controls, so a
' caller must store the new value in Port01 before calling it. The LED_ON_PORT_01 and
' LED_OFF_PORT_01 arrays must have entries 0 to 7, and PORT_01 entries 4 and 6.
Imports VB = Microsoft.VisualBasic
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form
#Region "Windows Form-Designer Generiert Code "

    ' LED SUBROUTINEN START
    Public Sub Read_PortB_10_1F()
        'L POR_BL ' Select
        Select Case Port01
            ' Each Case shows one port value bit by bit. Index n of the two LED arrays is bit n,
            ' and exactly one image of each pair ends up visible. Any other text leaves all LEDs
            ' and colours as they were: "0F", "20", "1a", " 1A", an empty string or Nothing all
            ' match no label.
            Case "10"
                ' In each pair, the image that should show is set visible before the other is
                ' hidden. The whole pair is always written, so the result does not depend on what
                ' the previous value left on screen.
                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False
                LED_ON_PORT_01(0).Visible = False
                ' 10 hex is 16 decimal, or 0001 0000 in binary, so the low digit 0 leaves bits 0
                ' to 3 clear. This Case shows the dark image for LEDs 0 to 3 and lights only LED
                ' 4.
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False
                ' Bit 4 is set in every value from 10 to 1F hex, so every Case lights this LED.
                ' Values outside that range are not handled here and never clear it.
                LED_ON_PORT_01(4).Visible = True
                LED_OFF_PORT_01(4).Visible = False
                ' FromOle reads the number as an OLE colour in blue-green-red byte order, so
                ' &H8080FF gives red FF, green 80 and blue 80, a light red. Every Case assigns the
                ' same colour here, so this field never changes with the low digit.
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                ' Bits 5 to 7 are clear from 10 to 1F hex, so every Case keeps LEDs 5, 6 and 7
                ' dark.
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                ' &HFFC0C0 in blue-green-red order is red C0, green C0 and blue FF, a light blue.
                ' Like field 4, it is the same in all sixteen cases.
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                ' LED 7 stands for the highest bit, worth 80 hex or 128. No label in this Select
                ' reaches it, so its dark image is shown in every Case.
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False
            ' Odd values have bit 0 set, so every odd Case lights LED 0 and every even Case shows
            ' its dark image.
            Case "11"
                ' Within this method, the low hex digit alone decides LEDs 0 to 3, whose bits are
                ' worth 1, 2, 4 and 8. For example, D is 8 + 4 + 1, so Case 1D lights LEDs 0, 2
                ' and 3 and leaves LED 1 dark. Here 11 hex is 16 + 1, so LEDs 0 and 4 are lit.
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
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False
            ' 12 hex is 0001 0010 in binary: bits 1 and 4 lit, the rest dark.
            Case "12"
                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False
                LED_ON_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True
                ' Bit 1 is worth 2, so LED 1 is lit for the low digits 2, 3, 6, 7, A, B, E and F
                ' and dark for 0, 1, 4, 5, 8, 9, C and D.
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
                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False
            ' 13 hex is 0001 0011 in binary, 16 + 2 + 1, so LEDs 0, 1 and 4 are lit and LEDs 2, 3,
            ' 5, 6 and 7 are dark.
            Case "13"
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
                ' Only PORT_01 entries 4 and 6 are touched by this method. The other PORT_01
                ' fields keep whatever colour they had before the call, whatever value Port01
                ' holds.
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False
            ' 14 hex is 0001 0100 in binary: bits 2 and 4 lit, the rest dark.
            Case "14"
                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False
                LED_ON_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                ' Bit 2 is worth 4, so LED 2 is lit for the low digits 4, 5, 6, 7, C, D, E and F.
                ' That is why Cases 14 to 17 and 1C to 1F show its lit image here.
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False
                LED_ON_PORT_01(4).Visible = True
                LED_OFF_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False
            ' 15 hex is 0001 0101 in binary, 16 + 4 + 1, giving lit LEDs 0, 2 and 4 and dark LEDs
            ' 1, 3, 5, 6 and 7.
            Case "15"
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
                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False
            ' 16 hex is 0001 0110 in binary, 16 + 4 + 2. Bit 0 is clear because the value is even,
            ' so LEDs 1, 2 and 4 are lit and LED 0 shows dark.
            Case "16"
                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False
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
                ' Each statement sets a separate property on a separate control. So the order
                ' between the image writes and the two BackColor writes does not change the final
                ' screen, only the order within each lit and dark pair.
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False
            ' 17 hex is 0001 0111 in binary, 16 + 4 + 2 + 1. LEDs 0, 1, 2 and 4 are lit, and LED 3
            ' stays dark because the low digit 7 is below 8.
            Case "17"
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
                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False
            ' 18 hex is 0001 1000 in binary: bits 3 and 4 lit, the rest dark.
            Case "18"
                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False
                LED_ON_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False
                ' Bit 3 is worth 8, so LED 3 is lit exactly when the low digit is 8 or higher,
                ' that is, in Cases 18 to 1F. It is dark in Cases 10 to 17.
                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False
                LED_ON_PORT_01(4).Visible = True
                LED_OFF_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False
            ' 19 hex is 0001 1001 in binary, 16 + 8 + 1, so LEDs 0, 3 and 4 are lit and LEDs 1, 2,
            ' 5, 6 and 7 are dark.
            Case "19"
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
                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False
            ' 1A hex is 0001 1010 in binary, so bits 1, 3 and 4 are lit and bits 0, 2, 5, 6 and 7
            ' are dark.
            Case "1A"
                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False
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
                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False
            ' 1B hex is 0001 1011 in binary, 16 + 8 + 2 + 1. LEDs 0, 1, 3 and 4 are lit, and among
            ' the low four only LED 2 is dark, since B lacks the 4 bit.
            Case "1B"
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
                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False
            ' 1C hex is 0001 1100 in binary: bits 2, 3 and 4 lit, bits 0, 1, 5, 6 and 7 dark.
            Case "1C"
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
                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False
            ' 1D hex is 0001 1101 in binary, 16 + 8 + 4 + 1, so LEDs 0, 2, 3 and 4 are lit and LED
            ' 1 is the only dark one among LEDs 0 to 4.
            Case "1D"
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
                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False
            ' 1E hex is 0001 1110 in binary, 16 + 8 + 4 + 2. LEDs 1 to 4 are lit, and LED 0 shows
            ' dark because the value is even.
            Case "1E"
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
                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False
            ' 1F hex is 0001 1111 in binary. This is the only Case that lights LEDs 0 to 4
            ' together.
            Case "1F"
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
                ' 1F is 31 decimal, one below 20 hex, which is 32 and the first value that would
                ' need LED 5. So this is the highest value the Select handles, and bit 5 still
                ' shows dark.
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                ' This is the last statement of the Select. The method returns no value and sets
                ' no flag, so a caller cannot tell from it whether Port01 matched any of the
                ' sixteen labels.
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False
        End Select
        ' LED SUBROUTINEN ENDE
    End Sub

#End Region
End Class
