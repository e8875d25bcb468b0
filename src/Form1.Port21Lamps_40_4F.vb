' Turns the text value in Port21 into the eight port 21 lamps when it is one of the sixteen hex
' strings 40 to 4F. Lamp i stands for bit i and is drawn by a pair of images, LED_ON_PORT_21(i)
' and LED_OFF_PORT_21(i); each case shows one image of every pair and hides the other. Every case
' writes all eight pairs, so the lamps end up the same whatever they showed before. Port21 is only
' read here, so it must hold the value before the call. The method for 50 to 5F in the same
' partial Form1 covers the next sixteen values with the same layout.
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Redraws the eight lights for the values 40h to 4Fh. In this range the high digit is always 4
    ''' (binary 0100), so every case lights bit 6 and darkens bits 7, 5 and 4. Only bits 0 to 3
    ''' follow the low digit.
    ''' </summary>
    Public Sub Read_PortA_21_40_4F()

        ' The match is on text, not on a number, so "040", " 40" or "64" (the decimal form of 40h)
        ' matches no case.
        Select Case Port21
            ' "40" is binary 0100 0000, so bit 6 is the only bit set.
            Case "40"
                ' Each case walks the lamps from 0 up to 7. A dark lamp has its off image shown
                ' before its on image is hidden, and a lit lamp the other way round.
                LED_OFF_PORT_21(0).Visible = True
                LED_ON_PORT_21(0).Visible = False
                ' Only the even cases set this back colour on PORT_21(0): 40, 42, 44 and so on up
                ' to 4E, which are the ones where lamp 0 is dark. The odd cases never touch it, so
                ' after an odd value PORT_21(0) keeps whatever colour an earlier call gave it.
                ' Every case that sets it uses the same OLE colour value.
                PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                ' Lamps 1 to 5 are dark here because 40h is 64, which is exactly 2 to the power 6,
                ' so no other bit is set.
                LED_OFF_PORT_21(1).Visible = True
                LED_ON_PORT_21(1).Visible = False
                LED_OFF_PORT_21(2).Visible = True
                LED_ON_PORT_21(2).Visible = False
                LED_OFF_PORT_21(3).Visible = True
                LED_ON_PORT_21(3).Visible = False
                LED_OFF_PORT_21(4).Visible = True
                LED_ON_PORT_21(4).Visible = False
                LED_OFF_PORT_21(5).Visible = True
                LED_ON_PORT_21(5).Visible = False
                ' Bit 6 is the 4 in the high digit. It is lit in every case of this method.
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                ' Bit 7 is dark in every case of this method because the high digit 4 is below 8.
                LED_OFF_PORT_21(7).Visible = True
                LED_ON_PORT_21(7).Visible = False
            ' "41" is binary 0100 0001, so bits 0 and 6 are lit. The cases alternate between even
            ' and odd values, and only the odd ones light bit 0.
            Case "41"
                ' Lamp 0 is lit here. Like every odd case, this one sets no back colour on
                ' PORT_21(0).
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
                LED_OFF_PORT_21(5).Visible = True
                LED_ON_PORT_21(5).Visible = False
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_OFF_PORT_21(7).Visible = True
                LED_ON_PORT_21(7).Visible = False
            ' 42h is 0100 0010. The low digit 2 lights only lamp 1, and the high digit lights lamp
            ' 6.
            Case "42"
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
                LED_OFF_PORT_21(4).Visible = True
                LED_ON_PORT_21(4).Visible = False
                LED_OFF_PORT_21(5).Visible = True
                LED_ON_PORT_21(5).Visible = False
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_OFF_PORT_21(7).Visible = True
                LED_ON_PORT_21(7).Visible = False
            ' 43h is 0100 0011. The low digit 3 is 2 + 1, so lamps 0 and 1 are lit along with lamp
            ' 6.
            Case "43"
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
                LED_OFF_PORT_21(7).Visible = True
                LED_ON_PORT_21(7).Visible = False
            ' 44h is 0100 0100. The low digit 4 lights lamp 2 alone, so this case differs from 40h
            ' only in lamp 2.
            Case "44"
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
                LED_OFF_PORT_21(4).Visible = True
                LED_ON_PORT_21(4).Visible = False
                LED_OFF_PORT_21(5).Visible = True
                LED_ON_PORT_21(5).Visible = False
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_OFF_PORT_21(7).Visible = True
                LED_ON_PORT_21(7).Visible = False
            ' 45h is 0100 0101. The low digit 5 is 4 + 1, so lamps 0 and 2 are lit together with
            ' lamp 6.
            Case "45"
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
                LED_OFF_PORT_21(7).Visible = True
                LED_ON_PORT_21(7).Visible = False
            ' 46h is 0100 0110. The low digit 6 is 4 + 2, so lamps 1 and 2 are lit together with
            ' lamp 6.
            Case "46"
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
                LED_OFF_PORT_21(7).Visible = True
                LED_ON_PORT_21(7).Visible = False
            ' "47" is binary 0100 0111, so bits 0, 1, 2 and 6 are lit.
            Case "47"
                LED_ON_PORT_21(0).Visible = True
                LED_OFF_PORT_21(0).Visible = False
                LED_ON_PORT_21(1).Visible = True
                LED_OFF_PORT_21(1).Visible = False
                LED_ON_PORT_21(2).Visible = True
                LED_OFF_PORT_21(2).Visible = False
                ' Bit 3 is worth 8, so it stays dark for every value below 48h.
                LED_OFF_PORT_21(3).Visible = True
                LED_ON_PORT_21(3).Visible = False
                LED_OFF_PORT_21(4).Visible = True
                LED_ON_PORT_21(4).Visible = False
                LED_OFF_PORT_21(5).Visible = True
                LED_ON_PORT_21(5).Visible = False
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_OFF_PORT_21(7).Visible = True
                LED_ON_PORT_21(7).Visible = False

            ' "48" is binary 0100 1000, so bit 3 is lit for the first time in this range. From
            ' here to "4F", bit 3 stays lit while bits 0 to 2 repeat the pattern of "40" to "47".
            Case "48"
                LED_OFF_PORT_21(0).Visible = True
                LED_ON_PORT_21(0).Visible = False
                PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_21(1).Visible = True
                LED_ON_PORT_21(1).Visible = False
                LED_OFF_PORT_21(2).Visible = True
                LED_ON_PORT_21(2).Visible = False
                ' Lamp 3 is lit in this case and in every later case of this method, because each
                ' low digit from 8 to F includes the 8.
                LED_ON_PORT_21(3).Visible = True
                LED_OFF_PORT_21(3).Visible = False
                LED_OFF_PORT_21(4).Visible = True
                LED_ON_PORT_21(4).Visible = False
                LED_OFF_PORT_21(5).Visible = True
                LED_ON_PORT_21(5).Visible = False
                LED_ON_PORT_21(6).Visible = True
                LED_OFF_PORT_21(6).Visible = False
                LED_OFF_PORT_21(7).Visible = True
                LED_ON_PORT_21(7).Visible = False

            ' 49h is 0100 1001. The low digit 9 is 8 + 1, so lamps 0 and 3 are lit together with
            ' lamp 6.
            Case "49"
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
                LED_OFF_PORT_21(7).Visible = True
                LED_ON_PORT_21(7).Visible = False

            ' 4Ah is 0100 1010. The low digit A (10) is 8 + 2, so lamps 1 and 3 are lit. The
            ' letter is matched in upper case, so unless Option Compare Text is in effect, "4a"
            ' reaches no case.
            Case "4A"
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
                LED_OFF_PORT_21(7).Visible = True
                LED_ON_PORT_21(7).Visible = False

            ' "4B" is binary 0100 1011, so bits 0, 1, 3 and 6 are lit. To read any case, split the
            ' low digit into 8 + 4 + 2 + 1, which map to bits 3, 2, 1 and 0.
            Case "4B"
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
                LED_OFF_PORT_21(7).Visible = True
                LED_ON_PORT_21(7).Visible = False

            ' 4Ch is 0100 1100. The low digit C (12) is 8 + 4, so lamps 2 and 3 are lit together
            ' with lamp 6.
            Case "4C"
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
                LED_OFF_PORT_21(7).Visible = True
                LED_ON_PORT_21(7).Visible = False

            ' 4Dh is 0100 1101. The low digit D (13) is 8 + 4 + 1, so lamps 0, 2 and 3 are lit
            ' together with lamp 6.
            Case "4D"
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
                LED_OFF_PORT_21(7).Visible = True
                LED_ON_PORT_21(7).Visible = False

            ' 4Eh is 0100 1110. The low digit E (14) is 8 + 4 + 2, so lamps 1, 2 and 3 are lit. It
            ' is the last even value, so it is the last case here that sets the back colour of
            ' PORT_21(0).
            Case "4E"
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
                LED_OFF_PORT_21(7).Visible = True
                LED_ON_PORT_21(7).Visible = False

            ' "4F" is binary 0100 1111, so bits 0 to 3 and bit 6 are lit. This is the most lights
            ' this method turns on, and bits 7, 5 and 4 still stay dark.
            Case "4F"
                ' This is the last case and there is no Case Else. Text outside 40 to 4F, such as
                ' "50", leaves every lamp and PORT_21(0) as it was. The range 50 to 5F is handled
                ' by the other method.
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
                LED_OFF_PORT_21(7).Visible = True
                LED_ON_PORT_21(7).Visible = False

        End Select
    End Sub
End Class
