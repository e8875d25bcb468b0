' Lights an eight-LED panel for the hex value in Port01 when it is one of the sixteen texts C0 to
' CF, in the same way Read_PortB_30_3F handles 30 to 3F. Each bit index from 0 to 7 has an ON
' picture and an OFF picture, and every matching case sets Visible on both, so one of each pair is
' showing afterwards. Bits 4 and 6 also colour their PORT_01 box: light blue for the unlit bit 4
' and light red for the lit bit 6. That is the reverse of what the 30 to 3F method leaves in those
' boxes. Only the low hex digit changes which lines differ between cases.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Shows the port value on the LED panel for values C0 to CF. The high digit C is binary 1100,
	''' so bits 7 and 6 are always lit and bits 5 and 4 always dim. The low hex digit sets bits 3 to
	''' 0, with the LED index equal to the bit number.
	''' </summary>
	Public Sub Read_PortB_C0_CF()
		' There is no Case Else. Any other value, including an empty string or Nothing (which
		' compares equal to ""), leaves every LED and colour exactly as the previous call set it.
		Select Case Port01
			' C0 = 1100 0000: only bits 7 and 6 are lit.
			Case "C0"
				' Each bit sets both pictures of its pair, so the result does not depend on which
				' one was visible before.
				LED_OFF_PORT_01(0).Visible = True
				' Without this line, a previous odd value such as C1, or 3F from Read_PortB_30_3F,
				' would leave ON(0) showing next to OFF(0).
				LED_ON_PORT_01(0).Visible = False
				
				' C0 has low digit 0, binary 0000, so pairs 1 to 3 below also show OFF.
				LED_OFF_PORT_01(1).Visible = True
				LED_ON_PORT_01(1).Visible = False
				
				LED_OFF_PORT_01(2).Visible = True
				LED_ON_PORT_01(2).Visible = False
				
				LED_OFF_PORT_01(3).Visible = True
				LED_ON_PORT_01(3).Visible = False
				
				LED_OFF_PORT_01(4).Visible = True
				' Bit 4 is 0 for every C value but 1 for every value from 30 to 3F, so this pair
				' flips whenever the panel moves between the two ranges.
				LED_ON_PORT_01(4).Visible = False
				' OLE colours are stored as &HBBGGRR. &HFFC0C0 gives blue FF, green C0, red C0, a
				' light blue, used here for the dim bit 4. Every case uses the same value because
				' bit 4 is 0 throughout C0 to CF.
				PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				' Bit 5 has no BackColor write here or in Read_PortB_30_3F, so PORT_01(5) keeps
				' whatever colour it already had.
				LED_OFF_PORT_01(5).Visible = True
				LED_ON_PORT_01(5).Visible = False
				
				LED_ON_PORT_01(6).Visible = True
				' ON(6) is shown because the high digit C is 1100 and bit 6 is its second-highest
				' bit. Read_PortB_30_3F hides it, so this line is what lights it again after a 3x
				' value.
				LED_OFF_PORT_01(6).Visible = False
				' &H8080FF gives blue 80, green 80, red FF, a light red, used for the lit bit 6.
				' Every case uses the same value because bit 6 is 1 throughout C0 to CF.
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				
				' Bit 7 ends each case; after it, every index from 0 to 7 has had both pictures
				' written.
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
			' C1 = 1100 0001: bit 0 is lit in addition to bits 7 and 6.
			Case "C1"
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
				' Both colour lines are the same text in all sixteen cases, so a change to the bit
				' 4 to 7 lines has to be repeated in each case.
				PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_OFF_PORT_01(5).Visible = True
				LED_ON_PORT_01(5).Visible = False
				
				LED_ON_PORT_01(6).Visible = True
				LED_OFF_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
			' C2 has low digit 2, binary 0010, so index 1 is the only lit LED among 0 to 3.
			Case "C2"
				LED_OFF_PORT_01(0).Visible = True
				LED_ON_PORT_01(0).Visible = False
				
				' Index 1 is lit for low digits 2, 3, 6, 7, A, B, E and F, the digits whose binary
				' sum contains 2.
				LED_ON_PORT_01(1).Visible = True
				LED_OFF_PORT_01(1).Visible = False
				
				LED_OFF_PORT_01(2).Visible = True
				LED_ON_PORT_01(2).Visible = False
				
				LED_OFF_PORT_01(3).Visible = True
				LED_ON_PORT_01(3).Visible = False
				
				LED_OFF_PORT_01(4).Visible = True
				LED_ON_PORT_01(4).Visible = False
				PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_OFF_PORT_01(5).Visible = True
				LED_ON_PORT_01(5).Visible = False
				
				LED_ON_PORT_01(6).Visible = True
				LED_OFF_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
			' C3 = 1100 0011: bits 1 and 0 are lit.
			Case "C3"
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
				
				LED_OFF_PORT_01(5).Visible = True
				LED_ON_PORT_01(5).Visible = False
				
				LED_ON_PORT_01(6).Visible = True
				LED_OFF_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
			' C4 has low digit 4, binary 0100, so index 2 alone is lit among the low bits.
			Case "C4"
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
				
				LED_OFF_PORT_01(5).Visible = True
				LED_ON_PORT_01(5).Visible = False
				
				LED_ON_PORT_01(6).Visible = True
				LED_OFF_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
			' C5 = 1100 0101: bits 2 and 0 are lit and bits 3 and 1 are dim.
			Case "C5"
				LED_ON_PORT_01(0).Visible = True
				LED_OFF_PORT_01(0).Visible = False
				
				LED_OFF_PORT_01(1).Visible = True
				LED_ON_PORT_01(1).Visible = False
				
				' Index 2 is lit for C5 because 5 = 4 + 1.
				LED_ON_PORT_01(2).Visible = True
				LED_OFF_PORT_01(2).Visible = False
				
				LED_OFF_PORT_01(3).Visible = True
				LED_ON_PORT_01(3).Visible = False
				
				LED_OFF_PORT_01(4).Visible = True
				LED_ON_PORT_01(4).Visible = False
				PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_OFF_PORT_01(5).Visible = True
				LED_ON_PORT_01(5).Visible = False
				
				LED_ON_PORT_01(6).Visible = True
				LED_OFF_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
			' C6 has low digit 6, binary 0110, so indices 1 and 2 are lit and 0 and 3 are dim.
			Case "C6"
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
				
				LED_OFF_PORT_01(5).Visible = True
				LED_ON_PORT_01(5).Visible = False
				
				LED_ON_PORT_01(6).Visible = True
				LED_OFF_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
			' C7 has low digit 7, binary 0111, so indices 0 to 2 are lit and only index 3 is dim.
			Case "C7"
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
				
				LED_OFF_PORT_01(5).Visible = True
				LED_ON_PORT_01(5).Visible = False
				
				LED_ON_PORT_01(6).Visible = True
				LED_OFF_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
			' C8 = 1100 1000: bit 3 is the only lit bit in the low digit.
			Case "C8"
				LED_OFF_PORT_01(0).Visible = True
				LED_ON_PORT_01(0).Visible = False
				
				LED_OFF_PORT_01(1).Visible = True
				LED_ON_PORT_01(1).Visible = False
				
				LED_OFF_PORT_01(2).Visible = True
				LED_ON_PORT_01(2).Visible = False
				
				' Index 3 is lit for C8 to CF, every value whose low digit is 8 or more.
				LED_ON_PORT_01(3).Visible = True
				LED_OFF_PORT_01(3).Visible = False
				
				LED_OFF_PORT_01(4).Visible = True
				LED_ON_PORT_01(4).Visible = False
				PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_OFF_PORT_01(5).Visible = True
				LED_ON_PORT_01(5).Visible = False
				
				LED_ON_PORT_01(6).Visible = True
				LED_OFF_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
			' C9 has low digit 9, binary 1001, so indices 0 and 3 are lit and 1 and 2 dim.
			Case "C9"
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
				
				LED_OFF_PORT_01(5).Visible = True
				LED_ON_PORT_01(5).Visible = False
				
				LED_ON_PORT_01(6).Visible = True
				LED_OFF_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
			' CA has low digit A, ten, binary 1010, so indices 1 and 3 are lit and 0 and 2 dim.
			Case "CA"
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
				
				LED_OFF_PORT_01(5).Visible = True
				LED_ON_PORT_01(5).Visible = False
				
				LED_ON_PORT_01(6).Visible = True
				LED_OFF_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
			' CB has low digit B, eleven, binary 1011, so only index 2 is dim among the low bits.
			Case "CB"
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
				
				LED_OFF_PORT_01(5).Visible = True
				LED_ON_PORT_01(5).Visible = False
				
				LED_ON_PORT_01(6).Visible = True
				LED_OFF_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
			' CC has low digit C, binary 1100, the same pattern as the high digit, so indices 2,
			' 3, 6 and 7 are lit.
			Case "CC"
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
				
				LED_OFF_PORT_01(5).Visible = True
				LED_ON_PORT_01(5).Visible = False
				
				LED_ON_PORT_01(6).Visible = True
				LED_OFF_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
			' CD has low digit D, thirteen, binary 1101, so only index 1 is dim among the low
			' bits.
			Case "CD"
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
				
				LED_OFF_PORT_01(5).Visible = True
				LED_ON_PORT_01(5).Visible = False
				
				LED_ON_PORT_01(6).Visible = True
				LED_OFF_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
			' CE has low digit E, fourteen, binary 1110, so only index 0 is dim among the low
			' bits.
			Case "CE"
				LED_OFF_PORT_01(0).Visible = True
				LED_ON_PORT_01(0).Visible = False
				
				' Index 1 is lit for CE because 14 = 8 + 4 + 2.
				LED_ON_PORT_01(1).Visible = True
				LED_OFF_PORT_01(1).Visible = False
				
				LED_ON_PORT_01(2).Visible = True
				LED_OFF_PORT_01(2).Visible = False
				
				LED_ON_PORT_01(3).Visible = True
				LED_OFF_PORT_01(3).Visible = False
				
				LED_OFF_PORT_01(4).Visible = True
				LED_ON_PORT_01(4).Visible = False
				PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_OFF_PORT_01(5).Visible = True
				LED_ON_PORT_01(5).Visible = False
				
				LED_ON_PORT_01(6).Visible = True
				LED_OFF_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
			' CF = 1100 1111: all of bits 3 to 0 are lit, so only bits 5 and 4 stay dim.
			Case "CF"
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
				' As in every case, PORT_01(4) is set light blue, so whichever C value matched
				' last, boxes 4 and 6 end with the same two colours.
				PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_OFF_PORT_01(5).Visible = True
				LED_ON_PORT_01(5).Visible = False
				
				LED_ON_PORT_01(6).Visible = True
				LED_OFF_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				
				LED_ON_PORT_01(7).Visible = True
				' This is the method's last write on a match; nothing after End Select resets any
				' other control.
				LED_OFF_PORT_01(7).Visible = False
		End Select
	End Sub
End Class
