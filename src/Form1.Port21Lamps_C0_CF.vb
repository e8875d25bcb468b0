' Shows readings C0 to CF from Port21 on the same eight lamp pairs as the A and B methods, and
' leaves the form untouched for any other reading. Each case assigns both pictures of all eight
' lamps, so the lamps depend only on the current reading and never on the one before. Even
' readings repaint PORT_21(0) with &HFFC0C0, the same colour as the B method and different from
' the A method's &HFFC080. Odd readings leave that box alone. The Case Is = form used here tests
' the same equality as the bare string cases in the A and B methods.
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Turns Port21 into the eight port lamps. Lamp index i is bit i of the value, with bit 0 the
    ''' least significant. Each lamp is drawn with two pictures at the same index, LED_ON_PORT_21(i)
    ''' and LED_OFF_PORT_21(i). Showing one and hiding the other gives the lamp its state. Only the
    ''' sixteen values C0 to CF are handled.
    ''' </summary>
    Public Sub Read_PortA_21_C0_CF()
        ' A value outside these sixteen labels matches no case, and nothing changes. This includes
        ' Nothing, an empty string and any other spelling. The lamps and the box keep the previous
        ' state.
        Select Case Port21
            ' C0 is binary 1100 0000. Bits 6 and 7 are on and bits 0 to 5 are off, matching the
            ' pictures set below.
            Case Is = "C0"
                ' Every pair here sets the picture to show first and the one to hide second. So a
                ' lamp has a visible picture after each of its two assignments.
                LED_OFF_PORT_21(0).Visible = True
                LED_ON_PORT_21(0).Visible = False
                ' FromOle reads &HFFC0C0 with red in the low byte, so red = C0, green = C0, blue =
                ' FF. That gives RGB(192, 192, 255), a pale blue. The same colour is written in
                ' every even-value branch.
                PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_21(1).Visible = True
                LED_ON_PORT_21(1).Visible = False
                LED_OFF_PORT_21(2).Visible = True
                LED_ON_PORT_21(2).Visible = False
                LED_OFF_PORT_21(3).Visible = True
                LED_ON_PORT_21(3).Visible = False
                ' Compared with the B range, lamps 4, 5 and 6 all change state. B (1011) lights
                ' lamps 4 and 5 and leaves lamp 6 dark, while C (1100) does the opposite. Lamp 7
                ' is on in both.
                LED_OFF_PORT_21(4).Visible = True
                LED_ON_PORT_21(4).Visible = False
                LED_OFF_PORT_21(5).Visible = True
                LED_ON_PORT_21(5).Visible = False
                ' The high hex digit is C (1100) for every case here. So bits 6 and 7 are shown on
                ' and bits 4 and 5 off in every branch. Only lamps 0 to 3 differ between cases,
                ' and they follow the low hex digit.
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                ' Lamp 7 is on across all three ranges, since A, B and C all have their top bit
                ' set.
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False
            ' The odd-value branches, where bit 0 is set, never assign PORT_21(0).BackColor. After
            ' an odd value, the box keeps whatever colour it had before.
            Case Is = "C1"
                ' C1 is 1100 0001, so lamp 0 is the only low lamp lit.
                LED_ON_PORT_21(0).Visible = True
                LED_OFF_PORT_21(0).Visible = False
                LED_OFF_PORT_21(1).Visible = True
                LED_ON_PORT_21(1).Visible = False
                LED_OFF_PORT_21(2).Visible = True
                LED_ON_PORT_21(2).Visible = False
                LED_OFF_PORT_21(3).Visible = True
                LED_ON_PORT_21(3).Visible = False
                ' Lamps 4 and 5 are set off in C1 exactly as in C0; only the lamp 0 pair and the
                ' colour line differ between these two cases.
                LED_OFF_PORT_21(4).Visible = True
                LED_ON_PORT_21(4).Visible = False
                LED_OFF_PORT_21(5).Visible = True
                LED_ON_PORT_21(5).Visible = False
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False
            ' C2 is 1100 0010: lamp 1 is lit and lamps 0, 2 and 3 are dark. As an even value it
            ' repaints the box.
            Case Is = "C2"
                LED_OFF_PORT_21(0).Visible = True
                LED_ON_PORT_21(0).Visible = False
                ' Each even case holds its own copy of this call. Changing the C colour means
                ' editing C0, C2, C4, C6, C8, CA, CC and CE together.
                PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_21(1).Visible = True
                LED_OFF_PORT_21(1).Visible = False
                LED_OFF_PORT_21(2).Visible = True
                LED_ON_PORT_21(2).Visible = False
                LED_OFF_PORT_21(3).Visible = True
                LED_ON_PORT_21(3).Visible = False
                LED_OFF_PORT_21(4).Visible = True
                LED_ON_PORT_21(4).Visible = False
                LED_OFF_PORT_21(5).Visible = True
                LED_ON_PORT_21(5).Visible = False
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False
            ' C3 is 1100 0011, so lamps 0 and 1 are lit and lamps 2 and 3 are dark. It is odd, so
            ' it writes no colour.
            Case Is = "C3"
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
                LED_OFF_PORT_21(5).Visible = True
                LED_ON_PORT_21(5).Visible = False
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False
            ' C4 is 1100 0100, lighting only lamp 2 in the low half.
            Case Is = "C4"
                LED_OFF_PORT_21(0).Visible = True
                LED_ON_PORT_21(0).Visible = False
                PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_21(1).Visible = True
                LED_ON_PORT_21(1).Visible = False
                LED_ON_PORT_21(2).Visible = True
                LED_OFF_PORT_21(2).Visible = False
                LED_OFF_PORT_21(3).Visible = True
                LED_ON_PORT_21(3).Visible = False
                LED_OFF_PORT_21(4).Visible = True
                LED_ON_PORT_21(4).Visible = False
                LED_OFF_PORT_21(5).Visible = True
                LED_ON_PORT_21(5).Visible = False
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False
            ' C5 is 1100 0101, lighting lamps 0 and 2; lamps 1 and 3 stay dark.
            Case Is = "C5"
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
                LED_OFF_PORT_21(5).Visible = True
                LED_ON_PORT_21(5).Visible = False
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False
            ' C6 is 1100 0110: lamps 1 and 2 are lit and lamps 0 and 3 are dark.
            Case Is = "C6"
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
                LED_OFF_PORT_21(5).Visible = True
                LED_ON_PORT_21(5).Visible = False
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False
            ' C7 is 1100 0111, so lamps 0, 1 and 2 are lit. Lamp 3 stays dark for every reading
            ' from C0 to C7 because the low digit is below 8.
            Case Is = "C7"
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
                LED_OFF_PORT_21(5).Visible = True
                LED_ON_PORT_21(5).Visible = False
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False
            ' C8 is 1100 1000, the first reading here with lamp 3 lit. Lamps 0 to 2 all go dark
            ' again.
            Case Is = "C8"
                LED_OFF_PORT_21(0).Visible = True
                LED_ON_PORT_21(0).Visible = False
                PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_21(1).Visible = True
                LED_ON_PORT_21(1).Visible = False
                LED_OFF_PORT_21(2).Visible = True
                LED_ON_PORT_21(2).Visible = False
                ' Bit 3 of the low digit is set for 8 to F, so lamp 3 stays on from C8 through CF.
                LED_ON_PORT_21(3).Visible = True
                LED_OFF_PORT_21(3).Visible = False
                LED_OFF_PORT_21(4).Visible = True
                LED_ON_PORT_21(4).Visible = False
                LED_OFF_PORT_21(5).Visible = True
                LED_ON_PORT_21(5).Visible = False
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False
            ' C9 is 1100 1001, so lamps 0 and 3 are lit together with lamps 6 and 7.
            Case Is = "C9"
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
                LED_OFF_PORT_21(5).Visible = True
                LED_ON_PORT_21(5).Visible = False
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False
            ' CA is binary 1100 1010. Bits 1 and 3 come from the low digit A, so lamps 1 and 3 are
            ' shown on and lamps 0 and 2 off.
            Case Is = "CA"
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
                LED_OFF_PORT_21(5).Visible = True
                LED_ON_PORT_21(5).Visible = False
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False
            ' CB is 1100 1011: lamps 0, 1 and 3 are lit and lamp 2 is dark. As an odd value it
            ' writes no colour.
            Case Is = "CB"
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
                LED_OFF_PORT_21(5).Visible = True
                LED_ON_PORT_21(5).Visible = False
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False
            ' CC is 1100 1100. It is the one reading here whose low digit repeats the high digit's
            ' pattern, so lamps 2, 3, 6 and 7 are lit.
            Case Is = "CC"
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
                LED_OFF_PORT_21(5).Visible = True
                LED_ON_PORT_21(5).Visible = False
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False
            ' CD is 1100 1101: lamps 0, 2 and 3 are lit and lamp 1 is dark.
            Case Is = "CD"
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
                LED_OFF_PORT_21(5).Visible = True
                LED_ON_PORT_21(5).Visible = False
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False
            ' CE is 1100 1110: lamps 1, 2 and 3 are lit and lamp 0 is dark. It is the last case
            ' that repaints the box.
            Case Is = "CE"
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
                LED_OFF_PORT_21(5).Visible = True
                LED_ON_PORT_21(5).Visible = False
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False
            ' CF is binary 1100 1111. All four low lamps, 0 to 3, are on together with lamps 6 and
            ' 7. Lamps 4 and 5 stay off.
            Case Is = "CF"
                ' CF is odd, so the box keeps the colour from the last even reading. That colour
                ' could be &HFFC080 if Read_PortA_21_A0_AF handled that reading.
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
                LED_OFF_PORT_21(5).Visible = True
                LED_ON_PORT_21(5).Visible = False
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_ON_PORT_21(7).Visible = True
                LED_OFF_PORT_21(7).Visible = False
        End Select
    End Sub

End Class
