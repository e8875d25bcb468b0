' Turns the two-character hex string held in the form member Port01, for the values 20 through 2F,
' into the states of eight paired on and off lamp pictures, and puts a fixed tint on two PORT_01
' fields. The method takes no arguments and reads Port01 when it runs, so a caller must store the
' new value there before calling it. Each matching case sets all sixteen pictures, so the display
' depends only on the current Port01 and not on what an earlier call showed. No bits are computed
' at run time: each pattern is written out by hand, so the hex digit and the lamp lines of a case
' must be kept in agreement.
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows Port01 on lamps 0 to 7, with lamp i standing for bit i of the value. The high digit is
    ''' always 2 (0010), so lamp 5 is always on and lamps 4, 6 and 7 are always off. Lamps 0 to 3
    ''' follow the low digit. For example, "2B" is 0010 1011, which lights lamps 0, 1, 3 and 5.
    ''' </summary>
    Public Sub Read_PortB_20_2F()

        ' There is no Case Else. Any other value, including an empty string or Nothing, changes no
        ' lamp or field, so the previous display stays on screen without any error.
        Select Case Port01
            ' The low digit is 0, so lamps 0 to 3 are all off and only lamp 5 is lit.
            Case "20"
                ' Every lamp change sets both pictures of the pair. Editing only one line of a
                ' pair leaves both pictures, or neither, showing for that bit.
                LED_OFF_PORT_01(0).Visible = True
                ' Lamp 0 carries the value 1 within the low digit. For "20" that digit is 0
                ' (0000), so this pair shows the off picture.
                LED_ON_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False
                ' Lamp 4 is bit 4, the lowest bit of the high digit. That digit is 2 (0010), so
                ' bit 4 is 0, and every case writes this pair the same way.
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                ' FromOle reads the value as 0x00BBGGRR, so its bytes run in the reverse order of
                ' an RGB hex literal. Passing the same number to Color.FromArgb gives a different
                ' color. The tint is reapplied in every case and is never cleared by this method.
                PORT_01(4).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                ' Lamp 5 is lit in every case, because bit 5 of each value from 20 to 2F is 1.
                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False
                ' Lamp 6 is the third bit of the high digit 0010, which is 0. Lamps 4, 6 and 7
                ' never change between cases, so a wrong edit to any of them would show in every
                ' case.
                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                ' PORT_01(6) gets the same tint as PORT_01(4) in every case. No other field index
                ' is tinted, even though bit 7 is also always 0.
                PORT_01(6).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                ' Lamp 7 is off in every case, because none of the values 20 to 2F sets bit 7.
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False
            ' "21" is 0010 0001, so only bit 0 joins bit 5: lamps 0 and 5 are lit.
            Case "21"
                ' In each pair, the picture that should show is made visible first and the other
                ' is hidden second. Both steps finish before the method returns, so only the final
                ' state of the pair matters.
                LED_ON_PORT_01(0).Visible = True
                LED_OFF_PORT_01(0).Visible = False
                ' Lamps 1 to 3 stay off here because the low digit 1 is 0001, which has only bit 0
                ' set.
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                ' The two tint lines are the same in all sixteen cases, so PORT_01(4) and
                ' PORT_01(6) get the same BackColor whichever value matched.
                PORT_01(4).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False
            ' "22" is 0010 0010. The low digit 2 sets only bit 1, so lamp 1 is lit along with lamp
            ' 5, and lamps 0, 2 and 3 are off.
            Case "22"
                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False
                ' Lamp 1 carries the value 2 and is lit in pairs of cases: 22 and 23, 26 and 27,
                ' 2A and 2B, and 2E and 2F. It is off in all the others.
                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False
            ' "23" is 0010 0011, so the low digit 3 = 2 + 1 sets bits 1 and 0. This is the first
            ' case that lights two low lamps together, lamps 0 and 1.
            Case "23"
                LED_ON_PORT_01(0).Visible = True
                LED_OFF_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False
            ' "24" is 0010 0100, so lamp 2 is lit and lamps 0, 1 and 3 are off.
            Case "24"
                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                ' Lamp 2 carries the value 4 within the low digit. It is lit from 24 through 27
                ' and again from 2C through 2F, and it is off in the other eight cases.
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False
            ' "25" is 0010 0101. The low digit 5 = 4 + 1 sets bits 2 and 0, so lamps 0, 2 and 5
            ' are lit.
            Case "25"
                LED_ON_PORT_01(0).Visible = True
                LED_OFF_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False
            ' "26" is 0010 0110. The low digit 6 = 4 + 2 sets bits 2 and 1, so lamps 1 and 2 are
            ' lit and lamp 0 is off.
            Case "26"
                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False
            ' "27" is 0010 0111. The low digit 7 = 4 + 2 + 1, so lamps 0, 1 and 2 are lit and lamp
            ' 3 is the only low lamp left off.
            Case "27"
                LED_ON_PORT_01(0).Visible = True
                LED_OFF_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False
            ' "28" is 0010 1000, so lamp 3 is the only low lamp lit.
            Case "28"
                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False
                ' Lamp 3 carries the value 8 within the low digit, so it splits the range. It is
                ' off in every case from 20 to 27 and on in every case from 28 to 2F.
                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False
            ' "29" is 0010 1001. The low digit 9 = 8 + 1, so lamps 0 and 3 are lit and lamps 1 and
            ' 2 are off.
            Case "29"
                LED_ON_PORT_01(0).Visible = True
                LED_OFF_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False
            ' The letter digits A to F match only in uppercase. "2A" is 0010 1010, which lights
            ' lamps 1, 3 and 5.
            Case "2A"
                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False
            ' From 28 onward, the cases repeat the lamp 0 to 2 patterns of 20 to 27 in the same
            ' order, with lamp 3 added. For example, "2B" lights the same low lamps as "23", plus
            ' lamp 3.
            Case "2B"
                LED_ON_PORT_01(0).Visible = True
                LED_OFF_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False
            ' "2C" is 0010 1100. C is 12 = 8 + 4, so lamps 2 and 3 are lit and lamps 0 and 1 are
            ' off.
            Case "2C"
                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False
            ' "2D" is 0010 1101. D is 13 = 8 + 4 + 1, so lamps 0, 2 and 3 are lit, and lamp 1 is
            ' the only low lamp that is off.
            Case "2D"
                LED_ON_PORT_01(0).Visible = True
                LED_OFF_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False
            ' "2E" is 0010 1110. E is 14 = 8 + 4 + 2, so lamps 1, 2 and 3 are lit and lamp 0 is
            ' off, as it is in every case whose low digit is even.
            Case "2E"
                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False
            ' "2F" is 0010 1111, so all of lamps 0 to 3 are lit along with lamp 5. This is the
            ' most lamps any case lights.
            Case "2F"
                ' Lamp 0 is lit in exactly the cases with an odd low digit: 21, 23, 25, 27, 29,
                ' 2B, 2D and 2F.
                LED_ON_PORT_01(0).Visible = True
                LED_OFF_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                ' The tint here is the same as in "20", even though this case lights four more
                ' lamps, because the tinted fields do not depend on the low digit.
                PORT_01(4).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_01(5).Visible = True
                LED_OFF_PORT_01(5).Visible = False
                LED_OFF_PORT_01(6).Visible = True
                LED_ON_PORT_01(6).Visible = False
                PORT_01(6).BackColor = ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False
        End Select
    End Sub
End Class
