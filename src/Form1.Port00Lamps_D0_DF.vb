' Turns the two-character hex text in Port00 into the port 00 lamp display, for the sixteen values
' D0 through DF. Each bit has an ON picture and an OFF picture, in LED_ON_PORT_00 and
' LED_OFF_PORT_00, indexed from 0 for the lowest bit to 7 for the highest. A bit is shown lit by
' making its ON picture visible and hiding its OFF picture, and dark the other way round. The
' procedure takes no arguments and reads the Port00 field directly, so Port00 must already hold
' the new value when it is called. Apart from the pictures, only the PORT_00 boxes at indices 4
' and 6 get a colour here. The boxes at other indices keep whatever colour they already had.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' Shows Port00 on the eight LEDs, one per bit. The high digit is always D (binary 1101), so
	''' bits 7, 6 and 4 are lit and bit 5 is dark in every case, and only bits 0 to 3 follow the
	''' second character. For example, "DA" is 1101 1010, which lights LEDs 1, 3, 4, 6 and 7 and
	''' leaves 0, 2 and 5 dark. Every case sets both pictures of all eight LEDs, so the result does
	''' not depend on what was shown before.
	''' </summary>
	Sub Read_PortA_D0_DF()
		
		' The match is on the exact string. A value with no matching Case, including an empty
		' string or any port value outside D0 to DF, falls through with every LED and colour left
		' as it was.
		Select Case Port00
			' Low digit 0 is binary 0000, so LEDs 0 to 3 are all dark.
			Case "D0"
				' Each LED is a pair of stacked pictures, and every case sets one picture of each
				' pair visible and the other hidden. An LED therefore never shows both pictures
				' after a matched value. A lit bit sets its ON picture first, and a dark bit sets
				' its OFF picture first.
				LED_OFF_PORT_00(0).Visible = True
                LED_ON_PORT_00(0).Visible = False
				
				LED_OFF_PORT_00(1).Visible = True
                LED_ON_PORT_00(1).Visible = False
				
				LED_OFF_PORT_00(2).Visible = True
                LED_ON_PORT_00(2).Visible = False
				
				LED_OFF_PORT_00(3).Visible = True
                LED_ON_PORT_00(3).Visible = False
				
				' Bit 4 comes from the high digit D, so it is lit in every case.
				LED_ON_PORT_00(4).Visible = True
                LED_OFF_PORT_00(4).Visible = False
				' FromOle reads the integer as an OLE colour with red in the low byte. Bit 4's box
				' gets this same value in all sixteen cases, and nothing here resets it.
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				
				' Bit 5 is the zero in D's binary 1101, so it is dark in every case.
				LED_OFF_PORT_00(5).Visible = True
                LED_ON_PORT_00(5).Visible = False
				
				' Bit 6 is also set by the high digit D and is lit in every case.
				LED_ON_PORT_00(6).Visible = True
                LED_OFF_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				
				' Bit 7 is the top bit of D and is lit in every case.
				LED_ON_PORT_00(7).Visible = True
                LED_OFF_PORT_00(7).Visible = False
				
            ' Low digit 1 is binary 0001, so only LED 0 of the low four is lit.
            Case "D1"
				
				' LED 0 follows bit 0, which is set only for the odd low digits 1, 3, 5, 7, 9, B,
				' D and F. It is lit in those eight cases and dark in the other eight. For
				' example, D1 is 1101 0001, so LED 0 is the only low LED lit.
				LED_ON_PORT_00(0).Visible = True
                LED_OFF_PORT_00(0).Visible = False
				
				LED_OFF_PORT_00(1).Visible = True
                LED_ON_PORT_00(1).Visible = False
				
				LED_OFF_PORT_00(2).Visible = True
                LED_ON_PORT_00(2).Visible = False
				
				LED_OFF_PORT_00(3).Visible = True
                LED_ON_PORT_00(3).Visible = False
				
				LED_ON_PORT_00(4).Visible = True
                LED_OFF_PORT_00(4).Visible = False
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				
				LED_OFF_PORT_00(5).Visible = True
                LED_ON_PORT_00(5).Visible = False
				
				LED_ON_PORT_00(6).Visible = True
                LED_OFF_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				
				LED_ON_PORT_00(7).Visible = True
                LED_OFF_PORT_00(7).Visible = False
				
            ' Low digit 2 is binary 0010, so only LED 1 of the low four is lit.
            Case "D2"
				
				LED_OFF_PORT_00(0).Visible = True
                LED_ON_PORT_00(0).Visible = False
				
				' LED 1 follows bit 1, which is set for the low digits 2, 3, 6, 7, A, B, E and F.
				' For example, D2 is 1101 0010, which lights LED 1 with LEDs 4, 6 and 7 from the
				' high digit.
				LED_ON_PORT_00(1).Visible = True
                LED_OFF_PORT_00(1).Visible = False
				
				LED_OFF_PORT_00(2).Visible = True
                LED_ON_PORT_00(2).Visible = False
				
				LED_OFF_PORT_00(3).Visible = True
                LED_ON_PORT_00(3).Visible = False
				
				LED_ON_PORT_00(4).Visible = True
                LED_OFF_PORT_00(4).Visible = False
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				
				LED_OFF_PORT_00(5).Visible = True
                LED_ON_PORT_00(5).Visible = False
				
				LED_ON_PORT_00(6).Visible = True
                LED_OFF_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				
				LED_ON_PORT_00(7).Visible = True
                LED_OFF_PORT_00(7).Visible = False
				
            ' Low digit 3 is binary 0011, so LEDs 0 and 1 are lit.
            Case "D3"
				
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
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				
				LED_OFF_PORT_00(5).Visible = True
                LED_ON_PORT_00(5).Visible = False
				
				LED_ON_PORT_00(6).Visible = True
                LED_OFF_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				
				LED_ON_PORT_00(7).Visible = True
                LED_OFF_PORT_00(7).Visible = False
				
            ' Low digit 4 is binary 0100, so only LED 2 of the low four is lit.
            Case "D4"
				
				LED_OFF_PORT_00(0).Visible = True
                LED_ON_PORT_00(0).Visible = False
				
				LED_OFF_PORT_00(1).Visible = True
                LED_ON_PORT_00(1).Visible = False
				
				' LED 2 follows bit 2, which is set for the low digits 4 to 7 and C to F. For
				' example, D4 is 1101 0100, so LED 2 is the only one of the low four that is lit.
				LED_ON_PORT_00(2).Visible = True
                LED_OFF_PORT_00(2).Visible = False
				
				LED_OFF_PORT_00(3).Visible = True
                LED_ON_PORT_00(3).Visible = False
				
				LED_ON_PORT_00(4).Visible = True
                LED_OFF_PORT_00(4).Visible = False
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				
				LED_OFF_PORT_00(5).Visible = True
                LED_ON_PORT_00(5).Visible = False
				
				LED_ON_PORT_00(6).Visible = True
                LED_OFF_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				
				LED_ON_PORT_00(7).Visible = True
                LED_OFF_PORT_00(7).Visible = False
				
            ' Low digit 5 is binary 0101, so LEDs 0 and 2 are lit and LEDs 1 and 3 are dark. The
            ' whole byte 1101 0101 lights LEDs 0, 2, 4, 6 and 7.
            Case "D5"
				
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
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				
				LED_OFF_PORT_00(5).Visible = True
                LED_ON_PORT_00(5).Visible = False
				
				LED_ON_PORT_00(6).Visible = True
                LED_OFF_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				
				LED_ON_PORT_00(7).Visible = True
                LED_OFF_PORT_00(7).Visible = False
				
            ' Low digit 6 is binary 0110, so LEDs 1 and 2 are lit and LEDs 0 and 3 are dark. The
            ' whole byte 1101 0110 lights LEDs 1, 2, 4, 6 and 7.
            Case "D6"
				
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
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				
				LED_OFF_PORT_00(5).Visible = True
                LED_ON_PORT_00(5).Visible = False
				
				LED_ON_PORT_00(6).Visible = True
                LED_OFF_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				
				LED_ON_PORT_00(7).Visible = True
                LED_OFF_PORT_00(7).Visible = False
				
            ' Low digit 7 is binary 0111, so LEDs 0, 1 and 2 are lit and only LED 3 of the low
            ' four stays dark. This is the last case before bit 3 turns on at D8.
            Case "D7"
				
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
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				
				LED_OFF_PORT_00(5).Visible = True
                LED_ON_PORT_00(5).Visible = False
				
				LED_ON_PORT_00(6).Visible = True
                LED_OFF_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				
				LED_ON_PORT_00(7).Visible = True
                LED_OFF_PORT_00(7).Visible = False
				
            ' From D8 onward bit 3 is set, so LED 3 is lit in every case from here to DF.
            Case "D8"
				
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
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				
				LED_OFF_PORT_00(5).Visible = True
                LED_ON_PORT_00(5).Visible = False
				
				LED_ON_PORT_00(6).Visible = True
                LED_OFF_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				
				LED_ON_PORT_00(7).Visible = True
                LED_OFF_PORT_00(7).Visible = False
				
            ' Low digit 9 is binary 1001, so LEDs 0 and 3 are lit and LEDs 1 and 2 are dark. The
            ' whole byte 1101 1001 lights LEDs 0, 3, 4, 6 and 7.
            Case "D9"
				
				LED_ON_PORT_00(0).Visible = True
                LED_OFF_PORT_00(0).Visible = False
				
				LED_OFF_PORT_00(1).Visible = True
                LED_ON_PORT_00(1).Visible = False
				
				LED_OFF_PORT_00(2).Visible = True
                LED_ON_PORT_00(2).Visible = False
				
				' In D9, LED 3 comes from the 8 in 9 (8 + 1), and LED 0 comes from the 1.
				LED_ON_PORT_00(3).Visible = True
                LED_OFF_PORT_00(3).Visible = False
				
				LED_ON_PORT_00(4).Visible = True
                LED_OFF_PORT_00(4).Visible = False
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				
				LED_OFF_PORT_00(5).Visible = True
                LED_ON_PORT_00(5).Visible = False
				
				LED_ON_PORT_00(6).Visible = True
                LED_OFF_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				
				LED_ON_PORT_00(7).Visible = True
                LED_OFF_PORT_00(7).Visible = False
				
            ' Low digit A is binary 1010, so LEDs 1 and 3 are lit.
            Case "DA"
				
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
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				
				LED_OFF_PORT_00(5).Visible = True
                LED_ON_PORT_00(5).Visible = False
				
				LED_ON_PORT_00(6).Visible = True
                LED_OFF_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				
				LED_ON_PORT_00(7).Visible = True
                LED_OFF_PORT_00(7).Visible = False
				
            ' Low digit B is binary 1011, so LEDs 0, 1 and 3 are lit and LED 2 alone is dark among
            ' the low four.
            Case "DB"
				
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
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				
				LED_OFF_PORT_00(5).Visible = True
                LED_ON_PORT_00(5).Visible = False
				
				LED_ON_PORT_00(6).Visible = True
                LED_OFF_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				
				LED_ON_PORT_00(7).Visible = True
                LED_OFF_PORT_00(7).Visible = False
				
            ' Low digit C is binary 1100, so LEDs 2 and 3 are lit.
            Case "DC"
				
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
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				
				LED_OFF_PORT_00(5).Visible = True
                LED_ON_PORT_00(5).Visible = False
				
				LED_ON_PORT_00(6).Visible = True
                LED_OFF_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				
				LED_ON_PORT_00(7).Visible = True
                LED_OFF_PORT_00(7).Visible = False
				
            ' Low digit D is binary 1101, the same pattern as the high digit. LEDs 0, 2 and 3 are
            ' lit and LED 1 is dark, which mirrors LEDs 4, 6 and 7 lit with LED 5 dark. The whole
            ' byte DD lights six LEDs and leaves LEDs 1 and 5 dark.
            Case "DD"
				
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
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				
				LED_OFF_PORT_00(5).Visible = True
                LED_ON_PORT_00(5).Visible = False
				
				LED_ON_PORT_00(6).Visible = True
                LED_OFF_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				
				LED_ON_PORT_00(7).Visible = True
                LED_OFF_PORT_00(7).Visible = False
				
            ' Low digit E is binary 1110, so LEDs 1, 2 and 3 are lit and only LED 0 is dark. The
            ' whole byte 1101 1110 lights every LED except 0 and 5.
            Case "DE"
				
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
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				
				LED_OFF_PORT_00(5).Visible = True
                LED_ON_PORT_00(5).Visible = False
				
				LED_ON_PORT_00(6).Visible = True
                LED_OFF_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				
				LED_ON_PORT_00(7).Visible = True
                LED_OFF_PORT_00(7).Visible = False
				
            ' Low digit F is binary 1111, so every LED except LED 5 is lit.
            Case "DF"
				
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
				' Even in DF, where seven bits are set, only the boxes at indices 4 and 6 are
				' recoloured. The boxes for bits 0 to 3 and for bit 7 get no colour in this case
				' or in any other.
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				
				' LED 5 stays dark here as well, because DF is 1101 1111 and its only zero bit is
				' bit 5. No case in this procedure lights all eight LEDs.
				LED_OFF_PORT_00(5).Visible = True
                LED_ON_PORT_00(5).Visible = False
				
				LED_ON_PORT_00(6).Visible = True
                LED_OFF_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				
				LED_ON_PORT_00(7).Visible = True
                LED_OFF_PORT_00(7).Visible = False
		End Select
		
	End Sub
	
End Class
