' Turns the text in Port22 into lamp states for the values C0 to CF hex, with one Case per value,
' in another part of the same form class. Each bit n owns two controls, LED_ON_PORT_22.Item(n) and
' LED_OFF_PORT_22.Item(n). A matching Case shows one and hides the other for all eight bits, so
' the whole lamp row is rewritten in one pass. PORT_22.Item(6) also gets a fixed back colour in
' each Case. The method takes no arguments, so Port22 must already hold the new text when it is
' called, and the method changes only controls, not Port22.
#Region " Imports "

Imports System.IO.Ports
Imports System.Text.ASCIIEncoding

#End Region

Partial Class Form1
    Inherits System.Windows.Forms.Form

    '-------------------------------------------Port On Board--------------------------------------------_
    'Port22 LEDs

    ''' <summary>
    ''' Shows the byte held in Port22, written as two hex digits, on the eight lamps. The high digit
    ''' C is binary 1100, so bits 7 and 6 are lit and bits 5 and 4 are dark. The low digit sets bits
    ''' 0 to 3. Any other string, including Nothing or an empty string, matches no case, so the
    ''' lamps keep whatever they showed before.
    ''' </summary>
    Public Sub Read_PortB_22_C0_CF()

        ' Matching is on the exact text, not on a parsed number. The value must be written as the
        ' bare two-character form used in the cases. A prefix, a leading zero or surrounding
        ' spaces fall through with no change.
        Select Case Port22
            ' "C0" is 1100 0000, so bits 0 to 5 are dark and bits 6 and 7 are lit.
            Case "C0"
                ' Within every Case the control that should show is made visible before its
                ' partner is hidden. Item(n) is bit n, so Item(0) is the least significant bit of
                ' the value.
                Me.LED_OFF_PORT_22.Item(0).Visible = True
                Me.LED_ON_PORT_22.Item(0).Visible = False
                Me.LED_OFF_PORT_22.Item(1).Visible = True
                Me.LED_ON_PORT_22.Item(1).Visible = False
                Me.LED_OFF_PORT_22.Item(2).Visible = True
                Me.LED_ON_PORT_22.Item(2).Visible = False
                Me.LED_OFF_PORT_22.Item(3).Visible = True
                Me.LED_ON_PORT_22.Item(3).Visible = False
                ' Bits 4 and 5 are written to off in every Case here, since the high digit C is
                ' 1100. A lamp left on by an earlier value, such as bit 4 from 7F, is switched off
                ' by any match in this range.
                Me.LED_OFF_PORT_22.Item(4).Visible = True
                Me.LED_ON_PORT_22.Item(4).Visible = False
                Me.LED_OFF_PORT_22.Item(5).Visible = True
                Me.LED_ON_PORT_22.Item(5).Visible = False
                ' Bit 6 is set in every value from C0 to CF, so its on lamp is shown in each case.
                Me.LED_ON_PORT_22.Item(6).Visible = True
                ' FromOle reads the number as &HBBGGRR, giving red FF with green and blue at 80.
                ' Nothing in this method sets the colour back.
                Me.PORT_22.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                ' The colour assignment sits between showing the on control of bit 6 and hiding
                ' its off control. Neither line reads the colour, so its position among the three
                ' does not change the result.
                Me.LED_OFF_PORT_22.Item(6).Visible = False
                ' Bit 7 is also set in every value from C0 to CF.
                Me.LED_ON_PORT_22.Item(7).Visible = True
                ' Each Case writes sixteen Visible values and one colour. A Case that left out a
                ' pair would keep that lamp from the previous value, because nothing resets the
                ' lamps before the Select.
                Me.LED_OFF_PORT_22.Item(7).Visible = False

            ' "C1" is 1100 0001, so only bit 0 differs from C0.
            Case "C1"
                Me.LED_ON_PORT_22.Item(0).Visible = True
                Me.LED_OFF_PORT_22.Item(0).Visible = False
                Me.LED_OFF_PORT_22.Item(1).Visible = True
                Me.LED_ON_PORT_22.Item(1).Visible = False
                Me.LED_OFF_PORT_22.Item(2).Visible = True
                Me.LED_ON_PORT_22.Item(2).Visible = False
                Me.LED_OFF_PORT_22.Item(3).Visible = True
                Me.LED_ON_PORT_22.Item(3).Visible = False
                Me.LED_OFF_PORT_22.Item(4).Visible = True
                Me.LED_ON_PORT_22.Item(4).Visible = False
                Me.LED_OFF_PORT_22.Item(5).Visible = True
                Me.LED_ON_PORT_22.Item(5).Visible = False
                Me.LED_ON_PORT_22.Item(6).Visible = True
                Me.PORT_22.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                Me.LED_OFF_PORT_22.Item(6).Visible = False
                ' Bit 7 shows on here, as in every Case of this method, while Read_PortB_22_70_7F
                ' shows it off. Moving between the two ranges therefore flips this lamp.
                Me.LED_ON_PORT_22.Item(7).Visible = True
                Me.LED_OFF_PORT_22.Item(7).Visible = False

            ' C2 is 1100 0010. Bit 1 is the only low bit lit, so Item(1) shows its on control and
            ' Items 0, 2 and 3 show their off controls.
            Case "C2"
                Me.LED_OFF_PORT_22.Item(0).Visible = True
                Me.LED_ON_PORT_22.Item(0).Visible = False
                Me.LED_ON_PORT_22.Item(1).Visible = True
                Me.LED_OFF_PORT_22.Item(1).Visible = False
                Me.LED_OFF_PORT_22.Item(2).Visible = True
                Me.LED_ON_PORT_22.Item(2).Visible = False
                Me.LED_OFF_PORT_22.Item(3).Visible = True
                Me.LED_ON_PORT_22.Item(3).Visible = False
                Me.LED_OFF_PORT_22.Item(4).Visible = True
                Me.LED_ON_PORT_22.Item(4).Visible = False
                Me.LED_OFF_PORT_22.Item(5).Visible = True
                Me.LED_ON_PORT_22.Item(5).Visible = False
                Me.LED_ON_PORT_22.Item(6).Visible = True
                Me.PORT_22.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                Me.LED_OFF_PORT_22.Item(6).Visible = False
                Me.LED_ON_PORT_22.Item(7).Visible = True
                Me.LED_OFF_PORT_22.Item(7).Visible = False

            ' C3 is 1100 0011. The low digit 3 is 2 plus 1, so bits 0 and 1 are lit and bits 2 and
            ' 3 are dark.
            Case "C3"
                Me.LED_ON_PORT_22.Item(0).Visible = True
                Me.LED_OFF_PORT_22.Item(0).Visible = False
                Me.LED_ON_PORT_22.Item(1).Visible = True
                Me.LED_OFF_PORT_22.Item(1).Visible = False
                Me.LED_OFF_PORT_22.Item(2).Visible = True
                Me.LED_ON_PORT_22.Item(2).Visible = False
                Me.LED_OFF_PORT_22.Item(3).Visible = True
                Me.LED_ON_PORT_22.Item(3).Visible = False
                Me.LED_OFF_PORT_22.Item(4).Visible = True
                Me.LED_ON_PORT_22.Item(4).Visible = False
                Me.LED_OFF_PORT_22.Item(5).Visible = True
                Me.LED_ON_PORT_22.Item(5).Visible = False
                Me.LED_ON_PORT_22.Item(6).Visible = True
                Me.PORT_22.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                Me.LED_OFF_PORT_22.Item(6).Visible = False
                Me.LED_ON_PORT_22.Item(7).Visible = True
                Me.LED_OFF_PORT_22.Item(7).Visible = False

            ' "C4" is 1100 0100, which lights bit 2 alone among the low bits.
            Case "C4"
                Me.LED_OFF_PORT_22.Item(0).Visible = True
                Me.LED_ON_PORT_22.Item(0).Visible = False
                Me.LED_OFF_PORT_22.Item(1).Visible = True
                Me.LED_ON_PORT_22.Item(1).Visible = False
                Me.LED_ON_PORT_22.Item(2).Visible = True
                Me.LED_OFF_PORT_22.Item(2).Visible = False
                Me.LED_OFF_PORT_22.Item(3).Visible = True
                Me.LED_ON_PORT_22.Item(3).Visible = False
                Me.LED_OFF_PORT_22.Item(4).Visible = True
                Me.LED_ON_PORT_22.Item(4).Visible = False
                Me.LED_OFF_PORT_22.Item(5).Visible = True
                Me.LED_ON_PORT_22.Item(5).Visible = False
                Me.LED_ON_PORT_22.Item(6).Visible = True
                Me.PORT_22.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                Me.LED_OFF_PORT_22.Item(6).Visible = False
                Me.LED_ON_PORT_22.Item(7).Visible = True
                Me.LED_OFF_PORT_22.Item(7).Visible = False

            ' C5 is 1100 0101. The low digit 5 is 4 plus 1, which lights bits 0 and 2 and leaves
            ' bits 1 and 3 dark.
            Case "C5"
                Me.LED_ON_PORT_22.Item(0).Visible = True
                Me.LED_OFF_PORT_22.Item(0).Visible = False
                Me.LED_OFF_PORT_22.Item(1).Visible = True
                Me.LED_ON_PORT_22.Item(1).Visible = False
                Me.LED_ON_PORT_22.Item(2).Visible = True
                Me.LED_OFF_PORT_22.Item(2).Visible = False
                Me.LED_OFF_PORT_22.Item(3).Visible = True
                Me.LED_ON_PORT_22.Item(3).Visible = False
                ' From Item(4) onward every Case in this method runs the same six Visible writes
                ' and the one colour write. Only the low four pairs change between Cases.
                Me.LED_OFF_PORT_22.Item(4).Visible = True
                Me.LED_ON_PORT_22.Item(4).Visible = False
                Me.LED_OFF_PORT_22.Item(5).Visible = True
                Me.LED_ON_PORT_22.Item(5).Visible = False
                Me.LED_ON_PORT_22.Item(6).Visible = True
                Me.PORT_22.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                Me.LED_OFF_PORT_22.Item(6).Visible = False
                Me.LED_ON_PORT_22.Item(7).Visible = True
                Me.LED_OFF_PORT_22.Item(7).Visible = False

            ' C6 is 1100 0110. The low digit 6 is 4 plus 2, so bits 1 and 2 are lit and bits 0 and
            ' 3 are dark.
            Case "C6"
                Me.LED_OFF_PORT_22.Item(0).Visible = True
                Me.LED_ON_PORT_22.Item(0).Visible = False
                Me.LED_ON_PORT_22.Item(1).Visible = True
                Me.LED_OFF_PORT_22.Item(1).Visible = False
                Me.LED_ON_PORT_22.Item(2).Visible = True
                Me.LED_OFF_PORT_22.Item(2).Visible = False
                Me.LED_OFF_PORT_22.Item(3).Visible = True
                Me.LED_ON_PORT_22.Item(3).Visible = False
                Me.LED_OFF_PORT_22.Item(4).Visible = True
                Me.LED_ON_PORT_22.Item(4).Visible = False
                Me.LED_OFF_PORT_22.Item(5).Visible = True
                Me.LED_ON_PORT_22.Item(5).Visible = False
                Me.LED_ON_PORT_22.Item(6).Visible = True
                Me.PORT_22.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                Me.LED_OFF_PORT_22.Item(6).Visible = False
                Me.LED_ON_PORT_22.Item(7).Visible = True
                Me.LED_OFF_PORT_22.Item(7).Visible = False

            ' C7 is 1100 0111, so bits 0 to 2 are lit and bit 3 is the only dark bit in the low
            ' digit.
            Case "C7"
                Me.LED_ON_PORT_22.Item(0).Visible = True
                Me.LED_OFF_PORT_22.Item(0).Visible = False
                Me.LED_ON_PORT_22.Item(1).Visible = True
                Me.LED_OFF_PORT_22.Item(1).Visible = False
                Me.LED_ON_PORT_22.Item(2).Visible = True
                Me.LED_OFF_PORT_22.Item(2).Visible = False
                Me.LED_OFF_PORT_22.Item(3).Visible = True
                Me.LED_ON_PORT_22.Item(3).Visible = False
                Me.LED_OFF_PORT_22.Item(4).Visible = True
                Me.LED_ON_PORT_22.Item(4).Visible = False
                Me.LED_OFF_PORT_22.Item(5).Visible = True
                Me.LED_ON_PORT_22.Item(5).Visible = False
                Me.LED_ON_PORT_22.Item(6).Visible = True
                Me.PORT_22.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                Me.LED_OFF_PORT_22.Item(6).Visible = False
                Me.LED_ON_PORT_22.Item(7).Visible = True
                Me.LED_OFF_PORT_22.Item(7).Visible = False

            ' "C8" is 1100 1000, so bit 3 is the top bit of the low digit.
            Case "C8"
                Me.LED_OFF_PORT_22.Item(0).Visible = True
                Me.LED_ON_PORT_22.Item(0).Visible = False
                Me.LED_OFF_PORT_22.Item(1).Visible = True
                Me.LED_ON_PORT_22.Item(1).Visible = False
                Me.LED_OFF_PORT_22.Item(2).Visible = True
                Me.LED_ON_PORT_22.Item(2).Visible = False
                Me.LED_ON_PORT_22.Item(3).Visible = True
                Me.LED_OFF_PORT_22.Item(3).Visible = False
                Me.LED_OFF_PORT_22.Item(4).Visible = True
                Me.LED_ON_PORT_22.Item(4).Visible = False
                Me.LED_OFF_PORT_22.Item(5).Visible = True
                Me.LED_ON_PORT_22.Item(5).Visible = False
                ' Bit 6 and its colour are set the same way in all sixteen Cases, so a new colour
                ' for this field has to be written into each Case to stay consistent.
                Me.LED_ON_PORT_22.Item(6).Visible = True
                Me.PORT_22.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                Me.LED_OFF_PORT_22.Item(6).Visible = False
                Me.LED_ON_PORT_22.Item(7).Visible = True
                Me.LED_OFF_PORT_22.Item(7).Visible = False

            ' C9 is 1100 1001. The low digit 9 is 8 plus 1, so bits 0 and 3 are lit and bits 1 and
            ' 2 are dark.
            Case "C9"
                Me.LED_ON_PORT_22.Item(0).Visible = True
                Me.LED_OFF_PORT_22.Item(0).Visible = False
                Me.LED_OFF_PORT_22.Item(1).Visible = True
                Me.LED_ON_PORT_22.Item(1).Visible = False
                Me.LED_OFF_PORT_22.Item(2).Visible = True
                Me.LED_ON_PORT_22.Item(2).Visible = False
                Me.LED_ON_PORT_22.Item(3).Visible = True
                Me.LED_OFF_PORT_22.Item(3).Visible = False
                Me.LED_OFF_PORT_22.Item(4).Visible = True
                Me.LED_ON_PORT_22.Item(4).Visible = False
                Me.LED_OFF_PORT_22.Item(5).Visible = True
                Me.LED_ON_PORT_22.Item(5).Visible = False
                Me.LED_ON_PORT_22.Item(6).Visible = True
                Me.PORT_22.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                Me.LED_OFF_PORT_22.Item(6).Visible = False
                Me.LED_ON_PORT_22.Item(7).Visible = True
                Me.LED_OFF_PORT_22.Item(7).Visible = False

            ' "CA" is 1100 1010, so bits 1 and 3 go on while bits 0 and 2 stay off.
            Case "CA"
                Me.LED_OFF_PORT_22.Item(0).Visible = True
                Me.LED_ON_PORT_22.Item(0).Visible = False
                Me.LED_ON_PORT_22.Item(1).Visible = True
                Me.LED_OFF_PORT_22.Item(1).Visible = False
                Me.LED_OFF_PORT_22.Item(2).Visible = True
                Me.LED_ON_PORT_22.Item(2).Visible = False
                Me.LED_ON_PORT_22.Item(3).Visible = True
                Me.LED_OFF_PORT_22.Item(3).Visible = False
                Me.LED_OFF_PORT_22.Item(4).Visible = True
                Me.LED_ON_PORT_22.Item(4).Visible = False
                Me.LED_OFF_PORT_22.Item(5).Visible = True
                Me.LED_ON_PORT_22.Item(5).Visible = False
                Me.LED_ON_PORT_22.Item(6).Visible = True
                Me.PORT_22.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                Me.LED_OFF_PORT_22.Item(6).Visible = False
                Me.LED_ON_PORT_22.Item(7).Visible = True
                Me.LED_OFF_PORT_22.Item(7).Visible = False

            ' CB is 1100 1011. B is eleven, which is 8 plus 2 plus 1, so bits 0, 1 and 3 are lit
            ' and only bit 2 is dark.
            Case "CB"
                Me.LED_ON_PORT_22.Item(0).Visible = True
                Me.LED_OFF_PORT_22.Item(0).Visible = False
                Me.LED_ON_PORT_22.Item(1).Visible = True
                Me.LED_OFF_PORT_22.Item(1).Visible = False
                Me.LED_OFF_PORT_22.Item(2).Visible = True
                Me.LED_ON_PORT_22.Item(2).Visible = False
                Me.LED_ON_PORT_22.Item(3).Visible = True
                Me.LED_OFF_PORT_22.Item(3).Visible = False
                Me.LED_OFF_PORT_22.Item(4).Visible = True
                Me.LED_ON_PORT_22.Item(4).Visible = False
                Me.LED_OFF_PORT_22.Item(5).Visible = True
                Me.LED_ON_PORT_22.Item(5).Visible = False
                Me.LED_ON_PORT_22.Item(6).Visible = True
                Me.PORT_22.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                Me.LED_OFF_PORT_22.Item(6).Visible = False
                Me.LED_ON_PORT_22.Item(7).Visible = True
                Me.LED_OFF_PORT_22.Item(7).Visible = False

            ' CC is 1100 1100, so the low digit repeats the high one. Bits 2 and 3 are lit,
            ' matching the lit bits 6 and 7.
            Case "CC"
                Me.LED_OFF_PORT_22.Item(0).Visible = True
                Me.LED_ON_PORT_22.Item(0).Visible = False
                Me.LED_OFF_PORT_22.Item(1).Visible = True
                Me.LED_ON_PORT_22.Item(1).Visible = False
                Me.LED_ON_PORT_22.Item(2).Visible = True
                Me.LED_OFF_PORT_22.Item(2).Visible = False
                Me.LED_ON_PORT_22.Item(3).Visible = True
                Me.LED_OFF_PORT_22.Item(3).Visible = False
                Me.LED_OFF_PORT_22.Item(4).Visible = True
                Me.LED_ON_PORT_22.Item(4).Visible = False
                Me.LED_OFF_PORT_22.Item(5).Visible = True
                Me.LED_ON_PORT_22.Item(5).Visible = False
                Me.LED_ON_PORT_22.Item(6).Visible = True
                Me.PORT_22.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                Me.LED_OFF_PORT_22.Item(6).Visible = False
                Me.LED_ON_PORT_22.Item(7).Visible = True
                Me.LED_OFF_PORT_22.Item(7).Visible = False

            ' CD is 1100 1101. D is thirteen, which is 8 plus 4 plus 1, so bits 0, 2 and 3 are lit
            ' and bit 1 is dark.
            Case "CD"
                Me.LED_ON_PORT_22.Item(0).Visible = True
                Me.LED_OFF_PORT_22.Item(0).Visible = False
                Me.LED_OFF_PORT_22.Item(1).Visible = True
                Me.LED_ON_PORT_22.Item(1).Visible = False
                Me.LED_ON_PORT_22.Item(2).Visible = True
                Me.LED_OFF_PORT_22.Item(2).Visible = False
                Me.LED_ON_PORT_22.Item(3).Visible = True
                Me.LED_OFF_PORT_22.Item(3).Visible = False
                Me.LED_OFF_PORT_22.Item(4).Visible = True
                Me.LED_ON_PORT_22.Item(4).Visible = False
                Me.LED_OFF_PORT_22.Item(5).Visible = True
                Me.LED_ON_PORT_22.Item(5).Visible = False
                Me.LED_ON_PORT_22.Item(6).Visible = True
                Me.PORT_22.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                Me.LED_OFF_PORT_22.Item(6).Visible = False
                Me.LED_ON_PORT_22.Item(7).Visible = True
                Me.LED_OFF_PORT_22.Item(7).Visible = False

            ' CE is 1100 1110. E is fourteen, so bits 1 to 3 are lit and bit 0 is dark. This Case
            ' differs from CF only in bit 0.
            Case "CE"
                Me.LED_OFF_PORT_22.Item(0).Visible = True
                Me.LED_ON_PORT_22.Item(0).Visible = False
                Me.LED_ON_PORT_22.Item(1).Visible = True
                Me.LED_OFF_PORT_22.Item(1).Visible = False
                Me.LED_ON_PORT_22.Item(2).Visible = True
                Me.LED_OFF_PORT_22.Item(2).Visible = False
                Me.LED_ON_PORT_22.Item(3).Visible = True
                Me.LED_OFF_PORT_22.Item(3).Visible = False
                Me.LED_OFF_PORT_22.Item(4).Visible = True
                Me.LED_ON_PORT_22.Item(4).Visible = False
                Me.LED_OFF_PORT_22.Item(5).Visible = True
                Me.LED_ON_PORT_22.Item(5).Visible = False
                Me.LED_ON_PORT_22.Item(6).Visible = True
                Me.PORT_22.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                Me.LED_OFF_PORT_22.Item(6).Visible = False
                Me.LED_ON_PORT_22.Item(7).Visible = True
                Me.LED_OFF_PORT_22.Item(7).Visible = False

            ' "CF" is 1100 1111, so all four low bits are lit and only bits 4 and 5 stay dark.
            Case "CF"
                Me.LED_ON_PORT_22.Item(0).Visible = True
                Me.LED_OFF_PORT_22.Item(0).Visible = False
                Me.LED_ON_PORT_22.Item(1).Visible = True
                Me.LED_OFF_PORT_22.Item(1).Visible = False
                Me.LED_ON_PORT_22.Item(2).Visible = True
                Me.LED_OFF_PORT_22.Item(2).Visible = False
                Me.LED_ON_PORT_22.Item(3).Visible = True
                Me.LED_OFF_PORT_22.Item(3).Visible = False
                Me.LED_OFF_PORT_22.Item(4).Visible = True
                Me.LED_ON_PORT_22.Item(4).Visible = False
                Me.LED_OFF_PORT_22.Item(5).Visible = True
                Me.LED_ON_PORT_22.Item(5).Visible = False
                Me.LED_ON_PORT_22.Item(6).Visible = True
                Me.PORT_22.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                Me.LED_OFF_PORT_22.Item(6).Visible = False
                ' CF is the highest value this method handles. Text such as D0 matches no Case,
                ' and the lamps stay as CF left them.
                Me.LED_ON_PORT_22.Item(7).Visible = True
                Me.LED_OFF_PORT_22.Item(7).Visible = False

        End Select

    End Sub

End Class
