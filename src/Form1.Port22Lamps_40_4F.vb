' Turns the two-character hex text held in the form's Port22 field into the on or off state of
' eight LED pairs for that port. Each bit has one control in LED_ON_PORT_22 and one in
' LED_OFF_PORT_22 at the same index, and every case this method handles leaves exactly one control
' of each pair visible. The method takes no argument and only reads the field, so Port22 must
' already hold the new value before it is called. Nothing is returned; the only output is the
' changed visibility and colour of controls the form owns.
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Shows port 22 on the LEDs when its value is 40 to 4F hex. In that range the high digit is
    ''' always 4, binary 0100. So bit 6 is lit and bits 4, 5 and 7 are dark in every case, and only
    ''' bits 0 to 3 follow the low digit. Only LED visibility and the colour of field 6 change here;
    ''' no field's text is written.
    ''' </summary>
    Public Sub Read_PortB_22_40_4F()
        ' There is no Case Else, so any other value leaves every LED and colour exactly as it was.
        ' That includes an empty string, Nothing, or anything outside 40 to 4F. The match is on
        ' the exact text, so a value with extra spaces or a single digit such as "4" matches no
        ' case.
        Select Case Port22
            ' 40 is 0100 0000, so bits 0 to 3 are all dark and only bit 6 is lit.
            Case "40"
                ' Each bit is set by writing both controls of its pair, so after a matched case
                ' the display depends only on Port22 and not on what an earlier call or another
                ' method left showing. Dropping either line of a pair could leave both controls of
                ' that bit visible, or both hidden.
                LED_OFF_PORT_22(0).Visible = True
                ' Within every pair, the control that should show is made visible first and its
                ' partner is hidden second. For lit bits further down, the two lines come in the
                ' reverse order so that this rule still holds.
                LED_ON_PORT_22(0).Visible = False
                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False
                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False
                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False
                ' Bits 4 and 5 get these same two lines in all sixteen cases. They would have to
                ' change if this method ever handled a value whose high digit is not 4.
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_OFF_PORT_22(5).Visible = True
                LED_ON_PORT_22(5).Visible = False
                ' Bit 6 is lit in all sixteen cases because every value handled here has a high
                ' digit of 4. Keep these lines the same in any case that is added.
                LED_ON_PORT_22(6).Visible = True
                ' FromOle reads &H8080FF as blue 80, green 80, red FF, which gives the pink shade.
                ' It is set in every case but never set back by this method. Field 6 therefore
                ' stays pink after the port leaves this range unless something else recolours it.
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False

            ' 41 is 0100 0001, so of the low four bits only bit 0 is lit.
            Case "41"
                ' Bit 0 is the only low bit that differs from case 40, so only its two lines
                ' change order and value. Bits 1 to 3 match case 40 line for line.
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
                LED_OFF_PORT_22(5).Visible = True
                LED_ON_PORT_22(5).Visible = False
                ' From here on, each case repeats the same block for bits 4 to 7 that case 40 has.
                ' Only the eight lines for bits 0 to 3 differ between cases.
                LED_ON_PORT_22(6).Visible = True
                ' The colour is written again with the same value in every case, so no case relies
                ' on another having run first to set it.
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False

            ' 42 is 0100 0010, so bit 1 is lit and bits 0, 2 and 3 are dark.
            Case "42"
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
                LED_OFF_PORT_22(5).Visible = True
                LED_ON_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False

            ' 43 is 0100 0011, so bits 0 and 1 are lit because the low digit 3 is 2 plus 1. Bits 2
            ' and 3 are dark.
            Case "43"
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
                LED_OFF_PORT_22(5).Visible = True
                LED_ON_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False

            ' 44 is 0100 0100, so the low digit has the same pattern as the high digit. Bits 2 and
            ' 6 are the two lit LEDs.
            Case "44"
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
                LED_OFF_PORT_22(5).Visible = True
                LED_ON_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False

            ' 45 is 0100 0101, so bits 0 and 2 are lit and bits 1 and 3 are dark.
            Case "45"
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False
                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False
                ' Bit 2 is the second lit low bit here: 45 minus 40 leaves 5, which is 4 plus 1.
                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False
                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_OFF_PORT_22(5).Visible = True
                LED_ON_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                ' The pink colour is applied whether or not the field was already pink, because
                ' the write has no condition.
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False

            ' 46 is 0100 0110, so bits 1 and 2 are lit and bits 0 and 3 are dark.
            Case "46"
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
                LED_OFF_PORT_22(5).Visible = True
                LED_ON_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False

            ' 47 is 0100 0111, so bits 0 to 2 are lit and bit 3 is dark. That gives four lit LEDs
            ' when bit 6 is counted.
            Case "47"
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
                LED_OFF_PORT_22(5).Visible = True
                LED_ON_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False

            ' 48 is 0100 1000, the first value here with bit 3 lit. Bits 0 to 2 are dark.
            Case "48"
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False
                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False
                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False
                ' Bit 3 has weight 8, so 48 through 4F are exactly the cases in which this pair
                ' shows its ON control.
                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_OFF_PORT_22(5).Visible = True
                LED_ON_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False

            ' 49 is 0100 1001, so bits 0 and 3 are lit: the same low pattern as 41, with bit 3
            ' added.
            Case "49"
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False
                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False
                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False
                ' Bit 3 is lit here for the same reason as in 48: 49 minus 40 is 9, which is 8
                ' plus 1.
                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_OFF_PORT_22(5).Visible = True
                LED_ON_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False

            ' 4A is 0100 1010, so bits 1 and 3 are lit and bits 0 and 2 are dark.
            Case "4A"
                ' The letter cases from here on are written in upper case. Under the default
                ' binary string comparison, a lower-case value such as 4a matches none of them.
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
                LED_OFF_PORT_22(5).Visible = True
                LED_ON_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False

            ' 4B is 0100 1011, so bits 0, 1 and 3 are lit and bit 2 is dark.
            Case "4B"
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
                LED_OFF_PORT_22(5).Visible = True
                LED_ON_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False

            ' 4C is 0100 1100, so bits 2 and 3 are lit and bits 0 and 1 are dark.
            Case "4C"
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
                LED_OFF_PORT_22(5).Visible = True
                LED_ON_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False

            ' 4D is 0100 1101, so bits 0, 2 and 3 are lit and only bit 1 is dark.
            Case "4D"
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
                LED_OFF_PORT_22(5).Visible = True
                LED_ON_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False

            ' 4E is 0100 1110, so bits 1 to 3 are lit and bit 0 is dark.
            Case "4E"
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
                LED_OFF_PORT_22(5).Visible = True
                LED_ON_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False

            ' 4F is 0100 1111, so all of bits 0 to 3 are lit. That is five LEDs with bit 6, the
            ' most this method turns on.
            Case "4F"
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False
                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False
                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False
                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False
                ' Even with every low bit lit, bits 4 and 5 stay dark. 4F is still below 50, the
                ' first value at which bit 4 would be set.
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_OFF_PORT_22(5).Visible = True
                LED_ON_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False
        End Select
    End Sub
End Class
