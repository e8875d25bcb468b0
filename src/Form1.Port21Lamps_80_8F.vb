' Maps the text in Port21, when it is one of the sixteen hex strings 80 to 8F, onto the on and off
' pictures of eight port 21 LEDs, and tints the PORT_21(0) box for even values. Each LED index has
' a control in LED_ON_PORT_21 and one in LED_OFF_PORT_21. Every case writes the Visible property
' of both controls for all eight indices, so what is shown depends only on the current value and
' not on the one before it. The method returns nothing and writes only control properties, and the
' 90 to 9F method works on the same controls in the same way. Option Strict Off relaxes type
' checking for this file.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Redraws the eight port 21 LEDs for values 80 to 8F hex. Any other value of Port21 matches no
	''' case, so the LEDs and the box color stay as they were.
	''' </summary>
	Public Sub Read_PortA_21_80_8F()
		
		
		' Each case is the binary form of its value. For example, "85" is 1000 0101, so indices 0,
		' 2 and 7 are lit and the others are dark.
		Select Case Port21
			
			' In every case in this range, bit 7 is set and bits 4 to 6 are clear. Only indices 0
			' to 3 differ from case to case.
			Case "80"
				
				' Bit 0 is clear in 80, so LED 0 shows its off picture. Every even case in this
				' method opens with this pair and puts the colour line right after it.
				LED_OFF_PORT_21(0).Visible = True
				LED_ON_PORT_21(0).Visible = False
				' FromOle reads the number as BGR, so &HFFC0C0 gives red C0, green C0, blue FF, a
				' light blue. Only the even values 80 to 8E set this color. Odd values leave the
				' box in whatever color it already had.
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				' Bits 1 to 3 are also clear. 80 is the only value in this range whose low digit
				' lights none of LEDs 0 to 3.
				LED_OFF_PORT_21(1).Visible = True
				LED_ON_PORT_21(1).Visible = False
				LED_OFF_PORT_21(2).Visible = True
				LED_ON_PORT_21(2).Visible = False
				LED_OFF_PORT_21(3).Visible = True
				LED_ON_PORT_21(3).Visible = False
				' LEDs 4 to 6 get the same off setting in all sixteen cases. They are still
				' written each time so that a picture lit by another value is replaced, for
				' example LED 4, which the 90 to 9F method turns on.
				LED_OFF_PORT_21(4).Visible = True
				LED_ON_PORT_21(4).Visible = False
				LED_OFF_PORT_21(5).Visible = True
				LED_ON_PORT_21(5).Visible = False
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				' Bit 7 of 80 hex. Setting ON visible and OFF hidden together keeps exactly one
				' picture of the pair on screen.
				LED_ON_PORT_21(7).Visible = True
				LED_OFF_PORT_21(7).Visible = False
				
			' 81 hex = 1000 0001: bit 0 and bit 7 are lit.
			Case "81"
				
				' Bit 0 is set, so the on picture is made visible and the off picture hidden.
				' Writing both members of the pair means neither picture is left over from the
				' previous value.
				LED_ON_PORT_21(0).Visible = True
				LED_OFF_PORT_21(0).Visible = False
				LED_OFF_PORT_21(1).Visible = True
				LED_ON_PORT_21(1).Visible = False
				LED_OFF_PORT_21(2).Visible = True
				LED_ON_PORT_21(2).Visible = False
				LED_OFF_PORT_21(3).Visible = True
				LED_ON_PORT_21(3).Visible = False
				LED_OFF_PORT_21(4).Visible = True
				LED_ON_PORT_21(4).Visible = False
				LED_OFF_PORT_21(5).Visible = True
				LED_ON_PORT_21(5).Visible = False
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				LED_ON_PORT_21(7).Visible = True
				LED_OFF_PORT_21(7).Visible = False
				
				
			' 82 hex = 1000 0010: only LED 1 of the low four is lit. Because the value is even,
			' the box is recoloured as well.
			Case "82"
				
				LED_OFF_PORT_21(0).Visible = True
				LED_ON_PORT_21(0).Visible = False
				' This is the same colour constant as in case 80. All eight even cases (80, 82,
				' 84, 86, 88, 8A, 8C, 8E) repeat it, so a change of colour has to be made in each
				' of them.
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_21(1).Visible = True
				LED_OFF_PORT_21(1).Visible = False
				LED_OFF_PORT_21(2).Visible = True
				LED_ON_PORT_21(2).Visible = False
				LED_OFF_PORT_21(3).Visible = True
				LED_ON_PORT_21(3).Visible = False
				LED_OFF_PORT_21(4).Visible = True
				LED_ON_PORT_21(4).Visible = False
				LED_OFF_PORT_21(5).Visible = True
				LED_ON_PORT_21(5).Visible = False
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				LED_ON_PORT_21(7).Visible = True
				LED_OFF_PORT_21(7).Visible = False
				
			' 83 hex = 1000 0011: bits 0, 1 and 7 are lit.
			Case "83"
				LED_ON_PORT_21(0).Visible = True
				LED_OFF_PORT_21(0).Visible = False
				LED_ON_PORT_21(1).Visible = True
				LED_OFF_PORT_21(1).Visible = False
				LED_OFF_PORT_21(2).Visible = True
				LED_ON_PORT_21(2).Visible = False
				LED_OFF_PORT_21(3).Visible = True
				LED_ON_PORT_21(3).Visible = False
				LED_OFF_PORT_21(4).Visible = True
				LED_ON_PORT_21(4).Visible = False
				LED_OFF_PORT_21(5).Visible = True
				LED_ON_PORT_21(5).Visible = False
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				LED_ON_PORT_21(7).Visible = True
				LED_OFF_PORT_21(7).Visible = False
				
			' 84 hex = 1000 0100: LEDs 2 and 7 are lit, and LEDs 0, 1 and 3 are dark.
			Case "84"
				
				LED_OFF_PORT_21(0).Visible = True
				LED_ON_PORT_21(0).Visible = False
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_OFF_PORT_21(1).Visible = True
				LED_ON_PORT_21(1).Visible = False
				LED_ON_PORT_21(2).Visible = True
				LED_OFF_PORT_21(2).Visible = False
				LED_OFF_PORT_21(3).Visible = True
				LED_ON_PORT_21(3).Visible = False
				LED_OFF_PORT_21(4).Visible = True
				LED_ON_PORT_21(4).Visible = False
				LED_OFF_PORT_21(5).Visible = True
				LED_ON_PORT_21(5).Visible = False
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				LED_ON_PORT_21(7).Visible = True
				LED_OFF_PORT_21(7).Visible = False
				
			' 85 hex is odd, so the box keeps whatever colour an earlier even value gave it, while
			' LEDs 0, 2 and 7 light.
			Case "85"
				
				LED_ON_PORT_21(0).Visible = True
				LED_OFF_PORT_21(0).Visible = False
				LED_OFF_PORT_21(1).Visible = True
				LED_ON_PORT_21(1).Visible = False
				LED_ON_PORT_21(2).Visible = True
				LED_OFF_PORT_21(2).Visible = False
				LED_OFF_PORT_21(3).Visible = True
				LED_ON_PORT_21(3).Visible = False
				LED_OFF_PORT_21(4).Visible = True
				LED_ON_PORT_21(4).Visible = False
				LED_OFF_PORT_21(5).Visible = True
				LED_ON_PORT_21(5).Visible = False
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				LED_ON_PORT_21(7).Visible = True
				LED_OFF_PORT_21(7).Visible = False
				
			' 86 hex = 1000 0110: LEDs 1, 2 and 7 are lit.
			Case "86"
				
				LED_OFF_PORT_21(0).Visible = True
				LED_ON_PORT_21(0).Visible = False
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_21(1).Visible = True
				LED_OFF_PORT_21(1).Visible = False
				LED_ON_PORT_21(2).Visible = True
				LED_OFF_PORT_21(2).Visible = False
				LED_OFF_PORT_21(3).Visible = True
				LED_ON_PORT_21(3).Visible = False
				LED_OFF_PORT_21(4).Visible = True
				LED_ON_PORT_21(4).Visible = False
				LED_OFF_PORT_21(5).Visible = True
				LED_ON_PORT_21(5).Visible = False
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				LED_ON_PORT_21(7).Visible = True
				LED_OFF_PORT_21(7).Visible = False
				
			' 87 hex = 1000 0111: LEDs 0 to 2 and 7 are lit. LED 3 stays dark until 88.
			Case "87"
				
				LED_ON_PORT_21(0).Visible = True
				LED_OFF_PORT_21(0).Visible = False
				LED_ON_PORT_21(1).Visible = True
				LED_OFF_PORT_21(1).Visible = False
				LED_ON_PORT_21(2).Visible = True
				LED_OFF_PORT_21(2).Visible = False
				LED_OFF_PORT_21(3).Visible = True
				LED_ON_PORT_21(3).Visible = False
				LED_OFF_PORT_21(4).Visible = True
				LED_ON_PORT_21(4).Visible = False
				LED_OFF_PORT_21(5).Visible = True
				LED_ON_PORT_21(5).Visible = False
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				LED_ON_PORT_21(7).Visible = True
				LED_OFF_PORT_21(7).Visible = False
				
			' 88 hex = 1000 1000: bit 3 and bit 7 are lit, so bits 0 to 2 turn off.
			Case "88"
				
				' This is the same opening as case 80: off picture for LED 0, then the box colour.
				LED_OFF_PORT_21(0).Visible = True
				LED_ON_PORT_21(0).Visible = False
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_OFF_PORT_21(1).Visible = True
				LED_ON_PORT_21(1).Visible = False
				LED_OFF_PORT_21(2).Visible = True
				LED_ON_PORT_21(2).Visible = False
				' Bit 3 is set for the first time here and stays set from 88 through 8F, so LED 3
				' is lit in every remaining case.
				LED_ON_PORT_21(3).Visible = True
				LED_OFF_PORT_21(3).Visible = False
				LED_OFF_PORT_21(4).Visible = True
				LED_ON_PORT_21(4).Visible = False
				LED_OFF_PORT_21(5).Visible = True
				LED_ON_PORT_21(5).Visible = False
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				LED_ON_PORT_21(7).Visible = True
				LED_OFF_PORT_21(7).Visible = False
				
			' 89 hex = 1000 1001: LEDs 0, 3 and 7 are lit.
			Case "89"
				
				LED_ON_PORT_21(0).Visible = True
				LED_OFF_PORT_21(0).Visible = False
				LED_OFF_PORT_21(1).Visible = True
				LED_ON_PORT_21(1).Visible = False
				LED_OFF_PORT_21(2).Visible = True
				LED_ON_PORT_21(2).Visible = False
				LED_ON_PORT_21(3).Visible = True
				LED_OFF_PORT_21(3).Visible = False
				LED_OFF_PORT_21(4).Visible = True
				LED_ON_PORT_21(4).Visible = False
				LED_OFF_PORT_21(5).Visible = True
				LED_ON_PORT_21(5).Visible = False
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				LED_ON_PORT_21(7).Visible = True
				LED_OFF_PORT_21(7).Visible = False
				
			' 8A hex = 1000 1010: LEDs 1, 3 and 7 are lit, and the box is recoloured.
			Case "8A"
				
				LED_OFF_PORT_21(0).Visible = True
				LED_ON_PORT_21(0).Visible = False
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_21(1).Visible = True
				LED_OFF_PORT_21(1).Visible = False
				LED_OFF_PORT_21(2).Visible = True
				LED_ON_PORT_21(2).Visible = False
				LED_ON_PORT_21(3).Visible = True
				LED_OFF_PORT_21(3).Visible = False
				LED_OFF_PORT_21(4).Visible = True
				LED_ON_PORT_21(4).Visible = False
				LED_OFF_PORT_21(5).Visible = True
				LED_ON_PORT_21(5).Visible = False
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				LED_ON_PORT_21(7).Visible = True
				LED_OFF_PORT_21(7).Visible = False
				
			' 8B hex = 1000 1011: LEDs 0, 1, 3 and 7 are lit. Odd, so there is no colour write.
			Case "8B"
				
				LED_ON_PORT_21(0).Visible = True
				LED_OFF_PORT_21(0).Visible = False
				LED_ON_PORT_21(1).Visible = True
				LED_OFF_PORT_21(1).Visible = False
				LED_OFF_PORT_21(2).Visible = True
				LED_ON_PORT_21(2).Visible = False
				LED_ON_PORT_21(3).Visible = True
				LED_OFF_PORT_21(3).Visible = False
				LED_OFF_PORT_21(4).Visible = True
				LED_ON_PORT_21(4).Visible = False
				LED_OFF_PORT_21(5).Visible = True
				LED_ON_PORT_21(5).Visible = False
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				LED_ON_PORT_21(7).Visible = True
				LED_OFF_PORT_21(7).Visible = False
				
			' 8C hex = 1000 1100: LEDs 2, 3 and 7 are lit.
			Case "8C"
				
				LED_OFF_PORT_21(0).Visible = True
				LED_ON_PORT_21(0).Visible = False
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_OFF_PORT_21(1).Visible = True
				LED_ON_PORT_21(1).Visible = False
				LED_ON_PORT_21(2).Visible = True
				LED_OFF_PORT_21(2).Visible = False
				LED_ON_PORT_21(3).Visible = True
				LED_OFF_PORT_21(3).Visible = False
				LED_OFF_PORT_21(4).Visible = True
				LED_ON_PORT_21(4).Visible = False
				LED_OFF_PORT_21(5).Visible = True
				LED_ON_PORT_21(5).Visible = False
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				LED_ON_PORT_21(7).Visible = True
				LED_OFF_PORT_21(7).Visible = False
				
			' 8D hex = 1000 1101: LEDs 0, 2, 3 and 7 are lit.
			Case "8D"
				
				LED_ON_PORT_21(0).Visible = True
				LED_OFF_PORT_21(0).Visible = False
				LED_OFF_PORT_21(1).Visible = True
				LED_ON_PORT_21(1).Visible = False
				LED_ON_PORT_21(2).Visible = True
				LED_OFF_PORT_21(2).Visible = False
				LED_ON_PORT_21(3).Visible = True
				LED_OFF_PORT_21(3).Visible = False
				LED_OFF_PORT_21(4).Visible = True
				LED_ON_PORT_21(4).Visible = False
				LED_OFF_PORT_21(5).Visible = True
				LED_ON_PORT_21(5).Visible = False
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				LED_ON_PORT_21(7).Visible = True
				LED_OFF_PORT_21(7).Visible = False
				
			' 8E hex = 1000 1110: LEDs 1 to 3 and 7 are lit. This is the last case in the method
			' that writes the box colour.
			Case "8E"
				
				LED_OFF_PORT_21(0).Visible = True
				LED_ON_PORT_21(0).Visible = False
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_ON_PORT_21(1).Visible = True
				LED_OFF_PORT_21(1).Visible = False
				LED_ON_PORT_21(2).Visible = True
				LED_OFF_PORT_21(2).Visible = False
				LED_ON_PORT_21(3).Visible = True
				LED_OFF_PORT_21(3).Visible = False
				LED_OFF_PORT_21(4).Visible = True
				LED_ON_PORT_21(4).Visible = False
				LED_OFF_PORT_21(5).Visible = True
				LED_ON_PORT_21(5).Visible = False
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				LED_ON_PORT_21(7).Visible = True
				LED_OFF_PORT_21(7).Visible = False
				
			' 8F hex = 1000 1111, the top of this range: bits 0 to 3 and bit 7 are lit.
			Case "8F"
				
				' With every low bit set, none of LEDs 0 to 3 shows its off picture in this case.
				LED_ON_PORT_21(0).Visible = True
				LED_OFF_PORT_21(0).Visible = False
				LED_ON_PORT_21(1).Visible = True
				LED_OFF_PORT_21(1).Visible = False
				LED_ON_PORT_21(2).Visible = True
				LED_OFF_PORT_21(2).Visible = False
				LED_ON_PORT_21(3).Visible = True
				LED_OFF_PORT_21(3).Visible = False
				' LEDs 4 to 6 are dark here too, as bits 4 to 6 are clear for the whole range.
				LED_OFF_PORT_21(4).Visible = True
				LED_ON_PORT_21(4).Visible = False
				LED_OFF_PORT_21(5).Visible = True
				LED_ON_PORT_21(5).Visible = False
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				' LED 7 ends lit in all sixteen cases because bit 7 is set in every value from 80
				' to 8F.
				LED_ON_PORT_21(7).Visible = True
				LED_OFF_PORT_21(7).Visible = False
		End Select
		
	End Sub
	
End Class
