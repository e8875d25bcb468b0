' Mirrors the text value in Port01 onto a row of eight lamps for port 01, but only when that value
' is one of the sixteen hex strings from 90 to 9F. Each lamp index has an ON picture and an OFF
' picture, and the code shows exactly one of the two, so each pair acts as one indicator for one
' bit. Bit n of the value lights index n. The changing low digit drives indices 0 to 3, while the
' fixed high digit 9 always lights 4 and 7 and leaves 5 and 6 dark. Port01 is only read here, so
' it must already hold the new value before the routine is called.
Option Strict Off
Option Explicit On

Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Uses one hard-coded branch per value instead of computing bits, so a matched branch rewrites
	''' the whole lamp row and the result does not depend on the previous state. Example: for Port01
	''' = "9A", the low digit A is binary 1010, so indices 1 and 3 are lit and 0 and 2 are dark. The
	''' fixed 9 is 1001, so the row from index 7 down to 0 reads on, off, off, on, on, off, on, off.
	''' </summary>
	Public Sub Read_PortB_90_9F()
		' Only these sixteen exact strings match. There is no Case Else, so any other value, such
		' as "8F" or a value from another range, changes nothing and leaves every lamp and back
		' colour as the last matching call set it.
		Select Case Port01
			' 90 has low digit 0, so indices 0 to 3 all show their OFF picture, and only lamps 4
			' and 7, which come from the high digit, are lit.
			Case "90"
				' Within each pair, one picture is shown and the other hidden. Changing only one
				' of the two would leave both pictures, or neither, visible at that index.
				LED_OFF_PORT_01(0).Visible = True
				LED_ON_PORT_01(0).Visible = False
				
				LED_OFF_PORT_01(1).Visible = True
				LED_ON_PORT_01(1).Visible = False
				
				LED_OFF_PORT_01(2).Visible = True
				LED_ON_PORT_01(2).Visible = False
				
				LED_OFF_PORT_01(3).Visible = True
				LED_ON_PORT_01(3).Visible = False
				
				' Index 4 is bit 4, which is set in the fixed high digit 9, so it is lit in every
				' branch.
				LED_ON_PORT_01(4).Visible = True
				LED_OFF_PORT_01(4).Visible = False
				' Every branch gives PORT_01(4) and PORT_01(6) the same back colour, so this
				' setting never depends on the value. Indices 5 and 7 never have their back colour
				' set here.
				PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_OFF_PORT_01(5).Visible = True
				LED_ON_PORT_01(5).Visible = False
				
				LED_OFF_PORT_01(6).Visible = True
				LED_ON_PORT_01(6).Visible = False
				' Index 6 gets the back colour even though its lamp stays OFF, so the colour does
				' not follow the lamp state.
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				' Bit 7 is the top bit of the high digit 9, so it is lit in all sixteen branches.
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
				
			' 91 differs from 90 only at index 0, the lowest bit of the low digit.
			Case "91"
				LED_ON_PORT_01(0).Visible = True
				LED_OFF_PORT_01(0).Visible = False
				
				LED_OFF_PORT_01(1).Visible = True
				LED_ON_PORT_01(1).Visible = False
				
				LED_OFF_PORT_01(2).Visible = True
				LED_ON_PORT_01(2).Visible = False
				
				LED_OFF_PORT_01(3).Visible = True
				LED_ON_PORT_01(3).Visible = False
				
				LED_ON_PORT_01(4).Visible = True
				LED_OFF_PORT_01(4).Visible = False
				PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_OFF_PORT_01(5).Visible = True
				LED_ON_PORT_01(5).Visible = False
				
				LED_OFF_PORT_01(6).Visible = True
				LED_ON_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
				
			' 92 lights only index 1 among the low four, because 2 is binary 0010.
			Case "92"
				LED_OFF_PORT_01(0).Visible = True
				LED_ON_PORT_01(0).Visible = False
				
				LED_ON_PORT_01(1).Visible = True
				LED_OFF_PORT_01(1).Visible = False
				
				LED_OFF_PORT_01(2).Visible = True
				LED_ON_PORT_01(2).Visible = False
				
				LED_OFF_PORT_01(3).Visible = True
				LED_ON_PORT_01(3).Visible = False
				
				LED_ON_PORT_01(4).Visible = True
				LED_OFF_PORT_01(4).Visible = False
				PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_OFF_PORT_01(5).Visible = True
				LED_ON_PORT_01(5).Visible = False
				
				LED_OFF_PORT_01(6).Visible = True
				LED_ON_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
				
			' 93 is 0011, so indices 0 and 1 are lit. Each later branch follows the same counting
			' pattern, adding one to the low digit.
			Case "93"
				LED_ON_PORT_01(0).Visible = True
				LED_OFF_PORT_01(0).Visible = False
				
				LED_ON_PORT_01(1).Visible = True
				LED_OFF_PORT_01(1).Visible = False
				
				LED_OFF_PORT_01(2).Visible = True
				LED_ON_PORT_01(2).Visible = False
				
				LED_OFF_PORT_01(3).Visible = True
				LED_ON_PORT_01(3).Visible = False
				
				LED_ON_PORT_01(4).Visible = True
				LED_OFF_PORT_01(4).Visible = False
				PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_OFF_PORT_01(5).Visible = True
				LED_ON_PORT_01(5).Visible = False
				
				LED_OFF_PORT_01(6).Visible = True
				LED_ON_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
				
			' 94 is 0100, which moves the single lit low lamp to index 2 and clears 0 and 1.
			Case "94"
				LED_OFF_PORT_01(0).Visible = True
				LED_ON_PORT_01(0).Visible = False
				
				LED_OFF_PORT_01(1).Visible = True
				LED_ON_PORT_01(1).Visible = False
				
				LED_ON_PORT_01(2).Visible = True
				LED_OFF_PORT_01(2).Visible = False
				
				LED_OFF_PORT_01(3).Visible = True
				LED_ON_PORT_01(3).Visible = False
				
				LED_ON_PORT_01(4).Visible = True
				LED_OFF_PORT_01(4).Visible = False
				PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_OFF_PORT_01(5).Visible = True
				LED_ON_PORT_01(5).Visible = False
				
				LED_OFF_PORT_01(6).Visible = True
				LED_ON_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
				
			' 95 is 0101, so indices 0 and 2 are lit and 1 and 3 stay dark.
			Case "95"
				LED_ON_PORT_01(0).Visible = True
				LED_OFF_PORT_01(0).Visible = False
				
				LED_OFF_PORT_01(1).Visible = True
				LED_ON_PORT_01(1).Visible = False
				
				LED_ON_PORT_01(2).Visible = True
				LED_OFF_PORT_01(2).Visible = False
				
				LED_OFF_PORT_01(3).Visible = True
				LED_ON_PORT_01(3).Visible = False
				
				LED_ON_PORT_01(4).Visible = True
				LED_OFF_PORT_01(4).Visible = False
				PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_OFF_PORT_01(5).Visible = True
				LED_ON_PORT_01(5).Visible = False
				
				LED_OFF_PORT_01(6).Visible = True
				LED_ON_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
				
			' 96 is 0110, so indices 1 and 2 are lit and 0 and 3 are off.
			Case "96"
				LED_OFF_PORT_01(0).Visible = True
				LED_ON_PORT_01(0).Visible = False
				
				LED_ON_PORT_01(1).Visible = True
				LED_OFF_PORT_01(1).Visible = False
				
				LED_ON_PORT_01(2).Visible = True
				LED_OFF_PORT_01(2).Visible = False
				
				LED_OFF_PORT_01(3).Visible = True
				LED_ON_PORT_01(3).Visible = False
				
				LED_ON_PORT_01(4).Visible = True
				LED_OFF_PORT_01(4).Visible = False
				PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_OFF_PORT_01(5).Visible = True
				LED_ON_PORT_01(5).Visible = False
				
				LED_OFF_PORT_01(6).Visible = True
				LED_ON_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
				
			' 97 is 0111, so indices 0, 1 and 2 are lit, leaving index 3 as the only dark lamp
			' among the low four.
			Case "97"
				LED_ON_PORT_01(0).Visible = True
				LED_OFF_PORT_01(0).Visible = False
				
				LED_ON_PORT_01(1).Visible = True
				LED_OFF_PORT_01(1).Visible = False
				
				LED_ON_PORT_01(2).Visible = True
				LED_OFF_PORT_01(2).Visible = False
				
				LED_OFF_PORT_01(3).Visible = True
				LED_ON_PORT_01(3).Visible = False
				
				LED_ON_PORT_01(4).Visible = True
				LED_OFF_PORT_01(4).Visible = False
				PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_OFF_PORT_01(5).Visible = True
				LED_ON_PORT_01(5).Visible = False
				
				LED_OFF_PORT_01(6).Visible = True
				LED_ON_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
				
			' 98 is 1000, the first value to light index 3, the highest bit of the low digit.
			Case "98"
				LED_OFF_PORT_01(0).Visible = True
				LED_ON_PORT_01(0).Visible = False
				
				LED_OFF_PORT_01(1).Visible = True
				LED_ON_PORT_01(1).Visible = False
				
				LED_OFF_PORT_01(2).Visible = True
				LED_ON_PORT_01(2).Visible = False
				
				LED_ON_PORT_01(3).Visible = True
				LED_OFF_PORT_01(3).Visible = False
				
				LED_ON_PORT_01(4).Visible = True
				LED_OFF_PORT_01(4).Visible = False
				PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_OFF_PORT_01(5).Visible = True
				LED_ON_PORT_01(5).Visible = False
				
				LED_OFF_PORT_01(6).Visible = True
				LED_ON_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
				
			' 99 is 1001, which repeats the high digit's pattern in the low four, lighting indices
			' 0 and 3.
			Case "99"
				LED_ON_PORT_01(0).Visible = True
				LED_OFF_PORT_01(0).Visible = False
				
				LED_OFF_PORT_01(1).Visible = True
				LED_ON_PORT_01(1).Visible = False
				
				LED_OFF_PORT_01(2).Visible = True
				LED_ON_PORT_01(2).Visible = False
				
				LED_ON_PORT_01(3).Visible = True
				LED_OFF_PORT_01(3).Visible = False
				
				LED_ON_PORT_01(4).Visible = True
				LED_OFF_PORT_01(4).Visible = False
				PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_OFF_PORT_01(5).Visible = True
				LED_ON_PORT_01(5).Visible = False
				
				LED_OFF_PORT_01(6).Visible = True
				LED_ON_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
				
			' 9A is 1010, so indices 1 and 3 are lit. It is the first branch whose second
			' character is a letter rather than a numeral.
			Case "9A"
				LED_OFF_PORT_01(0).Visible = True
				LED_ON_PORT_01(0).Visible = False
				
				LED_ON_PORT_01(1).Visible = True
				LED_OFF_PORT_01(1).Visible = False
				
				LED_OFF_PORT_01(2).Visible = True
				LED_ON_PORT_01(2).Visible = False
				
				LED_ON_PORT_01(3).Visible = True
				LED_OFF_PORT_01(3).Visible = False
				
				LED_ON_PORT_01(4).Visible = True
				LED_OFF_PORT_01(4).Visible = False
				PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_OFF_PORT_01(5).Visible = True
				LED_ON_PORT_01(5).Visible = False
				
				LED_OFF_PORT_01(6).Visible = True
				LED_ON_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
				
			' 9B is 1011, so indices 0, 1 and 3 are lit and only index 2 is dark among the low
			' four.
			Case "9B"
				LED_ON_PORT_01(0).Visible = True
				LED_OFF_PORT_01(0).Visible = False
				
				LED_ON_PORT_01(1).Visible = True
				LED_OFF_PORT_01(1).Visible = False
				
				LED_OFF_PORT_01(2).Visible = True
				LED_ON_PORT_01(2).Visible = False
				
				LED_ON_PORT_01(3).Visible = True
				LED_OFF_PORT_01(3).Visible = False
				
				LED_ON_PORT_01(4).Visible = True
				LED_OFF_PORT_01(4).Visible = False
				PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_OFF_PORT_01(5).Visible = True
				LED_ON_PORT_01(5).Visible = False
				
				LED_OFF_PORT_01(6).Visible = True
				LED_ON_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
				
			' 9C is 1100, so indices 2 and 3 are lit and 0 and 1 are dark.
			Case "9C"
				LED_OFF_PORT_01(0).Visible = True
				LED_ON_PORT_01(0).Visible = False
				
				LED_OFF_PORT_01(1).Visible = True
				LED_ON_PORT_01(1).Visible = False
				
				LED_ON_PORT_01(2).Visible = True
				LED_OFF_PORT_01(2).Visible = False
				
				LED_ON_PORT_01(3).Visible = True
				LED_OFF_PORT_01(3).Visible = False
				
				LED_ON_PORT_01(4).Visible = True
				LED_OFF_PORT_01(4).Visible = False
				PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_OFF_PORT_01(5).Visible = True
				LED_ON_PORT_01(5).Visible = False
				
				LED_OFF_PORT_01(6).Visible = True
				LED_ON_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
				
			' 9D is 1101, so indices 0, 2 and 3 are lit and index 1 stays off.
			Case "9D"
				LED_ON_PORT_01(0).Visible = True
				LED_OFF_PORT_01(0).Visible = False
				
				LED_OFF_PORT_01(1).Visible = True
				LED_ON_PORT_01(1).Visible = False
				
				LED_ON_PORT_01(2).Visible = True
				LED_OFF_PORT_01(2).Visible = False
				
				LED_ON_PORT_01(3).Visible = True
				LED_OFF_PORT_01(3).Visible = False
				
				LED_ON_PORT_01(4).Visible = True
				LED_OFF_PORT_01(4).Visible = False
				PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_OFF_PORT_01(5).Visible = True
				LED_ON_PORT_01(5).Visible = False
				
				LED_OFF_PORT_01(6).Visible = True
				LED_ON_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
				
			' 9E is 1110, so indices 1, 2 and 3 are lit and only index 0 stays off among the low
			' four.
			Case "9E"
				LED_OFF_PORT_01(0).Visible = True
				LED_ON_PORT_01(0).Visible = False
				
				LED_ON_PORT_01(1).Visible = True
				LED_OFF_PORT_01(1).Visible = False
				
				LED_ON_PORT_01(2).Visible = True
				LED_OFF_PORT_01(2).Visible = False
				
				LED_ON_PORT_01(3).Visible = True
				LED_OFF_PORT_01(3).Visible = False
				
				LED_ON_PORT_01(4).Visible = True
				LED_OFF_PORT_01(4).Visible = False
				PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_OFF_PORT_01(5).Visible = True
				LED_ON_PORT_01(5).Visible = False
				
				LED_OFF_PORT_01(6).Visible = True
				LED_ON_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
				
			' 9F is the top of the range, with all four low bits set. Six of the eight lamps are
			' lit, and only 5 and 6 remain OFF.
			Case "9F"
				LED_ON_PORT_01(0).Visible = True
				LED_OFF_PORT_01(0).Visible = False
				
				LED_ON_PORT_01(1).Visible = True
				LED_OFF_PORT_01(1).Visible = False
				
				LED_ON_PORT_01(2).Visible = True
				LED_OFF_PORT_01(2).Visible = False
				
				LED_ON_PORT_01(3).Visible = True
				LED_OFF_PORT_01(3).Visible = False
				
				LED_ON_PORT_01(4).Visible = True
				LED_OFF_PORT_01(4).Visible = False
				PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_OFF_PORT_01(5).Visible = True
				LED_ON_PORT_01(5).Visible = False
				
				LED_OFF_PORT_01(6).Visible = True
				LED_ON_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				
				LED_ON_PORT_01(7).Visible = True
				LED_OFF_PORT_01(7).Visible = False
				
		End Select
	End Sub
End Class
