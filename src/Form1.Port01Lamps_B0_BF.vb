' Turns a Port01 value written as B0 to BF into an eight-lamp bit display on the form. The one
' method picks the matching case and, for each bit position 0 to 7, shows either the on or the off
' control at that index of LED_ON_PORT_01 and LED_OFF_PORT_01. It also paints the PORT_01
' backgrounds behind bits 4 and 6. It returns nothing and reads no other state, so the result
' depends only on the Port01 text at the time of the call, and calls can come in any order because
' a matched value redraws the whole byte.
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form


#Region "Read Port B0 - BF"
    ''' <summary>
    ''' Draws the value in Port01 as eight lamps, one case per value from B0 to BF. Each case sets
    ''' all eight lamps, so nothing left from an earlier value shows through. The upper nibble is B
    ''' (1011) in every case, so lamps 4 to 7 always read on, on, off, on. Only lamps 0 to 3 change,
    ''' following the low hex digit. For example, B5 is 1011 0101, which lights lamps 0, 2, 4, 5 and
    ''' 7.
    ''' </summary>
    Public Sub Read_PortB_B0_BF()
        ' The match is against the exact text "B0" to "BF". A value written another way, such as
        ' with a prefix or a single digit, falls through with no lamp or colour change.
        Select Case Port01
            ' B0 is 1011 0000: the low nibble is zero, so only the fixed upper lamps 4, 5 and 7
            ' light.
            Case "B0"
                ' Each lamp is drawn by two controls at the same index, one for on and one for
                ' off, and every line leaves exactly one of the pair visible. Index 0 is the least
                ' significant bit, so lamp n shows bit n of the byte; for B0 all four low pairs
                ' show their off control.
                LED_OFF_PORT_01(0).Visible = True : LED_ON_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True : LED_ON_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True : LED_ON_PORT_01(2).Visible = False
                ' Lamp 3 is bit 3, worth 8 in the low digit; it stays off for B0 through B7 and
                ' first lights at B8, where the low digit reaches 8.
                LED_OFF_PORT_01(3).Visible = True : LED_ON_PORT_01(3).Visible = False
                ' FromOle reads the low byte as red. So &H8080FF gives red FF with green and blue
                ' 80, a light red, behind bit 4. Bit 4 is set for every value in this range.
                LED_ON_PORT_01(4).Visible = True : LED_OFF_PORT_01(4).Visible = False : PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                ' Bit 5 (value 32) belongs to the fixed upper digit B, so this pair is set to on
                ' in the same way in all sixteen cases.
                LED_ON_PORT_01(5).Visible = True : LED_OFF_PORT_01(5).Visible = False
                ' &HFFC0C0 gives blue FF with red and green C0, a light blue, behind bit 6. Bit 6
                ' is clear for every value in this range.
                LED_OFF_PORT_01(6).Visible = True : LED_ON_PORT_01(6).Visible = False : PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                ' Bit 7 is the top bit (value 128). With bits 7, 5 and 4 on, the upper nibble adds
                ' 128 + 32 + 16 = 176, which is B0 in hex, so the low digit alone supplies the
                ' rest of the value.
                LED_ON_PORT_01(7).Visible = True : LED_OFF_PORT_01(7).Visible = False
            ' B1 is 1011 0001: bit 0 is set, so lamp 0 lights and the rest of the low nibble stays
            ' off.
            Case "B1"
                ' Only this first line differs from the B0 case: the low digit 1 sets bit 0 alone,
                ' so lamp 0 swaps to its on control while lamps 1 to 7 match B0 exactly.
                LED_ON_PORT_01(0).Visible = True : LED_OFF_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True : LED_ON_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True : LED_ON_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True : LED_ON_PORT_01(3).Visible = False
                ' The two BackColor writes repeat word for word in every case, so the backgrounds
                ' behind lamps 4 and 6 come out the same whichever value in this range arrives;
                ' changing one colour means editing it in all sixteen cases.
                LED_ON_PORT_01(4).Visible = True : LED_OFF_PORT_01(4).Visible = False : PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_01(5).Visible = True : LED_OFF_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True : LED_ON_PORT_01(6).Visible = False : PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(7).Visible = True : LED_OFF_PORT_01(7).Visible = False
            ' B2 is 1011 0010: low digit 2 is bit 1 alone, so lamp 1 is the only low lamp on, and
            ' lamp 0 goes back to off after a B1 or B3 drawn just before.
            Case "B2"
                LED_OFF_PORT_01(0).Visible = True : LED_ON_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True : LED_OFF_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True : LED_ON_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True : LED_ON_PORT_01(3).Visible = False
                LED_ON_PORT_01(4).Visible = True : LED_OFF_PORT_01(4).Visible = False : PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_01(5).Visible = True : LED_OFF_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True : LED_ON_PORT_01(6).Visible = False : PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(7).Visible = True : LED_OFF_PORT_01(7).Visible = False
            ' B3 is 1011 0011: 3 = 2 + 1, so lamps 0 and 1 light while lamps 2 and 3 stay off.
            Case "B3"
                LED_ON_PORT_01(0).Visible = True : LED_OFF_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True : LED_OFF_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True : LED_ON_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True : LED_ON_PORT_01(3).Visible = False
                LED_ON_PORT_01(4).Visible = True : LED_OFF_PORT_01(4).Visible = False : PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_01(5).Visible = True : LED_OFF_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True : LED_ON_PORT_01(6).Visible = False : PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(7).Visible = True : LED_OFF_PORT_01(7).Visible = False
            ' B4 is 1011 0100: low digit 4 is bit 2 alone, so lamp 2 lights while lamps 0 and 1
            ' turn off.
            Case "B4"
                LED_OFF_PORT_01(0).Visible = True : LED_ON_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True : LED_ON_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True : LED_OFF_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True : LED_ON_PORT_01(3).Visible = False
                LED_ON_PORT_01(4).Visible = True : LED_OFF_PORT_01(4).Visible = False : PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_01(5).Visible = True : LED_OFF_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True : LED_ON_PORT_01(6).Visible = False : PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(7).Visible = True : LED_OFF_PORT_01(7).Visible = False
            ' B5 differs from B4 only in lamp 0, since adding 1 to an even low digit sets bit 0
            ' without carrying into the higher bits.
            Case "B5"
                LED_ON_PORT_01(0).Visible = True : LED_OFF_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True : LED_ON_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True : LED_OFF_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True : LED_ON_PORT_01(3).Visible = False
                LED_ON_PORT_01(4).Visible = True : LED_OFF_PORT_01(4).Visible = False : PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_01(5).Visible = True : LED_OFF_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True : LED_ON_PORT_01(6).Visible = False : PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(7).Visible = True : LED_OFF_PORT_01(7).Visible = False
            ' B6 is 1011 0110: 6 = 4 + 2, so lamps 1 and 2 light; going from B5 to B6 carries out
            ' of bit 0, turning lamp 0 off as lamp 1 turns on.
            Case "B6"
                LED_OFF_PORT_01(0).Visible = True : LED_ON_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True : LED_OFF_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True : LED_OFF_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True : LED_ON_PORT_01(3).Visible = False
                LED_ON_PORT_01(4).Visible = True : LED_OFF_PORT_01(4).Visible = False : PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_01(5).Visible = True : LED_OFF_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True : LED_ON_PORT_01(6).Visible = False : PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(7).Visible = True : LED_OFF_PORT_01(7).Visible = False
            ' B7 is 1011 0111: 7 = 4 + 2 + 1, so lamps 0, 1 and 2 are on; this is the highest low
            ' digit that leaves lamp 3 off.
            Case "B7"
                LED_ON_PORT_01(0).Visible = True : LED_OFF_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True : LED_OFF_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True : LED_OFF_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True : LED_ON_PORT_01(3).Visible = False
                LED_ON_PORT_01(4).Visible = True : LED_OFF_PORT_01(4).Visible = False : PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_01(5).Visible = True : LED_OFF_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True : LED_ON_PORT_01(6).Visible = False : PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(7).Visible = True : LED_OFF_PORT_01(7).Visible = False
            ' B8 is 1011 1000: only bit 3 of the low nibble is set, so lamp 3 is the only low lamp
            ' lit.
            Case "B8"
                ' From B7 to B8 the carry ripples through all three lower bits, so lamps 0 to 2 go
                ' off at the same step that lamp 3 comes on.
                LED_OFF_PORT_01(0).Visible = True : LED_ON_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True : LED_ON_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True : LED_ON_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True : LED_OFF_PORT_01(3).Visible = False
                LED_ON_PORT_01(4).Visible = True : LED_OFF_PORT_01(4).Visible = False : PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_01(5).Visible = True : LED_OFF_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True : LED_ON_PORT_01(6).Visible = False : PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(7).Visible = True : LED_OFF_PORT_01(7).Visible = False
            ' B9 is 1011 1001: 9 = 8 + 1, so lamps 0 and 3 light and lamps 1 and 2 stay off.
            Case "B9"
                LED_ON_PORT_01(0).Visible = True : LED_OFF_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True : LED_ON_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True : LED_ON_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True : LED_OFF_PORT_01(3).Visible = False
                LED_ON_PORT_01(4).Visible = True : LED_OFF_PORT_01(4).Visible = False : PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_01(5).Visible = True : LED_OFF_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True : LED_ON_PORT_01(6).Visible = False : PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(7).Visible = True : LED_OFF_PORT_01(7).Visible = False
            ' BA is 1011 1010: hex A is 10 = 8 + 2, so lamps 1 and 3 are on and lamps 0 and 2 are
            ' off.
            Case "BA"
                LED_OFF_PORT_01(0).Visible = True : LED_ON_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True : LED_OFF_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True : LED_ON_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True : LED_OFF_PORT_01(3).Visible = False
                LED_ON_PORT_01(4).Visible = True : LED_OFF_PORT_01(4).Visible = False : PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_01(5).Visible = True : LED_OFF_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True : LED_ON_PORT_01(6).Visible = False : PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(7).Visible = True : LED_OFF_PORT_01(7).Visible = False
            ' BB is 1011 1011: hex B is 11 = 8 + 2 + 1, so lamps 0, 1 and 3 light; the low nibble
            ' equals the upper nibble here, so lamps 0 to 3 repeat the pattern of lamps 4 to 7.
            Case "BB"
                LED_ON_PORT_01(0).Visible = True : LED_OFF_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True : LED_OFF_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True : LED_ON_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True : LED_OFF_PORT_01(3).Visible = False
                LED_ON_PORT_01(4).Visible = True : LED_OFF_PORT_01(4).Visible = False : PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_01(5).Visible = True : LED_OFF_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True : LED_ON_PORT_01(6).Visible = False : PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(7).Visible = True : LED_OFF_PORT_01(7).Visible = False
            ' BC is 1011 1100: hex C is 12 = 8 + 4, so lamps 2 and 3 light while lamps 0 and 1
            ' stay off.
            Case "BC"
                LED_OFF_PORT_01(0).Visible = True : LED_ON_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True : LED_ON_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True : LED_OFF_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True : LED_OFF_PORT_01(3).Visible = False
                LED_ON_PORT_01(4).Visible = True : LED_OFF_PORT_01(4).Visible = False : PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_01(5).Visible = True : LED_OFF_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True : LED_ON_PORT_01(6).Visible = False : PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(7).Visible = True : LED_OFF_PORT_01(7).Visible = False
            ' BD is 1011 1101: hex D is 13 = 8 + 4 + 1, so lamp 1 is the only one of the low four
            ' left off.
            Case "BD"
                LED_ON_PORT_01(0).Visible = True : LED_OFF_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True : LED_ON_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True : LED_OFF_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True : LED_OFF_PORT_01(3).Visible = False
                LED_ON_PORT_01(4).Visible = True : LED_OFF_PORT_01(4).Visible = False : PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_01(5).Visible = True : LED_OFF_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True : LED_ON_PORT_01(6).Visible = False : PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(7).Visible = True : LED_OFF_PORT_01(7).Visible = False
            ' BE is 1011 1110: hex E is 14 = 8 + 4 + 2, so lamp 0 is the only one of the low four
            ' left off.
            Case "BE"
                LED_OFF_PORT_01(0).Visible = True : LED_ON_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True : LED_OFF_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True : LED_OFF_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True : LED_OFF_PORT_01(3).Visible = False
                LED_ON_PORT_01(4).Visible = True : LED_OFF_PORT_01(4).Visible = False : PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_01(5).Visible = True : LED_OFF_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True : LED_ON_PORT_01(6).Visible = False : PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(7).Visible = True : LED_OFF_PORT_01(7).Visible = False
            ' BF is 1011 1111: all four low lamps light, and only lamp 6 stays off across the
            ' whole byte.
            Case "BF"
                ' For BF every low pair flips to its on control, giving seven lamps lit; 176 + 15
                ' = 191 is the largest value this method draws.
                LED_ON_PORT_01(0).Visible = True : LED_OFF_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True : LED_OFF_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True : LED_OFF_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True : LED_OFF_PORT_01(3).Visible = False
                LED_ON_PORT_01(4).Visible = True : LED_OFF_PORT_01(4).Visible = False : PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_01(5).Visible = True : LED_OFF_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True : LED_ON_PORT_01(6).Visible = False : PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                ' Lamp 7 ends each case exactly as in B0; the last four lines of every case are
                ' the same, so checking a case means comparing only its first four lines with the
                ' low digit's bits.
                LED_ON_PORT_01(7).Visible = True : LED_OFF_PORT_01(7).Visible = False
        End Select
    End Sub
#End Region

End Class
