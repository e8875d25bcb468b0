' Lights an eight-LED panel for the hex value held in Port01 when that value is one of the sixteen
' texts 30 to 3F. Each bit from 0 to 7 has a pair of pictures, LED_ON_PORT_01 and LED_OFF_PORT_01
' at the same index, and every matching case writes Visible on both pictures of all eight pairs,
' so one picture of each pair is left showing. It also sets the background of PORT_01 at indices 4
' and 6: light red when the bit is 1 and light blue when it is 0. Read_PortB_C0_CF follows the
' same colour rule for the opposite bit values. The method reads only Port01 and returns nothing.
' Each match rewrites every pair and colour it touches, so what the panel shows for those controls
' does not depend on what ran before.
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "


#End Region

    ''' <summary>
    ''' Shows Port01 on the port B LEDs when it lies in 30 to 3F. Array index i follows bit i of the
    ''' value and is lit when that bit is 1. The high digit is always 3, so bits 4 and 5 are always
    ''' lit and bits 6 and 7 are always unlit. Only bits 0 to 3 differ between cases.
    ''' </summary>
    Public Sub Read_PortB_30_3F()


        ' A value outside 30 to 3F, including empty text or Nothing, matches no case. It then
        ' leaves every LED and colour as the last matching call set them.
        Select Case Port01
#Region " PORT B  30,31,32,33,34,35,36,37,38,39,3A,3B,3C,3D,3E,3F"

            ' 30 is 0011 0000, so bits 0 to 3 are unlit, bits 4 and 5 are lit, and bits 6 and 7
            ' are unlit. Every case below repeats the same settings for bits 4 to 7, so a change
            ' to the fixed bits has to be made in all sixteen cases.
            Case "30"
                ' Each bit writes both boxes of its pair, so no state is left over from an earlier
                ' value. The box being shown is always set before its partner is hidden.
                LED_OFF_PORT_01(0).Visible = True
                ' If this line were removed, a previous odd value such as 31 or 3F would leave
                ' ON(0) showing beside OFF(0), and bit 0 would read as both lit and unlit.
                LED_ON_PORT_01(0).Visible = False

                ' 30 has a low digit of 0, binary 0000, so pairs 1, 2 and 3 below all show their
                ' OFF picture just like pair 0.
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False

                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False

                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False

                ' Bit 4 is set for every value in this range, being the low bit of the high digit
                ' 3.
                LED_ON_PORT_01(4).Visible = True
                ' Within 30 to 3F, hiding OFF(4) changes nothing after the first match.
                ' Read_PortB_C0_CF shows OFF(4), because bit 4 is 0 for C values, so this line
                ' clears it when a 3x value follows a Cx value.
                LED_OFF_PORT_01(4).Visible = False
                ' FromOle reads the number in BGR order, so &H8080FF gives red FF, green 80 and
                ' blue 80. That is a light red marking bit 4 in the fixed-high field. Nothing in
                ' this method clears the colour again.
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)

                ' Bit 5 is lit like bit 4 but gets no BackColor write, so PORT_01(5) keeps
                ' whatever colour it had before; only indices 4 and 6 are coloured by this method.
                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False

                ' Bits 6 and 7 are 0 for every value from 30 to 3F.
                LED_OFF_PORT_01(6).Visible = True
                ' Read_PortB_C0_CF shows ON(6) for every C value, so this line is what turns bit 6
                ' off again when a 3x value follows, for example C0 then 30.
                LED_ON_PORT_01(6).Visible = False
                ' In BGR order &HFFC0C0 is red C0, green C0 and blue FF, a light blue marking bit
                ' 6 in the fixed-low field.
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)

                ' Bit 7 closes the case; once its pair is written, every index from 0 to 7 has one
                ' picture shown and one hidden.
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False

            ' 31 sets only bit 0 of the low digit. From here on each case changes only bits 0 to
            ' 3.
            Case "31"
                ' Only pair 0 differs from case 30; the other seven pairs and both colour lines
                ' are the same text, so 31 changes exactly one LED relative to 30.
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
                ' This colour never changes between 30 and 3F, yet it is rewritten in each case
                ' because Read_PortB_C0_CF paints PORT_01(4) light blue. Without it, a C value
                ' followed by 31 would leave the light blue in place.
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)

                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False

                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)

                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False

            ' 32 has low digit 2, binary 0010, so index 1 is the only lit LED among 0 to 3.
            Case "32"
                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False

                ' Index 1 is lit for low digits 2, 3, 6, 7, A, B, E and F, the digits whose binary
                ' sum contains 2.
                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False

                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False

                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False

                LED_ON_PORT_01(4).Visible = True
                LED_OFF_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)

                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False

                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)

                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False

            ' 33 has low digit 3, binary 0011, so indices 0 and 1 are lit and 2 and 3 unlit.
            Case "33"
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

                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False

                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)

                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False

            ' 34 has low digit 4, binary 0100, so index 2 alone is lit among the low bits.
            Case "34"
                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False

                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False

                ' Index 2 is lit exactly for low digits 4 to 7 and C to F, the digits whose binary
                ' sum contains 4.
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False

                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False

                LED_ON_PORT_01(4).Visible = True
                LED_OFF_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)

                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False

                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)

                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False

            ' 35 is 0011 0101, so bits 0 and 2 are lit and bits 1 and 3 are unlit, followed by the
            ' fixed bits 4 to 7.
            Case "35"
                LED_ON_PORT_01(0).Visible = True
                LED_OFF_PORT_01(0).Visible = False

                ' Here 35 minus 30 is 5, and 5 = 4 + 1 has no 2 in it, so index 1 stays unlit.
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False

                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False

                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False

                LED_ON_PORT_01(4).Visible = True
                LED_OFF_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)

                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False

                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)

                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False

            ' 36 has low digit 6, binary 0110, so indices 1 and 2 are lit and 0 and 3 unlit.
            Case "36"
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

                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False

                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)

                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False

            ' 37 has low digit 7, binary 0111, so indices 0, 1 and 2 are lit and only index 3
            ' stays unlit.
            Case "37"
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

                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False

                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)

                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False

            ' 38 has low digit 8, binary 1000, the first value in this range with bit 3 set;
            ' indices 0 to 2 go back to unlit.
            Case "38"
                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False

                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False

                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False

                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False

                ' Bits 4 and 5 together are the high digit 3, binary 0011, so both are lit here as
                ' in every case of this method.
                LED_ON_PORT_01(4).Visible = True
                LED_OFF_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)

                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False

                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)

                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False

            ' 39 has low digit 9, binary 1001, so indices 0 and 3 are lit and 1 and 2 unlit.
            Case "39"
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

                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False

                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)

                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False

            ' Hex letters start here. 3A is 0011 1010, so bits 1 and 3 are lit and bits 0 and 2
            ' are unlit.
            Case "3A"
                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False

                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False

                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False

                ' Index 3 is lit for 38 to 3F, every value whose low digit is 8 or more.
                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False

                LED_ON_PORT_01(4).Visible = True
                LED_OFF_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)

                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False

                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)

                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False

            ' 3B has low digit B, eleven, binary 1011, so indices 0, 1 and 3 are lit and only
            ' index 2 is unlit.
            Case "3B"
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

                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False

                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)

                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False

            ' 3C has low digit C, twelve, binary 1100, so indices 2 and 3 are lit and 0 and 1
            ' unlit.
            Case "3C"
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

                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False

                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)

                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False

            ' 3D has low digit D, thirteen, binary 1101, so indices 0, 2 and 3 are lit and only
            ' index 1 is unlit.
            Case "3D"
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

                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False

                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)

                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False

            ' 3E has low digit E, fourteen, binary 1110, so indices 1 to 3 are lit and only index
            ' 0 is unlit.
            Case "3E"
                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False

                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False

                ' Index 2 is lit for 3E because 14 = 8 + 4 + 2.
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False

                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False

                LED_ON_PORT_01(4).Visible = True
                LED_OFF_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)

                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False

                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)

                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False

            ' 3F is 0011 1111, so bits 0 to 5 are all lit and only bits 6 and 7 are unlit. This is
            ' the most LEDs this range can light.
            Case "3F"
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

                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False

                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                ' Every case ends with the same two colour writes, so whichever case matched last,
                ' PORT_01(4) is light red and PORT_01(6) light blue.
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)

                LED_OFF_PORT_01(7).Visible = True
                ' This is the last statement that runs on a match. Nothing after the Select resets
                ' other controls, so only the sixteen pictures and two colours written above
                ' change.
                LED_ON_PORT_01(7).Visible = False

#End Region

        End Select
    End Sub

End Class
