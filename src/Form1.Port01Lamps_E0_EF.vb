' Decodes the string in Port01, for values E0 to EF, into eight on/off lamp pictures and two box
' colours on Form1, the same way Read_PortB_D0_DF does for D0 to DF. Both methods write the same
' LED_ON_PORT_01 and LED_OFF_PORT_01 arrays and PORT_01 boxes, so the display shows whichever one
' last matched Port01, and a value neither method handles makes both of them do nothing. Box 6
' gets &H8080FF in both methods, while box 4 gets &HFFC0C0 here and &H8080FF there, so box 4's
' colour also shows which range was displayed last. Option Strict Off permits implicit narrowing
' conversions and late binding in this file, and Option Explicit On still requires every variable
' to be declared.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Shows the byte in Port01 on eight lamps, with lamp n lit when bit n of that byte is 1.
	''' Only the sixteen strings E0 to EF are handled and there is no Case Else. Any other text, or
	''' Nothing, changes no lamp and no field colour, so the previous display stays as it was.
	''' </summary>
	Public Sub Read_PortB_E0_EF()
		
		'READ SW PORT B (E0-EF)
		
		Select Case Port01
			' Every branch writes all eight lamp pairs, not only the bits that changed, so the
			' result never depends on the value shown before. For example, E0 is 1110 0000, so
			' lamps 0 to 4 are off and lamps 5, 6 and 7 are on.
			Case "E0"
				' E0 is 224 = 128 + 64 + 32, the weights of lamps 7, 6 and 5. Each pair below sets
				' one picture visible and its partner hidden, so exactly one of the two shows.
				LED_OFF_PORT_01(0).Visible = True
				LED_ON_PORT_01(0).Visible = False
				LED_OFF_PORT_01(1).Visible = True
				LED_ON_PORT_01(1).Visible = False
				LED_OFF_PORT_01(2).Visible = True
				LED_ON_PORT_01(2).Visible = False
				LED_OFF_PORT_01(3).Visible = True
				LED_ON_PORT_01(3).Visible = False
				' Lamps 4 to 7 come from the high nibble, which is E (1110) in every branch. Lamp
				' 4 is therefore always off and lamps 5 to 7 always on, and only lamps 0 to 3
				' differ between cases.
				LED_OFF_PORT_01(4).Visible = True
				LED_ON_PORT_01(4).Visible = False
				' FromOle reads the number as blue, green, red from the high byte down, so
				' &HFFC0C0 gives red C0, green C0 and blue FF. Every branch sets the same colour,
				' so it appears after the first matched value and nothing here clears it.
				PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				' Bit 5 (weight 32) is set in E but clear in D, so lamp 5 is lit here and dark in
				' Read_PortB_D0_DF, while lamp 4 goes the other way.
				LED_ON_PORT_01(5).Visible = True
				LED_OFF_PORT_01(5).Visible = False
				LED_ON_PORT_01(6).Visible = True
				LED_OFF_PORT_01(6).Visible = False
				' In the same byte order, &H8080FF gives red FF, green 80 and blue 80. Like field
				' 4, it is set identically in every branch.
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				' Lamp 7 carries weight 128 and is lit in every case of both methods.
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
			' E1 differs from E0 only in bit 0, so lamp 0 is the only pair that swaps. Each step
			' up by one flips lamp 0.
			Case "E1"
				' E1 is 225 = 224 + 1.
				LED_ON_PORT_01(0).Visible = True
				LED_OFF_PORT_01(0).Visible = False
				LED_OFF_PORT_01(1).Visible = True
				LED_ON_PORT_01(1).Visible = False
				LED_OFF_PORT_01(2).Visible = True
				LED_ON_PORT_01(2).Visible = False
				LED_OFF_PORT_01(3).Visible = True
				LED_ON_PORT_01(3).Visible = False
				LED_OFF_PORT_01(4).Visible = True
				LED_ON_PORT_01(4).Visible = False
				PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_01(5).Visible = True
				LED_OFF_PORT_01(5).Visible = False
				LED_ON_PORT_01(6).Visible = True
				LED_OFF_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
			' E2 is 1110 0010 (226 = 224 + 2), so only lamp 1 of the low four is lit. Coming from
			' E1, both bit 0 and bit 1 change.
			Case "E2"
				LED_OFF_PORT_01(0).Visible = True
				LED_ON_PORT_01(0).Visible = False
				LED_ON_PORT_01(1).Visible = True
				LED_OFF_PORT_01(1).Visible = False
				LED_OFF_PORT_01(2).Visible = True
				LED_ON_PORT_01(2).Visible = False
				LED_OFF_PORT_01(3).Visible = True
				LED_ON_PORT_01(3).Visible = False
				LED_OFF_PORT_01(4).Visible = True
				LED_ON_PORT_01(4).Visible = False
				PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_01(5).Visible = True
				LED_OFF_PORT_01(5).Visible = False
				LED_ON_PORT_01(6).Visible = True
				LED_OFF_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
			' E3 is 1110 0011 (227 = 224 + 2 + 1): lamps 0 and 1 are lit, and lamps 2 and 3 are
			' dark.
			Case "E3"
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
				PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_01(5).Visible = True
				LED_OFF_PORT_01(5).Visible = False
				LED_ON_PORT_01(6).Visible = True
				LED_OFF_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
			' E4 is 1110 0100. Of lamps 0 to 3, only bit 2 is set, so lamp 2 is the only one lit.
			Case "E4"
				' E4 is 228 = 224 + 4. Coming from E3, the carry clears bits 0 and 1 and sets bit
				' 2, so three low pairs change together.
				LED_OFF_PORT_01(0).Visible = True
				LED_ON_PORT_01(0).Visible = False
				LED_OFF_PORT_01(1).Visible = True
				LED_ON_PORT_01(1).Visible = False
				LED_ON_PORT_01(2).Visible = True
				LED_OFF_PORT_01(2).Visible = False
				LED_OFF_PORT_01(3).Visible = True
				LED_ON_PORT_01(3).Visible = False
				LED_OFF_PORT_01(4).Visible = True
				LED_ON_PORT_01(4).Visible = False
				PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_01(5).Visible = True
				LED_OFF_PORT_01(5).Visible = False
				LED_ON_PORT_01(6).Visible = True
				LED_OFF_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
			' E5 is 1110 0101 (229 = 224 + 4 + 1): lamps 0 and 2 are lit, and lamps 1 and 3 are
			' dark.
			Case "E5"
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
				PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_01(5).Visible = True
				LED_OFF_PORT_01(5).Visible = False
				LED_ON_PORT_01(6).Visible = True
				LED_OFF_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
			' E6 is 1110 0110 (230 = 224 + 4 + 2), so lamps 1 and 2 are lit.
			Case "E6"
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
				PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_01(5).Visible = True
				LED_OFF_PORT_01(5).Visible = False
				LED_ON_PORT_01(6).Visible = True
				LED_OFF_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
			' E7 is 1110 0111 (231): lamps 0, 1 and 2 are lit and lamp 3 is dark. The step to E8
			' flips all four low pairs.
			Case "E7"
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
				PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_01(5).Visible = True
				LED_OFF_PORT_01(5).Visible = False
				LED_ON_PORT_01(6).Visible = True
				LED_OFF_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
			' E8 is 1110 1000 (232 = 224 + 8), so among the low four only lamp 3, with weight 8,
			' is lit.
			Case "E8"
				LED_OFF_PORT_01(0).Visible = True
				LED_ON_PORT_01(0).Visible = False
				LED_OFF_PORT_01(1).Visible = True
				LED_ON_PORT_01(1).Visible = False
				LED_OFF_PORT_01(2).Visible = True
				LED_ON_PORT_01(2).Visible = False
				LED_ON_PORT_01(3).Visible = True
				LED_OFF_PORT_01(3).Visible = False
				LED_OFF_PORT_01(4).Visible = True
				LED_ON_PORT_01(4).Visible = False
				PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_01(5).Visible = True
				LED_OFF_PORT_01(5).Visible = False
				LED_ON_PORT_01(6).Visible = True
				LED_OFF_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
			' E9 is 1110 1001 (233 = 224 + 8 + 1), so lamps 0 and 3 are lit.
			Case "E9"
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
				PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_01(5).Visible = True
				LED_OFF_PORT_01(5).Visible = False
				LED_ON_PORT_01(6).Visible = True
				LED_OFF_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
			' EA is 1110 1010 (234 = 224 + 8 + 2), so lamps 1 and 3 are lit. The letter digits
			' continue the count after 9.
			Case "EA"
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
				PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_01(5).Visible = True
				LED_OFF_PORT_01(5).Visible = False
				LED_ON_PORT_01(6).Visible = True
				LED_OFF_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
			' EB is 1110 1011 (235 = 224 + 8 + 2 + 1): lamps 0, 1 and 3 are lit, and lamp 2 is
			' dark.
			Case "EB"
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
				PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_01(5).Visible = True
				LED_OFF_PORT_01(5).Visible = False
				LED_ON_PORT_01(6).Visible = True
				LED_OFF_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
			' EC is 1110 1100 (236 = 224 + 8 + 4), so lamps 2 and 3 are lit.
			Case "EC"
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
				PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_01(5).Visible = True
				LED_OFF_PORT_01(5).Visible = False
				LED_ON_PORT_01(6).Visible = True
				LED_OFF_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
			' ED is 1110 1101 (237 = 224 + 8 + 4 + 1): lamps 0, 2 and 3 are lit, and lamp 1 is
			' dark.
			Case "ED"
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
				PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_01(5).Visible = True
				LED_OFF_PORT_01(5).Visible = False
				LED_ON_PORT_01(6).Visible = True
				LED_OFF_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
			' EE is 1110 1110 (238), where the low digit copies the high one. Lamps 1, 2 and 3 are
			' lit just as 5, 6 and 7 are, and lamps 0 and 4 are both dark.
			Case "EE"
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
				PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_01(5).Visible = True
				LED_OFF_PORT_01(5).Visible = False
				LED_ON_PORT_01(6).Visible = True
				LED_OFF_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
			' EF is 1110 1111, the only value that lights lamps 0 to 3 together. Lamp 4 stays off,
			' as in every case.
			Case "EF"
				' EF is 239 = 224 + 15, the top of this range.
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
				' Box 4 is recoloured in every case even though lamp 4 is dark in all of them, so
				' its colour does not follow the lamp's state.
				PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_01(5).Visible = True
				LED_OFF_PORT_01(5).Visible = False
				LED_ON_PORT_01(6).Visible = True
				LED_OFF_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
		End Select
	End Sub
End Class
