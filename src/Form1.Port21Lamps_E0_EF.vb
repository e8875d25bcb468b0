' Shows the eight bits of a two-digit hex value held in Port21 as a row of lamps, for the sixteen
' values E0 through EF. Each bit index n has a pair of controls, LED_ON_PORT_21(n) and
' LED_OFF_PORT_21(n). Every case sets all eight pairs so that exactly one control in each pair is
' visible, and the pair acts as a single lamp showing that bit. The upper digit E (binary 1110)
' puts bits 7 to 5 on and bit 4 off in every case, so only lamps 0 to 3 follow the lower digit.
' Read_PortA_21_E0_EF reads Port21 as shared form state, so Port21 must hold the value to show
' before it is called.
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Decodes Port21 by matching its text against sixteen literal hex strings rather than by
    ''' turning it into a number. Each case therefore spells out all eight lamp pairs by hand, and a
    ''' change to the lamp layout has to be repeated in every case. The eight even values, where bit
    ''' 0 is clear, also repaint PORT_21(0).
    ''' </summary>
    Public Sub Read_PortA_21_E0_EF()

        ' There is no Case Else, so a value outside E0 to EF, such as D0 or F0, matches nothing
        ' and leaves every lamp and colour as it was.
        Select Case Port21

            ' E0 is 1110 0000 in binary, which is 224: bits 7, 6 and 5 are on and bits 4 to 0 are
            ' off.
            Case "E0"
                ' Showing the OFF control and hiding the ON control of a pair displays that bit as
                ' 0. The reverse pairing displays it as 1.
                Me.LED_OFF_PORT_21(0).Visible = True
                Me.LED_ON_PORT_21(0).Visible = False
                ' ColorTranslator.FromOle reads &HFFC0C0 as an OLE colour with blue in the high
                ' byte, giving red 192, green 192 and blue 255, a pale blue. This line runs only
                ' in the even cases, when bit 0 is off. The odd cases never touch
                ' PORT_21(0).BackColor, so after an odd value it keeps whatever colour was last
                ' given to it.
                Me.PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                Me.LED_OFF_PORT_21(1).Visible = True
                Me.LED_ON_PORT_21(1).Visible = False
                Me.LED_OFF_PORT_21(2).Visible = True
                Me.LED_ON_PORT_21(2).Visible = False
                Me.LED_OFF_PORT_21(3).Visible = True
                Me.LED_ON_PORT_21(3).Visible = False
                ' Bit 4 is the low bit of the upper digit E (1110), so lamp 4 is dark in all
                ' sixteen cases.
                Me.LED_OFF_PORT_21(4).Visible = True
                Me.LED_ON_PORT_21(4).Visible = False
                ' Bits 5, 6 and 7 come from the three set bits of E, so these three lamps are lit
                ' in every case. Only a value with a different upper digit could change them, and
                ' this method has no case for one.
                Me.LED_ON_PORT_21(5).Visible = True
                Me.LED_OFF_PORT_21(5).Visible = False
                Me.LED_ON_PORT_21(6).Visible = True
                Me.LED_OFF_PORT_21(6).Visible = False
                Me.LED_ON_PORT_21(7).Visible = True
                Me.LED_OFF_PORT_21(7).Visible = False
            ' E1 is 1110 0001, which is 225. Only bit 0 differs from E0, so lamp 0 turns on and
            ' PORT_21(0) is not recoloured.
            Case "E1"
                Me.LED_ON_PORT_21(0).Visible = True
                Me.LED_OFF_PORT_21(0).Visible = False
                Me.LED_OFF_PORT_21(1).Visible = True
                Me.LED_ON_PORT_21(1).Visible = False
                Me.LED_OFF_PORT_21(2).Visible = True
                Me.LED_ON_PORT_21(2).Visible = False
                Me.LED_OFF_PORT_21(3).Visible = True
                Me.LED_ON_PORT_21(3).Visible = False
                Me.LED_OFF_PORT_21(4).Visible = True
                Me.LED_ON_PORT_21(4).Visible = False
                Me.LED_ON_PORT_21(5).Visible = True
                Me.LED_OFF_PORT_21(5).Visible = False
                Me.LED_ON_PORT_21(6).Visible = True
                Me.LED_OFF_PORT_21(6).Visible = False
                Me.LED_ON_PORT_21(7).Visible = True
                Me.LED_OFF_PORT_21(7).Visible = False

            ' E2 is 1110 0010: lamp 1 is lit and lamp 0 is dark. Because bit 0 is clear, the
            ' pale-blue colour is applied to PORT_21(0) again.
            Case "E2"
                Me.LED_OFF_PORT_21(0).Visible = True
                Me.LED_ON_PORT_21(0).Visible = False
                Me.PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                Me.LED_ON_PORT_21(1).Visible = True
                Me.LED_OFF_PORT_21(1).Visible = False
                Me.LED_OFF_PORT_21(2).Visible = True
                Me.LED_ON_PORT_21(2).Visible = False
                Me.LED_OFF_PORT_21(3).Visible = True
                Me.LED_ON_PORT_21(3).Visible = False
                Me.LED_OFF_PORT_21(4).Visible = True
                Me.LED_ON_PORT_21(4).Visible = False
                Me.LED_ON_PORT_21(5).Visible = True
                Me.LED_OFF_PORT_21(5).Visible = False
                Me.LED_ON_PORT_21(6).Visible = True
                Me.LED_OFF_PORT_21(6).Visible = False
                Me.LED_ON_PORT_21(7).Visible = True
                Me.LED_OFF_PORT_21(7).Visible = False
            ' E3 is 1110 0011: lamps 0 and 1 are lit (1 + 2 = 3), and lamps 2 and 3 stay dark.
            Case "E3"
                Me.LED_ON_PORT_21(0).Visible = True
                Me.LED_OFF_PORT_21(0).Visible = False
                Me.LED_ON_PORT_21(1).Visible = True
                Me.LED_OFF_PORT_21(1).Visible = False
                Me.LED_OFF_PORT_21(2).Visible = True
                Me.LED_ON_PORT_21(2).Visible = False
                Me.LED_OFF_PORT_21(3).Visible = True
                Me.LED_ON_PORT_21(3).Visible = False
                Me.LED_OFF_PORT_21(4).Visible = True
                Me.LED_ON_PORT_21(4).Visible = False
                Me.LED_ON_PORT_21(5).Visible = True
                Me.LED_OFF_PORT_21(5).Visible = False
                Me.LED_ON_PORT_21(6).Visible = True
                Me.LED_OFF_PORT_21(6).Visible = False
                Me.LED_ON_PORT_21(7).Visible = True
                Me.LED_OFF_PORT_21(7).Visible = False
            ' E4 is 1110 0100: only lamp 2 of the lower four is lit, since 4 is the value of bit
            ' 2.
            Case "E4"
                Me.LED_OFF_PORT_21(0).Visible = True
                Me.LED_ON_PORT_21(0).Visible = False
                Me.PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                Me.LED_OFF_PORT_21(1).Visible = True
                Me.LED_ON_PORT_21(1).Visible = False
                Me.LED_ON_PORT_21(2).Visible = True
                Me.LED_OFF_PORT_21(2).Visible = False
                Me.LED_OFF_PORT_21(3).Visible = True
                Me.LED_ON_PORT_21(3).Visible = False
                Me.LED_OFF_PORT_21(4).Visible = True
                Me.LED_ON_PORT_21(4).Visible = False
                Me.LED_ON_PORT_21(5).Visible = True
                Me.LED_OFF_PORT_21(5).Visible = False
                Me.LED_ON_PORT_21(6).Visible = True
                Me.LED_OFF_PORT_21(6).Visible = False
                Me.LED_ON_PORT_21(7).Visible = True
                Me.LED_OFF_PORT_21(7).Visible = False
            ' E5 is 1110 0101: lamps 0 and 2 are lit (1 + 4 = 5).
            Case "E5"
                Me.LED_ON_PORT_21(0).Visible = True
                Me.LED_OFF_PORT_21(0).Visible = False
                Me.LED_OFF_PORT_21(1).Visible = True
                Me.LED_ON_PORT_21(1).Visible = False
                Me.LED_ON_PORT_21(2).Visible = True
                Me.LED_OFF_PORT_21(2).Visible = False
                Me.LED_OFF_PORT_21(3).Visible = True
                Me.LED_ON_PORT_21(3).Visible = False
                Me.LED_OFF_PORT_21(4).Visible = True
                Me.LED_ON_PORT_21(4).Visible = False
                Me.LED_ON_PORT_21(5).Visible = True
                Me.LED_OFF_PORT_21(5).Visible = False
                Me.LED_ON_PORT_21(6).Visible = True
                Me.LED_OFF_PORT_21(6).Visible = False
                Me.LED_ON_PORT_21(7).Visible = True
                Me.LED_OFF_PORT_21(7).Visible = False
            ' E6 is 1110 0110: lamps 1 and 2 are lit (2 + 4 = 6), and bit 0 is clear, so
            ' PORT_21(0) is recoloured.
            Case "E6"
                Me.LED_OFF_PORT_21(0).Visible = True
                Me.LED_ON_PORT_21(0).Visible = False
                Me.PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                Me.LED_ON_PORT_21(1).Visible = True
                Me.LED_OFF_PORT_21(1).Visible = False
                Me.LED_ON_PORT_21(2).Visible = True
                Me.LED_OFF_PORT_21(2).Visible = False
                Me.LED_OFF_PORT_21(3).Visible = True
                Me.LED_ON_PORT_21(3).Visible = False
                Me.LED_OFF_PORT_21(4).Visible = True
                Me.LED_ON_PORT_21(4).Visible = False
                Me.LED_ON_PORT_21(5).Visible = True
                Me.LED_OFF_PORT_21(5).Visible = False
                Me.LED_ON_PORT_21(6).Visible = True
                Me.LED_OFF_PORT_21(6).Visible = False
                Me.LED_ON_PORT_21(7).Visible = True
                Me.LED_OFF_PORT_21(7).Visible = False
            ' E7 is 1110 0111: lamps 0, 1 and 2 are lit (1 + 2 + 4 = 7), and lamp 3 is still dark.
            Case "E7"
                Me.LED_ON_PORT_21(0).Visible = True
                Me.LED_OFF_PORT_21(0).Visible = False
                Me.LED_ON_PORT_21(1).Visible = True
                Me.LED_OFF_PORT_21(1).Visible = False
                Me.LED_ON_PORT_21(2).Visible = True
                Me.LED_OFF_PORT_21(2).Visible = False
                Me.LED_OFF_PORT_21(3).Visible = True
                Me.LED_ON_PORT_21(3).Visible = False
                Me.LED_OFF_PORT_21(4).Visible = True
                Me.LED_ON_PORT_21(4).Visible = False
                Me.LED_ON_PORT_21(5).Visible = True
                Me.LED_OFF_PORT_21(5).Visible = False
                Me.LED_ON_PORT_21(6).Visible = True
                Me.LED_OFF_PORT_21(6).Visible = False
                Me.LED_ON_PORT_21(7).Visible = True
                Me.LED_OFF_PORT_21(7).Visible = False


            ' E8 is 1110 1000: only lamp 3 of the lower four is lit, because 8 is the value of bit
            ' 3.
            Case "E8"
                Me.LED_OFF_PORT_21(0).Visible = True
                Me.LED_ON_PORT_21(0).Visible = False
                Me.PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                Me.LED_OFF_PORT_21(1).Visible = True
                Me.LED_ON_PORT_21(1).Visible = False
                Me.LED_OFF_PORT_21(2).Visible = True
                Me.LED_ON_PORT_21(2).Visible = False
                ' Lamp 3 first turns on in this case. From here through EF it stays lit, since
                ' every lower digit from 8 to F has bit 3 set.
                Me.LED_ON_PORT_21(3).Visible = True
                Me.LED_OFF_PORT_21(3).Visible = False
                Me.LED_OFF_PORT_21(4).Visible = True
                Me.LED_ON_PORT_21(4).Visible = False
                Me.LED_ON_PORT_21(5).Visible = True
                Me.LED_OFF_PORT_21(5).Visible = False
                Me.LED_ON_PORT_21(6).Visible = True
                Me.LED_OFF_PORT_21(6).Visible = False
                Me.LED_ON_PORT_21(7).Visible = True
                Me.LED_OFF_PORT_21(7).Visible = False
            ' E9 is 1110 1001: lamps 0 and 3 are lit (1 + 8 = 9).
            Case "E9"
                Me.LED_ON_PORT_21(0).Visible = True
                Me.LED_OFF_PORT_21(0).Visible = False
                Me.LED_OFF_PORT_21(1).Visible = True
                Me.LED_ON_PORT_21(1).Visible = False
                Me.LED_OFF_PORT_21(2).Visible = True
                Me.LED_ON_PORT_21(2).Visible = False
                Me.LED_ON_PORT_21(3).Visible = True
                Me.LED_OFF_PORT_21(3).Visible = False
                Me.LED_OFF_PORT_21(4).Visible = True
                Me.LED_ON_PORT_21(4).Visible = False
                Me.LED_ON_PORT_21(5).Visible = True
                Me.LED_OFF_PORT_21(5).Visible = False
                Me.LED_ON_PORT_21(6).Visible = True
                Me.LED_OFF_PORT_21(6).Visible = False
                Me.LED_ON_PORT_21(7).Visible = True
                Me.LED_OFF_PORT_21(7).Visible = False
            ' EA is 1110 1010, which is 234: lamps 1 and 3 are lit (2 + 8 = 10, hex A).
            Case "EA"
                Me.LED_OFF_PORT_21(0).Visible = True
                Me.LED_ON_PORT_21(0).Visible = False
                Me.PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                Me.LED_ON_PORT_21(1).Visible = True
                Me.LED_OFF_PORT_21(1).Visible = False
                Me.LED_OFF_PORT_21(2).Visible = True
                Me.LED_ON_PORT_21(2).Visible = False
                Me.LED_ON_PORT_21(3).Visible = True
                Me.LED_OFF_PORT_21(3).Visible = False
                Me.LED_OFF_PORT_21(4).Visible = True
                Me.LED_ON_PORT_21(4).Visible = False
                Me.LED_ON_PORT_21(5).Visible = True
                Me.LED_OFF_PORT_21(5).Visible = False
                Me.LED_ON_PORT_21(6).Visible = True
                Me.LED_OFF_PORT_21(6).Visible = False
                Me.LED_ON_PORT_21(7).Visible = True
                Me.LED_OFF_PORT_21(7).Visible = False
            ' EB is 1110 1011: lamps 0, 1 and 3 are lit (1 + 2 + 8 = 11, hex B).
            Case "EB"
                Me.LED_ON_PORT_21(0).Visible = True
                Me.LED_OFF_PORT_21(0).Visible = False
                Me.LED_ON_PORT_21(1).Visible = True
                Me.LED_OFF_PORT_21(1).Visible = False
                Me.LED_OFF_PORT_21(2).Visible = True
                Me.LED_ON_PORT_21(2).Visible = False
                Me.LED_ON_PORT_21(3).Visible = True
                Me.LED_OFF_PORT_21(3).Visible = False
                Me.LED_OFF_PORT_21(4).Visible = True
                Me.LED_ON_PORT_21(4).Visible = False
                Me.LED_ON_PORT_21(5).Visible = True
                Me.LED_OFF_PORT_21(5).Visible = False
                Me.LED_ON_PORT_21(6).Visible = True
                Me.LED_OFF_PORT_21(6).Visible = False
                Me.LED_ON_PORT_21(7).Visible = True
                Me.LED_OFF_PORT_21(7).Visible = False
            ' EC is 1110 1100: lamps 2 and 3 are lit (4 + 8 = 12, hex C), with bit 0 clear, so
            ' PORT_21(0) is recoloured.
            Case "EC"
                Me.LED_OFF_PORT_21(0).Visible = True
                Me.LED_ON_PORT_21(0).Visible = False
                Me.PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                Me.LED_OFF_PORT_21(1).Visible = True
                Me.LED_ON_PORT_21(1).Visible = False
                Me.LED_ON_PORT_21(2).Visible = True
                Me.LED_OFF_PORT_21(2).Visible = False
                Me.LED_ON_PORT_21(3).Visible = True
                Me.LED_OFF_PORT_21(3).Visible = False
                Me.LED_OFF_PORT_21(4).Visible = True
                Me.LED_ON_PORT_21(4).Visible = False
                Me.LED_ON_PORT_21(5).Visible = True
                Me.LED_OFF_PORT_21(5).Visible = False
                Me.LED_ON_PORT_21(6).Visible = True
                Me.LED_OFF_PORT_21(6).Visible = False
                Me.LED_ON_PORT_21(7).Visible = True
                Me.LED_OFF_PORT_21(7).Visible = False
            ' ED is 1110 1101: lamps 0, 2 and 3 are lit (1 + 4 + 8 = 13, hex D).
            Case "ED"
                Me.LED_ON_PORT_21(0).Visible = True
                Me.LED_OFF_PORT_21(0).Visible = False
                Me.LED_OFF_PORT_21(1).Visible = True
                Me.LED_ON_PORT_21(1).Visible = False
                Me.LED_ON_PORT_21(2).Visible = True
                Me.LED_OFF_PORT_21(2).Visible = False
                Me.LED_ON_PORT_21(3).Visible = True
                Me.LED_OFF_PORT_21(3).Visible = False
                Me.LED_OFF_PORT_21(4).Visible = True
                Me.LED_ON_PORT_21(4).Visible = False
                Me.LED_ON_PORT_21(5).Visible = True
                Me.LED_OFF_PORT_21(5).Visible = False
                Me.LED_ON_PORT_21(6).Visible = True
                Me.LED_OFF_PORT_21(6).Visible = False
                Me.LED_ON_PORT_21(7).Visible = True
                Me.LED_OFF_PORT_21(7).Visible = False
            ' EE is 1110 1110: lamps 1, 2 and 3 are lit (2 + 4 + 8 = 14, hex E). This is the last
            ' case that recolours PORT_21(0).
            Case "EE"
                Me.LED_OFF_PORT_21(0).Visible = True
                Me.LED_ON_PORT_21(0).Visible = False
                Me.PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                Me.LED_ON_PORT_21(1).Visible = True
                Me.LED_OFF_PORT_21(1).Visible = False
                Me.LED_ON_PORT_21(2).Visible = True
                Me.LED_OFF_PORT_21(2).Visible = False
                Me.LED_ON_PORT_21(3).Visible = True
                Me.LED_OFF_PORT_21(3).Visible = False
                Me.LED_OFF_PORT_21(4).Visible = True
                Me.LED_ON_PORT_21(4).Visible = False
                Me.LED_ON_PORT_21(5).Visible = True
                Me.LED_OFF_PORT_21(5).Visible = False
                Me.LED_ON_PORT_21(6).Visible = True
                Me.LED_OFF_PORT_21(6).Visible = False
                Me.LED_ON_PORT_21(7).Visible = True
                Me.LED_OFF_PORT_21(7).Visible = False
            ' EF is 1110 1111, which is 239 and the highest value handled. All four lower lamps
            ' are lit (1 + 2 + 4 + 8 = 15).
            Case "EF"
                Me.LED_ON_PORT_21(0).Visible = True
                Me.LED_OFF_PORT_21(0).Visible = False
                Me.LED_ON_PORT_21(1).Visible = True
                Me.LED_OFF_PORT_21(1).Visible = False
                Me.LED_ON_PORT_21(2).Visible = True
                Me.LED_OFF_PORT_21(2).Visible = False
                Me.LED_ON_PORT_21(3).Visible = True
                Me.LED_OFF_PORT_21(3).Visible = False
                ' Even with every lower bit set, lamp 4 stays dark, because bit 4 of the upper
                ' digit E is 0. In this case, seven of the eight lamps are lit.
                Me.LED_OFF_PORT_21(4).Visible = True
                Me.LED_ON_PORT_21(4).Visible = False
                Me.LED_ON_PORT_21(5).Visible = True
                Me.LED_OFF_PORT_21(5).Visible = False
                Me.LED_ON_PORT_21(6).Visible = True
                Me.LED_OFF_PORT_21(6).Visible = False
                Me.LED_ON_PORT_21(7).Visible = True
                Me.LED_OFF_PORT_21(7).Visible = False


        End Select

    End Sub


End Class
