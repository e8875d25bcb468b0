' Shows the byte in Port21 on eight LED indicators when it lies between D0 and DF; the same
' partial form has a separate method for E0 to EF. Port21 is compared as a two-character hex
' string, and each case writes a fixed ON/OFF pattern to all eight pairs. Index n of
' LED_ON_PORT_21 and LED_OFF_PORT_21 stands for bit n. Both handlers write the same arrays and
' PORT_21 boxes, so whichever ran last decides what is shown for the pairs it set. The caller must
' set Port21 before the call, and neither handler changes it.
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Redraws the port 21 LEDs from the byte held in Port21. Each case sets every LED pair, so the
    ''' display shows the whole byte rather than only the bits that changed since the last write.
    ''' </summary>
    Public Sub Read_PortA_21_D0_DF()
        ' Port21 must hold one of the sixteen spellings listed below. There is no Case Else, so
        ' Nothing or any value outside D0 to DF matches no case and every LED keeps its previous
        ' state.
        Select Case Port21
            ' D0 is 1101 0000, so bits 0 to 3 stay dark. It is the lowest value handled, and, like
            ' every even low digit, it shows bit 0's OFF picture and tints the first box.
            Case "D0"
                ' A dark bit shows the OFF picture first and then hides the ON picture. A lit bit
                ' does the reverse, so exactly one picture of each pair ends up visible.
                LED_OFF_PORT_21(0).Visible = True
                LED_ON_PORT_21(0).Visible = False
                ' Only the cases with bit 0 clear assign this BackColor, and they always use the
                ' same value as the E0 to EF handler. Only PORT_21(0) is changed; the boxes at
                ' indexes 1 to 7 are never written by this method.
                PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                ' Index 1 is the 2s place of the low digit, which is 0 for D0, so its OFF picture
                ' stays in view.
                LED_OFF_PORT_21(1).Visible = True
                LED_ON_PORT_21(1).Visible = False
                LED_OFF_PORT_21(2).Visible = True
                LED_ON_PORT_21(2).Visible = False
                LED_OFF_PORT_21(3).Visible = True
                LED_ON_PORT_21(3).Visible = False
                ' The high digit is D in every case, which is binary 1101. That lights bits 4, 6
                ' and 7 and leaves bit 5 dark, so only indexes 0 to 3 differ between cases.
                LED_ON_PORT_21(4).Visible = True
                ' Bits 4 to 7 come from the high digit, so these eight assignments are the same in
                ' every case. If values outside D0 to DF were ever added, they would have to vary
                ' per case.
                LED_OFF_PORT_21(4).Visible = False
                LED_OFF_PORT_21(5).Visible = True
                LED_ON_PORT_21(5).Visible = False
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False
            Case "D1"
                ' D1 is 1101 0001, so bit 0 lights and bits 1 to 3 stay dark. Both pictures of a
                ' pair are set each time so that only one of them is visible afterwards.
                LED_ON_PORT_21(0).Visible = True
                ' Odd low digits show bit 0's ON picture and do not touch BackColor. A tint left
                ' by an earlier even value therefore stays on PORT_21(0).
                LED_OFF_PORT_21(0).Visible = False
                LED_OFF_PORT_21(1).Visible = True
                LED_ON_PORT_21(1).Visible = False
                LED_OFF_PORT_21(2).Visible = True
                LED_ON_PORT_21(2).Visible = False
                LED_OFF_PORT_21(3).Visible = True
                LED_ON_PORT_21(3).Visible = False
                LED_ON_PORT_21(4).Visible = True
                LED_OFF_PORT_21(4).Visible = False
                LED_OFF_PORT_21(5).Visible = True
                LED_ON_PORT_21(5).Visible = False
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False
            ' D2 is 1101 0010, so bit 1 lights while bits 0, 2 and 3 stay dark. Bit 0 takes the
            ' even-value path, with its OFF picture and the tint.
            Case "D2"
                LED_OFF_PORT_21(0).Visible = True
                LED_ON_PORT_21(0).Visible = False
                PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                ' Bit 1 is the only lit low bit in D2. D3 differs from it only at index 0.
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
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False
            Case "D3"
                ' D3 is 1101 0011, so bits 0 and 1 light and bits 2 and 3 stay dark.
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
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False
            ' D4 is 1101 0100, so bit 2 is the only lit low bit and bits 0, 1 and 3 stay dark.
            Case "D4"
                LED_OFF_PORT_21(0).Visible = True
                LED_ON_PORT_21(0).Visible = False
                PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_21(1).Visible = True
                LED_ON_PORT_21(1).Visible = False
                ' Index 2 is the 4s place of the low digit. It is lit for D4 to D7 and again for
                ' DC to DF.
                LED_ON_PORT_21(2).Visible = True
                LED_OFF_PORT_21(2).Visible = False
                LED_OFF_PORT_21(3).Visible = True
                LED_ON_PORT_21(3).Visible = False
                LED_ON_PORT_21(4).Visible = True
                LED_OFF_PORT_21(4).Visible = False
                LED_OFF_PORT_21(5).Visible = True
                LED_ON_PORT_21(5).Visible = False
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False
            ' D5 is 1101 0101, so bits 0 and 2 light and bits 1 and 3 stay dark.
            Case "D5"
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
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False
            ' D6 is 1101 0110, so bits 1 and 2 light and bits 0 and 3 stay dark. D7 adds only bit
            ' 0 to this pattern.
            Case "D6"
                LED_OFF_PORT_21(0).Visible = True
                LED_ON_PORT_21(0).Visible = False
                PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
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
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False
            Case "D7"
                ' D7 is 1101 0111, so bits 0 to 2 light and bit 3 stays dark.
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
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False
            ' D8 is 1101 1000, so bit 3 lights alone. From here to DF the low digit is 8 or more,
            ' so index 3 shows its ON picture in each of these eight cases.
            Case "D8"
                LED_OFF_PORT_21(0).Visible = True
                LED_ON_PORT_21(0).Visible = False
                PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_21(1).Visible = True
                LED_ON_PORT_21(1).Visible = False
                LED_OFF_PORT_21(2).Visible = True
                LED_ON_PORT_21(2).Visible = False
                ' Index 3 is the 8s place. For D0 to D7 it is always dark, and from this case
                ' onward it is always lit.
                LED_ON_PORT_21(3).Visible = True
                LED_OFF_PORT_21(3).Visible = False
                LED_ON_PORT_21(4).Visible = True
                LED_OFF_PORT_21(4).Visible = False
                LED_OFF_PORT_21(5).Visible = True
                LED_ON_PORT_21(5).Visible = False
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False
            Case "D9"
                ' D9 is 1101 1001, so bits 0 and 3 light and bits 1 and 2 stay dark.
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
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False
            ' DA is 1101 1010, so bits 1 and 3 light and bits 0 and 2 stay dark. Bit 0 again gets
            ' the OFF picture and the tint.
            Case "DA"
                LED_OFF_PORT_21(0).Visible = True
                LED_ON_PORT_21(0).Visible = False
                PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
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
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False
            Case "DB"
                ' DB is 1101 1011, so bits 0, 1 and 3 light and bit 2 stays dark.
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
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False
            ' DC is 1101 1100, so bits 2 and 3 light and bits 0 and 1 stay dark.
            Case "DC"
                LED_OFF_PORT_21(0).Visible = True
                LED_ON_PORT_21(0).Visible = False
                PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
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
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False
            Case "DD"
                ' DD is 1101 1101, so bits 0, 2 and 3 light and bit 1 stays dark.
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
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False
            ' DE is 1101 1110, so bits 1 to 3 light and only bit 0 is dark. It is the last case
            ' that sets the tint.
            Case "DE"
                LED_OFF_PORT_21(0).Visible = True
                LED_ON_PORT_21(0).Visible = False
                PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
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
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False
            Case "DF"
                ' DF is 1101 1111, so every LED lights except bit 5, which is dark throughout this
                ' range.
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
                LED_OFF_PORT_21(5).Visible = True
                LED_ON_PORT_21(5).Visible = False
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                ' Every matched case ends by setting index 7. A recognised value therefore always
                ' leaves all eight pairs set, and for even values it also leaves the box colour
                ' set.
                LED_OFF_PORT_21(7).Visible = False
        End Select
    End Sub
End Class
