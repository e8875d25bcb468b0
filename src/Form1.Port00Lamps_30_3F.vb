' Shows a value held in Port00 as two-character text, from 30 to 3F hexadecimal, as eight lamps.
' Each lamp is a pair of controls at the same index in LED_ON_PORT_00 and LED_OFF_PORT_00. A lamp
' is drawn lit by showing its ON control and hiding its OFF control, and dark by the reverse.
' Every case writes all eight pairs and the back colours of PORT_00(4) and PORT_00(6), so a
' matching value leaves a result that does not depend on what an earlier call drew. The three
' control arrays must already hold elements 0 to 7 when this runs.
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws lamps 0 to 7 for a Port00 value from 30 to 3F hexadecimal. The high digit 3 is 0011 in
    ''' binary, so lamps 4 and 5 are lit and lamps 6 and 7 are dark in every case. Only lamps 0 to 3
    ''' change from case to case, and they follow the low digit.
    ''' </summary>
    Sub Read_PortA_30_3F()
        ' There is no Case Else. A value outside this range changes no lamp and no colour, and
        ' whatever the last call drew stays on screen.
        Select Case Port00

            ' Low digit 0: lamps 0 to 3 all dark.
            Case Is = "30"
                ' The two controls of a pair must always get opposite values in the same case, or
                ' the lamp would show both images or neither. If an array were shorter than eight
                ' elements, an index here would throw partway through the case, and the lamps
                ' already written would keep their new state.
                LED_OFF_PORT_00(0).Visible = True
                LED_ON_PORT_00(0).Visible = False
                LED_OFF_PORT_00(1).Visible = True
                LED_ON_PORT_00(1).Visible = False
                LED_OFF_PORT_00(2).Visible = True
                LED_ON_PORT_00(2).Visible = False
                LED_OFF_PORT_00(3).Visible = True
                LED_ON_PORT_00(3).Visible = False
                ' Bit 4 comes from the high digit 3 and is set for the whole range.
                LED_ON_PORT_00(4).Visible = True
                ' The order within a pair differs: a lit lamp writes ON first and a dark one
                ' writes OFF first. Only the final pair of values matters, because both writes
                ' happen in the same call.
                LED_OFF_PORT_00(4).Visible = False
                ' FromOle reads &H8080FF as blue 80, green 80, red FF, a light red. Every case in
                ' this method uses this same value, so a change must be made in all sixteen.
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                ' Bit 5 is also set by the high digit 3 in every case.
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                ' Bits 6 and 7 are clear for every value from 30 to 3F.
                LED_OFF_PORT_00(6).Visible = True
                ' Bit 6 weighs 64, or 40 hex, so a set bit 6 would take the value out of this
                ' range. Lamp 6 can only be dark here.
                LED_ON_PORT_00(6).Visible = False
                ' FromOle reads &HFFC0C0 as blue FF, green C0, red C0, a light blue. It is set
                ' even though lamp 6 is dark, because the colour here does not follow the bit's
                ' state.
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                ' Bit 7 weighs 128, or 80 hex, and every value from 30 to 3F is at most 63, so
                ' lamp 7 is dark in all sixteen cases as well.
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False

            ' Low digit 1 = 0001: only lamp 0 of the low four is lit.
            Case Is = "31"
                ' 31 hex is 49 = 32 + 16 + 1, so lamp 0, with weight 1, is the only low lamp that
                ' joins lamps 4 and 5.
                LED_ON_PORT_00(0).Visible = True
                LED_OFF_PORT_00(0).Visible = False
                LED_OFF_PORT_00(1).Visible = True
                LED_ON_PORT_00(1).Visible = False
                LED_OFF_PORT_00(2).Visible = True
                LED_ON_PORT_00(2).Visible = False
                LED_OFF_PORT_00(3).Visible = True
                LED_ON_PORT_00(3).Visible = False
                LED_ON_PORT_00(4).Visible = True
                LED_OFF_PORT_00(4).Visible = False
                ' Both colours are written again in each case, though they never change between
                ' cases. Whichever value matches, PORT_00(4) and PORT_00(6) end with these two
                ' colours, even if other code changed them before.
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_OFF_PORT_00(6).Visible = True
                LED_ON_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False

            ' Low digit 2 = 0010: only lamp 1 of the low four is lit.
            Case Is = "32"
                ' 32 hex is 50 = 32 + 16 + 2, so the weight-2 lamp, index 1, is lit and lamp 0
                ' goes back to dark.
                LED_OFF_PORT_00(0).Visible = True
                LED_ON_PORT_00(0).Visible = False
                LED_ON_PORT_00(1).Visible = True
                LED_OFF_PORT_00(1).Visible = False
                LED_OFF_PORT_00(2).Visible = True
                LED_ON_PORT_00(2).Visible = False
                LED_OFF_PORT_00(3).Visible = True
                LED_ON_PORT_00(3).Visible = False
                LED_ON_PORT_00(4).Visible = True
                LED_OFF_PORT_00(4).Visible = False
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_OFF_PORT_00(6).Visible = True
                LED_ON_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False

            ' Low digit 3 = 0011: lamps 0 and 1 are lit.
            Case Is = "33"
                ' 33 hex is 51 = 32 + 16 + 2 + 1, the first value in the range where two of the
                ' low lamps are lit together.
                LED_ON_PORT_00(0).Visible = True
                LED_OFF_PORT_00(0).Visible = False
                LED_ON_PORT_00(1).Visible = True
                LED_OFF_PORT_00(1).Visible = False
                LED_OFF_PORT_00(2).Visible = True
                LED_ON_PORT_00(2).Visible = False
                LED_OFF_PORT_00(3).Visible = True
                LED_ON_PORT_00(3).Visible = False
                LED_ON_PORT_00(4).Visible = True
                LED_OFF_PORT_00(4).Visible = False
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_OFF_PORT_00(6).Visible = True
                LED_ON_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False

            ' Low digit 4 = 0100: only lamp 2 of the low four is lit.
            Case Is = "34"
                ' 34 hex is 52 = 32 + 16 + 4, so only the weight-4 lamp, index 2, is lit among the
                ' low four.
                LED_OFF_PORT_00(0).Visible = True
                LED_ON_PORT_00(0).Visible = False
                LED_OFF_PORT_00(1).Visible = True
                LED_ON_PORT_00(1).Visible = False
                LED_ON_PORT_00(2).Visible = True
                LED_OFF_PORT_00(2).Visible = False
                LED_OFF_PORT_00(3).Visible = True
                LED_ON_PORT_00(3).Visible = False
                LED_ON_PORT_00(4).Visible = True
                LED_OFF_PORT_00(4).Visible = False
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_OFF_PORT_00(6).Visible = True
                LED_ON_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False

            ' Low digit 5 = 0101: lamps 0 and 2 are lit.
            Case Is = "35"
                ' 35 hex is 53 = 32 + 16 + 4 + 1, so lamps 2 and 0 add their weights 4 and 1 to
                ' the fixed 48 from lamps 4 and 5.
                LED_ON_PORT_00(0).Visible = True
                LED_OFF_PORT_00(0).Visible = False
                LED_OFF_PORT_00(1).Visible = True
                LED_ON_PORT_00(1).Visible = False
                LED_ON_PORT_00(2).Visible = True
                LED_OFF_PORT_00(2).Visible = False
                LED_OFF_PORT_00(3).Visible = True
                LED_ON_PORT_00(3).Visible = False
                LED_ON_PORT_00(4).Visible = True
                LED_OFF_PORT_00(4).Visible = False
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_OFF_PORT_00(6).Visible = True
                LED_ON_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False

            ' Low digit 6 = 0110: lamps 1 and 2 are lit.
            Case Is = "36"
                ' 36 hex is 54 = 32 + 16 + 4 + 2, so lamp 0 is dark again while lamps 1 and 2 are
                ' lit.
                LED_OFF_PORT_00(0).Visible = True
                LED_ON_PORT_00(0).Visible = False
                LED_ON_PORT_00(1).Visible = True
                LED_OFF_PORT_00(1).Visible = False
                LED_ON_PORT_00(2).Visible = True
                LED_OFF_PORT_00(2).Visible = False
                LED_OFF_PORT_00(3).Visible = True
                LED_ON_PORT_00(3).Visible = False
                LED_ON_PORT_00(4).Visible = True
                LED_OFF_PORT_00(4).Visible = False
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_OFF_PORT_00(6).Visible = True
                LED_ON_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False

            ' Low digit 7 = 0111: lamps 0, 1 and 2 are lit, and lamp 3 is dark.
            Case Is = "37"
                ' 37 hex is 55 = 32 + 16 + 4 + 2 + 1, the largest value in the range that leaves
                ' lamp 3 dark.
                LED_ON_PORT_00(0).Visible = True
                LED_OFF_PORT_00(0).Visible = False
                LED_ON_PORT_00(1).Visible = True
                LED_OFF_PORT_00(1).Visible = False
                LED_ON_PORT_00(2).Visible = True
                LED_OFF_PORT_00(2).Visible = False
                ' Lamp 3 has weight 8. It stays dark for 30 to 37, and from 38 to 3F it is lit in
                ' every case.
                LED_OFF_PORT_00(3).Visible = True
                LED_ON_PORT_00(3).Visible = False
                LED_ON_PORT_00(4).Visible = True
                LED_OFF_PORT_00(4).Visible = False
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_OFF_PORT_00(6).Visible = True
                LED_ON_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False

            ' Low digit 8 = 1000: only lamp 3 of the low four is lit.
            Case Is = "38"
                ' 38 hex is 56 = 32 + 16 + 8. Lamp 3 is lit and lamps 0 to 2 are all dark, the
                ' same low pattern as 30, shifted up by one lamp.
                LED_OFF_PORT_00(0).Visible = True
                LED_ON_PORT_00(0).Visible = False
                LED_OFF_PORT_00(1).Visible = True
                LED_ON_PORT_00(1).Visible = False
                LED_OFF_PORT_00(2).Visible = True
                LED_ON_PORT_00(2).Visible = False
                LED_ON_PORT_00(3).Visible = True
                LED_OFF_PORT_00(3).Visible = False
                LED_ON_PORT_00(4).Visible = True
                LED_OFF_PORT_00(4).Visible = False
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_OFF_PORT_00(6).Visible = True
                LED_ON_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False

            ' Low digit 9 = 1001: lamps 0 and 3 are lit.
            Case Is = "39"
                ' 39 hex is 57 = 32 + 16 + 8 + 1. This is the last case with a decimal low digit,
                ' and the letter digits follow.
                LED_ON_PORT_00(0).Visible = True
                LED_OFF_PORT_00(0).Visible = False
                LED_OFF_PORT_00(1).Visible = True
                LED_ON_PORT_00(1).Visible = False
                LED_OFF_PORT_00(2).Visible = True
                LED_ON_PORT_00(2).Visible = False
                LED_ON_PORT_00(3).Visible = True
                LED_OFF_PORT_00(3).Visible = False
                LED_ON_PORT_00(4).Visible = True
                LED_OFF_PORT_00(4).Visible = False
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_OFF_PORT_00(6).Visible = True
                LED_ON_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False

            ' "3A" = 0011 1010: lamps 1, 3, 4 and 5 are lit, and lamps 0, 2, 6 and 7 are dark.
            Case Is = "3A"
                ' 3A hex is 58 = 32 + 16 + 8 + 2. The match is a plain string comparison, so if
                ' Option Compare is Binary, the VB default, the lower-case text "3a" matches no
                ' case and the lamps keep their old state.
                LED_OFF_PORT_00(0).Visible = True
                LED_ON_PORT_00(0).Visible = False
                LED_ON_PORT_00(1).Visible = True
                LED_OFF_PORT_00(1).Visible = False
                LED_OFF_PORT_00(2).Visible = True
                LED_ON_PORT_00(2).Visible = False
                LED_ON_PORT_00(3).Visible = True
                LED_OFF_PORT_00(3).Visible = False
                LED_ON_PORT_00(4).Visible = True
                LED_OFF_PORT_00(4).Visible = False
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_OFF_PORT_00(6).Visible = True
                LED_ON_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False

            ' Low digit B = 1011: lamps 0, 1 and 3 are lit.
            Case Is = "3B"
                ' 3B hex is 59 = 32 + 16 + 8 + 2 + 1, so lamp 2 is the only dark one of the low
                ' four.
                LED_ON_PORT_00(0).Visible = True
                LED_OFF_PORT_00(0).Visible = False
                LED_ON_PORT_00(1).Visible = True
                LED_OFF_PORT_00(1).Visible = False
                LED_OFF_PORT_00(2).Visible = True
                LED_ON_PORT_00(2).Visible = False
                LED_ON_PORT_00(3).Visible = True
                LED_OFF_PORT_00(3).Visible = False
                LED_ON_PORT_00(4).Visible = True
                LED_OFF_PORT_00(4).Visible = False
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_OFF_PORT_00(6).Visible = True
                LED_ON_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False

            ' Low digit C = 1100: lamps 2 and 3 are lit.
            Case Is = "3C"
                ' 3C hex is 60 = 32 + 16 + 8 + 4, so the two upper low lamps are lit and lamps 0
                ' and 1 are dark.
                LED_OFF_PORT_00(0).Visible = True
                LED_ON_PORT_00(0).Visible = False
                LED_OFF_PORT_00(1).Visible = True
                LED_ON_PORT_00(1).Visible = False
                LED_ON_PORT_00(2).Visible = True
                LED_OFF_PORT_00(2).Visible = False
                LED_ON_PORT_00(3).Visible = True
                LED_OFF_PORT_00(3).Visible = False
                LED_ON_PORT_00(4).Visible = True
                LED_OFF_PORT_00(4).Visible = False
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_OFF_PORT_00(6).Visible = True
                LED_ON_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False

            ' Low digit D = 1101: lamps 0, 2 and 3 are lit.
            Case Is = "3D"
                ' 3D hex is 61 = 32 + 16 + 8 + 4 + 1, so lamp 1 is the only dark one of the low
                ' four.
                LED_ON_PORT_00(0).Visible = True
                LED_OFF_PORT_00(0).Visible = False
                LED_OFF_PORT_00(1).Visible = True
                LED_ON_PORT_00(1).Visible = False
                LED_ON_PORT_00(2).Visible = True
                LED_OFF_PORT_00(2).Visible = False
                LED_ON_PORT_00(3).Visible = True
                LED_OFF_PORT_00(3).Visible = False
                LED_ON_PORT_00(4).Visible = True
                LED_OFF_PORT_00(4).Visible = False
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_OFF_PORT_00(6).Visible = True
                LED_ON_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False

            ' Low digit E = 1110: lamps 1, 2 and 3 are lit.
            Case Is = "3E"
                ' 3E hex is 62 = 32 + 16 + 8 + 4 + 2, so lamp 0 is the only dark one of the low
                ' four.
                LED_OFF_PORT_00(0).Visible = True
                LED_ON_PORT_00(0).Visible = False
                LED_ON_PORT_00(1).Visible = True
                LED_OFF_PORT_00(1).Visible = False
                LED_ON_PORT_00(2).Visible = True
                LED_OFF_PORT_00(2).Visible = False
                LED_ON_PORT_00(3).Visible = True
                LED_OFF_PORT_00(3).Visible = False
                LED_ON_PORT_00(4).Visible = True
                LED_OFF_PORT_00(4).Visible = False
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_OFF_PORT_00(6).Visible = True
                LED_ON_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False

            ' "3F" = 0011 1111: lamps 0 to 5 are lit, and only 6 and 7 are dark.
            Case Is = "3F"
                ' 3F hex is 63 = 32 + 16 + 8 + 4 + 2 + 1, the highest value in the range. Every
                ' lamp from 0 to 5 is written as lit.
                LED_ON_PORT_00(0).Visible = True
                LED_OFF_PORT_00(0).Visible = False
                LED_ON_PORT_00(1).Visible = True
                LED_OFF_PORT_00(1).Visible = False
                LED_ON_PORT_00(2).Visible = True
                LED_OFF_PORT_00(2).Visible = False
                LED_ON_PORT_00(3).Visible = True
                LED_OFF_PORT_00(3).Visible = False
                LED_ON_PORT_00(4).Visible = True
                LED_OFF_PORT_00(4).Visible = False
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                ' Even at the top of the range lamp 6 stays dark, because 63 is one short of 64,
                ' the weight of bit 6.
                LED_OFF_PORT_00(6).Visible = True
                LED_ON_PORT_00(6).Visible = False
                ' The last case ends like all the others, resetting the lamp 6 colour and then
                ' writing lamp 7. A value matching none of the sixteen strings skips every write
                ' here.
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False

        End Select
    End Sub
End Class
