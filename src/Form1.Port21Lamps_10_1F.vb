' Draws the eight port 21h lamps for values 10h to 1Fh. It is one of sixteen range handlers that
' Port21_Read_Timer_Tick picks after reading port 21h with getio and storing that value as hex
' text in Port21. Each Case sets both images of every lamp pair, LED_ON_PORT_21 and
' LED_OFF_PORT_21, so after a match exactly one image of each lamp is shown and no lamp keeps a
' state from an earlier tick. Command_PORT21_Click toggles the same lamp arrays and writes port
' 21h. When the written value falls in this range, the next tick of that timer redraws the lamps
' here. Port21 must be set before this runs, and the method only reads it.
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Shows the value in Port21 as eight lamps, but only for 10 to 1F hex. All of these values
    ''' have a high digit of 1 (0001 in binary), so lamp 4 is lit in every Case and lamps 5 to 7 are
    ''' dark in every Case. Only lamps 0 to 3 follow the low digit. Any other text in Port21 matches
    ''' no Case, so no lamp is changed and the previous pattern stays on screen.
    ''' </summary>
    Public Sub Read_PortA_21_10_1F()
        ' Port21 is compared as text, so it must be exactly what Hex() produced: uppercase and
        ' without a leading zero. For 26 that is "1A". A lowercase "1a" or a padded "01A" would
        ' match no Case.
        Select Case Port21
            ' 10 hex is 0001 0000, the lowest value handled, so lamp 4 is the only lamp lit.
            Case "10"
                ' Lamp 0 is dark in this Case and in every even Case, because bit 0 is clear.
                LED_OFF_PORT_21.Item(0).Visible = True
                LED_ON_PORT_21.Item(0).Visible = False
                ' 16761024 is &HFFC0C0, the same color Command_PORT21_Click gives switch 0 when it
                ' turns OFF, so an even value repaints that switch as off. Only its BackColor
                ' changes: its Text and its Ys21 entry stay as they were, and the odd Cases never
                ' set the ON color.
                PORT_21.Item(0).BackColor = System.Drawing.ColorTranslator.FromOle(16761024)
                ' Lamps 1 to 3 are dark because the low digit 0 has none of its bits set.
                LED_OFF_PORT_21.Item(1).Visible = True
                LED_ON_PORT_21.Item(1).Visible = False
                LED_OFF_PORT_21.Item(2).Visible = True
                LED_ON_PORT_21.Item(2).Visible = False
                LED_OFF_PORT_21.Item(3).Visible = True
                LED_ON_PORT_21.Item(3).Visible = False
                LED_ON_PORT_21.Item(4).Visible = True
                LED_OFF_PORT_21.Item(4).Visible = False
                ' Lamps 5 to 7 would need a value of 20 hex or more. The range checks in
                ' Port21_Read_Timer_Tick send such values to other handlers, never to this one.
                LED_OFF_PORT_21.Item(5).Visible = True
                LED_ON_PORT_21.Item(5).Visible = False
                LED_OFF_PORT_21.Item(6).Visible = True
                LED_ON_PORT_21.Item(6).Visible = False
                LED_OFF_PORT_21.Item(7).Visible = True
                LED_ON_PORT_21.Item(7).Visible = False
            ' 11 hex is 0001 0001, so lamps 0 and 4 are lit and the other six are dark.
            Case "11"
                ' Odd Cases light lamp 0 and do not touch PORT_21(0).BackColor, so switch 0 keeps
                ' whatever color it had.
                LED_ON_PORT_21.Item(0).Visible = True
                LED_OFF_PORT_21.Item(0).Visible = False
                LED_OFF_PORT_21.Item(1).Visible = True
                LED_ON_PORT_21.Item(1).Visible = False
                LED_OFF_PORT_21.Item(2).Visible = True
                LED_ON_PORT_21.Item(2).Visible = False
                LED_OFF_PORT_21.Item(3).Visible = True
                LED_ON_PORT_21.Item(3).Visible = False
                ' Bit 4 is the low bit of the high digit 1, which is why this pair has the same
                ' setting in all sixteen Cases.
                LED_ON_PORT_21.Item(4).Visible = True
                LED_OFF_PORT_21.Item(4).Visible = False
                ' Bits 5 to 7 are zero for every value from 10 to 1F, so these three pairs have
                ' the same setting in all sixteen Cases.
                LED_OFF_PORT_21.Item(5).Visible = True
                LED_ON_PORT_21.Item(5).Visible = False
                LED_OFF_PORT_21.Item(6).Visible = True
                LED_ON_PORT_21.Item(6).Visible = False
                LED_OFF_PORT_21.Item(7).Visible = True
                LED_ON_PORT_21.Item(7).Visible = False
            ' 12 hex is 18 decimal, and Port21_Read_Timer_Tick sends it here because 16 <= 18 <=
            ' 31.
            Case "12"
                ' Bit 0 of 12 hex is clear, so lamp 0 goes dark.
                LED_OFF_PORT_21.Item(0).Visible = True
                LED_ON_PORT_21.Item(0).Visible = False
                ' Switch 0's Text is left alone, so the summing loop in Command_PORT21_Click still
                ' counts that switch by its Text, not by this color.
                PORT_21.Item(0).BackColor = System.Drawing.ColorTranslator.FromOle(16761024)
                ' 12 hex is 0001 0010, so bit 1 is the only low-digit bit above bit 0 that is set.
                ' Lamp 1 is lit here, while lamps 2 and 3 stay dark.
                LED_ON_PORT_21.Item(1).Visible = True
                LED_OFF_PORT_21.Item(1).Visible = False
                LED_OFF_PORT_21.Item(2).Visible = True
                LED_ON_PORT_21.Item(2).Visible = False
                LED_OFF_PORT_21.Item(3).Visible = True
                LED_ON_PORT_21.Item(3).Visible = False
                LED_ON_PORT_21.Item(4).Visible = True
                LED_OFF_PORT_21.Item(4).Visible = False
                LED_OFF_PORT_21.Item(5).Visible = True
                LED_ON_PORT_21.Item(5).Visible = False
                LED_OFF_PORT_21.Item(6).Visible = True
                LED_ON_PORT_21.Item(6).Visible = False
                LED_OFF_PORT_21.Item(7).Visible = True
                LED_ON_PORT_21.Item(7).Visible = False
            ' 13 hex is 0001 0011, so lamps 0, 1 and 4 are lit and the rest are dark.
            Case "13"
                ' Lamps 0 and 1 together stand for the low digit 3, which is 1 + 2.
                LED_ON_PORT_21.Item(0).Visible = True
                LED_OFF_PORT_21.Item(0).Visible = False
                LED_ON_PORT_21.Item(1).Visible = True
                LED_OFF_PORT_21.Item(1).Visible = False
                ' Lamps 2 and 3 stay dark because the low digit 3 is below 4.
                LED_OFF_PORT_21.Item(2).Visible = True
                LED_ON_PORT_21.Item(2).Visible = False
                LED_OFF_PORT_21.Item(3).Visible = True
                LED_ON_PORT_21.Item(3).Visible = False
                LED_ON_PORT_21.Item(4).Visible = True
                LED_OFF_PORT_21.Item(4).Visible = False
                LED_OFF_PORT_21.Item(5).Visible = True
                LED_ON_PORT_21.Item(5).Visible = False
                LED_OFF_PORT_21.Item(6).Visible = True
                LED_ON_PORT_21.Item(6).Visible = False
                LED_OFF_PORT_21.Item(7).Visible = True
                LED_ON_PORT_21.Item(7).Visible = False
            ' 14 hex is 20 decimal: 16 from lamp 4 plus 4 from lamp 2.
            Case "14"
                LED_OFF_PORT_21.Item(0).Visible = True
                LED_ON_PORT_21.Item(0).Visible = False
                ' This repaint runs whatever color switch 0 had before, with no check of its
                ' current state.
                PORT_21.Item(0).BackColor = System.Drawing.ColorTranslator.FromOle(16761024)
                LED_OFF_PORT_21.Item(1).Visible = True
                LED_ON_PORT_21.Item(1).Visible = False
                ' 14 hex is 0001 0100, so lamp 2 is the only one of lamps 1 to 3 that is lit.
                LED_ON_PORT_21.Item(2).Visible = True
                LED_OFF_PORT_21.Item(2).Visible = False
                LED_OFF_PORT_21.Item(3).Visible = True
                LED_ON_PORT_21.Item(3).Visible = False
                LED_ON_PORT_21.Item(4).Visible = True
                LED_OFF_PORT_21.Item(4).Visible = False
                LED_OFF_PORT_21.Item(5).Visible = True
                LED_ON_PORT_21.Item(5).Visible = False
                LED_OFF_PORT_21.Item(6).Visible = True
                LED_ON_PORT_21.Item(6).Visible = False
                LED_OFF_PORT_21.Item(7).Visible = True
                LED_ON_PORT_21.Item(7).Visible = False
            ' 15 hex is 0001 0101, so lamps 0, 2 and 4 are lit.
            Case "15"
                ' The lit lamps 0, 2 and 4 carry weights 1, 4 and 16, which add to 21, the decimal
                ' value of 15 hex.
                LED_ON_PORT_21.Item(0).Visible = True
                LED_OFF_PORT_21.Item(0).Visible = False
                LED_OFF_PORT_21.Item(1).Visible = True
                LED_ON_PORT_21.Item(1).Visible = False
                LED_ON_PORT_21.Item(2).Visible = True
                LED_OFF_PORT_21.Item(2).Visible = False
                LED_OFF_PORT_21.Item(3).Visible = True
                LED_ON_PORT_21.Item(3).Visible = False
                LED_ON_PORT_21.Item(4).Visible = True
                LED_OFF_PORT_21.Item(4).Visible = False
                LED_OFF_PORT_21.Item(5).Visible = True
                LED_ON_PORT_21.Item(5).Visible = False
                LED_OFF_PORT_21.Item(6).Visible = True
                LED_ON_PORT_21.Item(6).Visible = False
                LED_OFF_PORT_21.Item(7).Visible = True
                LED_ON_PORT_21.Item(7).Visible = False
            ' 16 hex is 22 decimal, or 0001 0110, so lamps 1, 2 and 4 are lit and lamps 0 and 3
            ' are dark.
            Case "16"
                LED_OFF_PORT_21.Item(0).Visible = True
                LED_ON_PORT_21.Item(0).Visible = False
                ' The Enabled state of the switches is not touched here. That state comes from
                ' port 20h through Port21_Timer_Tick.
                PORT_21.Item(0).BackColor = System.Drawing.ColorTranslator.FromOle(16761024)
                LED_ON_PORT_21.Item(1).Visible = True
                LED_OFF_PORT_21.Item(1).Visible = False
                LED_ON_PORT_21.Item(2).Visible = True
                LED_OFF_PORT_21.Item(2).Visible = False
                LED_OFF_PORT_21.Item(3).Visible = True
                LED_ON_PORT_21.Item(3).Visible = False
                LED_ON_PORT_21.Item(4).Visible = True
                LED_OFF_PORT_21.Item(4).Visible = False
                LED_OFF_PORT_21.Item(5).Visible = True
                LED_ON_PORT_21.Item(5).Visible = False
                LED_OFF_PORT_21.Item(6).Visible = True
                LED_ON_PORT_21.Item(6).Visible = False
                LED_OFF_PORT_21.Item(7).Visible = True
                LED_ON_PORT_21.Item(7).Visible = False
            ' 17 hex is 0001 0111, so lamps 0, 1, 2 and 4 are lit, and lamp 3 stays dark.
            Case "17"
                ' The weights of the lit lamps, 1 + 2 + 4 + 16, give 23, which is 17 hex.
                LED_ON_PORT_21.Item(0).Visible = True
                LED_OFF_PORT_21.Item(0).Visible = False
                LED_ON_PORT_21.Item(1).Visible = True
                LED_OFF_PORT_21.Item(1).Visible = False
                LED_ON_PORT_21.Item(2).Visible = True
                LED_OFF_PORT_21.Item(2).Visible = False
                ' Lamp 3 is the next bit to light, and it first comes on at 18 hex.
                LED_OFF_PORT_21.Item(3).Visible = True
                LED_ON_PORT_21.Item(3).Visible = False
                LED_ON_PORT_21.Item(4).Visible = True
                LED_OFF_PORT_21.Item(4).Visible = False
                LED_OFF_PORT_21.Item(5).Visible = True
                LED_ON_PORT_21.Item(5).Visible = False
                LED_OFF_PORT_21.Item(6).Visible = True
                LED_ON_PORT_21.Item(6).Visible = False
                LED_OFF_PORT_21.Item(7).Visible = True
                LED_ON_PORT_21.Item(7).Visible = False
            ' 18 hex is 24 decimal, the value Command_PORT21_Click writes when only switches 3 and
            ' 4 are on (8 + 16).
            Case "18"
                LED_OFF_PORT_21.Item(0).Visible = True
                LED_ON_PORT_21.Item(0).Visible = False
                PORT_21.Item(0).BackColor = System.Drawing.ColorTranslator.FromOle(16761024)
                ' Lamps 1 and 2 go dark again after being lit for 16 and 17 hex. Going from 17 hex
                ' (0001 0111) to 18 hex (0001 1000) therefore changes four lamps at once: 0, 1 and
                ' 2 go off and 3 comes on.
                LED_OFF_PORT_21.Item(1).Visible = True
                LED_ON_PORT_21.Item(1).Visible = False
                LED_OFF_PORT_21.Item(2).Visible = True
                LED_ON_PORT_21.Item(2).Visible = False
                ' 18 hex is 0001 1000. The low digit 8 sets only bit 3, so lamps 1 and 2 are dark
                ' here.
                LED_ON_PORT_21.Item(3).Visible = True
                LED_OFF_PORT_21.Item(3).Visible = False
                LED_ON_PORT_21.Item(4).Visible = True
                LED_OFF_PORT_21.Item(4).Visible = False
                LED_OFF_PORT_21.Item(5).Visible = True
                LED_ON_PORT_21.Item(5).Visible = False
                LED_OFF_PORT_21.Item(6).Visible = True
                LED_ON_PORT_21.Item(6).Visible = False
                LED_OFF_PORT_21.Item(7).Visible = True
                LED_ON_PORT_21.Item(7).Visible = False
            ' 19 hex is 0001 1001, so lamps 0, 3 and 4 are lit.
            Case "19"
                ' 19 hex is 25 decimal, made of the weights 1, 8 and 16.
                LED_ON_PORT_21.Item(0).Visible = True
                LED_OFF_PORT_21.Item(0).Visible = False
                LED_OFF_PORT_21.Item(1).Visible = True
                LED_ON_PORT_21.Item(1).Visible = False
                LED_OFF_PORT_21.Item(2).Visible = True
                LED_ON_PORT_21.Item(2).Visible = False
                LED_ON_PORT_21.Item(3).Visible = True
                LED_OFF_PORT_21.Item(3).Visible = False
                LED_ON_PORT_21.Item(4).Visible = True
                LED_OFF_PORT_21.Item(4).Visible = False
                LED_OFF_PORT_21.Item(5).Visible = True
                LED_ON_PORT_21.Item(5).Visible = False
                LED_OFF_PORT_21.Item(6).Visible = True
                LED_ON_PORT_21.Item(6).Visible = False
                LED_OFF_PORT_21.Item(7).Visible = True
                LED_ON_PORT_21.Item(7).Visible = False
            ' 1A hex is 26 decimal, or 2 + 8 + 16 by lamp weights.
            Case "1A"
                LED_OFF_PORT_21.Item(0).Visible = True
                LED_ON_PORT_21.Item(0).Visible = False
                PORT_21.Item(0).BackColor = System.Drawing.ColorTranslator.FromOle(16761024)
                ' 1A hex is 0001 1010, so lamps 1 and 3 are lit among lamps 1 to 3, with lamp 2
                ' dark.
                LED_ON_PORT_21.Item(1).Visible = True
                LED_OFF_PORT_21.Item(1).Visible = False
                LED_OFF_PORT_21.Item(2).Visible = True
                LED_ON_PORT_21.Item(2).Visible = False
                LED_ON_PORT_21.Item(3).Visible = True
                LED_OFF_PORT_21.Item(3).Visible = False
                LED_ON_PORT_21.Item(4).Visible = True
                LED_OFF_PORT_21.Item(4).Visible = False
                LED_OFF_PORT_21.Item(5).Visible = True
                LED_ON_PORT_21.Item(5).Visible = False
                LED_OFF_PORT_21.Item(6).Visible = True
                LED_ON_PORT_21.Item(6).Visible = False
                LED_OFF_PORT_21.Item(7).Visible = True
                LED_ON_PORT_21.Item(7).Visible = False
            ' 1B hex is 0001 1011, so lamps 0, 1, 3 and 4 are lit.
            Case "1B"
                ' The weights 1 + 2 + 8 + 16 give 27, which is 1B hex.
                LED_ON_PORT_21.Item(0).Visible = True
                LED_OFF_PORT_21.Item(0).Visible = False
                LED_ON_PORT_21.Item(1).Visible = True
                LED_OFF_PORT_21.Item(1).Visible = False
                LED_OFF_PORT_21.Item(2).Visible = True
                LED_ON_PORT_21.Item(2).Visible = False
                LED_ON_PORT_21.Item(3).Visible = True
                LED_OFF_PORT_21.Item(3).Visible = False
                LED_ON_PORT_21.Item(4).Visible = True
                LED_OFF_PORT_21.Item(4).Visible = False
                LED_OFF_PORT_21.Item(5).Visible = True
                LED_ON_PORT_21.Item(5).Visible = False
                LED_OFF_PORT_21.Item(6).Visible = True
                LED_ON_PORT_21.Item(6).Visible = False
                LED_OFF_PORT_21.Item(7).Visible = True
                LED_ON_PORT_21.Item(7).Visible = False
            ' 1C hex is 28 decimal: 4 + 8 + 16.
            Case "1C"
                LED_OFF_PORT_21.Item(0).Visible = True
                LED_ON_PORT_21.Item(0).Visible = False
                PORT_21.Item(0).BackColor = System.Drawing.ColorTranslator.FromOle(16761024)
                LED_OFF_PORT_21.Item(1).Visible = True
                LED_ON_PORT_21.Item(1).Visible = False
                ' 1C hex is 0001 1100, so lamps 2 and 3 are lit and lamp 1 is dark.
                LED_ON_PORT_21.Item(2).Visible = True
                LED_OFF_PORT_21.Item(2).Visible = False
                LED_ON_PORT_21.Item(3).Visible = True
                LED_OFF_PORT_21.Item(3).Visible = False
                LED_ON_PORT_21.Item(4).Visible = True
                LED_OFF_PORT_21.Item(4).Visible = False
                LED_OFF_PORT_21.Item(5).Visible = True
                LED_ON_PORT_21.Item(5).Visible = False
                LED_OFF_PORT_21.Item(6).Visible = True
                LED_ON_PORT_21.Item(6).Visible = False
                LED_OFF_PORT_21.Item(7).Visible = True
                LED_ON_PORT_21.Item(7).Visible = False
            ' 1D hex is 0001 1101, so lamps 0, 2, 3 and 4 are lit.
            Case "1D"
                ' 1D hex is 29 decimal: 1 + 4 + 8 + 16.
                LED_ON_PORT_21.Item(0).Visible = True
                LED_OFF_PORT_21.Item(0).Visible = False
                LED_OFF_PORT_21.Item(1).Visible = True
                LED_ON_PORT_21.Item(1).Visible = False
                LED_ON_PORT_21.Item(2).Visible = True
                LED_OFF_PORT_21.Item(2).Visible = False
                LED_ON_PORT_21.Item(3).Visible = True
                LED_OFF_PORT_21.Item(3).Visible = False
                LED_ON_PORT_21.Item(4).Visible = True
                LED_OFF_PORT_21.Item(4).Visible = False
                LED_OFF_PORT_21.Item(5).Visible = True
                LED_ON_PORT_21.Item(5).Visible = False
                LED_OFF_PORT_21.Item(6).Visible = True
                LED_ON_PORT_21.Item(6).Visible = False
                LED_OFF_PORT_21.Item(7).Visible = True
                LED_ON_PORT_21.Item(7).Visible = False
            ' 1E hex is 30 decimal. It is the highest even value handled and the last Case that
            ' repaints switch 0.
            Case "1E"
                LED_OFF_PORT_21.Item(0).Visible = True
                LED_ON_PORT_21.Item(0).Visible = False
                PORT_21.Item(0).BackColor = System.Drawing.ColorTranslator.FromOle(16761024)
                ' 1E hex is 0001 1110, so lamps 1, 2 and 3 are all lit.
                LED_ON_PORT_21.Item(1).Visible = True
                LED_OFF_PORT_21.Item(1).Visible = False
                LED_ON_PORT_21.Item(2).Visible = True
                LED_OFF_PORT_21.Item(2).Visible = False
                LED_ON_PORT_21.Item(3).Visible = True
                LED_OFF_PORT_21.Item(3).Visible = False
                ' With lamps 1 to 4 lit, the weights 2 + 4 + 8 + 16 add to 30.
                LED_ON_PORT_21.Item(4).Visible = True
                LED_OFF_PORT_21.Item(4).Visible = False
                LED_OFF_PORT_21.Item(5).Visible = True
                LED_ON_PORT_21.Item(5).Visible = False
                LED_OFF_PORT_21.Item(6).Visible = True
                LED_ON_PORT_21.Item(6).Visible = False
                LED_OFF_PORT_21.Item(7).Visible = True
                LED_ON_PORT_21.Item(7).Visible = False
            ' 1F hex is the highest value handled. As 0001 1111, it lights lamps 0 to 4 and leaves
            ' lamps 5 to 7 dark.
            Case "1F"
                ' All five lit lamps together give 1 + 2 + 4 + 8 + 16 = 31, the top of the range
                ' that Port21_Read_Timer_Tick sends here.
                LED_ON_PORT_21.Item(0).Visible = True
                LED_OFF_PORT_21.Item(0).Visible = False
                LED_ON_PORT_21.Item(1).Visible = True
                LED_OFF_PORT_21.Item(1).Visible = False
                LED_ON_PORT_21.Item(2).Visible = True
                LED_OFF_PORT_21.Item(2).Visible = False
                LED_ON_PORT_21.Item(3).Visible = True
                LED_OFF_PORT_21.Item(3).Visible = False
                LED_ON_PORT_21.Item(4).Visible = True
                LED_OFF_PORT_21.Item(4).Visible = False
                ' Every Case writes these last three pairs in the same OFF-first order. A change
                ' to how dark lamps are shown must therefore be made in all sixteen Cases.
                LED_OFF_PORT_21.Item(5).Visible = True
                LED_ON_PORT_21.Item(5).Visible = False
                LED_OFF_PORT_21.Item(6).Visible = True
                LED_ON_PORT_21.Item(6).Visible = False
                LED_OFF_PORT_21.Item(7).Visible = True
                LED_ON_PORT_21.Item(7).Visible = False
        End Select
    End Sub
End Class
