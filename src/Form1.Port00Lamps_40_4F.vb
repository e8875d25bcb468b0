' Drives a row of eight port lamps from the two hex characters held in Port00, for the sixteen
' values 40 through 4F. Each lamp index has two controls, one in LED_ON_PORT_00 and one in
' LED_OFF_PORT_00, and every matching case sets both so that only one of the pair is visible. The
' same case also repaints the backgrounds of PORT_00 fields 4 and 6 with fixed colours. The method
' reads Port00 and writes controls but returns nothing, so Port00 has to hold the new value before
' the call. Option Explicit On requires every name to be declared, while Option Strict Off allows
' implicit and late-bound conversions throughout the file.
Option Strict Off
Option Explicit On

Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' Shows the value in Port00 on the eight port lamps, with lamp index n standing for bit n of
	''' the hex value. Lamps 0 to 3 follow the low digit. Lamps 4 to 7 follow the high digit 4
	''' (binary 0100), so in every case lamp 6 is on and lamps 4, 5 and 7 are off.
	''' </summary>
	Public Sub Read_PortA_40_4F()
		
        ' The match is an exact string comparison, so Port00 must spell the digits exactly as the
        ' Case labels do, with no spaces. Any other value matches no case, including an empty
        ' string or a value outside 40 to 4F. In that case every lamp and colour stays as the last
        ' matching call left it.
        Select Case Port00
			
            ' Low digit 0 is binary 0000, so all four low lamps are off.
            Case "40"
                ' In each pair the control that should end up visible is set first and its partner
                ' is hidden second. Keep both lines together when editing, since dropping either
                ' can leave a lamp with both controls visible or both hidden.
                LED_OFF_PORT_00(0).Visible = True
                LED_ON_PORT_00(0).Visible = False
                LED_OFF_PORT_00(1).Visible = True
                LED_ON_PORT_00(1).Visible = False
                LED_OFF_PORT_00(2).Visible = True
                LED_ON_PORT_00(2).Visible = False
                LED_OFF_PORT_00(3).Visible = True
                LED_ON_PORT_00(3).Visible = False
                ' The high digit 4 is binary 0100, and its four bits map to lamps 4 to 7 in order,
                ' so bit 2 of that digit is lamp 6 and the other upper lamps stay dark.
                LED_OFF_PORT_00(4).Visible = True
                ' The code uses indices 0 to 7 in both lamp arrays and indices 4 and 6 in PORT_00,
                ' so each collection must hold at least those indices.
                LED_ON_PORT_00(4).Visible = False
                ' FromOle reads the number as blue, green, red bytes, so &HFFC0C0 gives red C0,
                ' green C0 and blue FF, a light blue. Field 4 gets it, and lamp 4 is off in every
                ' case.
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                ' Lamp 5 stands for bit 1 of the high digit, which is 0 in the digit 4, so it is
                ' dark here.
                LED_OFF_PORT_00(5).Visible = True
                LED_ON_PORT_00(5).Visible = False
                ' Bit 6 is set in every value from 40 to 4F, so this lamp is turned on in all
                ' sixteen cases.
                LED_ON_PORT_00(6).Visible = True
                LED_OFF_PORT_00(6).Visible = False
                ' In the same byte order, &H8080FF is red FF, green 80 and blue 80, a light red.
                ' Field 6 gets it while lamp 6 is lit.
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                ' Lamp 7 is the top bit of the byte, and the high digit 4 is below 8, so this bit
                ' is clear for all sixteen values.
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False
			
            ' Low digit 1 is binary 0001, so only lamp 0 is lit. Every case repeats the full set
            ' of lamps and colours, so changing one of lamps 4 to 7 or a field colour means
            ' editing all sixteen cases alike.
            Case "41"
                ' Lamp 0 holds the lowest bit, so it is lit for the odd low digits 1, 3, 5, 7, 9,
                ' B, D and F and dark for the even ones.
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
                ' Both field colours are applied again on every matching call, so a colour changed
                ' between calls is put back to these values whenever Port00 matches one of the
                ' sixteen cases.
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_00(5).Visible = True
                LED_ON_PORT_00(5).Visible = False
                LED_ON_PORT_00(6).Visible = True
                LED_OFF_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False
			
            ' Low digit 2 is binary 0010, so only lamp 1 is lit among the low four, and the whole
            ' byte 0100 0010 lights lamps 1 and 6.
            Case "42"
                LED_OFF_PORT_00(0).Visible = True
                LED_ON_PORT_00(0).Visible = False
                ' Lamp 1 is bit 1 of the low digit, which is set for the digits 2, 3, 6, 7, A, B,
                ' E and F.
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
                LED_ON_PORT_00(6).Visible = True
                LED_OFF_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False
			
            ' Low digit 3 is binary 0011, so lamps 0 and 1 are on and lamps 2 and 3 are off.
            Case "43"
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
                LED_ON_PORT_00(6).Visible = True
                LED_OFF_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False
			
            ' Low digit 4 is binary 0100, so lamp 2 alone is lit among the low four. The byte 44
            ' lights lamps 2 and 6, the same bit position in each digit.
            Case "44"
                LED_OFF_PORT_00(0).Visible = True
                LED_ON_PORT_00(0).Visible = False
                LED_OFF_PORT_00(1).Visible = True
                LED_ON_PORT_00(1).Visible = False
                ' Lamp 2 is bit 2 of the low digit and is lit for the digits 4 through 7 and C
                ' through F.
                LED_ON_PORT_00(2).Visible = True
                LED_OFF_PORT_00(2).Visible = False
                LED_OFF_PORT_00(3).Visible = True
                LED_ON_PORT_00(3).Visible = False
                LED_OFF_PORT_00(4).Visible = True
                LED_ON_PORT_00(4).Visible = False
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_00(5).Visible = True
                LED_ON_PORT_00(5).Visible = False
                LED_ON_PORT_00(6).Visible = True
                LED_OFF_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False
				
            ' Low digit 5 is binary 0101, so lamps 0 and 2 are on and lamps 1 and 3 are off.
            Case "45"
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
                LED_ON_PORT_00(6).Visible = True
                LED_OFF_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False
			
            ' Low digit 6 is binary 0110, giving lamps 1 and 2 on and lamps 0 and 3 off.
            Case "46"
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
                LED_ON_PORT_00(6).Visible = True
                LED_OFF_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False
			
            ' Low digit 7 is binary 0111, the largest digit that leaves lamp 3 dark, so lamps 0, 1
            ' and 2 are lit.
            Case "47"
                LED_ON_PORT_00(0).Visible = True
                LED_OFF_PORT_00(0).Visible = False
                LED_ON_PORT_00(1).Visible = True
                LED_OFF_PORT_00(1).Visible = False
                LED_ON_PORT_00(2).Visible = True
                LED_OFF_PORT_00(2).Visible = False
                ' Lamp 3 stays off for the low digits 0 to 7, because bit 3 of the low digit is
                ' set only from 8 upward.
                LED_OFF_PORT_00(3).Visible = True
                LED_ON_PORT_00(3).Visible = False
                LED_OFF_PORT_00(4).Visible = True
                LED_ON_PORT_00(4).Visible = False
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_00(5).Visible = True
                LED_ON_PORT_00(5).Visible = False
                LED_ON_PORT_00(6).Visible = True
                LED_OFF_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False
			
            ' Low digit 8 is binary 1000, so only lamp 3 is lit.
            Case "48"
                LED_OFF_PORT_00(0).Visible = True
                LED_ON_PORT_00(0).Visible = False
                LED_OFF_PORT_00(1).Visible = True
                LED_ON_PORT_00(1).Visible = False
                LED_OFF_PORT_00(2).Visible = True
                LED_ON_PORT_00(2).Visible = False
                ' Lamp 3 is lit from this case through 4F, because the digits 8 to F all have
                ' their top bit set.
                LED_ON_PORT_00(3).Visible = True
                LED_OFF_PORT_00(3).Visible = False
                LED_OFF_PORT_00(4).Visible = True
                LED_ON_PORT_00(4).Visible = False
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_00(5).Visible = True
                LED_ON_PORT_00(5).Visible = False
                LED_ON_PORT_00(6).Visible = True
                LED_OFF_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False
			
            ' Low digit 9 is binary 1001, so lamps 0 and 3 are on, and the whole byte is 0100
            ' 1001.
            Case "49"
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
                LED_ON_PORT_00(6).Visible = True
                LED_OFF_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False
			
            ' Low digit A is decimal 10, binary 1010, so lamps 1 and 3 are on. It is the bitwise
            ' opposite of 5 (0101), so the low lamps lit here are the ones that case 45 leaves
            ' dark.
            Case "4A"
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
                LED_ON_PORT_00(6).Visible = True
                LED_OFF_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False
			
            ' Low digit B is binary 1011, so lamps 0, 1 and 3 are on and lamp 2 is off.
            Case "4B"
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
                LED_ON_PORT_00(6).Visible = True
                LED_OFF_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False
			
            ' Low digit C is binary 1100, so lamps 2 and 3 are lit and lamps 0 and 1 are dark.
            Case "4C"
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
                LED_ON_PORT_00(6).Visible = True
                LED_OFF_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False
			
            ' Low digit D is binary 1101, so lamps 0, 2 and 3 are on and lamp 1 is off.
            Case "4D"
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
                LED_ON_PORT_00(6).Visible = True
                LED_OFF_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False
			
            ' Low digit E is binary 1110, so every low lamp except lamp 0 is lit.
            Case "4E"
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
                LED_ON_PORT_00(6).Visible = True
                LED_OFF_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False
			
            ' Low digit F is binary 1111, so all four low lamps are on. No value above 4F is
            ' handled here.
            Case "4F"
                ' The byte here is 0100 1111, the one value in the range where lamps 0 to 3 and
                ' lamp 6 are all lit together, so five of the eight lamps show on.
                LED_ON_PORT_00(0).Visible = True
                LED_OFF_PORT_00(0).Visible = False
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
                ' Lamp 6 and the light red on field 6 are set exactly as in the fifteen cases
                ' above. The upper half of the row therefore never changes while Port00 stays
                ' within 40 to 4F.
                LED_ON_PORT_00(6).Visible = True
                LED_OFF_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False
			
			
        End Select
		
		
		
	End Sub
End Class
