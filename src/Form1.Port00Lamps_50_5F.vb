' Shows one byte on a row of eight lamps. It takes the two-character hex text in Port00 and picks
' one of sixteen branches for the values 50 to 5F. Each bit has a pair of images in LED_ON_PORT_00
' and LED_OFF_PORT_00, indexed 0 to 7 from the least significant bit, plus a box in PORT_00 whose
' colour only bits 4 and 6 change. Port00 is not declared in this routine, so whatever sets it
' must do so before Read_PortA_50_5F is called. Each branch writes all eight pairs, so after any
' accepted value the lamps depend only on that value and not on earlier calls.
Option Strict Off
Option Explicit On

Partial Friend Class Form1
	Inherits System.Windows.Forms.Form

	'************************************************************************************************************************
	Sub Read_PortA_50_5F()

		' The value is treated as the port byte. Every accepted value has high nibble 5 (binary
		' 0101), so bits 4 and 6 are lit and bits 5 and 7 are dark in every branch. Bits 0 to 3
		' copy the low nibble: "5B" is 0101 1011, which lights bits 0, 1, 3, 4 and 6. A value
		' outside "50" to "5F" falls through with no Case Else, so all lamps and colours keep
		' their last state.
		Select Case Port00
			' "50" is 0101 0000, so among bits 0 to 3 none are lit.
			Case "50"
				' In each pair the image that should show is made visible first and its partner is
				' hidden next. This leaves one of the two showing.
				Me.LED_OFF_PORT_00(0).Visible = True
				' Index n stands for bit n of the byte, with weight 2 to the n, so lamp 0 is the
				' least significant bit and lamp 7 the most significant.
				Me.LED_ON_PORT_00(0).Visible = False

				Me.LED_OFF_PORT_00(1).Visible = True
				Me.LED_ON_PORT_00(1).Visible = False

				Me.LED_OFF_PORT_00(2).Visible = True
				Me.LED_ON_PORT_00(2).Visible = False

				Me.LED_OFF_PORT_00(3).Visible = True
				' Together the four OFF images here show a low nibble of 0, and in every other
				' branch at least one of indices 0 to 3 is turned on instead.
				Me.LED_ON_PORT_00(3).Visible = False

				' Bit 4 is set because the high nibble is 5.
				Me.LED_ON_PORT_00(4).Visible = True
				' Because OFF is hidden only after ON is shown, a finished pair never shows both
				' images or neither. If a lamp's logic changes, both assignments of its pair must
				' be edited together.
				Me.LED_OFF_PORT_00(4).Visible = False
				' FromOle reads &H8080FF in blue-green-red order, giving red FF, green 80 and blue
				' 80, a light red. This routine never resets the colour. Boxes 0 to 3, 5 and 7 are
				' never recoloured, so they keep whatever colour they already had.
				Me.PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)

				' Bit 5 is clear because the high nibble is 5.
				Me.LED_OFF_PORT_00(5).Visible = True
				Me.LED_ON_PORT_00(5).Visible = False

				' Bit 6 is set because the high nibble is 5.
				Me.LED_ON_PORT_00(6).Visible = True
				Me.LED_OFF_PORT_00(6).Visible = False
				' Only boxes 4 and 6 get a colour, and they are the two bits lit for every
				' accepted value. When bits 0 to 3 are lit, only their images change and their
				' boxes do not.
				Me.PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)

				' Bit 7 is clear because the high nibble is 5.
				Me.LED_OFF_PORT_00(7).Visible = True
				' "50" is decimal 80, which is 64 plus 16, so lamps 6 and 4 are the only lit ones
				' in this branch.
				Me.LED_ON_PORT_00(7).Visible = False
				'******
			Case "51"
				' "51" is 0101 0001, so only bit 0 of the low nibble is lit.
				Me.LED_ON_PORT_00(0).Visible = True
				Me.LED_OFF_PORT_00(0).Visible = False

				Me.LED_OFF_PORT_00(1).Visible = True
				Me.LED_ON_PORT_00(1).Visible = False

				Me.LED_OFF_PORT_00(2).Visible = True
				Me.LED_ON_PORT_00(2).Visible = False

				Me.LED_OFF_PORT_00(3).Visible = True
				Me.LED_ON_PORT_00(3).Visible = False

				Me.LED_ON_PORT_00(4).Visible = True
				Me.LED_OFF_PORT_00(4).Visible = False
				' Every branch sets the colour again, so boxes 4 and 6 end light red after any
				' accepted value, even if other code recoloured them before the call.
				Me.PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)

				Me.LED_OFF_PORT_00(5).Visible = True
				Me.LED_ON_PORT_00(5).Visible = False

				Me.LED_ON_PORT_00(6).Visible = True
				Me.LED_OFF_PORT_00(6).Visible = False
				Me.PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)

				Me.LED_OFF_PORT_00(7).Visible = True
				' The blocks for bits 4 to 7 are the same text in all sixteen branches, so any
				' change to how the high nibble is drawn has to be copied into each one.
				Me.LED_ON_PORT_00(7).Visible = False
				'******
			Case "52"
				' "52" is 0101 0010, so bit 1 is the only lit low bit.
				Me.LED_OFF_PORT_00(0).Visible = True
				Me.LED_ON_PORT_00(0).Visible = False

				Me.LED_ON_PORT_00(1).Visible = True
				Me.LED_OFF_PORT_00(1).Visible = False

				Me.LED_OFF_PORT_00(2).Visible = True
				Me.LED_ON_PORT_00(2).Visible = False

				Me.LED_OFF_PORT_00(3).Visible = True
				Me.LED_ON_PORT_00(3).Visible = False

				Me.LED_ON_PORT_00(4).Visible = True
				Me.LED_OFF_PORT_00(4).Visible = False
				Me.PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)

				Me.LED_OFF_PORT_00(5).Visible = True
				Me.LED_ON_PORT_00(5).Visible = False

				Me.LED_ON_PORT_00(6).Visible = True
				Me.LED_OFF_PORT_00(6).Visible = False
				Me.PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)

				Me.LED_OFF_PORT_00(7).Visible = True
				Me.LED_ON_PORT_00(7).Visible = False
				'******
			Case "53"
				' "53" is 0101 0011, decimal 83 = 64 + 16 + 2 + 1, so lamps 0 and 1 light along
				' with 4 and 6.
				Me.LED_ON_PORT_00(0).Visible = True
				Me.LED_OFF_PORT_00(0).Visible = False

				Me.LED_ON_PORT_00(1).Visible = True
				Me.LED_OFF_PORT_00(1).Visible = False

				Me.LED_OFF_PORT_00(2).Visible = True
				Me.LED_ON_PORT_00(2).Visible = False

				Me.LED_OFF_PORT_00(3).Visible = True
				Me.LED_ON_PORT_00(3).Visible = False

				Me.LED_ON_PORT_00(4).Visible = True
				Me.LED_OFF_PORT_00(4).Visible = False
				Me.PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)

				Me.LED_OFF_PORT_00(5).Visible = True
				Me.LED_ON_PORT_00(5).Visible = False

				Me.LED_ON_PORT_00(6).Visible = True
				Me.LED_OFF_PORT_00(6).Visible = False
				Me.PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)

				Me.LED_OFF_PORT_00(7).Visible = True
				Me.LED_ON_PORT_00(7).Visible = False
				'******
			Case "54"
				' "54" is 0101 0100, so only bit 2 of the low nibble is lit.
				Me.LED_OFF_PORT_00(0).Visible = True
				Me.LED_ON_PORT_00(0).Visible = False

				Me.LED_OFF_PORT_00(1).Visible = True
				Me.LED_ON_PORT_00(1).Visible = False

				Me.LED_ON_PORT_00(2).Visible = True
				Me.LED_OFF_PORT_00(2).Visible = False

				Me.LED_OFF_PORT_00(3).Visible = True
				Me.LED_ON_PORT_00(3).Visible = False

				Me.LED_ON_PORT_00(4).Visible = True
				Me.LED_OFF_PORT_00(4).Visible = False
				Me.PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)

				Me.LED_OFF_PORT_00(5).Visible = True
				Me.LED_ON_PORT_00(5).Visible = False

				Me.LED_ON_PORT_00(6).Visible = True
				Me.LED_OFF_PORT_00(6).Visible = False
				Me.PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)

				Me.LED_OFF_PORT_00(7).Visible = True
				Me.LED_ON_PORT_00(7).Visible = False
				'******
			Case "55"
				' "55" is 0101 0101, so bits 0, 2, 4 and 6 are lit and bits 1, 3, 5 and 7 are
				' dark, giving an alternating row.
				Me.LED_ON_PORT_00(0).Visible = True
				Me.LED_OFF_PORT_00(0).Visible = False

				Me.LED_OFF_PORT_00(1).Visible = True
				Me.LED_ON_PORT_00(1).Visible = False

				Me.LED_ON_PORT_00(2).Visible = True
				Me.LED_OFF_PORT_00(2).Visible = False

				Me.LED_OFF_PORT_00(3).Visible = True
				Me.LED_ON_PORT_00(3).Visible = False

				Me.LED_ON_PORT_00(4).Visible = True
				Me.LED_OFF_PORT_00(4).Visible = False
				Me.PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)

				Me.LED_OFF_PORT_00(5).Visible = True
				Me.LED_ON_PORT_00(5).Visible = False

				Me.LED_ON_PORT_00(6).Visible = True
				Me.LED_OFF_PORT_00(6).Visible = False
				Me.PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)

				Me.LED_OFF_PORT_00(7).Visible = True
				Me.LED_ON_PORT_00(7).Visible = False
				'******
			Case "56"
				' "56" is 0101 0110, so bits 1 and 2 are lit and bits 0 and 3 are dark.
				Me.LED_OFF_PORT_00(0).Visible = True
				Me.LED_ON_PORT_00(0).Visible = False

				Me.LED_ON_PORT_00(1).Visible = True
				Me.LED_OFF_PORT_00(1).Visible = False

				Me.LED_ON_PORT_00(2).Visible = True
				Me.LED_OFF_PORT_00(2).Visible = False

				Me.LED_OFF_PORT_00(3).Visible = True
				Me.LED_ON_PORT_00(3).Visible = False

				Me.LED_ON_PORT_00(4).Visible = True
				Me.LED_OFF_PORT_00(4).Visible = False
				Me.PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)

				Me.LED_OFF_PORT_00(5).Visible = True
				Me.LED_ON_PORT_00(5).Visible = False

				Me.LED_ON_PORT_00(6).Visible = True
				Me.LED_OFF_PORT_00(6).Visible = False
				Me.PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)

				Me.LED_OFF_PORT_00(7).Visible = True
				Me.LED_ON_PORT_00(7).Visible = False
				'******
			Case "57"
				' "57" is 0101 0111, so bits 0, 1 and 2 are lit and bit 3 is dark.
				Me.LED_ON_PORT_00(0).Visible = True
				Me.LED_OFF_PORT_00(0).Visible = False

				Me.LED_ON_PORT_00(1).Visible = True
				Me.LED_OFF_PORT_00(1).Visible = False

				Me.LED_ON_PORT_00(2).Visible = True
				Me.LED_OFF_PORT_00(2).Visible = False

				' Bit 3 stays dark because the low nibble 7 is 0111. Going from "57" to "58" flips
				' all four low lamps: bits 0 to 2 go dark and bit 3 lights.
				Me.LED_OFF_PORT_00(3).Visible = True
				Me.LED_ON_PORT_00(3).Visible = False

				Me.LED_ON_PORT_00(4).Visible = True
				Me.LED_OFF_PORT_00(4).Visible = False
				Me.PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)

				Me.LED_OFF_PORT_00(5).Visible = True
				Me.LED_ON_PORT_00(5).Visible = False

				Me.LED_ON_PORT_00(6).Visible = True
				Me.LED_OFF_PORT_00(6).Visible = False
				Me.PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)

				Me.LED_OFF_PORT_00(7).Visible = True
				Me.LED_ON_PORT_00(7).Visible = False
				'******
			Case "58"
				' "58" is 0101 1000, so only bit 3 of the low nibble is lit.
				Me.LED_OFF_PORT_00(0).Visible = True
				Me.LED_ON_PORT_00(0).Visible = False

				Me.LED_OFF_PORT_00(1).Visible = True
				Me.LED_ON_PORT_00(1).Visible = False

				Me.LED_OFF_PORT_00(2).Visible = True
				Me.LED_ON_PORT_00(2).Visible = False

				Me.LED_ON_PORT_00(3).Visible = True
				Me.LED_OFF_PORT_00(3).Visible = False

				Me.LED_ON_PORT_00(4).Visible = True
				Me.LED_OFF_PORT_00(4).Visible = False
				Me.PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)

				Me.LED_OFF_PORT_00(5).Visible = True
				Me.LED_ON_PORT_00(5).Visible = False

				Me.LED_ON_PORT_00(6).Visible = True
				Me.LED_OFF_PORT_00(6).Visible = False
				Me.PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)

				Me.LED_OFF_PORT_00(7).Visible = True
				Me.LED_ON_PORT_00(7).Visible = False
				'******
			Case "59"
				' "59" is 0101 1001, so bits 0 and 3 are lit and bits 1 and 2 are dark.
				Me.LED_ON_PORT_00(0).Visible = True
				Me.LED_OFF_PORT_00(0).Visible = False

				Me.LED_OFF_PORT_00(1).Visible = True
				Me.LED_ON_PORT_00(1).Visible = False

				Me.LED_OFF_PORT_00(2).Visible = True
				Me.LED_ON_PORT_00(2).Visible = False

				Me.LED_ON_PORT_00(3).Visible = True
				Me.LED_OFF_PORT_00(3).Visible = False

				Me.LED_ON_PORT_00(4).Visible = True
				Me.LED_OFF_PORT_00(4).Visible = False
				Me.PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)

				Me.LED_OFF_PORT_00(5).Visible = True
				Me.LED_ON_PORT_00(5).Visible = False

				Me.LED_ON_PORT_00(6).Visible = True
				Me.LED_OFF_PORT_00(6).Visible = False
				Me.PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)

				Me.LED_OFF_PORT_00(7).Visible = True
				Me.LED_ON_PORT_00(7).Visible = False
				'******
			Case "5A"
				' "5A" is 0101 1010, so bits 1 and 3 are lit. The letters A to F must be uppercase
				' to reach these branches.
				Me.LED_OFF_PORT_00(0).Visible = True
				Me.LED_ON_PORT_00(0).Visible = False

				Me.LED_ON_PORT_00(1).Visible = True
				Me.LED_OFF_PORT_00(1).Visible = False

				Me.LED_OFF_PORT_00(2).Visible = True
				Me.LED_ON_PORT_00(2).Visible = False

				Me.LED_ON_PORT_00(3).Visible = True
				Me.LED_OFF_PORT_00(3).Visible = False

				Me.LED_ON_PORT_00(4).Visible = True
				Me.LED_OFF_PORT_00(4).Visible = False
				Me.PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)

				Me.LED_OFF_PORT_00(5).Visible = True
				Me.LED_ON_PORT_00(5).Visible = False

				Me.LED_ON_PORT_00(6).Visible = True
				Me.LED_OFF_PORT_00(6).Visible = False
				Me.PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)

				Me.LED_OFF_PORT_00(7).Visible = True
				Me.LED_ON_PORT_00(7).Visible = False
				'******
			Case "5B"
				' This branch differs from the "5A" branch only at bit 0. 5B is one more than 5A,
				' and bit 0 of 5A is clear.
				Me.LED_ON_PORT_00(0).Visible = True
				Me.LED_OFF_PORT_00(0).Visible = False

				Me.LED_ON_PORT_00(1).Visible = True
				Me.LED_OFF_PORT_00(1).Visible = False

				Me.LED_OFF_PORT_00(2).Visible = True
				Me.LED_ON_PORT_00(2).Visible = False

				Me.LED_ON_PORT_00(3).Visible = True
				Me.LED_OFF_PORT_00(3).Visible = False

				Me.LED_ON_PORT_00(4).Visible = True
				Me.LED_OFF_PORT_00(4).Visible = False
				Me.PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)

				Me.LED_OFF_PORT_00(5).Visible = True
				Me.LED_ON_PORT_00(5).Visible = False

				Me.LED_ON_PORT_00(6).Visible = True
				Me.LED_OFF_PORT_00(6).Visible = False
				Me.PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)

				Me.LED_OFF_PORT_00(7).Visible = True
				Me.LED_ON_PORT_00(7).Visible = False
				'******
			Case "5C"
				' "5C" is 0101 1100, decimal 92 = 64 + 16 + 8 + 4, so lamps 2 and 3 light in the
				' low nibble, with lamps 4 and 6 above them.
				Me.LED_OFF_PORT_00(0).Visible = True
				Me.LED_ON_PORT_00(0).Visible = False

				Me.LED_OFF_PORT_00(1).Visible = True
				Me.LED_ON_PORT_00(1).Visible = False

				Me.LED_ON_PORT_00(2).Visible = True
				Me.LED_OFF_PORT_00(2).Visible = False

				Me.LED_ON_PORT_00(3).Visible = True
				Me.LED_OFF_PORT_00(3).Visible = False

				Me.LED_ON_PORT_00(4).Visible = True
				Me.LED_OFF_PORT_00(4).Visible = False
				Me.PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)

				Me.LED_OFF_PORT_00(5).Visible = True
				Me.LED_ON_PORT_00(5).Visible = False

				Me.LED_ON_PORT_00(6).Visible = True
				Me.LED_OFF_PORT_00(6).Visible = False
				Me.PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)

				Me.LED_OFF_PORT_00(7).Visible = True
				Me.LED_ON_PORT_00(7).Visible = False
				'******
			Case "5D"
				' "5D" is 0101 1101, so bits 0, 2 and 3 are lit and only bit 1 of the low nibble
				' is dark.
				Me.LED_ON_PORT_00(0).Visible = True
				Me.LED_OFF_PORT_00(0).Visible = False

				Me.LED_OFF_PORT_00(1).Visible = True
				Me.LED_ON_PORT_00(1).Visible = False

				Me.LED_ON_PORT_00(2).Visible = True
				Me.LED_OFF_PORT_00(2).Visible = False

				Me.LED_ON_PORT_00(3).Visible = True
				Me.LED_OFF_PORT_00(3).Visible = False

				Me.LED_ON_PORT_00(4).Visible = True
				Me.LED_OFF_PORT_00(4).Visible = False
				Me.PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)

				Me.LED_OFF_PORT_00(5).Visible = True
				Me.LED_ON_PORT_00(5).Visible = False

				Me.LED_ON_PORT_00(6).Visible = True
				Me.LED_OFF_PORT_00(6).Visible = False
				Me.PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)

				Me.LED_OFF_PORT_00(7).Visible = True
				Me.LED_ON_PORT_00(7).Visible = False
				'******
			Case "5E"
				' "5E" is 0101 1110, so bits 1, 2 and 3 are lit and bit 0 is dark.
				Me.LED_OFF_PORT_00(0).Visible = True
				Me.LED_ON_PORT_00(0).Visible = False

				Me.LED_ON_PORT_00(1).Visible = True
				Me.LED_OFF_PORT_00(1).Visible = False

				Me.LED_ON_PORT_00(2).Visible = True
				Me.LED_OFF_PORT_00(2).Visible = False

				Me.LED_ON_PORT_00(3).Visible = True
				Me.LED_OFF_PORT_00(3).Visible = False

				Me.LED_ON_PORT_00(4).Visible = True
				Me.LED_OFF_PORT_00(4).Visible = False
				Me.PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)

				Me.LED_OFF_PORT_00(5).Visible = True
				Me.LED_ON_PORT_00(5).Visible = False

				Me.LED_ON_PORT_00(6).Visible = True
				Me.LED_OFF_PORT_00(6).Visible = False
				Me.PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)

				Me.LED_OFF_PORT_00(7).Visible = True
				Me.LED_ON_PORT_00(7).Visible = False
				'******
			Case "5F"
				' "5F" is 0101 1111, so all four low bits are lit along with bits 4 and 6, while
				' bits 5 and 7 stay dark.
				Me.LED_ON_PORT_00(0).Visible = True
				Me.LED_OFF_PORT_00(0).Visible = False

				Me.LED_ON_PORT_00(1).Visible = True
				Me.LED_OFF_PORT_00(1).Visible = False

				Me.LED_ON_PORT_00(2).Visible = True
				Me.LED_OFF_PORT_00(2).Visible = False

				Me.LED_ON_PORT_00(3).Visible = True
				Me.LED_OFF_PORT_00(3).Visible = False

				Me.LED_ON_PORT_00(4).Visible = True
				Me.LED_OFF_PORT_00(4).Visible = False
				Me.PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)

				Me.LED_OFF_PORT_00(5).Visible = True
				' Even at the top value "5F", decimal 95, bit 5 stays dark because the high nibble
				' 0101 has its bit 1 clear.
				Me.LED_ON_PORT_00(5).Visible = False

				Me.LED_ON_PORT_00(6).Visible = True
				Me.LED_OFF_PORT_00(6).Visible = False
				Me.PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)

				Me.LED_OFF_PORT_00(7).Visible = True
				' Nothing follows the last branch, so after it, or after an unmatched value, the
				' routine simply returns. The caller gets no sign of whether a branch ran.
				Me.LED_ON_PORT_00(7).Visible = False
				'******
		End Select

	End Sub
	'****************************************************************************
End Class
