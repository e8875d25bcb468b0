' Turns the hex text in Port21 into the on or off look of the eight port 21 lamps when that text
' is one of the sixteen values 60 to 6F. Each lamp n stands for bit n of the value and is drawn by
' a pair of controls, LED_ON_PORT_21(n) and LED_OFF_PORT_21(n), of which a matched case leaves
' exactly one visible. Port21 and the three control arrays are Form1 members, and this method only
' reads Port21, so a caller must store the new text before calling it. Besides the lamps, the even
' cases also set the back colour of PORT_21(0).
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Sets the eight lamps of port 21 from Port21 when the value lies between 60 and 6F hex. Each
    ''' Case spells out every bit rather than computing it. A change to how one lamp is drawn must
    ''' be copied into all sixteen cases.
    ''' </summary>
    Public Sub Read_PortA_21_60_6F()
        ' The match is against text, not a number. Any other text, including Nothing or an empty
        ' string, matches no Case. In that case every lamp keeps the state it had before the call.
        Select Case Port21
            ' 60 hex is 0110 0000 in binary. The upper digit 6 sets bits 5 and 6 and clears bits 4
            ' and 7. That part is the same in every case below, and only lamps 0 to 3 follow the
            ' lower digit.
            Case "60"
                ' A dark lamp is drawn by showing its OFF control first and then hiding its ON
                ' control, and a lit lamp the other way round. Because the control being shown is
                ' set before the other is hidden, the pair is never left with both controls hidden
                ' between the two statements.
                LED_OFF_PORT_21(0).Visible = True
                LED_ON_PORT_21(0).Visible = False
                ' FromOle turns the OLE colour value into a System.Drawing.Color. This assignment
                ' appears only in the even cases, where bit 0 is clear. The odd cases skip it, so
                ' after an odd value PORT_21(0) keeps whatever back colour it last received.
                PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                ' Lamps 1 to 3 follow bits 1 to 3 of the low digit 0, and all of those bits are 0.
                LED_OFF_PORT_21(1).Visible = True
                LED_ON_PORT_21(1).Visible = False
                LED_OFF_PORT_21(2).Visible = True
                LED_ON_PORT_21(2).Visible = False
                LED_OFF_PORT_21(3).Visible = True
                LED_ON_PORT_21(3).Visible = False
                LED_OFF_PORT_21(4).Visible = True
                LED_ON_PORT_21(4).Visible = False
                ' Bits 5 and 6 come from the upper digit 6, so they are lit in every case of this
                ' method.
                LED_ON_PORT_21(5).Visible = True
                LED_OFF_PORT_21(5).Visible = False
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                ' Bit 7 is 0 for every value from 60 to 6F, so lamp 7 is always dark here.
                LED_OFF_PORT_21(7).Visible = True
                ' After this line, all sixteen controls of the eight pairs have been written for
                ' 60. Each case below writes the same sixteen, so the drawing never depends on the
                ' value shown by an earlier call.
                LED_ON_PORT_21(7).Visible = False

            ' 61 hex differs from 60 only in bit 0. Unlike "60", this case does not set the back
            ' colour of PORT_21(0).
            Case "61"
                ' Every odd value has bit 0 set, so lamp 0 is lit. 61 hex is 0110 0001, which
                ' lights lamps 0, 5 and 6.
                LED_ON_PORT_21(0).Visible = True
                LED_OFF_PORT_21(0).Visible = False
                LED_OFF_PORT_21(1).Visible = True
                LED_ON_PORT_21(1).Visible = False
                LED_OFF_PORT_21(2).Visible = True
                LED_ON_PORT_21(2).Visible = False
                LED_OFF_PORT_21(3).Visible = True
                LED_ON_PORT_21(3).Visible = False
                LED_OFF_PORT_21(4).Visible = True
                LED_ON_PORT_21(4).Visible = False
                LED_ON_PORT_21(5).Visible = True
                LED_OFF_PORT_21(5).Visible = False
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_OFF_PORT_21(7).Visible = True
                LED_ON_PORT_21(7).Visible = False

            ' 62 hex is 0110 0010, so lamp 1 is lit along with lamps 5 and 6.
            Case "62"
                ' Bit 0 of 62 is clear, so lamp 0 is dark and the PORT_21(0) colour is set again,
                ' the same as for 60.
                LED_OFF_PORT_21(0).Visible = True
                LED_ON_PORT_21(0).Visible = False
                PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                ' Bit 1 has the weight 2, which is the whole low digit, so lamp 1 is the only lit
                ' lamp below bit 5.
                LED_ON_PORT_21(1).Visible = True
                LED_OFF_PORT_21(1).Visible = False
                LED_OFF_PORT_21(2).Visible = True
                LED_ON_PORT_21(2).Visible = False
                LED_OFF_PORT_21(3).Visible = True
                LED_ON_PORT_21(3).Visible = False
                LED_OFF_PORT_21(4).Visible = True
                LED_ON_PORT_21(4).Visible = False
                LED_ON_PORT_21(5).Visible = True
                LED_OFF_PORT_21(5).Visible = False
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_OFF_PORT_21(7).Visible = True
                LED_ON_PORT_21(7).Visible = False

            ' 63 hex is 0110 0011. The low digit 3 is 2 + 1, so lamps 0 and 1 are lit while lamps
            ' 2, 3, 4 and 7 are dark. Because the value is odd, the PORT_21(0) colour stays as it
            ' was.
            Case "63"
                LED_ON_PORT_21(0).Visible = True
                LED_OFF_PORT_21(0).Visible = False
                LED_ON_PORT_21(1).Visible = True
                LED_OFF_PORT_21(1).Visible = False
                LED_OFF_PORT_21(2).Visible = True
                LED_ON_PORT_21(2).Visible = False
                LED_OFF_PORT_21(3).Visible = True
                LED_ON_PORT_21(3).Visible = False
                LED_OFF_PORT_21(4).Visible = True
                LED_ON_PORT_21(4).Visible = False
                LED_ON_PORT_21(5).Visible = True
                LED_OFF_PORT_21(5).Visible = False
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_OFF_PORT_21(7).Visible = True
                LED_ON_PORT_21(7).Visible = False

            ' 64 hex is 0110 0100, so lamp 2 is lit along with lamps 5 and 6.
            Case "64"
                LED_OFF_PORT_21(0).Visible = True
                LED_ON_PORT_21(0).Visible = False
                PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_21(1).Visible = True
                LED_ON_PORT_21(1).Visible = False
                ' Bit 2 has the weight 4, which is the whole low digit, so lamp 2 is lit and lamps
                ' 0, 1 and 3 are dark.
                LED_ON_PORT_21(2).Visible = True
                LED_OFF_PORT_21(2).Visible = False
                LED_OFF_PORT_21(3).Visible = True
                LED_ON_PORT_21(3).Visible = False
                LED_OFF_PORT_21(4).Visible = True
                LED_ON_PORT_21(4).Visible = False
                LED_ON_PORT_21(5).Visible = True
                LED_OFF_PORT_21(5).Visible = False
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_OFF_PORT_21(7).Visible = True
                LED_ON_PORT_21(7).Visible = False

            ' 65 hex is 0110 0101. The low digit 5 is 4 + 1, so lamps 0 and 2 are lit and lamps 1
            ' and 3 are dark.
            Case "65"
                LED_ON_PORT_21(0).Visible = True
                LED_OFF_PORT_21(0).Visible = False
                LED_OFF_PORT_21(1).Visible = True
                LED_ON_PORT_21(1).Visible = False
                LED_ON_PORT_21(2).Visible = True
                LED_OFF_PORT_21(2).Visible = False
                LED_OFF_PORT_21(3).Visible = True
                LED_ON_PORT_21(3).Visible = False
                LED_OFF_PORT_21(4).Visible = True
                LED_ON_PORT_21(4).Visible = False
                LED_ON_PORT_21(5).Visible = True
                LED_OFF_PORT_21(5).Visible = False
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_OFF_PORT_21(7).Visible = True
                LED_ON_PORT_21(7).Visible = False

            ' 66 hex is 0110 0110. The low digit 6 is 4 + 2, so lamps 1 and 2 are lit. Bit 0 is
            ' clear, so PORT_21(0) gets its colour set.
            Case "66"
                LED_OFF_PORT_21(0).Visible = True
                LED_ON_PORT_21(0).Visible = False
                PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_21(1).Visible = True
                LED_OFF_PORT_21(1).Visible = False
                LED_ON_PORT_21(2).Visible = True
                LED_OFF_PORT_21(2).Visible = False
                LED_OFF_PORT_21(3).Visible = True
                LED_ON_PORT_21(3).Visible = False
                LED_OFF_PORT_21(4).Visible = True
                LED_ON_PORT_21(4).Visible = False
                LED_ON_PORT_21(5).Visible = True
                LED_OFF_PORT_21(5).Visible = False
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_OFF_PORT_21(7).Visible = True
                LED_ON_PORT_21(7).Visible = False

            ' 67 hex is 0110 0111. The low digit 7 is 4 + 2 + 1, so lamps 0 to 2 are lit and lamp
            ' 3 is dark. That gives five lit lamps, the most for any value before bit 3 comes on.
            Case "67"
                LED_ON_PORT_21(0).Visible = True
                LED_OFF_PORT_21(0).Visible = False
                LED_ON_PORT_21(1).Visible = True
                LED_OFF_PORT_21(1).Visible = False
                LED_ON_PORT_21(2).Visible = True
                LED_OFF_PORT_21(2).Visible = False
                LED_OFF_PORT_21(3).Visible = True
                LED_ON_PORT_21(3).Visible = False
                LED_OFF_PORT_21(4).Visible = True
                LED_ON_PORT_21(4).Visible = False
                LED_ON_PORT_21(5).Visible = True
                LED_OFF_PORT_21(5).Visible = False
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_OFF_PORT_21(7).Visible = True
                LED_ON_PORT_21(7).Visible = False

            ' 68 hex is 0110 1000. Bit 3 is first lit here and stays lit through 6F.
            Case "68"
                ' Going from 67 to 68, the low digit moves from 0111 to 1000. Lamps 0 to 2, which
                ' were lit for 67, are therefore dark again here.
                LED_OFF_PORT_21(0).Visible = True
                LED_ON_PORT_21(0).Visible = False
                PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_21(1).Visible = True
                LED_ON_PORT_21(1).Visible = False
                LED_OFF_PORT_21(2).Visible = True
                LED_ON_PORT_21(2).Visible = False
                LED_ON_PORT_21(3).Visible = True
                LED_OFF_PORT_21(3).Visible = False
                LED_OFF_PORT_21(4).Visible = True
                LED_ON_PORT_21(4).Visible = False
                LED_ON_PORT_21(5).Visible = True
                LED_OFF_PORT_21(5).Visible = False
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_OFF_PORT_21(7).Visible = True
                LED_ON_PORT_21(7).Visible = False

            ' 69 hex is 0110 1001. The low digit 9 is 8 + 1, so lamps 0 and 3 are lit and lamps 1
            ' and 2 are dark.
            Case "69"
                LED_ON_PORT_21(0).Visible = True
                LED_OFF_PORT_21(0).Visible = False
                LED_OFF_PORT_21(1).Visible = True
                LED_ON_PORT_21(1).Visible = False
                LED_OFF_PORT_21(2).Visible = True
                LED_ON_PORT_21(2).Visible = False
                LED_ON_PORT_21(3).Visible = True
                LED_OFF_PORT_21(3).Visible = False
                LED_OFF_PORT_21(4).Visible = True
                LED_ON_PORT_21(4).Visible = False
                LED_ON_PORT_21(5).Visible = True
                LED_OFF_PORT_21(5).Visible = False
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_OFF_PORT_21(7).Visible = True
                LED_ON_PORT_21(7).Visible = False

            ' The letter cases are written in upper case, so under Option Compare Binary, the
            ' Visual Basic default, a text such as "6a" matches none of them. 6A hex is 0110 1010.
            ' A is 10, which is 8 + 2, so lamps 1 and 3 are lit.
            Case "6A"
                LED_OFF_PORT_21(0).Visible = True
                LED_ON_PORT_21(0).Visible = False
                PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_21(1).Visible = True
                LED_OFF_PORT_21(1).Visible = False
                LED_OFF_PORT_21(2).Visible = True
                LED_ON_PORT_21(2).Visible = False
                LED_ON_PORT_21(3).Visible = True
                LED_OFF_PORT_21(3).Visible = False
                LED_OFF_PORT_21(4).Visible = True
                LED_ON_PORT_21(4).Visible = False
                LED_ON_PORT_21(5).Visible = True
                LED_OFF_PORT_21(5).Visible = False
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_OFF_PORT_21(7).Visible = True
                LED_ON_PORT_21(7).Visible = False

            ' Worked example: 6B hex is 0110 1011, so lamps 0, 1, 3, 5 and 6 are lit and lamps 2,
            ' 4 and 7 are dark.
            Case "6B"
                ' Lamp 0 is lit, so as in every odd case PORT_21(0) keeps its earlier back colour.
                LED_ON_PORT_21(0).Visible = True
                LED_OFF_PORT_21(0).Visible = False
                LED_ON_PORT_21(1).Visible = True
                LED_OFF_PORT_21(1).Visible = False
                LED_OFF_PORT_21(2).Visible = True
                LED_ON_PORT_21(2).Visible = False
                LED_ON_PORT_21(3).Visible = True
                LED_OFF_PORT_21(3).Visible = False
                LED_OFF_PORT_21(4).Visible = True
                LED_ON_PORT_21(4).Visible = False
                LED_ON_PORT_21(5).Visible = True
                LED_OFF_PORT_21(5).Visible = False
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_OFF_PORT_21(7).Visible = True
                LED_ON_PORT_21(7).Visible = False

            ' 6C hex is 0110 1100. C is 12, which is 8 + 4, so lamps 2 and 3 are lit and lamps 0
            ' and 1 are dark. The PORT_21(0) colour is set.
            Case "6C"
                LED_OFF_PORT_21(0).Visible = True
                LED_ON_PORT_21(0).Visible = False
                PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_21(1).Visible = True
                LED_ON_PORT_21(1).Visible = False
                LED_ON_PORT_21(2).Visible = True
                LED_OFF_PORT_21(2).Visible = False
                LED_ON_PORT_21(3).Visible = True
                LED_OFF_PORT_21(3).Visible = False
                LED_OFF_PORT_21(4).Visible = True
                LED_ON_PORT_21(4).Visible = False
                LED_ON_PORT_21(5).Visible = True
                LED_OFF_PORT_21(5).Visible = False
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_OFF_PORT_21(7).Visible = True
                LED_ON_PORT_21(7).Visible = False

            ' 6D hex is 0110 1101. D is 13, which is 8 + 4 + 1, so lamps 0, 2 and 3 are lit and
            ' lamp 1 is dark.
            Case "6D"
                LED_ON_PORT_21(0).Visible = True
                LED_OFF_PORT_21(0).Visible = False
                LED_OFF_PORT_21(1).Visible = True
                LED_ON_PORT_21(1).Visible = False
                LED_ON_PORT_21(2).Visible = True
                LED_OFF_PORT_21(2).Visible = False
                LED_ON_PORT_21(3).Visible = True
                LED_OFF_PORT_21(3).Visible = False
                LED_OFF_PORT_21(4).Visible = True
                LED_ON_PORT_21(4).Visible = False
                LED_ON_PORT_21(5).Visible = True
                LED_OFF_PORT_21(5).Visible = False
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_OFF_PORT_21(7).Visible = True
                LED_ON_PORT_21(7).Visible = False

            ' 6E hex is 0110 1110. E is 14, which is 8 + 4 + 2, so lamps 1 to 3 are lit and lamp 0
            ' is dark. This is the last case in the method that sets the PORT_21(0) colour.
            Case "6E"
                LED_OFF_PORT_21(0).Visible = True
                LED_ON_PORT_21(0).Visible = False
                PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_21(1).Visible = True
                LED_OFF_PORT_21(1).Visible = False
                LED_ON_PORT_21(2).Visible = True
                LED_OFF_PORT_21(2).Visible = False
                LED_ON_PORT_21(3).Visible = True
                LED_OFF_PORT_21(3).Visible = False
                LED_OFF_PORT_21(4).Visible = True
                LED_ON_PORT_21(4).Visible = False
                LED_ON_PORT_21(5).Visible = True
                LED_OFF_PORT_21(5).Visible = False
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_OFF_PORT_21(7).Visible = True
                LED_ON_PORT_21(7).Visible = False

            ' 6F hex is 0110 1111, so lamps 0 to 3 and 5 to 6 are all lit. Only lamps 4 and 7 stay
            ' dark.
            Case "6F"
                ' Lamp 0 is lit, so PORT_21(0) keeps its colour. Six lamps are lit here, the most
                ' for any value in this method.
                LED_ON_PORT_21(0).Visible = True
                LED_OFF_PORT_21(0).Visible = False
                LED_ON_PORT_21(1).Visible = True
                LED_OFF_PORT_21(1).Visible = False
                LED_ON_PORT_21(2).Visible = True
                LED_OFF_PORT_21(2).Visible = False
                LED_ON_PORT_21(3).Visible = True
                LED_OFF_PORT_21(3).Visible = False
                LED_OFF_PORT_21(4).Visible = True
                LED_ON_PORT_21(4).Visible = False
                LED_ON_PORT_21(5).Visible = True
                LED_OFF_PORT_21(5).Visible = False
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_OFF_PORT_21(7).Visible = True
                ' Lamp 7 is the last control written in every case, so once it is set the matched
                ' case is complete and the method returns.
                LED_ON_PORT_21(7).Visible = False
        End Select
    End Sub
    
End Class
