' Mirrors one hexadecimal digit, read from the form member Port01, onto eight lit/dark lamp pairs
' and two coloured fields of the same form. The method takes no arguments, so a caller must store
' the digit in Port01 before calling it. Its only effects are the Visible and BackColor values it
' writes. No arithmetic is done: a Select Case holds one written-out branch per digit, and each
' digit's bit pattern is hard-coded as the choice between LED_ON_PORT_01 and LED_OFF_PORT_01 at
' each index. The three control arrays must have elements at every index the branches use, 0 to 7
' for the lamps and 4 and 6 for PORT_01, or the indexing fails at run time.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' Shows the digit in Port01 on this port's eight lamps. Each lamp is a pair of picture boxes
	''' at the same index, one drawn lit and one drawn dark, and every case makes exactly one of
	''' each pair visible. Lamp n shows bit n of the digit, so lamp 0 is the least significant bit.
	''' </summary>
	Sub Read_PortB_0_F()
		
		' Only the sixteen strings "0" to "9" and "A" to "F" match a case. Any other value, such
		' as an empty string or two characters, runs no case and leaves every lamp and both field
		' colours as they were.
		Select Case Port01
			' Zero is binary 0000, so all eight lamps end up dark, and every dark picture is
			' shown.
			Case "0"
				' Every case writes all eight lamp pairs, so no lamp keeps a bit from an earlier
				' digit. A new case needs all sixteen Visible writes, not only the lamps that
				' differ from the last digit.
				LED_OFF_PORT_01(0).Visible = True
				' Both pictures of a pair are written because they are separate controls: if only
				' the dark one were made visible, a lit picture left showing by an earlier digit
				' would still be shown too.
				LED_ON_PORT_01(0).Visible = False
				
				LED_ON_PORT_01(0).Visible = False
				' Lamp 1 is bit 1, worth 2, and it is lit only for 2, 3, 6, 7, A, B, E and F.
				LED_OFF_PORT_01(1).Visible = True
				LED_ON_PORT_01(1).Visible = False
				
				' Lamp 2 is bit 2, worth 4, and it is lit only for 4, 5, 6, 7, C, D, E and F.
				LED_OFF_PORT_01(2).Visible = True
				LED_ON_PORT_01(2).Visible = False
				' Lamp 3 is bit 3, worth 8, so it is lit only for the digits 8 to F.
				LED_OFF_PORT_01(3).Visible = True
				LED_ON_PORT_01(3).Visible = False
				' Lamps 4 to 7 stay dark in every case because one hex digit fills only the low
				' four bits.
				LED_OFF_PORT_01(4).Visible = True
				' Lamp 4 would be bit 4, worth 16, which no single digit reaches, so these four
				' upper pairs are copied unchanged into every branch.
				LED_ON_PORT_01(4).Visible = False
				' FromOle reads the number as &HBBGGRR, so the lowest byte is red and the highest
				' is blue. The bytes must be swapped if this is rewritten with Color.FromArgb.
				' Fields 4 and 6 get the same colour in every case, whatever the digit.
				PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_OFF_PORT_01(5).Visible = True
				LED_ON_PORT_01(5).Visible = False
				LED_OFF_PORT_01(6).Visible = True
				LED_ON_PORT_01(6).Visible = False
				' The tint is rewritten on each matching call, so anything else that recolours
				' fields 4 or 6 is overwritten the next time a hex digit arrives.
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_OFF_PORT_01(7).Visible = True
				LED_ON_PORT_01(7).Visible = False
				
				
			Case "1"
				' Odd digits have bit 0 set, so lamp 0 is lit; even digits leave it dark.
				LED_ON_PORT_01(0).Visible = True
				' A lit lamp writes its pair lit-first and a dark lamp writes it dark-first;
				' either order gives the same end state, because both writes finish before the
				' method returns.
				LED_OFF_PORT_01(0).Visible = False
				
				LED_OFF_PORT_01(1).Visible = True
				LED_ON_PORT_01(1).Visible = False
				
				LED_OFF_PORT_01(2).Visible = True
				LED_ON_PORT_01(2).Visible = False
				LED_OFF_PORT_01(3).Visible = True
				LED_ON_PORT_01(3).Visible = False
				LED_OFF_PORT_01(4).Visible = True
				LED_ON_PORT_01(4).Visible = False
				PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_OFF_PORT_01(5).Visible = True
				LED_ON_PORT_01(5).Visible = False
				LED_OFF_PORT_01(6).Visible = True
				LED_ON_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_OFF_PORT_01(7).Visible = True
				LED_ON_PORT_01(7).Visible = False
				
			' 2 is binary 0010, so lamp 1 is the only one lit.
			Case "2"
				LED_OFF_PORT_01(0).Visible = True
				LED_ON_PORT_01(0).Visible = False
				
				LED_ON_PORT_01(0).Visible = False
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
				LED_OFF_PORT_01(6).Visible = True
				LED_ON_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_OFF_PORT_01(7).Visible = True
				LED_ON_PORT_01(7).Visible = False
				
			' 3 is binary 0011: lamps 0 and 1 are lit, 1 + 2 = 3.
			Case "3"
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
				LED_OFF_PORT_01(6).Visible = True
				LED_ON_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_OFF_PORT_01(7).Visible = True
				LED_ON_PORT_01(7).Visible = False
				
			Case "4"
				LED_OFF_PORT_01(0).Visible = True
				LED_ON_PORT_01(0).Visible = False
				
				LED_ON_PORT_01(0).Visible = False
				LED_OFF_PORT_01(1).Visible = True
				LED_ON_PORT_01(1).Visible = False
				' 4 is binary 0100, so only lamp 2 is lit.
				LED_ON_PORT_01(2).Visible = True
				LED_OFF_PORT_01(2).Visible = False
				
				LED_OFF_PORT_01(3).Visible = True
				LED_ON_PORT_01(3).Visible = False
				LED_OFF_PORT_01(4).Visible = True
				LED_ON_PORT_01(4).Visible = False
				PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_OFF_PORT_01(5).Visible = True
				LED_ON_PORT_01(5).Visible = False
				LED_OFF_PORT_01(6).Visible = True
				LED_ON_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_OFF_PORT_01(7).Visible = True
				LED_ON_PORT_01(7).Visible = False
				
			' 5 is binary 0101: lamps 0 and 2 are lit and lamps 1 and 3 are dark, 1 + 4 = 5.
			Case "5"
				LED_ON_PORT_01(0).Visible = True
				LED_OFF_PORT_01(0).Visible = False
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
				LED_OFF_PORT_01(6).Visible = True
				LED_ON_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_OFF_PORT_01(7).Visible = True
				LED_ON_PORT_01(7).Visible = False
				
			' 6 is binary 0110: lamps 1 and 2 are lit and lamps 0 and 3 are dark, 2 + 4 = 6.
			Case "6"
				LED_OFF_PORT_01(0).Visible = True
				LED_ON_PORT_01(0).Visible = False
				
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
				LED_OFF_PORT_01(6).Visible = True
				LED_ON_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_OFF_PORT_01(7).Visible = True
				LED_ON_PORT_01(7).Visible = False
				
			' 7 is binary 0111, the largest digit that leaves lamp 3 dark, so lamps 0 to 2 are all
			' lit.
			Case "7"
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
				LED_OFF_PORT_01(6).Visible = True
				LED_ON_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_OFF_PORT_01(7).Visible = True
				LED_ON_PORT_01(7).Visible = False
				
			' 8 is binary 1000, the first digit that lights lamp 3; lamps 0 to 2 are dark.
			Case "8"
				LED_OFF_PORT_01(0).Visible = True
				LED_ON_PORT_01(0).Visible = False
				
				LED_ON_PORT_01(0).Visible = False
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
				LED_OFF_PORT_01(6).Visible = True
				LED_ON_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_OFF_PORT_01(7).Visible = True
				LED_ON_PORT_01(7).Visible = False
				
			' 9 is binary 1001: lamps 0 and 3 are lit, 1 + 8 = 9.
			Case "9"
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
				LED_OFF_PORT_01(6).Visible = True
				LED_ON_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_OFF_PORT_01(7).Visible = True
				LED_ON_PORT_01(7).Visible = False
				
			' A is ten, binary 1010, so lamps 1 and 3 are lit and lamps 0 and 2 are dark.
			Case "A"
				LED_OFF_PORT_01(0).Visible = True
				LED_ON_PORT_01(0).Visible = False
				
				LED_ON_PORT_01(0).Visible = False
				LED_ON_PORT_01(1).Visible = True
				LED_OFF_PORT_01(1).Visible = False
				LED_OFF_PORT_01(2).Visible = True
				LED_ON_PORT_01(2).Visible = False
				
				' Lamp 3 adds 8 and lamp 1 adds 2, giving 10, the value of A.
				LED_ON_PORT_01(3).Visible = True
				LED_OFF_PORT_01(3).Visible = False
				LED_OFF_PORT_01(4).Visible = True
				LED_ON_PORT_01(4).Visible = False
				PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_OFF_PORT_01(5).Visible = True
				LED_ON_PORT_01(5).Visible = False
				LED_OFF_PORT_01(6).Visible = True
				LED_ON_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_OFF_PORT_01(7).Visible = True
				LED_ON_PORT_01(7).Visible = False
				
			' B is eleven, binary 1011: lamps 0, 1 and 3 are lit and lamp 2 is dark, 1 + 2 + 8 =
			' 11.
			Case "B"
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
				LED_OFF_PORT_01(6).Visible = True
				LED_ON_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_OFF_PORT_01(7).Visible = True
				LED_ON_PORT_01(7).Visible = False
				
			' C is twelve, binary 1100: lamps 2 and 3 are lit and lamps 0 and 1 are dark, 4 + 8 =
			' 12.
			Case "C"
				LED_OFF_PORT_01(0).Visible = True
				LED_ON_PORT_01(0).Visible = False
				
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
				LED_OFF_PORT_01(6).Visible = True
				LED_ON_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_OFF_PORT_01(7).Visible = True
				LED_ON_PORT_01(7).Visible = False
				
			' D is thirteen, binary 1101: lamps 0, 2 and 3 are lit and lamp 1 is dark, 1 + 4 + 8 =
			' 13.
			Case "D"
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
				LED_OFF_PORT_01(6).Visible = True
				LED_ON_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_OFF_PORT_01(7).Visible = True
				LED_ON_PORT_01(7).Visible = False
				
			' E is fourteen, binary 1110: lamps 1 to 3 are lit and only lamp 0 is dark, 2 + 4 + 8
			' = 14.
			Case "E"
				LED_OFF_PORT_01(0).Visible = True
				LED_ON_PORT_01(0).Visible = False
				
				LED_ON_PORT_01(0).Visible = False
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
				LED_OFF_PORT_01(6).Visible = True
				LED_ON_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_OFF_PORT_01(7).Visible = True
				LED_ON_PORT_01(7).Visible = False
				
			' F is binary 1111, the only case that lights all four low lamps.
			Case "F"
				' To check any branch, add the weights of its lit lamps, 1, 2, 4 and 8 for lamps 0
				' to 3; here 1 + 2 + 4 + 8 = 15, which is F.
				LED_ON_PORT_01(0).Visible = True
				LED_OFF_PORT_01(0).Visible = False
				LED_ON_PORT_01(1).Visible = True
				LED_OFF_PORT_01(1).Visible = False
				LED_ON_PORT_01(2).Visible = True
				LED_OFF_PORT_01(2).Visible = False
				LED_ON_PORT_01(3).Visible = True
				LED_OFF_PORT_01(3).Visible = False
				
				' Even for the largest one-digit value the upper pairs are still written dark, so
				' the lamps left by a previous digit are always replaced.
				LED_OFF_PORT_01(4).Visible = True
				LED_ON_PORT_01(4).Visible = False
				' Fields 4 and 6 get the same tint here as in the 0 branch, so the colour never
				' tells one digit from another; only the lamps do.
				PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_OFF_PORT_01(5).Visible = True
				LED_ON_PORT_01(5).Visible = False
				LED_OFF_PORT_01(6).Visible = True
				LED_ON_PORT_01(6).Visible = False
				PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_OFF_PORT_01(7).Visible = True
				LED_ON_PORT_01(7).Visible = False
		End Select
		
	End Sub
End Class
