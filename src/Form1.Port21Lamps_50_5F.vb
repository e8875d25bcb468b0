' Lights the eight port 21 lamps for the text values 50 to 5F held in Port21, a range the 40 to 4F
' method does not cover. Each lamp i stands for bit i and is drawn by a pair of images,
' LED_ON_PORT_21(i) and LED_OFF_PORT_21(i), and each case shows one image and hides the other.
' Each of the sixteen cases writes all eight pairs, so the lamps depend only on the current Port21
' text. The even cases also set the back colour of PORT_21(0). Port21 is only read here, so it
' must hold the value before the call.
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows a port 21 byte from 50h to 5Fh on the eight lamps. The bit pattern is written out by
    ''' hand for each of the sixteen values rather than computed, so changing which lamp stands for
    ''' which bit means editing every case.
    ''' </summary>
    Public Sub Read_PortA_21_50_5F()

        ' There is no Case Else. A value outside 50 to 5F leaves every lamp showing what it showed
        ' before this call.
        Select Case Port21
            ' The high digit 5 is 0101 in binary, so in every case here lamps 4 and 6 are lit and
            ' lamps 5 and 7 are unlit. Only lamps 0 to 3 vary, following the low digit. For
            ' example, 50h is 0101 0000, which lights lamps 4 and 6 only.
            Case Is = "50"
                ' Like every case here, this one starts at lamp 0 and writes all eight lamps, so
                ' no bit of the previously shown value survives on the lamps.
                LED_OFF_PORT_21(0).Visible = True
                LED_ON_PORT_21(0).Visible = False
                ' Only the eight even values 50, 52 and so on up to 5E set this back colour, which
                ' is the same value the 40 to 4F method uses. The odd values leave PORT_21(0) with
                ' whatever colour an earlier call gave it.
                PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                ' Lamps 1 to 3 are dark because the low digit 0 sets no bit.
                LED_OFF_PORT_21(1).Visible = True
                LED_ON_PORT_21(1).Visible = False
                LED_OFF_PORT_21(2).Visible = True
                LED_ON_PORT_21(2).Visible = False
                LED_OFF_PORT_21(3).Visible = True
                LED_ON_PORT_21(3).Visible = False
                ' Bit 4 comes from the high digit 5 and is set in every case of this method.
                LED_ON_PORT_21(4).Visible = True
                LED_OFF_PORT_21(4).Visible = False
                LED_OFF_PORT_21(5).Visible = True
                LED_ON_PORT_21(5).Visible = False
                ' Bit 6 also comes from the high digit 5 and is set in every case, while bits 5
                ' and 7 are always clear.
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_OFF_PORT_21(7).Visible = True
                LED_ON_PORT_21(7).Visible = False
            ' 51h is 0101 0001, so lamp 0 is lit along with lamps 4 and 6.
            Case Is = "51"
                ' For each lamp, one image is shown and its partner is hidden. Setting only one of
                ' the two would leave both images or neither of them visible.
                LED_ON_PORT_21(0).Visible = True
                LED_OFF_PORT_21(0).Visible = False
                ' Lamps 1 to 3 stay dark because the low digit 1 sets only bit 0.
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
                LED_OFF_PORT_21(7).Visible = True
                LED_ON_PORT_21(7).Visible = False
            ' 52h is 0101 0010. The low digit 2 lights only lamp 1, in addition to lamps 4 and 6.
            Case Is = "52"
                LED_OFF_PORT_21(0).Visible = True
                LED_ON_PORT_21(0).Visible = False
                PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                ' Lamp 1 is bit 1, which is worth 2 in the low digit.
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
                LED_OFF_PORT_21(7).Visible = True
                LED_ON_PORT_21(7).Visible = False
            ' 53h is 0101 0011, so lamps 0 and 1 are lit besides 4 and 6.
            Case Is = "53"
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
                LED_OFF_PORT_21(7).Visible = True
                LED_ON_PORT_21(7).Visible = False
            ' 54h is 0101 0100. The low digit 4 lights only lamp 2. Compared with 44h in the 40 to
            ' 4F method, lamp 4 is the only lamp that differs.
            Case Is = "54"
                LED_OFF_PORT_21(0).Visible = True
                LED_ON_PORT_21(0).Visible = False
                PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_21(1).Visible = True
                LED_ON_PORT_21(1).Visible = False
                ' Lamp 2 is bit 2, which is worth 4 in the low digit.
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
                LED_OFF_PORT_21(7).Visible = True
                LED_ON_PORT_21(7).Visible = False
            ' 55h is 0101 0101. The low digit 5 is 4 + 1, so lamps 0, 2, 4 and 6 are lit. That is
            ' every even-numbered lamp, while every odd-numbered lamp stays dark.
            Case Is = "55"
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
                LED_OFF_PORT_21(7).Visible = True
                LED_ON_PORT_21(7).Visible = False
            ' 56h is 0101 0110, so the low digit 6 lights lamps 1 and 2.
            Case Is = "56"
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
                LED_OFF_PORT_21(7).Visible = True
                LED_ON_PORT_21(7).Visible = False
            ' 57h is 0101 0111. The low digit 7 is 4 + 2 + 1, so lamps 0, 1 and 2 are lit. Lamp 3
            ' stays dark, as it does for every value below 58h.
            Case Is = "57"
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
                LED_OFF_PORT_21(7).Visible = True
                LED_ON_PORT_21(7).Visible = False
            ' 58h is 0101 1000, so the low digit 8 lights lamp 3 alone.
            Case Is = "58"
                LED_OFF_PORT_21(0).Visible = True
                LED_ON_PORT_21(0).Visible = False
                PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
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
                LED_OFF_PORT_21(7).Visible = True
                LED_ON_PORT_21(7).Visible = False
            ' 59h is 0101 1001. The low digit 9 is 8 + 1, so lamps 0 and 3 are lit along with
            ' lamps 4 and 6.
            Case Is = "59"
                LED_ON_PORT_21(0).Visible = True
                LED_OFF_PORT_21(0).Visible = False
                LED_OFF_PORT_21(1).Visible = True
                LED_ON_PORT_21(1).Visible = False
                LED_OFF_PORT_21(2).Visible = True
                LED_ON_PORT_21(2).Visible = False
                ' Lamp 3 is bit 3, which is worth 8. It is lit in every case from 58h to 5Fh.
                LED_ON_PORT_21(3).Visible = True
                LED_OFF_PORT_21(3).Visible = False
                LED_ON_PORT_21(4).Visible = True
                LED_OFF_PORT_21(4).Visible = False
                LED_OFF_PORT_21(5).Visible = True
                LED_ON_PORT_21(5).Visible = False
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_OFF_PORT_21(7).Visible = True
                LED_ON_PORT_21(7).Visible = False
            ' 5Ah is 0101 1010, so the low digit A lights lamps 1 and 3.
            Case Is = "5A"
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
                LED_OFF_PORT_21(7).Visible = True
                LED_ON_PORT_21(7).Visible = False
            ' 5Bh is 0101 1011. The low digit B (11) is 8 + 2 + 1, so lamps 0, 1 and 3 are lit.
            ' The letter is matched in upper case, so unless Option Compare Text is in effect,
            ' "5b" reaches no case.
            Case Is = "5B"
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
                LED_OFF_PORT_21(7).Visible = True
                LED_ON_PORT_21(7).Visible = False
            ' 5Ch is 0101 1100. The low digit C (12) is 8 + 4, so lamps 2 and 3 are lit along with
            ' lamps 4 and 6.
            Case Is = "5C"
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
                LED_OFF_PORT_21(7).Visible = True
                LED_ON_PORT_21(7).Visible = False
            ' 5Dh is 0101 1101, so the low digit D lights lamps 0, 2 and 3.
            Case Is = "5D"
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
                LED_OFF_PORT_21(7).Visible = True
                LED_ON_PORT_21(7).Visible = False
            ' 5Eh is 0101 1110. The low digit E (14) is 8 + 4 + 2, so lamps 1, 2 and 3 are lit. It
            ' is the last even value, so it is the last case here that sets the back colour of
            ' PORT_21(0).
            Case Is = "5E"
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
                LED_OFF_PORT_21(7).Visible = True
                LED_ON_PORT_21(7).Visible = False
            ' 5Fh is 0101 1111, so all four low lamps are lit. Lamps 0 to 4 and 6 are lit, and
            ' lamps 5 and 7 stay unlit.
            Case Is = "5F"
                ' Like every odd case, this one sets no back colour, so PORT_21(0) keeps the
                ' colour from whichever even value was shown last in either method.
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
                ' Lamp 5 stays dark in every case here because the high digit 5 is 4 + 1, which
                ' sets bits 6 and 4 but not bit 5.
                LED_OFF_PORT_21(5).Visible = True
                LED_ON_PORT_21(5).Visible = False
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_OFF_PORT_21(7).Visible = True
                LED_ON_PORT_21(7).Visible = False
        End Select

    End Sub

End Class
