' Shows the value held in Port22 as eight lamps on the form, for the sixteen two-character
' hexadecimal strings from "60" to "6F". Each bit position n has a pair of controls,
' LED_ON_PORT_22(n) and LED_OFF_PORT_22(n). A set bit is drawn by showing the ON control and
' hiding the OFF one, and a clear bit the other way round. The high digit 6 is 0110 in binary, so
' every case lights bits 5 and 6 and darkens bits 4 and 7, while bits 0 to 3 follow the low digit.
' Each case also gives PORT_22(6) the same background colour, and the method only reads Port22, so
' it must be filled before the call.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Convert
Imports System.string
Imports Microsoft.VisualBasic.Compatibility
Imports System.Drawing.Color
Imports Microsoft.Win32


Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
	'DECLARAÇÃO DE VARIÁVEIS PARA USO INTERNO
	
	
    Sub Read_PortB_22_60_6F()
        ' The match depends on the exact text in Port22. A value outside the sixteen listed, such
        ' as "70" or "5F", matches no Case, and there is no Case Else, so every lamp keeps the
        ' state it had after the previous call.
        Select Case Port22
            ' "60" is 0110 0000, so bits 0 to 3 are clear and their OFF lamps are shown; only bits
            ' 5 and 6 light.
            Case "60"
                ' In each pair, the control that should be seen is made visible before its partner
                ' is hidden, and both lines are needed for every bit. Dropping one would leave the
                ' control from an earlier call showing, so a lamp could look both on and off at
                ' once.
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False
                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False
                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False
                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                ' Bit 5 is set in every value from "60" to "6F", so this line and the next are the
                ' same in all sixteen cases. Only the lines for bits 0 to 3 differ between cases.
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                ' PORT_22(6) is the only element of that array given a background colour here.
                ' FromOle converts the OLE colour number into a Color. No case here resets this
                ' colour or touches any other PORT_22 element, so the colour stays in place for
                ' later values too.
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                ' Bit 7 is clear across the whole range, so its OFF lamp is shown in every case,
                ' just as bit 4 is above.
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False
            ' "61" is 0110 0001: bit 0, worth 1 in the low digit, is the only bit that differs
            ' from "60", so its ON lamp is shown instead.
            Case "61"
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False
                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False
                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False
                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False
            ' "62" is 0110 0010: bit 1, worth 2, is lit, and bits 0, 2 and 3 stay dark.
            Case "62"
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False
                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False
                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False
                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False
            ' "63" is 0110 0011: 3 = 2 + 1, so bits 0 and 1 are lit and bits 2 and 3 dark.
            Case "63"
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False
                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False
                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False
                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False
            ' "64" is 0110 0100: bit 2, worth 4, is the only one of the low four that is lit.
            Case "64"
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False
                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False
                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False
                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False
            ' "65" is 0110 0101: 5 = 4 + 1, so bits 0 and 2 are lit and bits 1 and 3 dark.
            Case "65"
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False
                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False
                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False
                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False
            ' "66" is 0110 0110: 6 = 4 + 2, so bits 1 and 2 are lit and bits 0 and 3 dark.
            Case "66"
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False
                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False
                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False
                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False
            ' "67" is 0110 0111: 7 = 4 + 2 + 1, so bits 0, 1 and 2 are lit and only bit 3 is dark
            ' among the low four.
            Case "67"
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False
                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False
                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False
                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False
            ' "68" is 0110 1000: bit 3, worth 8, is lit for the first time, and bits 0 to 2 are
            ' dark.
            Case "68"
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False
                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False
                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False
                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False
            ' "69" is 0110 1001: 9 = 8 + 1, so bits 0 and 3 are lit and bits 1 and 2 dark.
            Case "69"
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False
                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False
                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False
                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False
            ' "6A" is 0110 1010: A is ten, which is 8 + 2, so bits 1 and 3 are lit and bits 0 and
            ' 2 dark.
            Case "6A"
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False
                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False
                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False
                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False
            ' "6B" is 0110 1011: B is eleven, which is 8 + 2 + 1, so bits 0, 1 and 3 are lit and
            ' bit 2 dark.
            Case "6B"
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False
                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False
                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False
                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False
            ' "6C" is 0110 1100: C is twelve, which is 8 + 4, so bits 2 and 3 are lit and bits 0
            ' and 1 dark.
            Case "6C"
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False
                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False
                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False
                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False
            ' "6D" is 0110 1101: D is thirteen, which is 8 + 4 + 1, so bits 0, 2 and 3 are lit and
            ' bit 1 dark.
            Case "6D"
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False
                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False
                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False
                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False
            ' "6E" is 0110 1110: E is fourteen, which is 8 + 4 + 2, so bits 1, 2 and 3 are lit and
            ' only bit 0 is dark.
            Case "6E"
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False
                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False
                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False
                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False
            ' "6F" is 0110 1111: all four low bits are lit, so six of the eight lamps show ON and
            ' only bits 4 and 7 stay dark.
            Case "6F"
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False
                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False
                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False
                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False
                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False
                LED_OFF_PORT_22(7).Visible = True
                LED_ON_PORT_22(7).Visible = False
        End Select
		
	End Sub
End Class
