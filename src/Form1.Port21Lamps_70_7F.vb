' Draws the eight port 21 lamps for the sixteen hex texts 70 to 7F held in Port21, the range just
' above the 60 to 6F handler. Lamp n shows bit n of the value through the pair LED_ON_PORT_21(n)
' and LED_OFF_PORT_21(n), and every matched case writes both controls of all eight pairs. Even
' values also give PORT_21(0) a fixed OLE back colour, while odd values leave it unchanged. The
' method keeps no state of its own and only reads Port21, so the caller must store the new text
' first.
Option Strict Off
Option Explicit On
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Only the sixteen exact texts "70" to "7F" are handled, and there is no Case Else. Any other
	''' text, including "070", " 70" or a value outside the range, leaves every lamp as it was last
	''' drawn.
	''' </summary>
	Sub Read_PortA_21_70_7F()
		
		' Port21 is evaluated once, and only the single Case it matches runs. A Visual Basic
		' Select Case never falls through into the next Case.
		Select Case Port21
			
			' 70 hexadecimal is 0111 0000 in binary. Bits 4, 5 and 6 are on, and bits 0 to 3 and
			' bit 7 are off.
			Case "70"
				' Each lamp is switched by writing both controls of its pair. For a dark lamp the
				' OFF control is shown and the ON control hidden, and for a lit lamp it is the
				' reverse.
				LED_OFF_PORT_21(0).Visible = True
				LED_ON_PORT_21(0).Visible = False
				' PORT_21(0) is recoloured only in the eight even cases, where lamp 0 is dark. In
				' the odd cases it keeps the colour from the last even value drawn.
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_OFF_PORT_21(1).Visible = True
				LED_ON_PORT_21(1).Visible = False
				LED_OFF_PORT_21(2).Visible = True
				LED_ON_PORT_21(2).Visible = False
				LED_OFF_PORT_21(3).Visible = True
				LED_ON_PORT_21(3).Visible = False
				' The high digit is 7 in every case, which is 0111 in binary. So bits 4 to 6 are
				' lit and bit 7 is dark in all sixteen cases. Only the low digit changes bits 0 to
				' 3.
				LED_ON_PORT_21(4).Visible = True
				LED_OFF_PORT_21(4).Visible = False
				LED_ON_PORT_21(5).Visible = True
				LED_OFF_PORT_21(5).Visible = False
				LED_ON_PORT_21(6).Visible = True
				LED_OFF_PORT_21(6).Visible = False
				' Bit 7 is set last in each case, but its state never changes across the 70 to 7F
				' range.
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
				
			' 71 is 0111 0001. It matches 70 except that bit 0 is on.
			Case "71"
				LED_ON_PORT_21(0).Visible = True
				LED_OFF_PORT_21(0).Visible = False
				LED_OFF_PORT_21(1).Visible = True
				LED_ON_PORT_21(1).Visible = False
				LED_OFF_PORT_21(2).Visible = True
				LED_ON_PORT_21(2).Visible = False
				LED_OFF_PORT_21(3).Visible = True
				LED_ON_PORT_21(3).Visible = False
				LED_ON_PORT_21(4).Visible = True
				LED_OFF_PORT_21(4).Visible = False
				LED_ON_PORT_21(5).Visible = True
				LED_OFF_PORT_21(5).Visible = False
				LED_ON_PORT_21(6).Visible = True
				LED_OFF_PORT_21(6).Visible = False
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
				
			' 72 is 0111 0010. The low digit 2 turns on bit 1 only, so lamp 1 is the single lit
			' lamp among lamps 0 to 3.
			Case "72"
				LED_OFF_PORT_21(0).Visible = True
				LED_ON_PORT_21(0).Visible = False
				' As in 70, lamp 0 is dark for 72, so the same OLE colour value is applied.
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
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
				LED_ON_PORT_21(6).Visible = True
				LED_OFF_PORT_21(6).Visible = False
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
				
			' 73 is 0111 0011. The low digit 3 is 2 + 1, so lamps 0 and 1 are lit and lamps 2 and
			' 3 are dark.
			Case "73"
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
				LED_ON_PORT_21(6).Visible = True
				LED_OFF_PORT_21(6).Visible = False
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
				
			' 74 is 0111 0100. Bit 2 is the only low bit on.
			Case "74"
				LED_OFF_PORT_21(0).Visible = True
				LED_ON_PORT_21(0).Visible = False
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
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
				LED_ON_PORT_21(6).Visible = True
				LED_OFF_PORT_21(6).Visible = False
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
				
			' 75 is 0111 0101. The low digit 5 is 4 + 1, so lamps 0 and 2 are lit and lamps 1 and
			' 3 are dark.
			Case "75"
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
				LED_ON_PORT_21(6).Visible = True
				LED_OFF_PORT_21(6).Visible = False
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
				
			' 76 is 0111 0110. The low digit 6 is 4 + 2, so lamps 1 and 2 are lit. Lamp 0 is dark,
			' so PORT_21(0) is recoloured.
			Case "76"
				LED_OFF_PORT_21(0).Visible = True
				LED_ON_PORT_21(0).Visible = False
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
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
				LED_ON_PORT_21(6).Visible = True
				LED_OFF_PORT_21(6).Visible = False
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
				
			' 77 is 0111 0111. The low digit 7 is 4 + 2 + 1, so lamps 0 to 2 are lit and only
			' lamps 3 and 7 are dark.
			Case "77"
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
				LED_ON_PORT_21(6).Visible = True
				LED_OFF_PORT_21(6).Visible = False
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
				
			' 78 is 0111 1000. Bit 3 is the only low bit on.
			Case "78"
				' From 77 to 78, the low digit goes from 0111 to 1000. Lamps 0 to 2 therefore
				' switch from lit to dark in this case.
				LED_OFF_PORT_21(0).Visible = True
				LED_ON_PORT_21(0).Visible = False
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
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
				LED_ON_PORT_21(6).Visible = True
				LED_OFF_PORT_21(6).Visible = False
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
				
			' 79 is 0111 1001. The low digit 9 is 8 + 1, so lamps 0 and 3 are lit and lamps 1 and
			' 2 are dark.
			Case "79"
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
				LED_ON_PORT_21(6).Visible = True
				LED_OFF_PORT_21(6).Visible = False
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
				
			' 7A is 0111 1010, so bits 1 and 3 are on, and bits 0 and 2 are off.
			Case "7A"
				LED_OFF_PORT_21(0).Visible = True
				LED_ON_PORT_21(0).Visible = False
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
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
				LED_ON_PORT_21(6).Visible = True
				LED_OFF_PORT_21(6).Visible = False
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
				
			' 7B is 0111 1011. B is 11, which is 8 + 2 + 1, so lamps 0, 1 and 3 are lit and lamp 2
			' is dark.
			Case "7B"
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
				LED_ON_PORT_21(6).Visible = True
				LED_OFF_PORT_21(6).Visible = False
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
				
			' 7C is 0111 1100. C is 12, which is 8 + 4, so lamps 2 and 3 are lit and lamps 0 and 1
			' are dark.
			Case "7C"
				LED_OFF_PORT_21(0).Visible = True
				LED_ON_PORT_21(0).Visible = False
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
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
				LED_ON_PORT_21(6).Visible = True
				LED_OFF_PORT_21(6).Visible = False
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
				
			' 7D is 0111 1101. D is 13, which is 8 + 4 + 1, so lamps 0, 2 and 3 are lit and lamp 1
			' is dark.
			Case "7D"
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
				LED_ON_PORT_21(6).Visible = True
				LED_OFF_PORT_21(6).Visible = False
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
				
			' 7E is 0111 1110. E is 14, which is 8 + 4 + 2, so lamps 1 to 3 are lit. This is the
			' last case that recolours PORT_21(0).
			Case "7E"
				LED_OFF_PORT_21(0).Visible = True
				LED_ON_PORT_21(0).Visible = False
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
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
				LED_ON_PORT_21(6).Visible = True
				LED_OFF_PORT_21(6).Visible = False
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
				
			' 7F is 0111 1111. Every lamp except bit 7 is on.
			Case "7F"
				' Lamp 0 is lit here, so PORT_21(0) keeps its earlier colour. Seven of the eight
				' lamps are lit, the most this method shows.
				LED_ON_PORT_21(0).Visible = True
				LED_OFF_PORT_21(0).Visible = False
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
				LED_ON_PORT_21(6).Visible = True
				LED_OFF_PORT_21(6).Visible = False
				LED_OFF_PORT_21(7).Visible = True
				' This is the final statement of the last Case. After it, control leaves the
				' Select and the method returns with no value.
				LED_ON_PORT_21(7).Visible = False
				
		End Select
	End Sub
End Class
