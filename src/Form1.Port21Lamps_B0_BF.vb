' Shows a reading from Port21 between B0 and BF on the same eight lamp pairs used by the A and C
' methods, and ignores any other reading. Each matched case sets all eight lamps. It shows the ON
' picture and hides the OFF one where the bit is 1, and does the reverse where it is 0. Even
' readings also paint PORT_21(0) with &HFFC0C0, the colour the C method uses, while the A method
' paints &HFFC080. Odd readings paint nothing, so after B1 the box may still hold the A colour.
' The lamps never depend on earlier readings, but the box colour can.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Every case shares the high hex digit B, binary 1011, so bits 4, 5 and 7 are always lit and
	''' bit 6 is always dark. Only bits 0 to 3 change from case to case, following the low hex
	''' digit.
	''' </summary>
	Sub Read_PortA_21_B0_BF()
		
		'Read PORT A
		
		Select Case Port21
			
			
			' B0 is 1011 0000. Bits 1, 2 and 3 are dimmed, and the high nibble lights bits 4, 5
			' and 7.
			Case "B0"
				
				' Unlike the A and C methods, the colour line sits between the two halves of the
				' lamp 0 pair. BackColor is independent of the pictures, so the end state is the
				' same.
				LED_OFF_PORT_21(0).Visible = True
				' FromOle takes the low byte as red, so &HFFC0C0 gives red 192, green 192 and blue
				' 255. It differs from the A-range colour only in red, which is 128 there.
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_21(0).Visible = False
				LED_OFF_PORT_21(1).Visible = True
				LED_ON_PORT_21(1).Visible = False
				LED_OFF_PORT_21(2).Visible = True
				LED_ON_PORT_21(2).Visible = False
				LED_OFF_PORT_21(3).Visible = True
				LED_ON_PORT_21(3).Visible = False
				' Lamp 4 is lit in every B case and dark in every A and C case. It is the low bit
				' of the high digit: 1 in B (1011) but 0 in A (1010) and C (1100).
				LED_ON_PORT_21(4).Visible = True
				LED_OFF_PORT_21(4).Visible = False
				LED_ON_PORT_21(5).Visible = True
				LED_OFF_PORT_21(5).Visible = False
				' Lamp 6 is dark for the whole B range; among the three methods, only C readings
				' light it.
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				' Lamp 7 is lit throughout, as in the A and C ranges, since B, like A and C, has
				' its top bit set.
				LED_ON_PORT_21(7).Visible = True
				LED_OFF_PORT_21(7).Visible = False
				
			' B1 is 1011 0001, so bit 0 is lit and bits 1 to 3 are dark. Odd values are the only
			' cases that light bit 0.
			Case "B1"
				
				' B1 has no BackColor line, so the box keeps the colour of the last even reading,
				' from whichever method handled it.
				LED_ON_PORT_21(0).Visible = True
				LED_OFF_PORT_21(0).Visible = False
				LED_OFF_PORT_21(1).Visible = True
				LED_ON_PORT_21(1).Visible = False
				LED_OFF_PORT_21(2).Visible = True
				LED_ON_PORT_21(2).Visible = False
				LED_OFF_PORT_21(3).Visible = True
				LED_ON_PORT_21(3).Visible = False
				' Lamps 4, 5 and 7 are set the same way in all sixteen cases. A change to how the
				' high digit is shown means editing every case.
				LED_ON_PORT_21(4).Visible = True
				LED_OFF_PORT_21(4).Visible = False
				LED_ON_PORT_21(5).Visible = True
				LED_OFF_PORT_21(5).Visible = False
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				LED_ON_PORT_21(7).Visible = True
				LED_OFF_PORT_21(7).Visible = False
				
			' B2 is 1011 0010, so lamp 1 is the only low lamp lit. Lamps 1, 4, 5 and 7 are on in
			' all.
			Case "B2"
				
				LED_OFF_PORT_21(0).Visible = True
				' This repeats the B0 colour call; each of the eight even cases carries its own
				' copy.
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_21(0).Visible = False
				LED_ON_PORT_21(1).Visible = True
				LED_OFF_PORT_21(1).Visible = False
				LED_OFF_PORT_21(2).Visible = True
				LED_ON_PORT_21(2).Visible = False
				LED_OFF_PORT_21(3).Visible = True
				LED_ON_PORT_21(3).Visible = False
				LED_ON_PORT_21(4).Visible = True
				LED_OFF_PORT_21(4).Visible = False
				LED_ON_PORT_21(5).Visible = True
				LED_OFF_PORT_21(5).Visible = False
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				LED_ON_PORT_21(7).Visible = True
				LED_OFF_PORT_21(7).Visible = False
				
			' B3 is 1011 0011, so bits 0 and 1 are lit and bits 2 and 3 are dark.
			Case "B3"
				
				LED_ON_PORT_21(0).Visible = True
				LED_OFF_PORT_21(0).Visible = False
				LED_ON_PORT_21(1).Visible = True
				LED_OFF_PORT_21(1).Visible = False
				LED_OFF_PORT_21(2).Visible = True
				LED_ON_PORT_21(2).Visible = False
				LED_OFF_PORT_21(3).Visible = True
				LED_ON_PORT_21(3).Visible = False
				LED_ON_PORT_21(4).Visible = True
				LED_OFF_PORT_21(4).Visible = False
				LED_ON_PORT_21(5).Visible = True
				LED_OFF_PORT_21(5).Visible = False
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				LED_ON_PORT_21(7).Visible = True
				LED_OFF_PORT_21(7).Visible = False
				
			' B4 is 1011 0100: lamp 2 is lit and lamps 0, 1 and 3 are dark, plus the fixed lamps
			' 4, 5 and 7.
			Case "B4"
				
				LED_OFF_PORT_21(0).Visible = True
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_21(0).Visible = False
				LED_OFF_PORT_21(1).Visible = True
				LED_ON_PORT_21(1).Visible = False
				LED_ON_PORT_21(2).Visible = True
				LED_OFF_PORT_21(2).Visible = False
				LED_OFF_PORT_21(3).Visible = True
				LED_ON_PORT_21(3).Visible = False
				LED_ON_PORT_21(4).Visible = True
				LED_OFF_PORT_21(4).Visible = False
				LED_ON_PORT_21(5).Visible = True
				LED_OFF_PORT_21(5).Visible = False
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				LED_ON_PORT_21(7).Visible = True
				LED_OFF_PORT_21(7).Visible = False
				
			' For example, B5 is 1011 0101, so bits 0 and 2 are lit and bits 1 and 3 are dark.
			' Together with the fixed high nibble, the lamps read 1011 0101 from bit 7 down to bit
			' 0.
			Case "B5"
				
				LED_ON_PORT_21(0).Visible = True
				LED_OFF_PORT_21(0).Visible = False
				LED_OFF_PORT_21(1).Visible = True
				LED_ON_PORT_21(1).Visible = False
				LED_ON_PORT_21(2).Visible = True
				LED_OFF_PORT_21(2).Visible = False
				LED_OFF_PORT_21(3).Visible = True
				LED_ON_PORT_21(3).Visible = False
				LED_ON_PORT_21(4).Visible = True
				LED_OFF_PORT_21(4).Visible = False
				LED_ON_PORT_21(5).Visible = True
				LED_OFF_PORT_21(5).Visible = False
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				LED_ON_PORT_21(7).Visible = True
				LED_OFF_PORT_21(7).Visible = False
				
			' B6 is 1011 0110, so lamps 1 and 2 are lit and lamps 0 and 3 are dark.
			Case "B6"
				
				LED_OFF_PORT_21(0).Visible = True
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_21(0).Visible = False
				LED_ON_PORT_21(1).Visible = True
				LED_OFF_PORT_21(1).Visible = False
				LED_ON_PORT_21(2).Visible = True
				LED_OFF_PORT_21(2).Visible = False
				LED_OFF_PORT_21(3).Visible = True
				LED_ON_PORT_21(3).Visible = False
				LED_ON_PORT_21(4).Visible = True
				LED_OFF_PORT_21(4).Visible = False
				LED_ON_PORT_21(5).Visible = True
				LED_OFF_PORT_21(5).Visible = False
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				LED_ON_PORT_21(7).Visible = True
				LED_OFF_PORT_21(7).Visible = False
				
			' B7 is 1011 0111: lamps 0 to 2 are lit and lamp 3 is dark. It is the largest value
			' here before bit 3 turns on.
			Case "B7"
				
				LED_ON_PORT_21(0).Visible = True
				LED_OFF_PORT_21(0).Visible = False
				LED_ON_PORT_21(1).Visible = True
				LED_OFF_PORT_21(1).Visible = False
				LED_ON_PORT_21(2).Visible = True
				LED_OFF_PORT_21(2).Visible = False
				LED_OFF_PORT_21(3).Visible = True
				LED_ON_PORT_21(3).Visible = False
				LED_ON_PORT_21(4).Visible = True
				LED_OFF_PORT_21(4).Visible = False
				LED_ON_PORT_21(5).Visible = True
				LED_OFF_PORT_21(5).Visible = False
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				LED_ON_PORT_21(7).Visible = True
				LED_OFF_PORT_21(7).Visible = False
				
			' B8 is 1011 1000, the first value here with bit 3 set. It stays set through BF.
			Case "B8"
				
				' B8 is even, so it paints the box. It also turns off lamps 0 to 2, which B7 had
				' lit.
				LED_OFF_PORT_21(0).Visible = True
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_21(0).Visible = False
				LED_OFF_PORT_21(1).Visible = True
				LED_ON_PORT_21(1).Visible = False
				LED_OFF_PORT_21(2).Visible = True
				LED_ON_PORT_21(2).Visible = False
				LED_ON_PORT_21(3).Visible = True
				LED_OFF_PORT_21(3).Visible = False
				LED_ON_PORT_21(4).Visible = True
				LED_OFF_PORT_21(4).Visible = False
				LED_ON_PORT_21(5).Visible = True
				LED_OFF_PORT_21(5).Visible = False
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				LED_ON_PORT_21(7).Visible = True
				LED_OFF_PORT_21(7).Visible = False
				
			' B9 is 1011 1001, so lamps 0 and 3 are lit along with 4, 5 and 7. As an odd value it
			' writes no colour.
			Case "B9"
				
				LED_ON_PORT_21(0).Visible = True
				LED_OFF_PORT_21(0).Visible = False
				LED_OFF_PORT_21(1).Visible = True
				LED_ON_PORT_21(1).Visible = False
				LED_OFF_PORT_21(2).Visible = True
				LED_ON_PORT_21(2).Visible = False
				LED_ON_PORT_21(3).Visible = True
				LED_OFF_PORT_21(3).Visible = False
				LED_ON_PORT_21(4).Visible = True
				LED_OFF_PORT_21(4).Visible = False
				LED_ON_PORT_21(5).Visible = True
				LED_OFF_PORT_21(5).Visible = False
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				LED_ON_PORT_21(7).Visible = True
				LED_OFF_PORT_21(7).Visible = False
				
			' BA is 1011 1010, lighting lamps 1 and 3 in the low half.
			Case "BA"
				
				LED_OFF_PORT_21(0).Visible = True
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_21(0).Visible = False
				LED_ON_PORT_21(1).Visible = True
				LED_OFF_PORT_21(1).Visible = False
				LED_OFF_PORT_21(2).Visible = True
				LED_ON_PORT_21(2).Visible = False
				LED_ON_PORT_21(3).Visible = True
				LED_OFF_PORT_21(3).Visible = False
				LED_ON_PORT_21(4).Visible = True
				LED_OFF_PORT_21(4).Visible = False
				LED_ON_PORT_21(5).Visible = True
				LED_OFF_PORT_21(5).Visible = False
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				LED_ON_PORT_21(7).Visible = True
				LED_OFF_PORT_21(7).Visible = False
				
			' BB is 1011 1011, so bits 0, 1 and 3 are lit and bit 2 is dark.
			Case "BB"
				
				LED_ON_PORT_21(0).Visible = True
				LED_OFF_PORT_21(0).Visible = False
				LED_ON_PORT_21(1).Visible = True
				LED_OFF_PORT_21(1).Visible = False
				LED_OFF_PORT_21(2).Visible = True
				LED_ON_PORT_21(2).Visible = False
				LED_ON_PORT_21(3).Visible = True
				LED_OFF_PORT_21(3).Visible = False
				LED_ON_PORT_21(4).Visible = True
				LED_OFF_PORT_21(4).Visible = False
				LED_ON_PORT_21(5).Visible = True
				LED_OFF_PORT_21(5).Visible = False
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				LED_ON_PORT_21(7).Visible = True
				LED_OFF_PORT_21(7).Visible = False
				
			' BC is 1011 1100, lighting lamps 2 and 3 and leaving lamps 0 and 1 dark.
			Case "BC"
				
				LED_OFF_PORT_21(0).Visible = True
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_21(0).Visible = False
				LED_OFF_PORT_21(1).Visible = True
				LED_ON_PORT_21(1).Visible = False
				LED_ON_PORT_21(2).Visible = True
				LED_OFF_PORT_21(2).Visible = False
				LED_ON_PORT_21(3).Visible = True
				LED_OFF_PORT_21(3).Visible = False
				LED_ON_PORT_21(4).Visible = True
				LED_OFF_PORT_21(4).Visible = False
				LED_ON_PORT_21(5).Visible = True
				LED_OFF_PORT_21(5).Visible = False
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				LED_ON_PORT_21(7).Visible = True
				LED_OFF_PORT_21(7).Visible = False
				
			' BD is 1011 1101: lamps 0, 2 and 3 are lit and lamp 1 is dark.
			Case "BD"
				
				LED_ON_PORT_21(0).Visible = True
				LED_OFF_PORT_21(0).Visible = False
				LED_OFF_PORT_21(1).Visible = True
				LED_ON_PORT_21(1).Visible = False
				LED_ON_PORT_21(2).Visible = True
				LED_OFF_PORT_21(2).Visible = False
				LED_ON_PORT_21(3).Visible = True
				LED_OFF_PORT_21(3).Visible = False
				LED_ON_PORT_21(4).Visible = True
				LED_OFF_PORT_21(4).Visible = False
				LED_ON_PORT_21(5).Visible = True
				LED_OFF_PORT_21(5).Visible = False
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				LED_ON_PORT_21(7).Visible = True
				LED_OFF_PORT_21(7).Visible = False
				
			' BE is 1011 1110: lamps 1, 2 and 3 are lit and lamp 0 is dark. It is the last case
			' that paints the box.
			Case "BE"
				
				LED_OFF_PORT_21(0).Visible = True
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_21(0).Visible = False
				LED_ON_PORT_21(1).Visible = True
				LED_OFF_PORT_21(1).Visible = False
				LED_ON_PORT_21(2).Visible = True
				LED_OFF_PORT_21(2).Visible = False
				LED_ON_PORT_21(3).Visible = True
				LED_OFF_PORT_21(3).Visible = False
				LED_ON_PORT_21(4).Visible = True
				LED_OFF_PORT_21(4).Visible = False
				LED_ON_PORT_21(5).Visible = True
				LED_OFF_PORT_21(5).Visible = False
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				LED_ON_PORT_21(7).Visible = True
				LED_OFF_PORT_21(7).Visible = False
				
			' BF is 1011 1111, so all four low bits are lit. Bit 6 is still dark because the high
			' digit B has bit 6 clear.
			Case "BF"
				
				LED_ON_PORT_21(0).Visible = True
				LED_OFF_PORT_21(0).Visible = False
				LED_ON_PORT_21(1).Visible = True
				LED_OFF_PORT_21(1).Visible = False
				LED_ON_PORT_21(2).Visible = True
				LED_OFF_PORT_21(2).Visible = False
				LED_ON_PORT_21(3).Visible = True
				LED_OFF_PORT_21(3).Visible = False
				' With BF, every lamp except lamp 6 is lit, seven of the eight.
				LED_ON_PORT_21(4).Visible = True
				LED_OFF_PORT_21(4).Visible = False
				LED_ON_PORT_21(5).Visible = True
				LED_OFF_PORT_21(5).Visible = False
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				LED_ON_PORT_21(7).Visible = True
				LED_OFF_PORT_21(7).Visible = False
				
		End Select
	End Sub
End Class
