' Drives the eight-LED display of port 00 for the sixteen values whose high hex digit is 9,
' turning the text held in Port00 into a bit pattern. Read_PortA_90_9F compares Port00 with
' sixteen literal labels. For each bit index 0 to 7 it makes one control of a pair visible:
' LED_ON_PORT_00 for a 1 and LED_OFF_PORT_00 for a 0. It then sets the back colour of PORT_00(4)
' and PORT_00(6). Port00 is form state that must hold the value before the sub is called; the sub
' only reads it and writes nothing but control properties.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Shows Port00 on the eight LEDs of the port. The high digit 9 is 1001 in binary, so in every
	''' case bits 7 and 4 are lit and bits 6 and 5 are dark; only bits 0-3 follow the low digit. A
	''' value outside 90-9F, including an empty string or Nothing, matches no case and leaves all
	''' LEDs and colours as they were.
	''' </summary>
	Sub Read_PortA_90_9F()
		' Each case writes the whole state of all eight LEDs, so the previous display and the
		' order of the cases do not affect the result.
		Select Case Port00
			
			' 90 = 1001 0000, so bits 0-3 are all dark.
			Case "90"
				' For each bit n, showing LED_OFF_PORT_00(n) and hiding LED_ON_PORT_00(n) displays
				' a 0, and the reverse displays a 1. Each case sets both controls of all eight
				' pairs, so exactly one control of each pair is left visible.
				LED_OFF_PORT_00(0).Visible = True
				LED_ON_PORT_00(0).Visible = False
				
				' Bit 1 is dark here because the low digit 0 is 0000. This pair is lit only where
				' the low digit has bit 1 set: 2, 3, 6, 7, A, B, E and F.
				LED_OFF_PORT_00(1).Visible = True
				LED_ON_PORT_00(1).Visible = False
				
				' Bit 2 is lit only for the low digits 4, 5, 6, 7, C, D, E and F, so in this case
				' it is dark.
				LED_OFF_PORT_00(2).Visible = True
				LED_ON_PORT_00(2).Visible = False
				
				' Bit 3 is the top bit of the low digit, so it stays dark through 97.
				LED_OFF_PORT_00(3).Visible = True
				LED_ON_PORT_00(3).Visible = False
				' Bit 4 is the low bit of the high digit 9, so it is lit in every case.
				LED_ON_PORT_00(4).Visible = True
				LED_OFF_PORT_00(4).Visible = False
				' The same colour is set in all sixteen cases. FromOle reads the constant in BGR
				' byte order (0x00BBGGRR), not RGB.
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				' Bits 5 and 6 are the two zeros in 1001, so they are dark in every case.
				LED_OFF_PORT_00(5).Visible = True
				LED_ON_PORT_00(5).Visible = False
				
				LED_OFF_PORT_00(6).Visible = True
				LED_ON_PORT_00(6).Visible = False
				' PORT_00(6) gets the same colour as PORT_00(4). Neither colour is set back here,
				' so both stay after Port00 leaves the 90-9F range.
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				' Bit 7 is the top bit of 9, so it is lit in every case.
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
				
			' 91 = 1001 0001. It differs from 90 only in bit 0.
			Case "91"
				' A lit pair shows the ON control first and then hides the OFF control, the
				' reverse of the order used for a dark pair. Both assignments finish before the
				' sub returns, so only the final values matter.
				LED_ON_PORT_00(0).Visible = True
				LED_OFF_PORT_00(0).Visible = False
				
				LED_OFF_PORT_00(1).Visible = True
				LED_ON_PORT_00(1).Visible = False
				
				LED_OFF_PORT_00(2).Visible = True
				LED_ON_PORT_00(2).Visible = False
				
				LED_OFF_PORT_00(3).Visible = True
				LED_ON_PORT_00(3).Visible = False
				' From bit 4 upward the lines are the same in all sixteen cases. A change to how
				' the high digit is shown must therefore be copied into every case.
				LED_ON_PORT_00(4).Visible = True
				LED_OFF_PORT_00(4).Visible = False
				' PORT_00(4) and PORT_00(6) are the only PORT_00 elements this sub touches. Every
				' other index keeps whatever colour it already had.
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_OFF_PORT_00(5).Visible = True
				LED_ON_PORT_00(5).Visible = False
				
				LED_OFF_PORT_00(6).Visible = True
				LED_ON_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
				
			' 92 = 1001 0010. Only bit 1 of the low digit is set, so LEDs 1, 4 and 7 are lit.
			Case "92"
				LED_OFF_PORT_00(0).Visible = True
				LED_ON_PORT_00(0).Visible = False
				
				LED_ON_PORT_00(1).Visible = True
				LED_OFF_PORT_00(1).Visible = False
				
				LED_OFF_PORT_00(2).Visible = True
				LED_ON_PORT_00(2).Visible = False
				
				LED_OFF_PORT_00(3).Visible = True
				LED_ON_PORT_00(3).Visible = False
				LED_ON_PORT_00(4).Visible = True
				LED_OFF_PORT_00(4).Visible = False
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_OFF_PORT_00(5).Visible = True
				LED_ON_PORT_00(5).Visible = False
				
				LED_OFF_PORT_00(6).Visible = True
				LED_ON_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
				
			' 93 = 1001 0011. Bits 0 and 1 are both lit, the lit bits of 91 and 92 combined.
			Case "93"
				LED_ON_PORT_00(0).Visible = True
				LED_OFF_PORT_00(0).Visible = False
				
				LED_ON_PORT_00(1).Visible = True
				LED_OFF_PORT_00(1).Visible = False
				
				LED_OFF_PORT_00(2).Visible = True
				LED_ON_PORT_00(2).Visible = False
				
				LED_OFF_PORT_00(3).Visible = True
				LED_ON_PORT_00(3).Visible = False
				LED_ON_PORT_00(4).Visible = True
				LED_OFF_PORT_00(4).Visible = False
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_OFF_PORT_00(5).Visible = True
				LED_ON_PORT_00(5).Visible = False
				
				LED_OFF_PORT_00(6).Visible = True
				LED_ON_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
				
			' 94 = 1001 0100. Bit 2 alone is lit in the low digit, so LEDs 2, 4 and 7 are on.
			Case "94"
				LED_OFF_PORT_00(0).Visible = True
				LED_ON_PORT_00(0).Visible = False
				
				LED_OFF_PORT_00(1).Visible = True
				LED_ON_PORT_00(1).Visible = False
				
				LED_ON_PORT_00(2).Visible = True
				LED_OFF_PORT_00(2).Visible = False
				
				LED_OFF_PORT_00(3).Visible = True
				LED_ON_PORT_00(3).Visible = False
				LED_ON_PORT_00(4).Visible = True
				LED_OFF_PORT_00(4).Visible = False
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_OFF_PORT_00(5).Visible = True
				LED_ON_PORT_00(5).Visible = False
				
				LED_OFF_PORT_00(6).Visible = True
				LED_ON_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
				
			' 95 = 1001 0101, which lights LEDs 0, 2, 4 and 7 and leaves the other four dark.
			Case "95"
				LED_ON_PORT_00(0).Visible = True
				LED_OFF_PORT_00(0).Visible = False
				
				LED_OFF_PORT_00(1).Visible = True
				LED_ON_PORT_00(1).Visible = False
				
				LED_ON_PORT_00(2).Visible = True
				LED_OFF_PORT_00(2).Visible = False
				
				LED_OFF_PORT_00(3).Visible = True
				LED_ON_PORT_00(3).Visible = False
				LED_ON_PORT_00(4).Visible = True
				LED_OFF_PORT_00(4).Visible = False
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_OFF_PORT_00(5).Visible = True
				LED_ON_PORT_00(5).Visible = False
				
				LED_OFF_PORT_00(6).Visible = True
				LED_ON_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
				
			' 96 = 1001 0110. Bits 1 and 2 are lit and bits 0 and 3 are dark.
			Case "96"
				LED_OFF_PORT_00(0).Visible = True
				LED_ON_PORT_00(0).Visible = False
				
				LED_ON_PORT_00(1).Visible = True
				LED_OFF_PORT_00(1).Visible = False
				
				LED_ON_PORT_00(2).Visible = True
				LED_OFF_PORT_00(2).Visible = False
				
				LED_OFF_PORT_00(3).Visible = True
				LED_ON_PORT_00(3).Visible = False
				LED_ON_PORT_00(4).Visible = True
				LED_OFF_PORT_00(4).Visible = False
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_OFF_PORT_00(5).Visible = True
				LED_ON_PORT_00(5).Visible = False
				
				LED_OFF_PORT_00(6).Visible = True
				LED_ON_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
				
			' 97 = 1001 0111 is the last case with bit 3 dark. Bits 0 to 2 are lit, giving five
			' LEDs on: 0, 1, 2, 4 and 7.
			Case "97"
				LED_ON_PORT_00(0).Visible = True
				LED_OFF_PORT_00(0).Visible = False
				
				LED_ON_PORT_00(1).Visible = True
				LED_OFF_PORT_00(1).Visible = False
				
				LED_ON_PORT_00(2).Visible = True
				LED_OFF_PORT_00(2).Visible = False
				
				LED_OFF_PORT_00(3).Visible = True
				LED_ON_PORT_00(3).Visible = False
				LED_ON_PORT_00(4).Visible = True
				LED_OFF_PORT_00(4).Visible = False
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_OFF_PORT_00(5).Visible = True
				LED_ON_PORT_00(5).Visible = False
				
				LED_OFF_PORT_00(6).Visible = True
				LED_ON_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
				
			' 98 = 1001 1000. This is the first case with bit 3 lit, and bit 3 stays lit through
			' 9F.
			Case "98"
				LED_OFF_PORT_00(0).Visible = True
				LED_ON_PORT_00(0).Visible = False
				
				LED_OFF_PORT_00(1).Visible = True
				LED_ON_PORT_00(1).Visible = False
				
				LED_OFF_PORT_00(2).Visible = True
				LED_ON_PORT_00(2).Visible = False
				
				LED_ON_PORT_00(3).Visible = True
				LED_OFF_PORT_00(3).Visible = False
				LED_ON_PORT_00(4).Visible = True
				LED_OFF_PORT_00(4).Visible = False
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_OFF_PORT_00(5).Visible = True
				LED_ON_PORT_00(5).Visible = False
				
				LED_OFF_PORT_00(6).Visible = True
				LED_ON_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
				
			' 99 = 1001 1001. The low digit repeats the high digit, so both halves show the same
			' four-bit pattern, with LEDs 0, 3, 4 and 7 lit.
			Case "99"
				LED_ON_PORT_00(0).Visible = True
				LED_OFF_PORT_00(0).Visible = False
				
				LED_OFF_PORT_00(1).Visible = True
				LED_ON_PORT_00(1).Visible = False
				
				LED_OFF_PORT_00(2).Visible = True
				LED_ON_PORT_00(2).Visible = False
				
				LED_ON_PORT_00(3).Visible = True
				LED_OFF_PORT_00(3).Visible = False
				LED_ON_PORT_00(4).Visible = True
				LED_OFF_PORT_00(4).Visible = False
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_OFF_PORT_00(5).Visible = True
				LED_ON_PORT_00(5).Visible = False
				
				LED_OFF_PORT_00(6).Visible = True
				LED_ON_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
				
			' 9A = 1001 1010, with bits 1 and 3 lit. The letter labels are upper case, and under
			' the default binary Option Compare a lower-case value such as 9a matches no case.
			Case "9A"
				LED_OFF_PORT_00(0).Visible = True
				LED_ON_PORT_00(0).Visible = False
				
				LED_ON_PORT_00(1).Visible = True
				LED_OFF_PORT_00(1).Visible = False
				
				LED_OFF_PORT_00(2).Visible = True
				LED_ON_PORT_00(2).Visible = False
				
				LED_ON_PORT_00(3).Visible = True
				LED_OFF_PORT_00(3).Visible = False
				LED_ON_PORT_00(4).Visible = True
				LED_OFF_PORT_00(4).Visible = False
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_OFF_PORT_00(5).Visible = True
				LED_ON_PORT_00(5).Visible = False
				
				LED_OFF_PORT_00(6).Visible = True
				LED_ON_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
				
			' 9B = 1001 1011, so LEDs 0, 1, 3, 4 and 7 are lit and LEDs 2, 5 and 6 are dark.
			Case "9B"
				LED_ON_PORT_00(0).Visible = True
				LED_OFF_PORT_00(0).Visible = False
				
				LED_ON_PORT_00(1).Visible = True
				LED_OFF_PORT_00(1).Visible = False
				
				LED_OFF_PORT_00(2).Visible = True
				LED_ON_PORT_00(2).Visible = False
				
				LED_ON_PORT_00(3).Visible = True
				LED_OFF_PORT_00(3).Visible = False
				LED_ON_PORT_00(4).Visible = True
				LED_OFF_PORT_00(4).Visible = False
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_OFF_PORT_00(5).Visible = True
				LED_ON_PORT_00(5).Visible = False
				
				LED_OFF_PORT_00(6).Visible = True
				LED_ON_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
				
			' 9C = 1001 1100. Bits 2 and 3 are lit and bits 0 and 1 are dark.
			Case "9C"
				LED_OFF_PORT_00(0).Visible = True
				LED_ON_PORT_00(0).Visible = False
				
				LED_OFF_PORT_00(1).Visible = True
				LED_ON_PORT_00(1).Visible = False
				
				LED_ON_PORT_00(2).Visible = True
				LED_OFF_PORT_00(2).Visible = False
				
				LED_ON_PORT_00(3).Visible = True
				LED_OFF_PORT_00(3).Visible = False
				LED_ON_PORT_00(4).Visible = True
				LED_OFF_PORT_00(4).Visible = False
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_OFF_PORT_00(5).Visible = True
				LED_ON_PORT_00(5).Visible = False
				
				LED_OFF_PORT_00(6).Visible = True
				LED_ON_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
				
			' 9D = 1001 1101. Bit 1 is the only dark bit of the low digit.
			Case "9D"
				LED_ON_PORT_00(0).Visible = True
				LED_OFF_PORT_00(0).Visible = False
				
				LED_OFF_PORT_00(1).Visible = True
				LED_ON_PORT_00(1).Visible = False
				
				LED_ON_PORT_00(2).Visible = True
				LED_OFF_PORT_00(2).Visible = False
				
				LED_ON_PORT_00(3).Visible = True
				LED_OFF_PORT_00(3).Visible = False
				LED_ON_PORT_00(4).Visible = True
				LED_OFF_PORT_00(4).Visible = False
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_OFF_PORT_00(5).Visible = True
				LED_ON_PORT_00(5).Visible = False
				
				LED_OFF_PORT_00(6).Visible = True
				LED_ON_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
				
			' 9E = 1001 1110. Every low bit except bit 0 is lit, so LED 0 is the only dark one
			' among LEDs 0 to 3.
			Case "9E"
				LED_OFF_PORT_00(0).Visible = True
				LED_ON_PORT_00(0).Visible = False
				
				LED_ON_PORT_00(1).Visible = True
				LED_OFF_PORT_00(1).Visible = False
				
				LED_ON_PORT_00(2).Visible = True
				LED_OFF_PORT_00(2).Visible = False
				
				LED_ON_PORT_00(3).Visible = True
				LED_OFF_PORT_00(3).Visible = False
				LED_ON_PORT_00(4).Visible = True
				LED_OFF_PORT_00(4).Visible = False
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_OFF_PORT_00(5).Visible = True
				LED_ON_PORT_00(5).Visible = False
				
				LED_OFF_PORT_00(6).Visible = True
				LED_ON_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
				
			' 9F = 1001 1111. This is the only case with bits 0-3 all lit, giving six LEDs on and
			' two off.
			Case "9F"
				LED_ON_PORT_00(0).Visible = True
				LED_OFF_PORT_00(0).Visible = False
				
				LED_ON_PORT_00(1).Visible = True
				LED_OFF_PORT_00(1).Visible = False
				
				LED_ON_PORT_00(2).Visible = True
				LED_OFF_PORT_00(2).Visible = False
				
				LED_ON_PORT_00(3).Visible = True
				LED_OFF_PORT_00(3).Visible = False
				LED_ON_PORT_00(4).Visible = True
				LED_OFF_PORT_00(4).Visible = False
				' The colour is written again here, as in every other case, even though bits 4 to
				' 7 show the same state in all sixteen cases.
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				' Bits 5 and 6 stay dark even for 9F, so this sub never lights all eight LEDs.
				' Lighting all eight would need a high digit of F.
				LED_OFF_PORT_00(5).Visible = True
				LED_ON_PORT_00(5).Visible = False
				
				LED_OFF_PORT_00(6).Visible = True
				LED_ON_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
				
		End Select
	End Sub
End Class
