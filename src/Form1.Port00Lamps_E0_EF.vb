' Shows the byte value held in Port00 as eight lamps when that value lies in E0 through EF, the
' sixteen codes whose upper four bits are 1110. Each lamp index i is a pair of controls,
' LED_ON_PORT_00(i) and LED_OFF_PORT_00(i), and a lamp is lit by showing its ON control and hiding
' its OFF one. Lamps 0 to 3 follow bits 0 to 3 of the low hex digit, while lamps 4 to 7 come out
' the same in every case because the high digit is always E. PORT_00(4) and PORT_00(6) get their
' back colors set again on each matched call. Port00 has to hold the wanted value before
' Read_PortA_E0_EF is called, since the method only reads it.
Option Strict Off
Option Explicit On

Imports System.Math
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic

Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Reads Port00 and redraws the lamps; it returns nothing and changes only the Visible and
	''' BackColor properties of the controls named below.
	''' </summary>
	Public Sub Read_PortA_E0_EF()
		
		' Port00 is matched as text against two-character uppercase hex codes. There is no Case
		' Else, so a value outside E0 to EF matches no branch and every lamp keeps the state an
		' earlier call left it in.
		Select Case Port00
			
			' E0 is binary 1110 0000, so the low digit lights none of lamps 0 to 3 and only lamps
			' 5, 6 and 7 are lit.
			Case "E0"
				' Within each pair one control is shown and the other hidden by back-to-back
				' statements; changing only one of them would leave both images visible or
				' neither, so the two lines for a lamp must always change together.
				LED_OFF_PORT_00(0).Visible = True
				LED_ON_PORT_00(0).Visible = False
				LED_OFF_PORT_00(1).Visible = True
				LED_ON_PORT_00(1).Visible = False
				LED_OFF_PORT_00(2).Visible = True
				LED_ON_PORT_00(2).Visible = False
				LED_OFF_PORT_00(3).Visible = True
				LED_ON_PORT_00(3).Visible = False
				' Lamp 4 is bit 4, which is 0 in the digit E (binary 1110), so this lamp is off in
				' all sixteen cases.
				LED_OFF_PORT_00(4).Visible = True
				LED_ON_PORT_00(4).Visible = False
				' FromOle reads the integer with its low-order byte as red, so this hex literal is
				' in blue-green-red order rather than the red-green-blue order used by
				' Color.FromArgb. The same color is applied in every case.
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				' Lamps 5, 6 and 7 are bits 5 to 7, all 1 in the digit E, so they are lit in every
				' case.
				LED_ON_PORT_00(5).Visible = True
				LED_OFF_PORT_00(5).Visible = False
				LED_ON_PORT_00(6).Visible = True
				LED_OFF_PORT_00(6).Visible = False
				' PORT_00(6) gets a different fixed color from PORT_00(4); no other PORT_00 entry
				' is recolored in this method.
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
				
			' E1 is 1110 0001, with only bit 0 set in the low digit, so lamp 0 is the single low
			' lamp lit.
			Case "E1"
				LED_ON_PORT_00(0).Visible = True
				LED_OFF_PORT_00(0).Visible = False
				LED_OFF_PORT_00(1).Visible = True
				LED_ON_PORT_00(1).Visible = False
				LED_OFF_PORT_00(2).Visible = True
				LED_ON_PORT_00(2).Visible = False
				LED_OFF_PORT_00(3).Visible = True
				LED_ON_PORT_00(3).Visible = False
				LED_OFF_PORT_00(4).Visible = True
				LED_ON_PORT_00(4).Visible = False
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_00(5).Visible = True
				LED_OFF_PORT_00(5).Visible = False
				LED_ON_PORT_00(6).Visible = True
				LED_OFF_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
				
			' E2 has low digit 0010, so lamp 1 alone is lit among lamps 0 to 3.
			Case "E2"
				LED_OFF_PORT_00(0).Visible = True
				LED_ON_PORT_00(0).Visible = False
				LED_ON_PORT_00(1).Visible = True
				LED_OFF_PORT_00(1).Visible = False
				LED_OFF_PORT_00(2).Visible = True
				LED_ON_PORT_00(2).Visible = False
				LED_OFF_PORT_00(3).Visible = True
				LED_ON_PORT_00(3).Visible = False
				LED_OFF_PORT_00(4).Visible = True
				LED_ON_PORT_00(4).Visible = False
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_00(5).Visible = True
				LED_OFF_PORT_00(5).Visible = False
				LED_ON_PORT_00(6).Visible = True
				LED_OFF_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
				
			' E3 has low digit 0011, bits 0 and 1, so lamps 0 and 1 are lit while lamps 2 and 3
			' stay dark.
			Case "E3"
				LED_ON_PORT_00(0).Visible = True
				LED_OFF_PORT_00(0).Visible = False
				LED_ON_PORT_00(1).Visible = True
				LED_OFF_PORT_00(1).Visible = False
				LED_OFF_PORT_00(2).Visible = True
				LED_ON_PORT_00(2).Visible = False
				LED_OFF_PORT_00(3).Visible = True
				LED_ON_PORT_00(3).Visible = False
				LED_OFF_PORT_00(4).Visible = True
				LED_ON_PORT_00(4).Visible = False
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_00(5).Visible = True
				LED_OFF_PORT_00(5).Visible = False
				LED_ON_PORT_00(6).Visible = True
				LED_OFF_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
				
			' E4 has low digit 0100, which lights lamp 2 alone among the low four.
			Case "E4"
				LED_OFF_PORT_00(0).Visible = True
				LED_ON_PORT_00(0).Visible = False
				LED_OFF_PORT_00(1).Visible = True
				LED_ON_PORT_00(1).Visible = False
				LED_ON_PORT_00(2).Visible = True
				LED_OFF_PORT_00(2).Visible = False
				LED_OFF_PORT_00(3).Visible = True
				LED_ON_PORT_00(3).Visible = False
				LED_OFF_PORT_00(4).Visible = True
				LED_ON_PORT_00(4).Visible = False
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_00(5).Visible = True
				LED_OFF_PORT_00(5).Visible = False
				LED_ON_PORT_00(6).Visible = True
				LED_OFF_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
				
			' E5 has low digit 0101, which is 4 plus 1, so lamps 2 and 0 are lit and lamps 1 and 3
			' are dark.
			Case "E5"
				LED_ON_PORT_00(0).Visible = True
				LED_OFF_PORT_00(0).Visible = False
				LED_OFF_PORT_00(1).Visible = True
				LED_ON_PORT_00(1).Visible = False
				LED_ON_PORT_00(2).Visible = True
				LED_OFF_PORT_00(2).Visible = False
				LED_OFF_PORT_00(3).Visible = True
				LED_ON_PORT_00(3).Visible = False
				LED_OFF_PORT_00(4).Visible = True
				LED_ON_PORT_00(4).Visible = False
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_00(5).Visible = True
				LED_OFF_PORT_00(5).Visible = False
				LED_ON_PORT_00(6).Visible = True
				LED_OFF_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
				
			' E6 has low digit 0110, which is 4 plus 2, so lamps 1 and 2 are lit.
			Case "E6"
				LED_OFF_PORT_00(0).Visible = True
				LED_ON_PORT_00(0).Visible = False
				LED_ON_PORT_00(1).Visible = True
				LED_OFF_PORT_00(1).Visible = False
				LED_ON_PORT_00(2).Visible = True
				LED_OFF_PORT_00(2).Visible = False
				LED_OFF_PORT_00(3).Visible = True
				LED_ON_PORT_00(3).Visible = False
				LED_OFF_PORT_00(4).Visible = True
				LED_ON_PORT_00(4).Visible = False
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_00(5).Visible = True
				LED_OFF_PORT_00(5).Visible = False
				LED_ON_PORT_00(6).Visible = True
				LED_OFF_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
				
			' E7 has low digit 0111, so lamps 0, 1 and 2 are lit and lamp 3 is the only dark one
			' of the low four.
			Case "E7"
				LED_ON_PORT_00(0).Visible = True
				LED_OFF_PORT_00(0).Visible = False
				LED_ON_PORT_00(1).Visible = True
				LED_OFF_PORT_00(1).Visible = False
				LED_ON_PORT_00(2).Visible = True
				LED_OFF_PORT_00(2).Visible = False
				LED_OFF_PORT_00(3).Visible = True
				LED_ON_PORT_00(3).Visible = False
				LED_OFF_PORT_00(4).Visible = True
				LED_ON_PORT_00(4).Visible = False
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_00(5).Visible = True
				LED_OFF_PORT_00(5).Visible = False
				LED_ON_PORT_00(6).Visible = True
				LED_OFF_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
				
			' E8 has low digit 1000, so lamp 3 alone is lit among the low four.
			Case "E8"
				LED_OFF_PORT_00(0).Visible = True
				LED_ON_PORT_00(0).Visible = False
				LED_OFF_PORT_00(1).Visible = True
				LED_ON_PORT_00(1).Visible = False
				LED_OFF_PORT_00(2).Visible = True
				LED_ON_PORT_00(2).Visible = False
				LED_ON_PORT_00(3).Visible = True
				LED_OFF_PORT_00(3).Visible = False
				LED_OFF_PORT_00(4).Visible = True
				LED_ON_PORT_00(4).Visible = False
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_00(5).Visible = True
				LED_OFF_PORT_00(5).Visible = False
				LED_ON_PORT_00(6).Visible = True
				LED_OFF_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
				
			' E9 has low digit 1001, which is 8 plus 1, so lamps 0 and 3 are lit.
			Case "E9"
				LED_ON_PORT_00(0).Visible = True
				LED_OFF_PORT_00(0).Visible = False
				LED_OFF_PORT_00(1).Visible = True
				LED_ON_PORT_00(1).Visible = False
				LED_OFF_PORT_00(2).Visible = True
				LED_ON_PORT_00(2).Visible = False
				LED_ON_PORT_00(3).Visible = True
				LED_OFF_PORT_00(3).Visible = False
				LED_OFF_PORT_00(4).Visible = True
				LED_ON_PORT_00(4).Visible = False
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_00(5).Visible = True
				LED_OFF_PORT_00(5).Visible = False
				LED_ON_PORT_00(6).Visible = True
				LED_OFF_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
				
			' EA: hex A is 10, which is 8 plus 2, binary 1010, so lamps 1 and 3 are lit and lamps
			' 0 and 2 are dark.
			Case "EA"
				LED_OFF_PORT_00(0).Visible = True
				LED_ON_PORT_00(0).Visible = False
				LED_ON_PORT_00(1).Visible = True
				LED_OFF_PORT_00(1).Visible = False
				LED_OFF_PORT_00(2).Visible = True
				LED_ON_PORT_00(2).Visible = False
				LED_ON_PORT_00(3).Visible = True
				LED_OFF_PORT_00(3).Visible = False
				LED_OFF_PORT_00(4).Visible = True
				LED_ON_PORT_00(4).Visible = False
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_00(5).Visible = True
				LED_OFF_PORT_00(5).Visible = False
				LED_ON_PORT_00(6).Visible = True
				LED_OFF_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
				
			' EB: hex B is 11, which is 8 plus 2 plus 1, so lamps 0, 1 and 3 are lit and lamp 2 is
			' dark.
			Case "EB"
				LED_ON_PORT_00(0).Visible = True
				LED_OFF_PORT_00(0).Visible = False
				LED_ON_PORT_00(1).Visible = True
				LED_OFF_PORT_00(1).Visible = False
				LED_OFF_PORT_00(2).Visible = True
				LED_ON_PORT_00(2).Visible = False
				LED_ON_PORT_00(3).Visible = True
				LED_OFF_PORT_00(3).Visible = False
				LED_OFF_PORT_00(4).Visible = True
				LED_ON_PORT_00(4).Visible = False
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_00(5).Visible = True
				LED_OFF_PORT_00(5).Visible = False
				LED_ON_PORT_00(6).Visible = True
				LED_OFF_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
				
			' EC: hex C is 12, which is 8 plus 4, so lamps 2 and 3 are lit and lamps 0 and 1 are
			' dark.
			Case "EC"
				LED_OFF_PORT_00(0).Visible = True
				LED_ON_PORT_00(0).Visible = False
				LED_OFF_PORT_00(1).Visible = True
				LED_ON_PORT_00(1).Visible = False
				LED_ON_PORT_00(2).Visible = True
				LED_OFF_PORT_00(2).Visible = False
				LED_ON_PORT_00(3).Visible = True
				LED_OFF_PORT_00(3).Visible = False
				LED_OFF_PORT_00(4).Visible = True
				LED_ON_PORT_00(4).Visible = False
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_00(5).Visible = True
				LED_OFF_PORT_00(5).Visible = False
				LED_ON_PORT_00(6).Visible = True
				LED_OFF_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
				
			' ED: hex D is 13, which is 8 plus 4 plus 1, so lamps 0, 2 and 3 are lit and lamp 1 is
			' dark.
			Case "ED"
				LED_ON_PORT_00(0).Visible = True
				LED_OFF_PORT_00(0).Visible = False
				LED_OFF_PORT_00(1).Visible = True
				LED_ON_PORT_00(1).Visible = False
				LED_ON_PORT_00(2).Visible = True
				LED_OFF_PORT_00(2).Visible = False
				LED_ON_PORT_00(3).Visible = True
				LED_OFF_PORT_00(3).Visible = False
				LED_OFF_PORT_00(4).Visible = True
				LED_ON_PORT_00(4).Visible = False
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_00(5).Visible = True
				LED_OFF_PORT_00(5).Visible = False
				LED_ON_PORT_00(6).Visible = True
				LED_OFF_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
				
			' EE: hex E is 14, which is 8 plus 4 plus 2, so lamps 1, 2 and 3 are lit and lamp 0 is
			' dark.
			Case "EE"
				LED_OFF_PORT_00(0).Visible = True
				LED_ON_PORT_00(0).Visible = False
				LED_ON_PORT_00(1).Visible = True
				LED_OFF_PORT_00(1).Visible = False
				LED_ON_PORT_00(2).Visible = True
				LED_OFF_PORT_00(2).Visible = False
				LED_ON_PORT_00(3).Visible = True
				LED_OFF_PORT_00(3).Visible = False
				LED_OFF_PORT_00(4).Visible = True
				LED_ON_PORT_00(4).Visible = False
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_00(5).Visible = True
				LED_OFF_PORT_00(5).Visible = False
				LED_ON_PORT_00(6).Visible = True
				LED_OFF_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
				
			' EF is 1110 1111, so all four low lamps are lit; together with lamps 5 to 7 this
			' lights seven of the eight lamps.
			Case "EF"
				LED_ON_PORT_00(0).Visible = True
				LED_OFF_PORT_00(0).Visible = False
				LED_ON_PORT_00(1).Visible = True
				LED_OFF_PORT_00(1).Visible = False
				LED_ON_PORT_00(2).Visible = True
				LED_OFF_PORT_00(2).Visible = False
				LED_ON_PORT_00(3).Visible = True
				LED_OFF_PORT_00(3).Visible = False
				' Even with the low digit at F, lamp 4 stays off here, because its state comes
				' from bit 4 of the high digit E, not from the low digit.
				LED_OFF_PORT_00(4).Visible = True
				LED_ON_PORT_00(4).Visible = False
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_00(5).Visible = True
				LED_OFF_PORT_00(5).Visible = False
				LED_ON_PORT_00(6).Visible = True
				LED_OFF_PORT_00(6).Visible = False
				' The two back colors are written inside each branch rather than once after the
				' Select, so they are set only when Port00 matches one of the sixteen codes.
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
				
		End Select
		
	End Sub
End Class
