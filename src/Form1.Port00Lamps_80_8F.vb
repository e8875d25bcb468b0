' Mirrors a two-hex-digit port value from 80 to 8F onto eight lamp positions of the form, one
' position per bit. Each bit has two controls at the same index, one in LED_ON_PORT_00 and one in
' LED_OFF_PORT_00, and exactly one of the pair is made visible. Bits 0 to 3 follow the low hex
' digit. Bits 4 to 6 are always shown off and bit 7 is always shown on, because every value in
' this range has the high digit 8. The work is done by reading the shared Port00 field, so it must
' be set before the method is called.
Option Strict Off
Option Explicit On
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Builds no state of its own: every branch writes all eight lamp pairs and the two PORT_00
	''' colours, so the display after a call depends only on the current Port00 and not on what was
	''' shown before. Port00 is compared as text against sixteen two-character strings. Any value
	''' that matches none of them, such as a value outside 80 to 8F, an empty string or a number
	''' with a different format, falls through the Select without touching a single control, and the
	''' previous lamp picture stays on screen.
	''' </summary>
	Public Sub Read_PortA_80_8F()
		' The sixteen cases count upward through the low hex digit. Within any case, lamp n is on
		' when bit n of that digit is set, so adjacent cases differ mainly in bit 0.
		Select Case Port00
			' 80 is binary 1000 0000, so only bit 7 is on. This is the pattern every later case
			' starts from, with bits 0 to 3 changed.
			Case "80"
				LED_OFF_PORT_00(0).Visible = True
				LED_ON_PORT_00(0).Visible = False
				LED_OFF_PORT_00(1).Visible = True
				LED_ON_PORT_00(1).Visible = False
				LED_OFF_PORT_00(2).Visible = True
				LED_ON_PORT_00(2).Visible = False
				LED_OFF_PORT_00(3).Visible = True
				LED_ON_PORT_00(3).Visible = False
				LED_OFF_PORT_00(4).Visible = True
				LED_ON_PORT_00(4).Visible = False
				' PORT_00(4) gets the same colour value in every one of the sixteen cases, so its
				' appearance does not encode anything from the low digit. Changing this literal
				' means changing it in all cases to keep them consistent.
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_OFF_PORT_00(5).Visible = True
				LED_ON_PORT_00(5).Visible = False
				LED_OFF_PORT_00(6).Visible = True
				LED_ON_PORT_00(6).Visible = False
				' PORT_00(6) is coloured the same way and for the same reason as PORT_00(4). No
				' other PORT_00 index is touched by this method, so their colours are whatever
				' other code last set.
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				' Bit 7 is set in every value from 80 to 8F, so every case ends by showing the ON
				' lamp at index 7 and hiding its OFF lamp.
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
				
			' 81 = 1000 0001: bit 0 joins bit 7, so index 0 swaps to its ON lamp while the rest
			' match case 80.
			Case "81"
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
				LED_OFF_PORT_00(5).Visible = True
				LED_ON_PORT_00(5).Visible = False
				LED_OFF_PORT_00(6).Visible = True
				LED_ON_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
				
				
			' 82 = 1000 0010: bit 1 is on and bit 0 is back off.
			Case "82"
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
				LED_OFF_PORT_00(5).Visible = True
				LED_ON_PORT_00(5).Visible = False
				LED_OFF_PORT_00(6).Visible = True
				LED_ON_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
				
				
			' 83 = 1000 0011: bits 0 and 1 are both on. When a bit is set, the ON control is made
			' visible before the OFF control is hidden. When it is clear, the order is reversed.
			Case "83"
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
				LED_OFF_PORT_00(5).Visible = True
				LED_ON_PORT_00(5).Visible = False
				LED_OFF_PORT_00(6).Visible = True
				LED_ON_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
				
			' 84 = 1000 0100: only bit 2 of the low digit is set.
			Case "84"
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
				LED_OFF_PORT_00(5).Visible = True
				LED_ON_PORT_00(5).Visible = False
				LED_OFF_PORT_00(6).Visible = True
				LED_ON_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
				
			Case "85"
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
				LED_OFF_PORT_00(5).Visible = True
				LED_ON_PORT_00(5).Visible = False
				LED_OFF_PORT_00(6).Visible = True
				LED_ON_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
				
			' 86 = 1000 0110: bits 1 and 2 on, bits 0 and 3 off.
			Case "86"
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
				LED_OFF_PORT_00(5).Visible = True
				LED_ON_PORT_00(5).Visible = False
				LED_OFF_PORT_00(6).Visible = True
				LED_ON_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
				
				
			' 87 = 1000 0111, the largest value with bit 3 clear: lamps 0, 1 and 2 are on, and
			' lamp 3 is still off.
			Case "87"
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
				LED_OFF_PORT_00(5).Visible = True
				LED_ON_PORT_00(5).Visible = False
				LED_OFF_PORT_00(6).Visible = True
				LED_ON_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
				
			' 88 = 1000 1000: bit 3 turns on for the first time, and bits 0 to 2 restart from off,
			' as in case 80.
			Case "88"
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
				LED_OFF_PORT_00(5).Visible = True
				LED_ON_PORT_00(5).Visible = False
				LED_OFF_PORT_00(6).Visible = True
				LED_ON_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
				
			Case "89"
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
				LED_OFF_PORT_00(5).Visible = True
				LED_ON_PORT_00(5).Visible = False
				LED_OFF_PORT_00(6).Visible = True
				LED_ON_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
				
			' 8A = 1000 1010: the letter digit A stands for 10, which is binary 1010, so lamps 1
			' and 3 are on and lamps 0 and 2 are off.
			Case "8A"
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
				LED_OFF_PORT_00(5).Visible = True
				LED_ON_PORT_00(5).Visible = False
				LED_OFF_PORT_00(6).Visible = True
				LED_ON_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
				
			' Worked example: 8B, with B = 11 = binary 1011, gives lamps 0, 1 and 3 on, lamp 2
			' off, lamps 4 to 6 off and lamp 7 on. That is exactly what the statements below set.
			Case "8B"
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
				LED_OFF_PORT_00(5).Visible = True
				LED_ON_PORT_00(5).Visible = False
				LED_OFF_PORT_00(6).Visible = True
				LED_ON_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
				
			' 8C = 1000 1100: lamps 2 and 3 on, lamps 0 and 1 off.
			Case "8C"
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
				LED_OFF_PORT_00(5).Visible = True
				LED_ON_PORT_00(5).Visible = False
				LED_OFF_PORT_00(6).Visible = True
				LED_ON_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
				
			Case "8D"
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
				LED_OFF_PORT_00(5).Visible = True
				LED_ON_PORT_00(5).Visible = False
				LED_OFF_PORT_00(6).Visible = True
				LED_ON_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
				
			' 8E = 1000 1110: every low bit except bit 0 is on.
			Case "8E"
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
				LED_OFF_PORT_00(5).Visible = True
				LED_ON_PORT_00(5).Visible = False
				LED_OFF_PORT_00(6).Visible = True
				LED_ON_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
				
			' 8F = 1000 1111, the top of the range: all of lamps 0 to 3 are on together with lamp
			' 7, and only lamps 4 to 6 show off.
			Case "8F"
				LED_ON_PORT_00(0).Visible = True
				LED_OFF_PORT_00(0).Visible = False
				LED_ON_PORT_00(1).Visible = True
				LED_OFF_PORT_00(1).Visible = False
				LED_ON_PORT_00(2).Visible = True
				LED_OFF_PORT_00(2).Visible = False
				LED_ON_PORT_00(3).Visible = True
				LED_OFF_PORT_00(3).Visible = False
				' Even with the low digit at its maximum, bits 4 to 6 stay off, because the high
				' digit 8 sets only bit 7. Any value whose high digit is not 8 does not reach this
				' method's cases at all.
				LED_OFF_PORT_00(4).Visible = True
				LED_ON_PORT_00(4).Visible = False
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_OFF_PORT_00(5).Visible = True
				LED_ON_PORT_00(5).Visible = False
				LED_OFF_PORT_00(6).Visible = True
				LED_ON_PORT_00(6).Visible = False
				' The last case repeats the fixed colour writes, so every path through the Select
				' that matches a case leaves PORT_00(4) and PORT_00(6) in the same state.
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
				
				
		End Select
	End Sub
End Class
