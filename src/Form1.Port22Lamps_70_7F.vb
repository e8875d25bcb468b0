' Part of the form class that turns the text in Port22 into lamp states for the values 70 to 7F
' hex, with one hard-coded Case per value. Each bit n has two controls, LED_ON_PORT_22(n) and
' LED_OFF_PORT_22(n). A matching Case shows one of the pair and hides the other for all eight
' bits, so a match rewrites the whole lamp row. Field PORT_22(6) also gets a fixed back colour.
' The method takes no argument and returns nothing, so Port22 must already hold the new text when
' it is called, and the method changes only controls, never Port22.
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the bits of Port22 on the lamps for values 70 to 7F hex. Any other value matches no
    ''' Case and leaves every lamp and colour as it was. That includes Nothing, which compares equal
    ''' to an empty string. So the lamps can still show an older value after Port22 changes to
    ''' something outside this range.
    ''' </summary>
    Public Sub Read_PortB_22_70_7F()
        ' Select Case runs only the first Case whose text equals Port22. Each of the sixteen Cases
        ' therefore builds a complete lamp picture by itself and does not depend on any other Case
        ' having run.
        Select Case Port22

            ' The upper nibble 7 is 0111 in binary, so in every Case bits 4, 5 and 6 are on and
            ' bit 7 is off. Only lamps 0 to 3 differ from one Case to the next. Here the low
            ' nibble is 0, so lamps 0 to 3 are all off.
            Case "70"
                ' In every pair, the control that should show is made visible before its partner
                ' is hidden. Index n of each array stands for bit n, so index 0 is the least
                ' significant bit of the value.
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False
                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False
                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False
                ' Lamp 3 is written to off even though 70 is the lowest value here. The lamps may
                ' still show an earlier value, such as 7F, until a match overwrites them.
                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False
                ' Bits 4 to 6 are on in all sixteen Cases. An edit to one Case that drops them
                ' would make the lamps disagree with the value shown.
                LED_ON_PORT_22(4).Visible = True
                ' Lamps 4 and 5 get no colour change. Only field 6 of PORT_22 is recoloured in
                ' this method, and the back colours of the other fields are not touched here.
                LED_OFF_PORT_22(4).Visible = False
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                ' FromOle reads &H8080FF as 00BBGGRR, giving red 255, green 128, blue 128, a light
                ' red. It is set in every Case because bit 6 is set for every value in this range.
                ' This method never sets field 6 to any other colour.
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                ' The colour is assigned between showing lamp 6 and hiding its off control, so for
                ' a moment both controls of bit 6 are visible. The final state is the same
                ' whichever order these lines take, since none of them reads another.
                LED_OFF_PORT_22(6).Visible = False
                ' Bit 7 is 0 for every value from 70 to 7F hex.
                LED_OFF_PORT_22(7).Visible = True
                ' Each Case is eight pairs, sixteen Visible writes plus one colour write. A Case
                ' that left out a pair would keep that lamp from the previous value, because
                ' nothing resets the lamps before the Select.
                LED_ON_PORT_22(7).Visible = False
            Case "71"
                ' An odd value differs from the even value just before it only in bit 0. Here lamp
                ' 0 turns on and the rest match the 70 Case.
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False
                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False
                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False
                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False
                LED_ON_PORT_22(4).Visible = True
                LED_OFF_PORT_22(4).Visible = False
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False
            ' 72 hex is 0111 0010, so lamp 1 is the only low lamp on, and lamps 0, 2 and 3 show
            ' their off controls.
            Case "72"
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False
                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False
                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False
                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False
                LED_ON_PORT_22(4).Visible = True
                LED_OFF_PORT_22(4).Visible = False
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False
            ' 73 hex is 0111 0011. The low digit 3 is 2 plus 1, so lamps 0 and 1 are on and lamps
            ' 2 and 3 are off.
            Case "73"
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False
                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False
                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False
                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False
                LED_ON_PORT_22(4).Visible = True
                LED_OFF_PORT_22(4).Visible = False
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False
            ' 74 hex is 0111 0100. The low digit 4 is bit 2 alone, so lamp 2 is the only low lamp
            ' on.
            Case "74"
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False
                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False
                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False
                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False
                LED_ON_PORT_22(4).Visible = True
                LED_OFF_PORT_22(4).Visible = False
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False
            ' Worked example: 75 hex is 0111 0101 in binary. Lamps 0, 2, 4, 5 and 6 are on, and
            ' lamps 1, 3 and 7 are off.
            Case "75"
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False
                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False
                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False
                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False
                LED_ON_PORT_22(4).Visible = True
                LED_OFF_PORT_22(4).Visible = False
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False
            ' 76 hex is 0111 0110. The low digit 6 is 4 plus 2, which lights lamps 1 and 2 while
            ' lamps 0 and 3 stay off.
            Case "76"
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False
                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False
                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False
                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False
                LED_ON_PORT_22(4).Visible = True
                LED_OFF_PORT_22(4).Visible = False
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False
            ' 77 hex is 0111 0111, so lamps 0 to 2 and 4 to 6 are on. Only lamps 3 and 7 are off,
            ' one in each nibble.
            Case "77"
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False
                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False
                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False
                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False
                LED_ON_PORT_22(4).Visible = True
                LED_OFF_PORT_22(4).Visible = False
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False
            ' 78 hex is 0111 1000. The low digit 8 is bit 3 alone, so lamp 3 goes on and lamps 0
            ' to 2 go off, the reverse of the 77 Case for those four lamps.
            Case "78"
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False
                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False
                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False
                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False
                LED_ON_PORT_22(4).Visible = True
                LED_OFF_PORT_22(4).Visible = False
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False
            ' 79 hex is 0111 1001. The low digit 9 is 8 plus 1, so lamps 0 and 3 are on and lamps
            ' 1 and 2 are off.
            Case "79"
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False
                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False
                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False
                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False
                LED_ON_PORT_22(4).Visible = True
                LED_OFF_PORT_22(4).Visible = False
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False
            ' Hex letters match here only in uppercase. With the default binary comparison, "7a"
            ' does not reach this Case. It would only match if Option Compare Text were in effect.
            Case "7A"
                ' A is ten, binary 1010, so lamps 1 and 3 are on and lamps 0 and 2 are off.
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False
                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False
                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False
                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False
                LED_ON_PORT_22(4).Visible = True
                LED_OFF_PORT_22(4).Visible = False
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                ' Field 6 gets its colour again even when the previous value already set it.
                ' Repeated calls with the same text redo the same writes with no visible change.
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False
            ' B is eleven, binary 1011, so lamps 0, 1 and 3 are on and lamp 2 is the only low lamp
            ' off.
            Case "7B"
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False
                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False
                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False
                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False
                LED_ON_PORT_22(4).Visible = True
                LED_OFF_PORT_22(4).Visible = False
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False
            ' C is twelve, binary 1100, so lamps 2 and 3 are on and lamps 0 and 1 are off.
            Case "7C"
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False
                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False
                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False
                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False
                LED_ON_PORT_22(4).Visible = True
                LED_OFF_PORT_22(4).Visible = False
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False
            ' D is thirteen, binary 1101, so lamps 0, 2 and 3 are on and lamp 1 is off.
            Case "7D"
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False
                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False
                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False
                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False
                LED_ON_PORT_22(4).Visible = True
                LED_OFF_PORT_22(4).Visible = False
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False
            ' E is fourteen, binary 1110, so lamps 1 to 3 are on and lamp 0 is off. This Case
            ' differs from 7F only in lamp 0.
            Case "7E"
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False
                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False
                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False
                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False
                LED_ON_PORT_22(4).Visible = True
                LED_OFF_PORT_22(4).Visible = False
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False
            ' 7F is 0111 1111 in binary, the highest value this method shows. Every lamp is on
            ' except lamp 7.
            Case "7F"
                ' Every low pair takes its on control here, so lamps 0 to 3 turn on whatever the
                ' previous value showed.
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False
                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False
                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False
                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False
                LED_ON_PORT_22(4).Visible = True
                LED_OFF_PORT_22(4).Visible = False
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                ' Field 6 gets the same colour as in every other Case, so moving from one value in
                ' this range to another never changes it.
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False
        End Select
    End Sub

End Class
