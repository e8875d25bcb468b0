' Shows, on the form's eight port 00 bit LEDs, the bit pattern of a two-character hex text in
' Port00 whose value lies between 60 and 6F. Each bit k is drawn by a pair of controls,
' LED_ON_PORT_00(k) and LED_OFF_PORT_00(k), and every case makes exactly one of each pair visible
' for all eight bits. Every case also gives PORT_00(4) and PORT_00(6) a fixed BackColor. The
' method reads only Port00 and keeps no state of its own, so the LEDs show the value from the last
' call that matched a case.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility

Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' For 60 to 6F the high hex digit is 6, binary 0110, so bits 5 and 6 are always lit and bits 4
	''' and 7 always unlit, while the low digit drives bits 0 to 3. There is no Case Else, so any
	''' other value, including an unset Port00, changes nothing and the LEDs keep their previous
	''' state.
	''' </summary>
	Public Sub Read_PortA_60_6F()
		
		' VB runs only the first matching Case and never falls through into the next one. That is
		' why every case below sets all eight bits itself, rather than relying on an earlier case
		' to have set the shared bits 4 to 7.
		Select Case Port00
			
			' 60 is 0110 0000, so only bits 5 and 6 are lit.
			Case "60"
				' Every bit sets both its OFF and ON picture. Setting just one of them when
				' editing a case would leave both pictures, or neither, showing for that bit.
				LED_OFF_PORT_00(0).Visible = True
				' Low digit 0 is binary 0000, so bits 0 to 3 all show their OFF picture here.
				' Within each pair the order of the two assignments does not change the final
				' state. In this method, lit bits set ON first and unlit bits set OFF first.
				LED_ON_PORT_00(0).Visible = False
				LED_OFF_PORT_00(1).Visible = True
				LED_ON_PORT_00(1).Visible = False
				LED_OFF_PORT_00(2).Visible = True
				LED_ON_PORT_00(2).Visible = False
				LED_OFF_PORT_00(3).Visible = True
				LED_ON_PORT_00(3).Visible = False
				LED_OFF_PORT_00(4).Visible = True
				LED_ON_PORT_00(4).Visible = False
				' FromOle reads the value as 0x00BBGGRR, so this is red C0, green C0, blue FF. It
				' is the same in every case and does not follow bit 4, which stays unlit across
				' this range.
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				' Bits 5 and 6 come from the two 1s in the high digit 6, which spans bits 4 to 7.
				' These lines are therefore the same in all sixteen cases.
				LED_ON_PORT_00(5).Visible = True
				LED_OFF_PORT_00(5).Visible = False
				LED_ON_PORT_00(6).Visible = True
				LED_OFF_PORT_00(6).Visible = False
				' In 0x00BBGGRR order this is red FF, green 80, blue 80. It is the same in every
				' case, whatever the low digit.
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				' Bit 7 is the top bit of the high digit, which is a 0, so it is switched off in
				' every case as well.
				LED_OFF_PORT_00(7).Visible = True
				LED_ON_PORT_00(7).Visible = False
				
				
				
			' From here on, each case differs from 60 only in bits 0 to 3, which follow the low
			' hex digit. 61 is 0110 0001, so bit 0 is added to bits 5 and 6.
			Case "61"
				' Only bit 0 differs from case 60: its ON picture is shown instead of its OFF
				' picture.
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
				' Every case repeats both BackColor writes. A call that lands in any single case
				' therefore sets these colours even if no other case in this range has run before.
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_00(5).Visible = True
				LED_OFF_PORT_00(5).Visible = False
				LED_ON_PORT_00(6).Visible = True
				LED_OFF_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_OFF_PORT_00(7).Visible = True
				LED_ON_PORT_00(7).Visible = False
				
				
			' 62 is 0110 0010. Low digit 2 is binary 0010, so bit 1 is the only low bit lit and
			' bit 0 goes back to OFF.
			Case "62"
				LED_OFF_PORT_00(0).Visible = True
				LED_ON_PORT_00(0).Visible = False
				' Bit k of the low four is lit when the low digit, written as a sum of 8, 4, 2 and
				' 1, includes 2 to the power k. Here 2 is 2 to the power 1, so bit 1 is lit.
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
				LED_OFF_PORT_00(7).Visible = True
				LED_ON_PORT_00(7).Visible = False
				
				
			' 63: low digit 3 is 0011, or 2 + 1, so bits 0 and 1 are lit and bits 2 and 3 are
			' unlit.
			Case "63"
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
				LED_OFF_PORT_00(7).Visible = True
				LED_ON_PORT_00(7).Visible = False
				
				
			' 64 is 0110 0100, so bit 2 is the only low bit lit.
			Case "64"
				' Cases 64 to 67 repeat the low-bit patterns of 60 to 63 with bit 2 added, so 64
				' is case 60 with only bit 2 switched on.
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
				LED_OFF_PORT_00(7).Visible = True
				LED_ON_PORT_00(7).Visible = False
				
				
			' 65: low digit 5 is 0101, or 4 + 1, so bits 0 and 2 are lit and bits 1 and 3 are
			' unlit.
			Case "65"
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
				LED_OFF_PORT_00(7).Visible = True
				LED_ON_PORT_00(7).Visible = False
				
				
			' 66: low digit 6 is 0110, or 4 + 2, lighting bits 1 and 2. This is the same pattern
			' the high digit gives bits 5 and 6.
			Case "66"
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
				LED_OFF_PORT_00(7).Visible = True
				LED_ON_PORT_00(7).Visible = False
				
				
			' 67: low digit 7 is 0111, so bits 0, 1 and 2 are lit and bit 3 is the only low bit
			' left off.
			Case "67"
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
				LED_OFF_PORT_00(7).Visible = True
				LED_ON_PORT_00(7).Visible = False
				
				
			' 68 is 0110 1000, so bit 3 is the only low bit lit.
			Case "68"
				' Cases 68 to 6F repeat the low-bit patterns of 60 to 67 with bit 3 added. For
				' example, 6B below is case 63 plus bit 3.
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
				LED_OFF_PORT_00(7).Visible = True
				LED_ON_PORT_00(7).Visible = False
				
				
			' 69: low digit 9 is 1001, or 8 + 1, so bits 0 and 3 are lit and the middle bits 1 and
			' 2 are off.
			Case "69"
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
				LED_OFF_PORT_00(7).Visible = True
				LED_ON_PORT_00(7).Visible = False
				
				
			' Cases 6A to 6F use upper-case letters, so the text in Port00 has to be upper case
			' for these to match.
			Case "6A"
				' 6A: A is 10, binary 1010, or 8 + 2, so bits 1 and 3 are lit while bits 0 and 2
				' stay off.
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
				LED_OFF_PORT_00(7).Visible = True
				LED_ON_PORT_00(7).Visible = False
				
				
			' 6B: B is 11, binary 1011, or 8 + 2 + 1, so bits 0, 1 and 3 are lit and bit 2 is the
			' only low bit off.
			Case "6B"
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
				LED_OFF_PORT_00(7).Visible = True
				LED_ON_PORT_00(7).Visible = False
				
				
			' 6C: C is 12, binary 1100, or 8 + 4, so bits 2 and 3 are lit and bits 0 and 1 are
			' off.
			Case "6C"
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
				LED_OFF_PORT_00(7).Visible = True
				LED_ON_PORT_00(7).Visible = False
				
				
			' 6D is 0110 1101, so bits 0, 2, 3, 5 and 6 are lit and bits 1, 4 and 7 are unlit.
			Case "6D"
				LED_ON_PORT_00(0).Visible = True
				LED_OFF_PORT_00(0).Visible = False
				' Bit 1 is off here because D is 13, which is 8 + 4 + 1 and contains no 2.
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
				LED_OFF_PORT_00(7).Visible = True
				LED_ON_PORT_00(7).Visible = False
				
				
			' 6E: E is 14, binary 1110, or 8 + 4 + 2, so bits 1, 2 and 3 are lit and bit 0 alone
			' is off.
			Case "6E"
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
				LED_OFF_PORT_00(7).Visible = True
				LED_ON_PORT_00(7).Visible = False
				
				
			' 6F is 0110 1111, so all of bits 0 to 3 are lit along with 5 and 6, and only bits 4
			' and 7 are unlit.
			Case "6F"
				LED_ON_PORT_00(0).Visible = True
				LED_OFF_PORT_00(0).Visible = False
				LED_ON_PORT_00(1).Visible = True
				LED_OFF_PORT_00(1).Visible = False
				LED_ON_PORT_00(2).Visible = True
				LED_OFF_PORT_00(2).Visible = False
				LED_ON_PORT_00(3).Visible = True
				LED_OFF_PORT_00(3).Visible = False
				' Bit 4 still shows OFF even with all four low bits lit, because it takes its
				' value from the high digit, not the low one.
				LED_OFF_PORT_00(4).Visible = True
				LED_ON_PORT_00(4).Visible = False
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_00(5).Visible = True
				LED_OFF_PORT_00(5).Visible = False
				LED_ON_PORT_00(6).Visible = True
				LED_OFF_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_OFF_PORT_00(7).Visible = True
				LED_ON_PORT_00(7).Visible = False
				
		End Select
	End Sub
End Class
