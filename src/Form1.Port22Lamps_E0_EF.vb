' Shows the value held in Port22 as a row of eight lamps, one per bit, for the sixteen two-digit
' hex strings from E0 to EF. Read_PortB_22_E0_EF matches Port22 against each string. For each
' index from 0 to 7 it then makes exactly one of the paired LED_ON_PORT_22 and LED_OFF_PORT_22
' controls visible, and it shows the ON one when that bit of the value is 1. Port22 and the three
' control arrays belong to Form1 but are declared elsewhere in the class, so Port22 must hold the
' new string before this method is called for the lamps to change. A string outside this range
' matches no case and leaves every control as it was.
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Index i of the arrays stands for bit i, with index 0 as the least significant bit. The low
    ''' hex digit therefore drives indices 0 to 3 and the high digit drives indices 4 to 7. Every
    ''' case here has E as its high digit, which is 1110 in binary, so indices 5, 6 and 7 are always
    ''' lit and index 4 is always dark. Only the first four pairs differ from one case to the next.
    ''' </summary>
    Public Sub Read_PortB_22_E0_EF()
        ' There is no Case Else, so strings such as an empty one, "DF" or "F0" fall straight
        ' through. The lamps then keep whatever state an earlier call or other code left them in.
        Select Case Port22
            ' E0 is 1110 0000: the low digit 0 leaves indices 0 to 3 all dark.
            Case "E0"
                ' Each pair is written both ways, showing one control and hiding its partner. The
                ' result therefore does not depend on how the pair looked before the call.
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False
                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False
                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False
                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                ' From index 5 onward this block is the same in every case, because it follows
                ' only from the high digit E.
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                ' Along with lighting index 6, every case gives PORT_22(6) the same OLE colour,
                ' with red byte FF and green and blue bytes 80. No other PORT_22 element is
                ' changed by this method.
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False
            ' E1 is 1110 0001: only bit 0 of the low digit is set, so index 0 is the only low lamp
            ' lit.
            Case "E1"
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False
                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False
                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False
                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False
            ' E2 is 1110 0010: index 1 is lit, and indices 0, 2 and 3 stay dark.
            Case "E2"
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False
                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False
                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False
                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False
            ' E3 has low digit 0011, so indices 0 and 1 are lit and indices 2 and 3 are dark.
            Case "E3"
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False
                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False
                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False
                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False
            ' E4 has low digit 0100, so index 2 is the only low lamp lit.
            Case "E4"
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False
                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False
                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False
                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False
            ' E5 has low digit 0101, so indices 0 and 2 are lit and indices 1 and 3 are dark.
            Case "E5"
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False
                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False
                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False
                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False
            ' E6 has low digit 0110, so indices 1 and 2 are lit while indices 0 and 3 stay dark.
            Case "E6"
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False
                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False
                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False
                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False
            ' E7 has low digit 0111, so indices 0, 1 and 2 are lit and only index 3 of the low
            ' group is dark.
            Case "E7"
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False
                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False
                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False
                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False
            ' E8 has low digit 1000, so index 3 is lit alone. It is the first case in this range
            ' where bit 3 is set.
            Case "E8"
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False
                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False
                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False
                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False
            ' E9 has low digit 1001, so indices 0 and 3 are lit and the middle indices 1 and 2 are
            ' dark.
            Case "E9"
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False
                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False
                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False
                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False
            ' EA has low digit 1010, so indices 1 and 3 are lit, alternating with the dark indices
            ' 0 and 2.
            Case "EA"
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False
                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False
                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False
                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False
            ' EB has low digit 1011, so indices 0, 1 and 3 are lit and index 2 is dark.
            Case "EB"
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False
                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False
                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False
                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False
            ' EC has low digit 1100, so indices 2 and 3 are lit and indices 0 and 1 are dark.
            Case "EC"
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False
                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False
                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False
                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False
            ' ED has low digit 1101, so indices 0, 2 and 3 are lit and index 1 is dark.
            Case "ED"
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False
                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False
                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False
                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False
            ' EE is 1110 1110: both digits match, so indices 0 and 4 are the only dark lamps in
            ' the row.
            Case "EE"
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False
                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False
                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False
                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False
            ' EF is 1110 1111: all four low lamps are lit, giving the most lit lamps of any case
            ' here.
            Case "EF"
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False
                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False
                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False
                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False
                ' Index 4 stays dark even for EF, because bit 4 belongs to the high digit E, whose
                ' lowest bit is 0 whatever the low digit is.
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                ' Even in the last case, PORT_22(6) gets the same colour as in the others, so the
                ' colour never tells one of these sixteen values from another.
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False
        End Select
    End Sub

End Class
