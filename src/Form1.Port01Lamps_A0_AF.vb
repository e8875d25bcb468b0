' Turns the two-character hex text in Port01 into an eight-LED picture of one byte, but only for
' the sixteen values A0 to AF. Each LED is a pair of pictures, one from LED_ON_PORT_01 and one
' from LED_OFF_PORT_01, at the same index; one picture of the pair is shown and the other is
' hidden. A single Select Case picks a case by the exact text, and that case writes all eight
' pairs plus a fixed colour on PORT_01 boxes 4 and 6. Port01 must hold the new value before the
' routine runs; the routine only reads it and never changes it. Option Strict Off allows implicit
' narrowing conversions and late binding in this file.
Option Strict Off
Option Explicit On

Imports System.String
Imports Microsoft.VisualBasic.Compatibility

Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
	
    '*****************************************************************************
    '*****************************MCS-85 Routines*********************************
    '*****************************************************************************

    '****************PORTB A000-AFFF************************************
#Region "Port 85 IN A000 - AFFF"
    ''' <summary>
    ''' Shows the byte in Port01 on eight LED positions, where index n is bit n and bit 0 is the
    ''' least significant. The first hex digit is always A, binary 1010, so bits 7 and 5 are on and
    ''' bits 6 and 4 are off in every case. Only bits 0 to 3 follow the second digit. This sets
    ''' properties on Windows Forms controls, so it has to run on the thread that created the form.
    ''' </summary>
    Sub Read_PortB_A0_AF()
        ' Matching is exact and case sensitive under the default binary compare, so only the
        ' sixteen uppercase strings "A0" to "AF" do anything. Lowercase, padded, empty or Nothing
        ' values, and any other byte, match no Case and there is no Case Else. Every LED and box
        ' then keeps whatever the last matching value left.
        Select Case Port01
            ' Every case sets both pictures of every bit, one visible and one hidden, so the
            ' result never depends on the previous value. If a case set only the ON picture, a bit
            ' that was off before would end with both pictures visible.
            Case "A0"
                ' Within a pair the ON and OFF lines come in either order from case to case. Both
                ' are set in the same call, so only the final state of the pair counts.
                LED_OFF_PORT_01(0).Visible = True
                ' Bit 0 ends off. The low digit 0 is binary 0000, so bits 0 to 3 all take the OFF
                ' picture in this case, and the whole byte reads 1010 0000, which is 160.
                LED_ON_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False
                ' Bit 4 is the lowest bit of the first digit A (1010), which is 0. This pair is
                ' written OFF-then-ON in the same way in all sixteen cases.
                LED_OFF_PORT_01(4).Visible = True
                ' Indexes 0 to 7 are used on both LED arrays and indexes 4 and 6 on PORT_01, so
                ' each array must hold at least those indexes for any case to finish.
                LED_ON_PORT_01(4).Visible = False
                ' FromOle reads &HFFC0C0 in BGR order, so red is C0, green is C0 and blue is FF,
                ' which gives Color.FromArgb(192, 192, 255). Boxes 4 and 6 get this colour in all
                ' sixteen cases, and no other box colour is set in this routine.
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                ' Bit 5 is the second bit of A (1010) and is 1, so its ON picture is shown
                ' whichever case runs.
                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False
                ' Bit 6 is the third bit of A and is 0, the same in every case.
                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                ' Boxes 4 and 6 have the same indexes as the two bits that are off in every case.
                ' Their colour does not depend on the low digit.
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                ' Bit 7, the top bit of A, is 1. Together with bit 5 it gives the fixed 1010
                ' pattern that every case places above the low digit.
                LED_ON_PORT_01(7).Visible = True
                LED_OFF_PORT_01(7).Visible = False

            ' Second digit 1 is binary 0001, so the only difference from "A0" is that bit 0 is on.
            Case "A1"
                ' Only this pair differs from "A0", yet all seven other pairs are written again. A
                ' change to how any one bit is drawn therefore has to be repeated in every case.
                LED_ON_PORT_01(0).Visible = True
                LED_OFF_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False
                ' Bit 3 stays off for every value below "A8", because the low digits 0 to 7 are
                ' all less than 8.
                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(7).Visible = True
                LED_OFF_PORT_01(7).Visible = False

            ' Low digit 2 is 0010, so bit 1 is the only low bit on. The byte reads 1010 0010,
            ' which is 162.
            Case "A2"
                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False
                ' Bit 1 has weight 2, so it lights for low digits 2, 3, 6, 7, A, B, E and F.
                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(7).Visible = True
                LED_OFF_PORT_01(7).Visible = False

            ' Low digit 3 is 0011, so bits 0 and 1 are both on: 1010 0011 = 163.
            Case "A3"
                LED_ON_PORT_01(0).Visible = True
                LED_OFF_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False
                ' Bits 2 and 3 stay off because 3 is less than 4.
                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(7).Visible = True
                LED_OFF_PORT_01(7).Visible = False

            ' "A4" is 1010 0100, so bits 2, 5 and 7 are on and bits 0, 1, 3, 4 and 6 are off.
            Case "A4"
                ' Low digit 4 is 0100, so bit 2 is the only low bit on.
                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                ' Bit 2 has weight 4, so it lights for low digits 4, 5, 6, 7, C, D, E and F, and
                ' for none of the others.
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(7).Visible = True
                LED_OFF_PORT_01(7).Visible = False

            ' Low digit 5 is 0101, so bits 0 and 2 are on and bits 1 and 3 are off: 1010 0101 =
            ' 165.
            Case "A5"
                ' Bit 0 has weight 1, so it lights for every odd low digit: 1, 3, 5, 7, 9, B, D
                ' and F.
                LED_ON_PORT_01(0).Visible = True
                LED_OFF_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(7).Visible = True
                LED_OFF_PORT_01(7).Visible = False

            ' Low digit 6 is 0110, so bits 1 and 2 are on and bits 0 and 3 are off: 1010 0110 =
            ' 166. In the low four bits this is the bitwise complement of "A9".
            Case "A6"
                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(7).Visible = True
                LED_OFF_PORT_01(7).Visible = False

            ' Low digit 7 is 0111, the largest value with bit 3 off, so bits 0, 1 and 2 are lit:
            ' 1010 0111 = 167.
            Case "A7"
                LED_ON_PORT_01(0).Visible = True
                LED_OFF_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False
                ' Bit 3 is off here, and this is the last case in which it is.
                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(7).Visible = True
                LED_OFF_PORT_01(7).Visible = False

            ' "A8" is 1010 1000, the first value in this range with bit 3 set.
            Case "A8"
                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False
                ' Bit 3 has weight 8, so it lights for every low digit from 8 to F and for none
                ' from 0 to 7.
                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(7).Visible = True
                LED_OFF_PORT_01(7).Visible = False

            ' Low digit 9 is 1001, so bits 0 and 3 are on and bits 1 and 2 are off: 1010 1001 =
            ' 169.
            Case "A9"
                LED_ON_PORT_01(0).Visible = True
                LED_OFF_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(7).Visible = True
                LED_OFF_PORT_01(7).Visible = False

            ' Low digit A is 1010, the same as the first digit. So "AA" lights the odd bits 1, 3,
            ' 5 and 7 and leaves every even bit off: 1010 1010 = 170.
            Case "AA"
                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(7).Visible = True
                LED_OFF_PORT_01(7).Visible = False

            ' Low digit B is 1011, so bits 0, 1 and 3 are on and bit 2 is the only low bit off:
            ' 1010 1011 = 171.
            Case "AB"
                LED_ON_PORT_01(0).Visible = True
                LED_OFF_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(7).Visible = True
                LED_OFF_PORT_01(7).Visible = False

            ' Low digit C is 1100, so bits 2 and 3 are on and bits 0 and 1 are off: 1010 1100 =
            ' 172.
            Case "AC"
                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(7).Visible = True
                LED_OFF_PORT_01(7).Visible = False

            ' Low digit D is 1101, so bits 0, 2 and 3 are on and bit 1 is off: 1010 1101 = 173.
            Case "AD"
                LED_ON_PORT_01(0).Visible = True
                LED_OFF_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(7).Visible = True
                LED_OFF_PORT_01(7).Visible = False

            ' Low digit E is 1110, so bits 1, 2 and 3 are on and only bit 0 is off: 1010 1110 =
            ' 174. It differs from "AF" in that single pair.
            Case "AE"
                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(7).Visible = True
                LED_OFF_PORT_01(7).Visible = False

            ' "AF" is 1010 1111, the most LEDs this routine lights: bits 0 to 3, 5 and 7, with
            ' bits 4 and 6 still off.
            Case "AF"
                ' Every pair here matches "AE" except bit 0, which is on, giving 1010 1111 = 175,
                ' the largest byte this routine can show.
                LED_ON_PORT_01(0).Visible = True
                LED_OFF_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                ' Bit 7 is written last in every case. After this line the Select Case ends and
                ' the routine returns with no other effect: it makes no explicit Refresh call and
                ' does not change Port01.
                LED_ON_PORT_01(7).Visible = True
                LED_OFF_PORT_01(7).Visible = False
        End Select
    End Sub

#End Region

End Class
