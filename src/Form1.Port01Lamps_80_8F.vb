' Shows one port value, given as two-digit hex text in Port01, as eight lamps, one per bit, for
' the values 80 to 8F. Each lamp is a pair of controls at the same index in LED_ON_PORT_01 and
' LED_OFF_PORT_01. After a matched case exactly one control of each pair is visible. PORT_01 at
' indexes 4 and 6 also gets a background colour. Read_PortB_80_8F only reads Port01 and writes to
' these controls, so Port01 must hold the value before the call.
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets all eight lamps at once for the value in Port01. A value outside "80" to "8F" changes
    ''' no lamp and no colour, since there is no Case Else.
    ''' </summary>
    Public Sub Read_PortB_80_8F() 'Lêr Port 80H ~ 8FH
        ' The high digit is always 8 here, so only the low digit decides lamps 0 to 3. Lamps 4 to
        ' 7 come out the same in all sixteen cases.
        Select Case Port01
            ' The upper digit 8 is 1000, so lamps 4 to 6 are dark and lamp 7 is lit. The lower
            ' digit 0 is 0000, so lamps 0 to 3 are dark.
            Case "80" '1000.0000
                ' Both pictures of each pair are set explicitly rather than toggled, so the result
                ' does not depend on what was visible before.
                LED_OFF_PORT_01(0).Visible = True : LED_ON_PORT_01(0).Visible = False
                ' Lamps 1 to 3 are dark because the low digit 0 has no bits set. Case 81 repeats
                ' these three lines unchanged, since only bit 0 differs between 80 and 81.
                LED_OFF_PORT_01(1).Visible = True : LED_ON_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True : LED_ON_PORT_01(2).Visible = False
                ' Every case uses indexes 0 to 7 of both lamp arrays and indexes 4 and 6 of
                ' PORT_01, so those elements must exist before the call. If one is missing, an
                ' exception is thrown partway through a case, and the lamps set on earlier lines
                ' of that case stay changed.
                LED_OFF_PORT_01(3).Visible = True : LED_ON_PORT_01(3).Visible = False
                ' &HFFC0C0 is an OLE colour in BGR order, so FromOle gives red C0, green C0 and
                ' blue FF, a light blue. It is set in every case and never cleared here, so fields
                ' 4 and 6 stay coloured after Port01 leaves this range.
                LED_OFF_PORT_01(4).Visible = True : LED_ON_PORT_01(4).Visible = False : PORT_01(4).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                ' Index 5 is set like indexes 4 and 6, but its PORT_01 background is never touched
                ' in any case, so it keeps whatever colour it already had.
                LED_OFF_PORT_01(5).Visible = True : LED_ON_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True : LED_ON_PORT_01(6).Visible = False : PORT_01(6).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                ' Bit 7 is 1 for every value from 80 to 8F, so lamp 7 is lit in every case. Bits 4
                ' to 6 are always 0, so lamps 4, 5 and 6 are always dark.
                LED_ON_PORT_01(7).Visible = True : LED_OFF_PORT_01(7).Visible = False

            ' 81 differs from 80 only in lamp 0. The other seven lines are the same as in 80.
            Case "81" '1000.0001
                ' Bit 0 is set only in the odd values 81, 83, 85, 87, 89, 8B, 8D and 8F, so lamp 0
                ' is lit only in those cases.
                LED_ON_PORT_01(0).Visible = True : LED_OFF_PORT_01(0).Visible = False
                ' Lamps 1 to 3 stay dark because the low digit 1 is 0001.
                LED_OFF_PORT_01(1).Visible = True : LED_ON_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True : LED_ON_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True : LED_ON_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True : LED_ON_PORT_01(4).Visible = False : PORT_01(4).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(5).Visible = True : LED_ON_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True : LED_ON_PORT_01(6).Visible = False : PORT_01(6).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                ' Nothing in a case reads a control back, so the order of the eight lines does not
                ' change the final picture. Only the last assignment to each control counts.
                LED_ON_PORT_01(7).Visible = True : LED_OFF_PORT_01(7).Visible = False

            ' The low digit 2 is 0010, so lamp 1 alone lights among lamps 0 to 3. Lamp i follows
            ' bit i of the low digit, counted from the right.
            Case "82" '1000.0010
                LED_OFF_PORT_01(0).Visible = True : LED_ON_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True : LED_OFF_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True : LED_ON_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True : LED_ON_PORT_01(3).Visible = False
                ' The same colour value is written on every pass, so calling the method twice with
                ' the same Port01 has the same effect as calling it once.
                LED_OFF_PORT_01(4).Visible = True : LED_ON_PORT_01(4).Visible = False : PORT_01(4).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(5).Visible = True : LED_ON_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True : LED_ON_PORT_01(6).Visible = False : PORT_01(6).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(7).Visible = True : LED_OFF_PORT_01(7).Visible = False

            ' The low digit 3 is 0011, so lamps 0 and 1 light, which is the 81 pattern and the 82
            ' pattern together.
            Case "83" '1000.0011
                LED_ON_PORT_01(0).Visible = True : LED_OFF_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True : LED_OFF_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True : LED_ON_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True : LED_ON_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True : LED_ON_PORT_01(4).Visible = False : PORT_01(4).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(5).Visible = True : LED_ON_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True : LED_ON_PORT_01(6).Visible = False : PORT_01(6).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(7).Visible = True : LED_OFF_PORT_01(7).Visible = False

            ' The low digit 4 is 0100, so lamp 2 is the only one of the low four that lights.
            Case "84" '1000.0100
                LED_OFF_PORT_01(0).Visible = True : LED_ON_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True : LED_ON_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True : LED_OFF_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True : LED_ON_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True : LED_ON_PORT_01(4).Visible = False : PORT_01(4).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(5).Visible = True : LED_ON_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True : LED_ON_PORT_01(6).Visible = False : PORT_01(6).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                ' Lamp 7 is lit exactly as in every other case, so a change to it must be made in
                ' all sixteen cases to keep them alike.
                LED_ON_PORT_01(7).Visible = True : LED_OFF_PORT_01(7).Visible = False

            ' Worked example: 85 is 1000.0101, so lamps 0, 2 and 7 light, and lamps 1, 3, 4, 5 and
            ' 6 go dark.
            Case "85" '1000.0101
                LED_ON_PORT_01(0).Visible = True : LED_OFF_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True : LED_ON_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True : LED_OFF_PORT_01(2).Visible = False
                ' Lamp 3 stays dark because the low digit 5 is below 8, so bit 3 is clear.
                LED_OFF_PORT_01(3).Visible = True : LED_ON_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True : LED_ON_PORT_01(4).Visible = False : PORT_01(4).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(5).Visible = True : LED_ON_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True : LED_ON_PORT_01(6).Visible = False : PORT_01(6).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(7).Visible = True : LED_OFF_PORT_01(7).Visible = False

            ' The low digit 6 is 0110, so lamps 1 and 2 light, and lamps 0 and 3 go dark.
            Case "86" '1000.0110
                LED_OFF_PORT_01(0).Visible = True : LED_ON_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True : LED_OFF_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True : LED_OFF_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True : LED_ON_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True : LED_ON_PORT_01(4).Visible = False : PORT_01(4).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(5).Visible = True : LED_ON_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True : LED_ON_PORT_01(6).Visible = False : PORT_01(6).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(7).Visible = True : LED_OFF_PORT_01(7).Visible = False

            ' The low digit 7 is 0111, the largest low digit with bit 3 clear. Every case from 88
            ' to 8F lights lamp 3.
            Case "87" '1000.0111
                LED_ON_PORT_01(0).Visible = True : LED_OFF_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True : LED_OFF_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True : LED_OFF_PORT_01(2).Visible = False
                ' This is the last case in which lamp 3 is dark.
                LED_OFF_PORT_01(3).Visible = True : LED_ON_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True : LED_ON_PORT_01(4).Visible = False : PORT_01(4).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(5).Visible = True : LED_ON_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True : LED_ON_PORT_01(6).Visible = False : PORT_01(6).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(7).Visible = True : LED_OFF_PORT_01(7).Visible = False

            ' The low digit 8 is 1000, so lamp 3 alone lights among the low four, and the whole
            ' value 1000.1000 lights lamps 3 and 7.
            Case "88" '1000.1000
                LED_OFF_PORT_01(0).Visible = True : LED_ON_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True : LED_ON_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True : LED_ON_PORT_01(2).Visible = False
                ' From this case on, lamp 3 is lit, and lamps 0 to 2 repeat the patterns of 80 to
                ' 87 in the same order.
                LED_ON_PORT_01(3).Visible = True : LED_OFF_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True : LED_ON_PORT_01(4).Visible = False : PORT_01(4).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(5).Visible = True : LED_ON_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True : LED_ON_PORT_01(6).Visible = False : PORT_01(6).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(7).Visible = True : LED_OFF_PORT_01(7).Visible = False

            ' The low digit 9 is 1001, so lamps 0 and 3 light, and lamps 1 and 2 go dark.
            Case "89" '1000.1001
                LED_ON_PORT_01(0).Visible = True : LED_OFF_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True : LED_ON_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True : LED_ON_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True : LED_OFF_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True : LED_ON_PORT_01(4).Visible = False : PORT_01(4).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(5).Visible = True : LED_ON_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True : LED_ON_PORT_01(6).Visible = False : PORT_01(6).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(7).Visible = True : LED_OFF_PORT_01(7).Visible = False

            ' For letter digits, A is 10, which is 1010, so lamps 1 and 3 light.
            Case "8A" '1000.1010
                ' The labels write the digits A to F in upper case. Under the default binary text
                ' comparison, a lower-case value such as 8a matches no label, and then no lamp
                ' changes.
                LED_OFF_PORT_01(0).Visible = True : LED_ON_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True : LED_OFF_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True : LED_ON_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True : LED_OFF_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True : LED_ON_PORT_01(4).Visible = False : PORT_01(4).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(5).Visible = True : LED_ON_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True : LED_ON_PORT_01(6).Visible = False : PORT_01(6).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(7).Visible = True : LED_OFF_PORT_01(7).Visible = False

            ' B is 11, or 1011, so lamps 0, 1 and 3 light, and only lamp 2 goes dark.
            Case "8B" '1000.1011
                LED_ON_PORT_01(0).Visible = True : LED_OFF_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True : LED_OFF_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True : LED_ON_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True : LED_OFF_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True : LED_ON_PORT_01(4).Visible = False : PORT_01(4).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(5).Visible = True : LED_ON_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True : LED_ON_PORT_01(6).Visible = False : PORT_01(6).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(7).Visible = True : LED_OFF_PORT_01(7).Visible = False

            ' C is 12, or 1100, so lamps 2 and 3 light, and lamps 0 and 1 go dark.
            Case "8C" '1000.1100
                LED_OFF_PORT_01(0).Visible = True : LED_ON_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True : LED_ON_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True : LED_OFF_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True : LED_OFF_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True : LED_ON_PORT_01(4).Visible = False : PORT_01(4).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(5).Visible = True : LED_ON_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True : LED_ON_PORT_01(6).Visible = False : PORT_01(6).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(7).Visible = True : LED_OFF_PORT_01(7).Visible = False

            ' D is 13, or 1101, so lamps 0, 2 and 3 light, and only lamp 1 goes dark.
            Case "8D" '1000.1101
                LED_ON_PORT_01(0).Visible = True : LED_OFF_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True : LED_ON_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True : LED_OFF_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True : LED_OFF_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True : LED_ON_PORT_01(4).Visible = False : PORT_01(4).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(5).Visible = True : LED_ON_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True : LED_ON_PORT_01(6).Visible = False : PORT_01(6).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(7).Visible = True : LED_OFF_PORT_01(7).Visible = False

            ' E is 14, or 1110, so lamps 1, 2 and 3 light, and only lamp 0 goes dark.
            Case "8E" '1000.1110
                LED_OFF_PORT_01(0).Visible = True : LED_ON_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True : LED_OFF_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True : LED_OFF_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True : LED_OFF_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True : LED_ON_PORT_01(4).Visible = False : PORT_01(4).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(5).Visible = True : LED_ON_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True : LED_ON_PORT_01(6).Visible = False : PORT_01(6).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(7).Visible = True : LED_OFF_PORT_01(7).Visible = False

            ' 8F is 1000.1111, the most lamps lit in this range: lamps 0 to 3 and lamp 7.
            Case "8F" '1000.1111
                ' F is 15, or 1111, so each line for lamps 0 to 3 is the lit form, the same as
                ' lamp 7.
                LED_ON_PORT_01(0).Visible = True : LED_OFF_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True : LED_OFF_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True : LED_OFF_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True : LED_OFF_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True : LED_ON_PORT_01(4).Visible = False : PORT_01(4).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(5).Visible = True : LED_ON_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True : LED_ON_PORT_01(6).Visible = False : PORT_01(6).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                ' After this last case, control falls through End Select. The method returns
                ' nothing and does not change Port01, so a caller sees the result only in the lamp
                ' controls.
                LED_ON_PORT_01(7).Visible = True : LED_OFF_PORT_01(7).Visible = False
        End Select

    End Sub

End Class
