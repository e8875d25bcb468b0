' Turns a two-digit hexadecimal text in Port00 into a binary display on eight pairs of pictures,
' one pair per bit, and paints two of the PORT_00 cells. It reads Port00 and writes only control
' properties, so the caller has to store the new text in Port00 before calling it. Only the
' sixteen values whose high digit is A are handled, and each case sets all eight pairs, so no
' light keeps part of an earlier value once a listed value matches. Option Strict Off lets Port00
' be compared with the text literals through implicit conversion when its type is not String.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Shows the value held in Port00 on the eight indicator lights. Index n stands for bit n, so
    ''' index 0 is the lowest bit and index 7 the highest. For each bit one picture of the pair is
    ''' made visible and the other hidden, so exactly one of the two shows. The method also colours
    ''' port cells 4 and 6 and never touches any other cell.
    ''' </summary>
    Public Sub Read_PortA_A0_AF()
        ' The match is on exact text under Visual Basic's default binary comparison, so "a0", "
        ' A0" or "A" match no case. There is no Case Else, so any value outside A0 to AF leaves
        ' every light and cell as it was. Nothing does the same, because Visual Basic compares it
        ' as an empty string.
        Select Case Port00
            ' The high digit A is 1010 in binary, so in every case bits 7 and 5 are on and bits 6
            ' and 4 are off. Only bits 0 to 3 differ between cases, following the low digit. Here
            ' 0 is 0000, so all four low lights are off.
            Case "A0"
                ' Within a pair the two assignments come in either order across the cases. The end
                ' state is the same whichever is set first.
                LED_OFF_PORT_00(0).Visible = True
                ' Read as a byte, A0 is 160: 128 for index 7 plus 32 for index 5, with every low
                ' bit off. Each case adds its low digit to this base, so the cases run from 160 to
                ' 175 in order.
                LED_ON_PORT_00(0).Visible = False
                LED_OFF_PORT_00(1).Visible = True
                LED_ON_PORT_00(1).Visible = False
                LED_OFF_PORT_00(2).Visible = True
                LED_ON_PORT_00(2).Visible = False
                LED_OFF_PORT_00(3).Visible = True
                LED_ON_PORT_00(3).Visible = False
                ' From this pair to the end of the case, the lines are the same in all sixteen
                ' cases, because they depend only on the high digit. A change to lights 4 to 7 or
                ' to the cell colours has to be repeated in every case, or the same high digit
                ' would show differently depending on the low digit.
                LED_OFF_PORT_00(4).Visible = True
                LED_ON_PORT_00(4).Visible = False
                ' FromOle reads the number with red in the low byte and blue in the high byte. So
                ' &HFFC0C0 is red C0, green C0 and blue FF, a light blue. Every case gives cells 4
                ' and 6 this same colour.
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_OFF_PORT_00(6).Visible = True
                LED_ON_PORT_00(6).Visible = False
                ' Cells 4 and 6 sit at the positions of the two high-digit bits that are off, and
                ' each is painted right after its own light pair. No line in this method sets any
                ' other colour, so the cells keep this colour after Port00 leaves the A0 to AF
                ' range, unless code outside this method changes it.
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_00(7).Visible = True
                LED_OFF_PORT_00(7).Visible = False

            ' 1 is 0001, so among the low four only the light at index 0 is on.
            Case "A1"
                ' A1 is 161, the base of 160 plus 1 for index 0. It differs from A0 only in pair
                ' 0, where the on picture now shows.
                LED_ON_PORT_00(0).Visible = True
                LED_OFF_PORT_00(0).Visible = False
                LED_OFF_PORT_00(1).Visible = True
                LED_ON_PORT_00(1).Visible = False
                LED_OFF_PORT_00(2).Visible = True
                LED_ON_PORT_00(2).Visible = False
                LED_OFF_PORT_00(3).Visible = True
                LED_ON_PORT_00(3).Visible = False
                LED_OFF_PORT_00(4).Visible = True
                LED_ON_PORT_00(4).Visible = False
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_OFF_PORT_00(6).Visible = True
                LED_ON_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_00(7).Visible = True
                LED_OFF_PORT_00(7).Visible = False

            ' 2 is 0010, so among the low four only the light at index 1 is on.
            Case "A2"
                ' A2 is 162. Index 1 weighs 2, so its on picture shows, and index 0 goes back to
                ' its off picture.
                LED_OFF_PORT_00(0).Visible = True
                LED_ON_PORT_00(0).Visible = False
                LED_ON_PORT_00(1).Visible = True
                LED_OFF_PORT_00(1).Visible = False
                LED_OFF_PORT_00(2).Visible = True
                LED_ON_PORT_00(2).Visible = False
                LED_OFF_PORT_00(3).Visible = True
                LED_ON_PORT_00(3).Visible = False
                LED_OFF_PORT_00(4).Visible = True
                LED_ON_PORT_00(4).Visible = False
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_OFF_PORT_00(6).Visible = True
                LED_ON_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_00(7).Visible = True
                LED_OFF_PORT_00(7).Visible = False

            ' 3 is 0011, so indices 0 and 1 are on and indices 2 and 3 are off. The lights read
            ' 1010 0011 from index 7 down, which is 163.
            Case "A3"
                LED_ON_PORT_00(0).Visible = True
                LED_OFF_PORT_00(0).Visible = False
                LED_ON_PORT_00(1).Visible = True
                LED_OFF_PORT_00(1).Visible = False
                LED_OFF_PORT_00(2).Visible = True
                LED_ON_PORT_00(2).Visible = False
                LED_OFF_PORT_00(3).Visible = True
                LED_ON_PORT_00(3).Visible = False
                LED_OFF_PORT_00(4).Visible = True
                LED_ON_PORT_00(4).Visible = False
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_OFF_PORT_00(6).Visible = True
                LED_ON_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_00(7).Visible = True
                LED_OFF_PORT_00(7).Visible = False

            ' 4 is 0100, so among the low four only index 2 is on. Index 2 weighs 4, which gives
            ' 160 + 4 = 164.
            Case "A4"
                LED_OFF_PORT_00(0).Visible = True
                LED_ON_PORT_00(0).Visible = False
                LED_OFF_PORT_00(1).Visible = True
                LED_ON_PORT_00(1).Visible = False
                LED_ON_PORT_00(2).Visible = True
                LED_OFF_PORT_00(2).Visible = False
                LED_OFF_PORT_00(3).Visible = True
                LED_ON_PORT_00(3).Visible = False
                LED_OFF_PORT_00(4).Visible = True
                LED_ON_PORT_00(4).Visible = False
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_OFF_PORT_00(6).Visible = True
                LED_ON_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_00(7).Visible = True
                LED_OFF_PORT_00(7).Visible = False

            ' 5 is 0101, so indices 0 and 2 are on, giving 160 + 1 + 4 = 165. The lights read 1010
            ' 0101, where the low half is the high half reversed.
            Case "A5"
                LED_ON_PORT_00(0).Visible = True
                LED_OFF_PORT_00(0).Visible = False
                LED_OFF_PORT_00(1).Visible = True
                LED_ON_PORT_00(1).Visible = False
                LED_ON_PORT_00(2).Visible = True
                LED_OFF_PORT_00(2).Visible = False
                LED_OFF_PORT_00(3).Visible = True
                LED_ON_PORT_00(3).Visible = False
                LED_OFF_PORT_00(4).Visible = True
                LED_ON_PORT_00(4).Visible = False
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_OFF_PORT_00(6).Visible = True
                LED_ON_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_00(7).Visible = True
                LED_OFF_PORT_00(7).Visible = False

            ' 6 is 0110, so indices 1 and 2 are on. Read from index 7 down to index 0, the lights
            ' show 1010 0110.
            Case "A6"
                ' The byte value here is 166, from 128 + 32 + 4 + 2.
                LED_OFF_PORT_00(0).Visible = True
                LED_ON_PORT_00(0).Visible = False
                LED_ON_PORT_00(1).Visible = True
                LED_OFF_PORT_00(1).Visible = False
                LED_ON_PORT_00(2).Visible = True
                LED_OFF_PORT_00(2).Visible = False
                LED_OFF_PORT_00(3).Visible = True
                LED_ON_PORT_00(3).Visible = False
                LED_OFF_PORT_00(4).Visible = True
                LED_ON_PORT_00(4).Visible = False
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_OFF_PORT_00(6).Visible = True
                LED_ON_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_00(7).Visible = True
                LED_OFF_PORT_00(7).Visible = False

            ' 7 is 0111, so indices 0 to 2 are on and index 3 is off. The lights read 1010 0111,
            ' or 160 + 7 = 167. This is the last case before light 3 turns on.
            Case "A7"
                LED_ON_PORT_00(0).Visible = True
                LED_OFF_PORT_00(0).Visible = False
                LED_ON_PORT_00(1).Visible = True
                LED_OFF_PORT_00(1).Visible = False
                LED_ON_PORT_00(2).Visible = True
                LED_OFF_PORT_00(2).Visible = False
                LED_OFF_PORT_00(3).Visible = True
                LED_ON_PORT_00(3).Visible = False
                LED_OFF_PORT_00(4).Visible = True
                LED_ON_PORT_00(4).Visible = False
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_OFF_PORT_00(6).Visible = True
                LED_ON_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_00(7).Visible = True
                LED_OFF_PORT_00(7).Visible = False

            ' 8 is 1000, so among the low four only the light at index 3 is on.
            Case "A8"
                ' A8 is 168. Index 3 weighs 8, so this is the first case where light 3 shows on,
                ' and lights 0 to 2 all go back to off.
                LED_OFF_PORT_00(0).Visible = True
                LED_ON_PORT_00(0).Visible = False
                LED_OFF_PORT_00(1).Visible = True
                LED_ON_PORT_00(1).Visible = False
                LED_OFF_PORT_00(2).Visible = True
                LED_ON_PORT_00(2).Visible = False
                LED_ON_PORT_00(3).Visible = True
                LED_OFF_PORT_00(3).Visible = False
                LED_OFF_PORT_00(4).Visible = True
                LED_ON_PORT_00(4).Visible = False
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_OFF_PORT_00(6).Visible = True
                LED_ON_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_00(7).Visible = True
                LED_OFF_PORT_00(7).Visible = False

            ' 9 is 1001, so indices 0 and 3 are on. That gives 160 + 8 + 1 = 169, shown as 1010
            ' 1001.
            Case "A9"
                LED_ON_PORT_00(0).Visible = True
                LED_OFF_PORT_00(0).Visible = False
                LED_OFF_PORT_00(1).Visible = True
                LED_ON_PORT_00(1).Visible = False
                LED_OFF_PORT_00(2).Visible = True
                LED_ON_PORT_00(2).Visible = False
                LED_ON_PORT_00(3).Visible = True
                LED_OFF_PORT_00(3).Visible = False
                LED_OFF_PORT_00(4).Visible = True
                LED_ON_PORT_00(4).Visible = False
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_OFF_PORT_00(6).Visible = True
                LED_ON_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_00(7).Visible = True
                LED_OFF_PORT_00(7).Visible = False

            ' A is 1010, so indices 1 and 3 are on. Both digits are the same, so the lights
            ' alternate on and off from index 7 down as 1010 1010, which is 170.
            Case "AA"
                LED_OFF_PORT_00(0).Visible = True
                LED_ON_PORT_00(0).Visible = False
                LED_ON_PORT_00(1).Visible = True
                LED_OFF_PORT_00(1).Visible = False
                LED_OFF_PORT_00(2).Visible = True
                LED_ON_PORT_00(2).Visible = False
                LED_ON_PORT_00(3).Visible = True
                LED_OFF_PORT_00(3).Visible = False
                LED_OFF_PORT_00(4).Visible = True
                LED_ON_PORT_00(4).Visible = False
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_OFF_PORT_00(6).Visible = True
                LED_ON_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_00(7).Visible = True
                LED_OFF_PORT_00(7).Visible = False

            ' B is 1011, so indices 0, 1 and 3 are on and index 2 is off. That gives 160 + 8 + 2 +
            ' 1 = 171.
            Case "AB"
                LED_ON_PORT_00(0).Visible = True
                LED_OFF_PORT_00(0).Visible = False
                LED_ON_PORT_00(1).Visible = True
                LED_OFF_PORT_00(1).Visible = False
                LED_OFF_PORT_00(2).Visible = True
                LED_ON_PORT_00(2).Visible = False
                LED_ON_PORT_00(3).Visible = True
                LED_OFF_PORT_00(3).Visible = False
                LED_OFF_PORT_00(4).Visible = True
                LED_ON_PORT_00(4).Visible = False
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_OFF_PORT_00(6).Visible = True
                LED_ON_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_00(7).Visible = True
                LED_OFF_PORT_00(7).Visible = False

            ' C is 1100, so indices 2 and 3 are on and indices 0 and 1 are off. That gives 160 + 8
            ' + 4 = 172, shown as 1010 1100.
            Case "AC"
                LED_OFF_PORT_00(0).Visible = True
                LED_ON_PORT_00(0).Visible = False
                LED_OFF_PORT_00(1).Visible = True
                LED_ON_PORT_00(1).Visible = False
                LED_ON_PORT_00(2).Visible = True
                LED_OFF_PORT_00(2).Visible = False
                LED_ON_PORT_00(3).Visible = True
                LED_OFF_PORT_00(3).Visible = False
                LED_OFF_PORT_00(4).Visible = True
                LED_ON_PORT_00(4).Visible = False
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_OFF_PORT_00(6).Visible = True
                LED_ON_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_00(7).Visible = True
                LED_OFF_PORT_00(7).Visible = False

            ' D is 1101, so indices 0, 2 and 3 are on, and index 1 is the only low light that is
            ' off. The value is 173.
            Case "AD"
                LED_ON_PORT_00(0).Visible = True
                LED_OFF_PORT_00(0).Visible = False
                LED_OFF_PORT_00(1).Visible = True
                LED_ON_PORT_00(1).Visible = False
                LED_ON_PORT_00(2).Visible = True
                LED_OFF_PORT_00(2).Visible = False
                LED_ON_PORT_00(3).Visible = True
                LED_OFF_PORT_00(3).Visible = False
                LED_OFF_PORT_00(4).Visible = True
                LED_ON_PORT_00(4).Visible = False
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_OFF_PORT_00(6).Visible = True
                LED_ON_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_00(7).Visible = True
                LED_OFF_PORT_00(7).Visible = False

            ' E is 1110, so indices 1, 2 and 3 are on and index 0 is off, giving 160 + 14 = 174.
            ' Only light 0 differs from the AF case.
            Case "AE"
                LED_OFF_PORT_00(0).Visible = True
                LED_ON_PORT_00(0).Visible = False
                LED_ON_PORT_00(1).Visible = True
                LED_OFF_PORT_00(1).Visible = False
                LED_ON_PORT_00(2).Visible = True
                LED_OFF_PORT_00(2).Visible = False
                LED_ON_PORT_00(3).Visible = True
                LED_OFF_PORT_00(3).Visible = False
                LED_OFF_PORT_00(4).Visible = True
                LED_ON_PORT_00(4).Visible = False
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_OFF_PORT_00(6).Visible = True
                LED_ON_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_00(7).Visible = True
                LED_OFF_PORT_00(7).Visible = False

            ' F is 1111, so all four low lights are on. Together with bits 7 and 5 the lights read
            ' 1010 1111.
            Case "AF"
                ' AF is 175, so six of the eight lights are on. Only indices 4 and 6 show off, the
                ' same two positions whose cells are painted.
                LED_ON_PORT_00(0).Visible = True
                LED_OFF_PORT_00(0).Visible = False
                LED_ON_PORT_00(1).Visible = True
                LED_OFF_PORT_00(1).Visible = False
                LED_ON_PORT_00(2).Visible = True
                LED_OFF_PORT_00(2).Visible = False
                LED_ON_PORT_00(3).Visible = True
                LED_OFF_PORT_00(3).Visible = False
                LED_OFF_PORT_00(4).Visible = True
                LED_ON_PORT_00(4).Visible = False
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_OFF_PORT_00(6).Visible = True
                LED_ON_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_00(7).Visible = True
                ' The method gives no sign of whether Port00 matched any case, so a caller cannot
                ' tell from it whether the display changed.
                LED_OFF_PORT_00(7).Visible = False

        End Select
    End Sub

End Class
