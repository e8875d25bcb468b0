' Shows a byte held in Port00 as eight lamps: the method matches Port00 against the sixteen
' two-digit hexadecimal texts from 10 to 1F. For each bit index from 0 to 7 it makes either the
' LED_ON_PORT_00 or the LED_OFF_PORT_00 control of that index visible and hides the other. Every
' branch writes all eight pairs, so the lamps show only the current value, whatever an earlier
' call left on them. Each branch also sets fixed colors on the PORT_00 cells at indexes 4 and 6.
' Port00 is only read here, never changed, so the caller must set it before calling.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form

    ' Lecture des ports 10 à 1F
    Public Sub Read_PortA_10_1F()
        'Donnée à lire sur le port A 00010000

        Select Case Port00
            ' From 10 to 1F the high digit is always 1, so every Case lights bit 4 and leaves bits
            ' 5 to 7 dark. Only bits 0 to 3 follow the low digit. For "10" that is 0001 0000, with
            ' bits 0 to 3 all dark. There is no Case Else, so a value outside this range updates
            ' nothing.
            Case "10"
                ' Valeur binaire = 00010000
                LED_OFF_PORT_00.Item(0).Visible = True
                ' Within each pair the two assignments must be opposite. If both were True, both
                ' the lit and the dark image of that bit would be visible. If both were False, the
                ' bit would show no lamp at all.
                LED_ON_PORT_00.Item(0).Visible = False
                LED_ON_PORT_00.Item(0).Visible = False
                ' Index 1 is the bit of weight 2. Low digit 0 carries no weight at all, so this
                ' pair shows OFF.
                LED_OFF_PORT_00.Item(1).Visible = True
                LED_ON_PORT_00.Item(1).Visible = False
                ' Index 2 is the bit of weight 4, and it is dark for low digit 0.
                LED_OFF_PORT_00.Item(2).Visible = True
                LED_ON_PORT_00.Item(2).Visible = False
                ' Index 3, weight 8, is the highest bit of the low digit. This is the only branch
                ' where all four low pairs show OFF, because 0 is the only low digit with no set
                ' bit.
                LED_OFF_PORT_00.Item(3).Visible = True
                LED_ON_PORT_00.Item(3).Visible = False
                ' Bit 4 is the set bit of the high digit 1, so it is lit for every value in this
                ' range.
                LED_ON_PORT_00.Item(4).Visible = True
                ' Hiding the OFF lamp matters as much as showing the ON lamp. Every branch repeats
                ' this pair, so bit 4 always ends up lit here.
                LED_OFF_PORT_00.Item(4).Visible = False
                ' FromOle reads the value as an OLE color, with blue in the high byte and red in
                ' the low byte. So &H8080FF is red FF with green and blue 80. Every Case sets the
                ' same color, so this highlight does not depend on the value read.
                PORT_00.Item(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                ' Bits 5 to 7 come from the high digit 1 and stay dark across the whole range.
                LED_OFF_PORT_00.Item(5).Visible = True
                ' Index 5 has weight 32. Setting it would need a value of 20 or above, and no
                ' label here matches such a value.
                LED_ON_PORT_00.Item(5).Visible = False
                ' Index 6 has weight 64 and is dark. Its PORT_00 cell still gets the fixed color
                ' below, so that tint does not reflect the bit.
                LED_OFF_PORT_00.Item(6).Visible = True
                LED_ON_PORT_00.Item(6).Visible = False
                ' In the same blue, green, red order, &HFFC0C0 is blue FF with green and red C0.
                PORT_00.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                ' Index 7 is the most significant bit, weight 128, and the high digit 1 never sets
                ' it.
                LED_OFF_PORT_00.Item(7).Visible = True
                LED_ON_PORT_00.Item(7).Visible = False
            ' "11" = 0001 0001, so bit 0 is lit.
            Case "11"
                ' For 11, only index 0 differs from the 10 branch: its ON lamp shows and its OFF
                ' lamp hides. The other seven pairs match the 10 branch exactly.
                LED_ON_PORT_00.Item(0).Visible = True
                LED_OFF_PORT_00.Item(0).Visible = False
                ' Indexes 1 to 3 stay dark because low digit 1 carries only weight 1.
                LED_OFF_PORT_00.Item(1).Visible = True
                LED_ON_PORT_00.Item(1).Visible = False
                LED_OFF_PORT_00.Item(2).Visible = True
                LED_ON_PORT_00.Item(2).Visible = False
                LED_OFF_PORT_00.Item(3).Visible = True
                LED_ON_PORT_00.Item(3).Visible = False
                ' The bit 4 lines repeat unchanged in each of the sixteen branches. Any change to
                ' how the high digit is shown must therefore be made in all of them.
                LED_ON_PORT_00.Item(4).Visible = True
                LED_OFF_PORT_00.Item(4).Visible = False
                ' This is the same fixed color as in every other branch. Changing the highlight
                ' means editing this line in all sixteen branches, which with index 6 makes
                ' thirty-two color lines.
                PORT_00.Item(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_00.Item(5).Visible = True
                LED_ON_PORT_00.Item(5).Visible = False
                LED_OFF_PORT_00.Item(6).Visible = True
                LED_ON_PORT_00.Item(6).Visible = False
                ' Index 6 gets its blue tint here even though its lamp shows OFF. The color and
                ' the lamp state are set independently.
                PORT_00.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_00.Item(7).Visible = True
                LED_ON_PORT_00.Item(7).Visible = False
            ' "12" = 0001 0010, so bit 1 is lit and bit 0 is dark.
            Case "12"
                ' For 12, low digit 2 is weight 2 alone, so index 0 shows its OFF lamp while index
                ' 1 below shows ON.
                LED_OFF_PORT_00.Item(0).Visible = True
                LED_ON_PORT_00.Item(0).Visible = False
                LED_ON_PORT_00.Item(0).Visible = False
                ' Index 1 is the one lit bit of the low digit in this branch.
                LED_ON_PORT_00.Item(1).Visible = True
                LED_OFF_PORT_00.Item(1).Visible = False
                LED_OFF_PORT_00.Item(2).Visible = True
                LED_ON_PORT_00.Item(2).Visible = False
                LED_OFF_PORT_00.Item(3).Visible = True
                LED_ON_PORT_00.Item(3).Visible = False
                LED_ON_PORT_00.Item(4).Visible = True
                LED_OFF_PORT_00.Item(4).Visible = False
                PORT_00.Item(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_00.Item(5).Visible = True
                LED_ON_PORT_00.Item(5).Visible = False
                LED_OFF_PORT_00.Item(6).Visible = True
                LED_ON_PORT_00.Item(6).Visible = False
                ' No branch sets any PORT_00 cell other than indexes 4 and 6, so the rest keep
                ' whatever color other code gave them.
                PORT_00.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_00.Item(7).Visible = True
                LED_ON_PORT_00.Item(7).Visible = False
            ' "13" = 0001 0011, so bits 0 and 1 are lit.
            Case "13"
                ' For 13, 3 is 2 plus 1, so indexes 0 and 1 both show ON.
                LED_ON_PORT_00.Item(0).Visible = True
                LED_OFF_PORT_00.Item(0).Visible = False
                LED_ON_PORT_00.Item(1).Visible = True
                LED_OFF_PORT_00.Item(1).Visible = False
                ' Weights 4 and 8 are both missing from 3, so the pairs at indexes 2 and 3 show
                ' OFF.
                LED_OFF_PORT_00.Item(2).Visible = True
                LED_ON_PORT_00.Item(2).Visible = False
                LED_OFF_PORT_00.Item(3).Visible = True
                LED_ON_PORT_00.Item(3).Visible = False
                LED_ON_PORT_00.Item(4).Visible = True
                LED_OFF_PORT_00.Item(4).Visible = False
                PORT_00.Item(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_00.Item(5).Visible = True
                LED_ON_PORT_00.Item(5).Visible = False
                LED_OFF_PORT_00.Item(6).Visible = True
                LED_ON_PORT_00.Item(6).Visible = False
                PORT_00.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_00.Item(7).Visible = True
                LED_ON_PORT_00.Item(7).Visible = False
            ' "14" = 0001 0100, so bit 2 is lit.
            Case "14"
                ' For 14, 4 is weight 4 alone, so index 2 is the only low lamp that lights.
                LED_OFF_PORT_00.Item(0).Visible = True
                LED_ON_PORT_00.Item(0).Visible = False
                LED_ON_PORT_00.Item(0).Visible = False
                LED_OFF_PORT_00.Item(1).Visible = True
                LED_ON_PORT_00.Item(1).Visible = False
                ' Index 2 carries the weight 4 of this low digit.
                LED_ON_PORT_00.Item(2).Visible = True
                LED_OFF_PORT_00.Item(2).Visible = False
                LED_OFF_PORT_00.Item(3).Visible = True
                LED_ON_PORT_00.Item(3).Visible = False
                LED_ON_PORT_00.Item(4).Visible = True
                LED_OFF_PORT_00.Item(4).Visible = False
                PORT_00.Item(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_00.Item(5).Visible = True
                LED_ON_PORT_00.Item(5).Visible = False
                LED_OFF_PORT_00.Item(6).Visible = True
                LED_ON_PORT_00.Item(6).Visible = False
                ' The index 6 color is repeated here unchanged, as in every branch.
                PORT_00.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_00.Item(7).Visible = True
                LED_ON_PORT_00.Item(7).Visible = False
            ' "15" = 0001 0101, so bits 0 and 2 are lit.
            Case "15"
                ' For 15, 5 is 4 plus 1. That lights indexes 0 and 2 and leaves index 1, between
                ' them, dark.
                LED_ON_PORT_00.Item(0).Visible = True
                LED_OFF_PORT_00.Item(0).Visible = False
                LED_OFF_PORT_00.Item(1).Visible = True
                LED_ON_PORT_00.Item(1).Visible = False
                LED_ON_PORT_00.Item(2).Visible = True
                LED_OFF_PORT_00.Item(2).Visible = False
                LED_OFF_PORT_00.Item(3).Visible = True
                LED_ON_PORT_00.Item(3).Visible = False
                LED_ON_PORT_00.Item(4).Visible = True
                LED_OFF_PORT_00.Item(4).Visible = False
                PORT_00.Item(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_00.Item(5).Visible = True
                LED_ON_PORT_00.Item(5).Visible = False
                LED_OFF_PORT_00.Item(6).Visible = True
                LED_ON_PORT_00.Item(6).Visible = False
                PORT_00.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_00.Item(7).Visible = True
                LED_ON_PORT_00.Item(7).Visible = False
            ' "16" = 0001 0110, so bits 1 and 2 are lit.
            Case "16"
                ' For 16, 6 is 4 plus 2, so index 0 shows OFF while indexes 1 and 2 light.
                LED_OFF_PORT_00.Item(0).Visible = True
                LED_ON_PORT_00.Item(0).Visible = False
                LED_ON_PORT_00.Item(0).Visible = False
                LED_ON_PORT_00.Item(1).Visible = True
                LED_OFF_PORT_00.Item(1).Visible = False
                LED_ON_PORT_00.Item(2).Visible = True
                LED_OFF_PORT_00.Item(2).Visible = False
                LED_OFF_PORT_00.Item(3).Visible = True
                LED_ON_PORT_00.Item(3).Visible = False
                LED_ON_PORT_00.Item(4).Visible = True
                LED_OFF_PORT_00.Item(4).Visible = False
                PORT_00.Item(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_00.Item(5).Visible = True
                LED_ON_PORT_00.Item(5).Visible = False
                LED_OFF_PORT_00.Item(6).Visible = True
                LED_ON_PORT_00.Item(6).Visible = False
                ' Same fixed index 6 color as in the other branches.
                PORT_00.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_00.Item(7).Visible = True
                LED_ON_PORT_00.Item(7).Visible = False
            ' "17" = 0001 0111, so bits 0 to 2 are lit and bit 3 is dark.
            Case "17"
                ' For 17, 7 is 4 plus 2 plus 1, the largest low digit below 8. So index 3 is the
                ' only dark low lamp.
                LED_ON_PORT_00.Item(0).Visible = True
                LED_OFF_PORT_00.Item(0).Visible = False
                LED_ON_PORT_00.Item(1).Visible = True
                LED_OFF_PORT_00.Item(1).Visible = False
                LED_ON_PORT_00.Item(2).Visible = True
                LED_OFF_PORT_00.Item(2).Visible = False
                ' Lighting index 3 needs a low digit of 8 or more, and 7 does not reach it.
                LED_OFF_PORT_00.Item(3).Visible = True
                LED_ON_PORT_00.Item(3).Visible = False
                LED_ON_PORT_00.Item(4).Visible = True
                LED_OFF_PORT_00.Item(4).Visible = False
                PORT_00.Item(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_00.Item(5).Visible = True
                LED_ON_PORT_00.Item(5).Visible = False
                LED_OFF_PORT_00.Item(6).Visible = True
                LED_ON_PORT_00.Item(6).Visible = False
                PORT_00.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_00.Item(7).Visible = True
                LED_ON_PORT_00.Item(7).Visible = False
            ' "18" = 0001 1000, so bit 3 is the only lit bit among the low four.
            Case "18"
                ' For 18, 8 is weight 8 alone. Indexes 0 to 2 show OFF, and index 3 lights for the
                ' first time in this range.
                LED_OFF_PORT_00.Item(0).Visible = True
                LED_ON_PORT_00.Item(0).Visible = False
                LED_ON_PORT_00.Item(0).Visible = False
                LED_OFF_PORT_00.Item(1).Visible = True
                LED_ON_PORT_00.Item(1).Visible = False
                LED_OFF_PORT_00.Item(2).Visible = True
                LED_ON_PORT_00.Item(2).Visible = False
                ' From here to 1F the low digit is 8 or more, so index 3 is lit in every remaining
                ' branch.
                LED_ON_PORT_00.Item(3).Visible = True
                LED_OFF_PORT_00.Item(3).Visible = False
                LED_ON_PORT_00.Item(4).Visible = True
                LED_OFF_PORT_00.Item(4).Visible = False
                PORT_00.Item(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_00.Item(5).Visible = True
                LED_ON_PORT_00.Item(5).Visible = False
                LED_OFF_PORT_00.Item(6).Visible = True
                LED_ON_PORT_00.Item(6).Visible = False
                ' Same fixed index 6 color as in the other branches.
                PORT_00.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_00.Item(7).Visible = True
                LED_ON_PORT_00.Item(7).Visible = False
            ' "19" = 0001 1001, so bits 0 and 3 are lit.
            Case "19"
                ' For 19, 9 is 8 plus 1, so indexes 0 and 3 light while indexes 1 and 2 stay dark.
                LED_ON_PORT_00.Item(0).Visible = True
                LED_OFF_PORT_00.Item(0).Visible = False
                LED_OFF_PORT_00.Item(1).Visible = True
                LED_ON_PORT_00.Item(1).Visible = False
                LED_OFF_PORT_00.Item(2).Visible = True
                LED_ON_PORT_00.Item(2).Visible = False
                LED_ON_PORT_00.Item(3).Visible = True
                LED_OFF_PORT_00.Item(3).Visible = False
                LED_ON_PORT_00.Item(4).Visible = True
                LED_OFF_PORT_00.Item(4).Visible = False
                PORT_00.Item(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_00.Item(5).Visible = True
                LED_ON_PORT_00.Item(5).Visible = False
                LED_OFF_PORT_00.Item(6).Visible = True
                LED_ON_PORT_00.Item(6).Visible = False
                PORT_00.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_00.Item(7).Visible = True
                LED_ON_PORT_00.Item(7).Visible = False
            ' "1A" = 0001 1010, so bits 1 and 3 are lit. The letter digit must be spelled as in
            ' this label for the Case to match.
            Case "1A"
                ' For 1A, A is 10, which is 8 plus 2. Weight 1 is missing, so index 0 shows OFF
                ' here.
                LED_OFF_PORT_00.Item(0).Visible = True
                LED_ON_PORT_00.Item(0).Visible = False
                LED_ON_PORT_00.Item(0).Visible = False
                ' Index 1 takes the weight 2 of the value 10.
                LED_ON_PORT_00.Item(1).Visible = True
                LED_OFF_PORT_00.Item(1).Visible = False
                LED_OFF_PORT_00.Item(2).Visible = True
                LED_ON_PORT_00.Item(2).Visible = False
                LED_ON_PORT_00.Item(3).Visible = True
                LED_OFF_PORT_00.Item(3).Visible = False
                LED_ON_PORT_00.Item(4).Visible = True
                LED_OFF_PORT_00.Item(4).Visible = False
                PORT_00.Item(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_00.Item(5).Visible = True
                LED_ON_PORT_00.Item(5).Visible = False
                LED_OFF_PORT_00.Item(6).Visible = True
                LED_ON_PORT_00.Item(6).Visible = False
                PORT_00.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_00.Item(7).Visible = True
                LED_ON_PORT_00.Item(7).Visible = False
            ' "1B" = 0001 1011, so bits 0, 1 and 3 are lit.
            Case "1B"
                ' For 1B, B is 11, which is 8 plus 2 plus 1. So index 2 is the only one of the low
                ' four that shows OFF.
                LED_ON_PORT_00.Item(0).Visible = True
                LED_OFF_PORT_00.Item(0).Visible = False
                LED_ON_PORT_00.Item(1).Visible = True
                LED_OFF_PORT_00.Item(1).Visible = False
                ' Weight 4 is missing from 11, so index 2 stays dark.
                LED_OFF_PORT_00.Item(2).Visible = True
                LED_ON_PORT_00.Item(2).Visible = False
                LED_ON_PORT_00.Item(3).Visible = True
                LED_OFF_PORT_00.Item(3).Visible = False
                LED_ON_PORT_00.Item(4).Visible = True
                LED_OFF_PORT_00.Item(4).Visible = False
                PORT_00.Item(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_00.Item(5).Visible = True
                LED_ON_PORT_00.Item(5).Visible = False
                LED_OFF_PORT_00.Item(6).Visible = True
                LED_ON_PORT_00.Item(6).Visible = False
                ' Same fixed index 6 color as in the other branches.
                PORT_00.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_00.Item(7).Visible = True
                LED_ON_PORT_00.Item(7).Visible = False
            ' "1C" = 0001 1100, so bits 2 and 3 are lit.
            Case "1C"
                ' For 1C, C is 12, which is 8 plus 4. Weights 1 and 2 are missing, so indexes 0
                ' and 1 show OFF.
                LED_OFF_PORT_00.Item(0).Visible = True
                LED_ON_PORT_00.Item(0).Visible = False
                LED_OFF_PORT_00.Item(1).Visible = True
                LED_ON_PORT_00.Item(1).Visible = False
                ' Indexes 2 and 3 carry the weights 4 and 8 that make up 12.
                LED_ON_PORT_00.Item(2).Visible = True
                LED_OFF_PORT_00.Item(2).Visible = False
                LED_ON_PORT_00.Item(3).Visible = True
                LED_OFF_PORT_00.Item(3).Visible = False
                LED_ON_PORT_00.Item(4).Visible = True
                LED_OFF_PORT_00.Item(4).Visible = False
                PORT_00.Item(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_00.Item(5).Visible = True
                LED_ON_PORT_00.Item(5).Visible = False
                LED_OFF_PORT_00.Item(6).Visible = True
                LED_ON_PORT_00.Item(6).Visible = False
                PORT_00.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_00.Item(7).Visible = True
                LED_ON_PORT_00.Item(7).Visible = False
            ' "1D" = 0001 1101, so bits 0, 2 and 3 are lit.
            Case "1D"
                ' For 1D, D is 13, which is 8 plus 4 plus 1. So index 1, weight 2, is the only
                ' dark low lamp.
                LED_ON_PORT_00.Item(0).Visible = True
                LED_OFF_PORT_00.Item(0).Visible = False
                LED_OFF_PORT_00.Item(1).Visible = True
                LED_ON_PORT_00.Item(1).Visible = False
                LED_ON_PORT_00.Item(2).Visible = True
                LED_OFF_PORT_00.Item(2).Visible = False
                LED_ON_PORT_00.Item(3).Visible = True
                LED_OFF_PORT_00.Item(3).Visible = False
                LED_ON_PORT_00.Item(4).Visible = True
                LED_OFF_PORT_00.Item(4).Visible = False
                PORT_00.Item(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_00.Item(5).Visible = True
                LED_ON_PORT_00.Item(5).Visible = False
                LED_OFF_PORT_00.Item(6).Visible = True
                LED_ON_PORT_00.Item(6).Visible = False
                ' Same fixed index 6 color as in the other branches.
                PORT_00.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_00.Item(7).Visible = True
                LED_ON_PORT_00.Item(7).Visible = False
            ' "1E" = 0001 1110, so bits 1 to 3 are lit and bit 0 is dark.
            Case "1E"
                ' For 1E, E is 14, which is 8 plus 4 plus 2. So index 0, weight 1, is the only
                ' dark low lamp.
                LED_OFF_PORT_00.Item(0).Visible = True
                LED_ON_PORT_00.Item(0).Visible = False
                LED_ON_PORT_00.Item(1).Visible = True
                LED_OFF_PORT_00.Item(1).Visible = False
                LED_ON_PORT_00.Item(2).Visible = True
                LED_OFF_PORT_00.Item(2).Visible = False
                LED_ON_PORT_00.Item(3).Visible = True
                LED_OFF_PORT_00.Item(3).Visible = False
                LED_ON_PORT_00.Item(4).Visible = True
                LED_OFF_PORT_00.Item(4).Visible = False
                PORT_00.Item(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_00.Item(5).Visible = True
                LED_ON_PORT_00.Item(5).Visible = False
                LED_OFF_PORT_00.Item(6).Visible = True
                LED_ON_PORT_00.Item(6).Visible = False
                PORT_00.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_00.Item(7).Visible = True
                LED_ON_PORT_00.Item(7).Visible = False
            ' "1F" = 0001 1111, so bits 0 to 4 are all lit and only bits 5 to 7 stay dark.
            Case "1F"
                ' For 1F, F is 15, which is 8 plus 4 plus 2 plus 1, so every low pair shows ON.
                ' This branch and the 10 branch are the two ends of the range.
                LED_ON_PORT_00.Item(0).Visible = True
                LED_OFF_PORT_00.Item(0).Visible = False
                LED_ON_PORT_00.Item(1).Visible = True
                LED_OFF_PORT_00.Item(1).Visible = False
                LED_ON_PORT_00.Item(2).Visible = True
                LED_OFF_PORT_00.Item(2).Visible = False
                LED_ON_PORT_00.Item(3).Visible = True
                LED_OFF_PORT_00.Item(3).Visible = False
                LED_ON_PORT_00.Item(4).Visible = True
                LED_OFF_PORT_00.Item(4).Visible = False
                PORT_00.Item(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                ' Even with every low bit set, indexes 5 to 7 keep their OFF lamps. The lit
                ' pattern never goes past index 4 in this method.
                LED_OFF_PORT_00.Item(5).Visible = True
                LED_ON_PORT_00.Item(5).Visible = False
                LED_OFF_PORT_00.Item(6).Visible = True
                LED_ON_PORT_00.Item(6).Visible = False
                ' The method sets nothing after End Select, so the lamps and colors set in the
                ' matching branch are what it leaves on the form.
                PORT_00.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_00.Item(7).Visible = True
                LED_ON_PORT_00.Item(7).Visible = False
        End Select

    End Sub


End Class
