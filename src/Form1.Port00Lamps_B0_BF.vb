' Shows a two-character hex byte held in the string Port00 on eight pairs of on/off lamp controls,
' for the sixteen values B0 through BF. Bit n, counted from 0 at the least significant end, is
' drawn by LED_ON_PORT_00(n) and LED_OFF_PORT_00(n), and each matched branch leaves exactly one
' control of every pair visible. The low digit decides bits 0 to 3, while the fixed high digit B,
' binary 1011, keeps bits 4, 5 and 7 lit and bit 6 dark in every branch. Nothing is returned and
' no argument is taken, so a caller must store the new value in Port00 before calling.
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works as a lookup table rather than a bit calculation: each Case hard-codes the lamp pattern
    ''' for one byte value. There is no Case Else, so any Port00 outside B0 to BF, including an
    ''' empty string or one with extra characters, matches nothing and leaves every lamp and colour
    ''' as the previous call left it.
    ''' </summary>
    Public Sub Read_PortA_B0_BF()
        ' Port00 is compared as text, not parsed as a number, so it must equal one of the Case
        ' labels as a whole string for any lamp to change.
        Select Case Port00
            ' B0 has low digit 0, binary 0000, so lamps 0 to 3 all show off and only the fixed
            ' high-digit lamps are lit.
            Case Is = "B0"
                ' Each pair is written in both directions, one control shown and its partner
                ' hidden; writing just one of the two would leave both or neither visible once the
                ' bit changes.
                LED_OFF_PORT_00(0).Visible = True
                LED_ON_PORT_00(0).Visible = False
                LED_OFF_PORT_00(1).Visible = True
                LED_ON_PORT_00(1).Visible = False
                LED_OFF_PORT_00(2).Visible = True
                LED_ON_PORT_00(2).Visible = False
                LED_OFF_PORT_00(3).Visible = True
                LED_ON_PORT_00(3).Visible = False
                ' Lamps 4 to 7 come from the high digit B = 1011, read from bit 4 upward as on,
                ' on, off, on. These lines repeat unchanged in all sixteen branches, so any change
                ' to how the high digit is shown has to be made in every Case.
                LED_ON_PORT_00(4).Visible = True
                LED_OFF_PORT_00(4).Visible = False
                ' ColorTranslator.FromOle reads the integer as an OLE colour with red in the
                ' lowest byte, so &H8080FF gives red FF, green 80, blue 80. Only PORT_00(4) and
                ' PORT_00(6) get a colour here, and every branch assigns the same two values.
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_OFF_PORT_00(6).Visible = True
                LED_ON_PORT_00(6).Visible = False
                ' Decoded the same way, &HFFC0C0 gives red C0, green C0, blue FF; it is applied to
                ' PORT_00(6), whose lamp shows off in every branch.
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                ' Bit 7 is the top bit of B, so its lamp is lit for every value this method
                ' handles.
                LED_ON_PORT_00(7).Visible = True
                LED_OFF_PORT_00(7).Visible = False


            ' B1 is low digit 0001, so only lamp 0 switches to on; compared with B0 just the first
            ' pair differs.
            Case Is = "B1"
                ' In this Case and the others, a lit bit writes the on control first and an unlit
                ' bit writes the off control first; both orders reach the same end state.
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
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_OFF_PORT_00(6).Visible = True
                LED_ON_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                ' This pair is the last of the eight writes, so after any matched branch the
                ' display depends only on Port00 and not on what was shown before.
                LED_ON_PORT_00(7).Visible = True
                LED_OFF_PORT_00(7).Visible = False

            ' B2 is 0010, so lamp 1 alone among the low four is on.
            Case Is = "B2"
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
                LED_ON_PORT_00(7).Visible = True
                LED_OFF_PORT_00(7).Visible = False

            ' B3 is 0011: lamps 0 and 1 on, 2 and 3 off.
            Case Is = "B3"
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
                LED_ON_PORT_00(7).Visible = True
                LED_OFF_PORT_00(7).Visible = False

            ' B4 is 0100, lighting only lamp 2 of the low four.
            Case Is = "B4"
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
                LED_ON_PORT_00(7).Visible = True
                LED_OFF_PORT_00(7).Visible = False

            ' Worked example: B5 is 1011 0101, so from bit 0 upward the lamps read on, off, on,
            ' off, on, on, off, on, which is exactly what the writes below set.
            Case Is = "B5"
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
                LED_ON_PORT_00(7).Visible = True
                LED_OFF_PORT_00(7).Visible = False

            ' B6 is 0110: lamps 1 and 2 on, 0 and 3 off.
            Case Is = "B6"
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
                LED_ON_PORT_00(7).Visible = True
                LED_OFF_PORT_00(7).Visible = False

            ' B7 is 0111, the last value with lamp 3 off; lamps 0 to 2 are all lit.
            Case Is = "B7"
                LED_ON_PORT_00(0).Visible = True
                LED_OFF_PORT_00(0).Visible = False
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
                LED_ON_PORT_00(7).Visible = True
                LED_OFF_PORT_00(7).Visible = False

            ' B8 is 1000, so lamp 3 turns on and stays on for every remaining Case down to BF,
            ' while lamps 0 to 2 restart from off.
            Case Is = "B8"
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
                LED_ON_PORT_00(7).Visible = True
                LED_OFF_PORT_00(7).Visible = False

            ' B9 is 1001: lamps 0 and 3 on.
            Case Is = "B9"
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
                LED_ON_PORT_00(7).Visible = True
                LED_OFF_PORT_00(7).Visible = False

            ' The hex letters continue the count, A standing for 10, so BA is 1010 and lamps 1 and
            ' 3 are lit.
            Case Is = "BA"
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
                LED_ON_PORT_00(7).Visible = True
                LED_OFF_PORT_00(7).Visible = False

            ' BB is 1011, the same pattern in both digits: lamps 0, 1 and 3 on in the low four.
            Case Is = "BB"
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
                LED_ON_PORT_00(7).Visible = True
                LED_OFF_PORT_00(7).Visible = False

            ' BC is 12 in the low digit, binary 1100, lighting lamps 2 and 3.
            Case Is = "BC"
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
                LED_ON_PORT_00(7).Visible = True
                LED_OFF_PORT_00(7).Visible = False

            ' BD is 1101: lamps 0, 2 and 3 on, lamp 1 off.
            Case Is = "BD"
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
                LED_ON_PORT_00(7).Visible = True
                LED_OFF_PORT_00(7).Visible = False

            ' BE is 1110, so only lamp 0 of the low four is off.
            Case Is = "BE"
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
                LED_ON_PORT_00(7).Visible = True
                LED_OFF_PORT_00(7).Visible = False

            ' BF is the largest value handled, binary 1011 1111, so every lamp except lamp 6 is
            ' lit.
            Case Is = "BF"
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
                LED_OFF_PORT_00(6).Visible = True
                LED_ON_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_00(7).Visible = True
                ' The closing writes match every other branch, so after any matched value the
                ' eight lamp pairs and the two colours are fully set; no other state is touched.
                LED_OFF_PORT_00(7).Visible = False

        End Select

    End Sub
End Class
