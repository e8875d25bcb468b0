' Shows a two-digit hexadecimal text value held in Port00 as eight on/off lamps on the form, for
' the values 70 through 7F. Each bit index n from 0 to 7 has a pair of controls, LED_ON_PORT_00(n)
' and LED_OFF_PORT_00(n), and the code shows one of the pair and hides the other, so a lamp reads
' as lit when bit n of the value is 1. Across this range the high digit 7 is binary 0111, so in
' every case lamps 4, 5 and 6 are lit and lamp 7 is dark. Lamps 0 to 3 follow the low digit, with
' bit 0 as its lowest bit. Port00 must hold the value before Read_PortA_70_7F is called, because
' the method reads it directly and returns nothing; text outside this set leaves every control as
' it was.
Option Strict Off
Option Explicit On
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
	
	
    ''' <summary>
    ''' Decodes the value by matching the whole text against sixteen literal cases, one per low
    ''' digit, rather than by converting it to a number and testing bits. A value therefore has to
    ''' be written exactly as two hexadecimal digits, such as "7A", to match. Text such as "070", "
    ''' 7A" or "80" matches no case, so nothing is redrawn, not even the lamps that are the same in
    ''' every case. A change to the lamp layout or colors has to be repeated in all sixteen blocks.
    ''' </summary>
    Public Sub Read_PortA_70_7F()
		
		
		' With Option Strict Off, a Port00 that does not hold a String is converted to text at run
		' time before it is compared with the literals below.
		Select Case Port00
			' "70" is binary 0111 0000. The low digit is 0, so lamps 0 to 3 are dark, lamps 4 to 6
			' are lit and lamp 7 is dark.
			Case "70" 'OK
                ' Both controls of every pair are set in each case, so the result does not depend
                ' on what the lamps showed before the call.
                LED_OFF_PORT_00(0).Visible = True
                LED_ON_PORT_00(0).Visible = False
                LED_OFF_PORT_00(1).Visible = True
                LED_ON_PORT_00(1).Visible = False
                LED_OFF_PORT_00(2).Visible = True
                LED_ON_PORT_00(2).Visible = False
                LED_OFF_PORT_00(3).Visible = True
                LED_ON_PORT_00(3).Visible = False
                ' Lamp 4 is bit 4, the lowest bit of the high digit 7, so it is lit in all sixteen
                ' cases. The same holds for lamps 5 and 6.
                LED_ON_PORT_00(4).Visible = True
                LED_OFF_PORT_00(4).Visible = False
                ' Besides the lamp, the PORT_00 control for bit 4 gets a background color,
                ' converted from an OLE color number, which stores red in its lowest byte. In
                ' every case here only indices 4 and 6 are recolored. PORT_00(5) and the other
                ' indices keep whatever color they already had.
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_ON_PORT_00(6).Visible = True
                LED_OFF_PORT_00(6).Visible = False
                ' Index 6 gets the same color value as index 4, in every case.
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                ' Bit 7 is 0 for every value from 70 to 7F, so lamp 7 is shown dark in every case.
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False


            ' "71" is 0111 0001. Only bit 0 of the low digit is set, so lamp 0 is lit and lamps 1
            ' to 3 are dark.
            Case "71" 'OK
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
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_ON_PORT_00(6).Visible = True
                LED_OFF_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False


            ' "72" has low digit 2, binary 0010, so only lamp 1 of the low four is lit.
            Case "72" 'OK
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
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_ON_PORT_00(6).Visible = True
                LED_OFF_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False


            ' "73" has low digit 3, binary 0011, so lamps 0 and 1 are lit and lamps 2 and 3 are
            ' dark.
            Case "73" 'OK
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
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_ON_PORT_00(6).Visible = True
                LED_OFF_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False


            ' "74" has low digit 4, binary 0100, so only lamp 2 of the low four is lit.
            Case "74" 'OK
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
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_ON_PORT_00(6).Visible = True
                LED_OFF_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False


            ' "75" has low digit 5, binary 0101, so lamps 0 and 2 are lit and lamps 1 and 3 are
            ' dark.
            Case "75" 'OK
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
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_ON_PORT_00(6).Visible = True
                LED_OFF_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False


            ' "76" has low digit 6, binary 0110, so lamps 1 and 2 are lit and lamps 0 and 3 are
            ' dark.
            Case "76" 'OK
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
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_ON_PORT_00(6).Visible = True
                LED_OFF_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False


            ' "77" has low digit 7, binary 0111, so lamps 0 to 2 are lit. Together with the fixed
            ' lamps 4 to 6, every lamp except 3 and 7 is lit.
            Case "77" 'OK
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
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_ON_PORT_00(6).Visible = True
                LED_OFF_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False


            ' "78" has low digit 8, binary 1000, so only lamp 3 of the low four is lit.
            Case "78" 'OK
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
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_ON_PORT_00(6).Visible = True
                LED_OFF_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False


            ' "79" has low digit 9, binary 1001, so lamps 0 and 3 are lit and lamps 1 and 2 are
            ' dark.
            Case "79" 'OK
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
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_ON_PORT_00(6).Visible = True
                LED_OFF_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False


            ' The letter digits A to F stand for 10 to 15 and are matched here only as the exact
            ' letters written in the cases. "7A" has low digit 10, binary 1010, so lamps 1 and 3
            ' are lit.
            Case "7A" 'OK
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
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_ON_PORT_00(6).Visible = True
                LED_OFF_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False


            ' "7B" has low digit 11, binary 1011, so lamps 0, 1 and 3 are lit and lamp 2 is dark.
            Case "7B" 'OK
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
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_ON_PORT_00(6).Visible = True
                LED_OFF_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False


            ' "7C" has low digit 12, binary 1100, so lamps 2 and 3 are lit and lamps 0 and 1 are
            ' dark.
            Case "7C" 'OK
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
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_ON_PORT_00(6).Visible = True
                LED_OFF_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False


            ' "7D" has low digit 13, binary 1101, so lamps 0, 2 and 3 are lit and lamp 1 is dark.
            Case "7D" 'OK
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
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_ON_PORT_00(6).Visible = True
                LED_OFF_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False


            ' "7E" has low digit 14, binary 1110, so lamps 1 to 3 are lit and only lamp 0 of the
            ' low four is dark.
            Case "7E" 'OK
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
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_ON_PORT_00(6).Visible = True
                LED_OFF_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False


            ' "7F" is 0111 1111, the largest value this method handles. Lamps 0 to 6 are all lit.
            Case "7F" 'OK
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
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_ON_PORT_00(6).Visible = True
                LED_OFF_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                ' Even at "7F", bit 7 is still 0, so lamp 7 stays dark as in every other case.
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False


        End Select
		
	End Sub
End Class
