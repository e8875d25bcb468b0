' Shows one hexadecimal digit from Port21 on a row of eight LED positions. Each position has two
' controls, an off picture in LED_OFF_PORT_21 and an on picture in LED_ON_PORT_21, and only one of
' the two is left visible. A Select Case picks one of sixteen fixed branches. Each branch writes
' both controls of all eight positions, so a matched digit fully replaces whatever the previous
' call drew. Port21, the two LED arrays and PORT_21 are members of Form1, so the caller must set
' Port21 before calling. The routine reads Port21 once and changes nothing but control properties.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Shows the digit in Port21 in binary on LEDs 0 to 3, with index 0 as the lowest bit. LEDs 4
	''' to 7 are switched off for every digit.
	''' </summary>
	Public Sub Read_PortA_21_0_F()
		' String cases match exactly, so lowercase "a" to "f", padded or two-digit text, an empty
		' string or Nothing match no case. The LEDs then keep whatever they showed before.
		Select Case Port21
			' "0" is binary 0000, so no LED is lit, and this is the only case that leaves every
			' position dark.
			Case "0"
				' Each position is switched by setting both controls of its pair together.
				' Changing only one of them could leave both pictures visible at once, or neither.
				LED_OFF_PORT_21(0).Visible = True
				LED_ON_PORT_21(0).Visible = False
				LED_OFF_PORT_21(1).Visible = True
				LED_ON_PORT_21(1).Visible = False
				LED_OFF_PORT_21(2).Visible = True
				LED_ON_PORT_21(2).Visible = False
				LED_OFF_PORT_21(3).Visible = True
				LED_ON_PORT_21(3).Visible = False
				' LEDs 4 to 7 are turned off in all sixteen cases. They show no part of the value
				' in this routine.
				LED_OFF_PORT_21(4).Visible = True
				LED_ON_PORT_21(4).Visible = False
				LED_OFF_PORT_21(5).Visible = True
				LED_ON_PORT_21(5).Visible = False
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
			' Bit 0 only: "1" is binary 0001, so LED 0 is the only one turned on.
			Case "1"
				' Both controls of LED 0 are written twice here, and each second write repeats the
				' same value. The pair ends with the on picture shown and the off picture hidden,
				' as in the other odd digits.
				LED_ON_PORT_21(0).Visible = True
				LED_ON_PORT_21(0).Visible = True
				LED_OFF_PORT_21(0).Visible = False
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
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
			' "2" is binary 0010, so only LED 1 is lit. Bit 0 is clear, so this branch also sets
			' the colour on PORT_21(0).
			Case "2"
				LED_OFF_PORT_21(0).Visible = True
				LED_ON_PORT_21(0).Visible = False
				' Only the cases with bit 0 clear, except "0", set this colour on PORT_21(0). The
				' odd digits and "0" leave it as it was, so the colour stays after a later odd
				' digit.
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				' LED 1 stands for the bit worth 2, the second-lowest place in the digit.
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
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
			' "3" is binary 0011 (2 + 1), so LEDs 0 and 1 are lit. This branch does not touch the
			' colour of PORT_21(0).
			Case "3"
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
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
			' "4" is binary 0100, so only LED 2 is lit.
			Case "4"
				LED_OFF_PORT_21(0).Visible = True
				LED_ON_PORT_21(0).Visible = False
				' FromOle reads the value as an OLE colour, which keeps red in the lowest byte.
				' The hex literal is therefore in blue-green-red byte order, not the
				' red-green-blue order of an HTML colour.
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_OFF_PORT_21(1).Visible = True
				LED_ON_PORT_21(1).Visible = False
				' LED 2 stands for the bit worth 4.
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
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
			' "5" is binary 0101, so LEDs 0 and 2 turn on and LEDs 1 and 3 turn off.
			Case "5"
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
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
			' "6" is binary 0110 (4 + 2), so LEDs 1 and 2 are lit and LED 0 stays dark.
			Case "6"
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
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
			' "7" is binary 0111 (4 + 2 + 1). It is the highest digit that leaves LED 3 dark.
			Case "7"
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
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
			' "8" is binary 1000, so only LED 3 is lit. It is the first digit that needs the
			' fourth LED.
			Case "8"
				LED_OFF_PORT_21(0).Visible = True
				LED_ON_PORT_21(0).Visible = False
				PORT_21(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_OFF_PORT_21(1).Visible = True
				LED_ON_PORT_21(1).Visible = False
				LED_OFF_PORT_21(2).Visible = True
				LED_ON_PORT_21(2).Visible = False
				' LED 3 stands for the bit worth 8, the highest bit a single hexadecimal digit can
				' set.
				LED_ON_PORT_21(3).Visible = True
				LED_OFF_PORT_21(3).Visible = False
				LED_OFF_PORT_21(4).Visible = True
				LED_ON_PORT_21(4).Visible = False
				LED_OFF_PORT_21(5).Visible = True
				LED_ON_PORT_21(5).Visible = False
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
			' "9" is binary 1001 (8 + 1), so LEDs 0 and 3 are lit. It is the last decimal digit.
			Case "9"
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
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
			' The letters "A" to "F" carry on as values ten to fifteen. "A" is ten, binary 1010 (8
			' + 2), so LEDs 1 and 3 are lit.
			Case "A"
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
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
			' "B" is binary 1011, so LEDs 0, 1 and 3 turn on and LED 2 stays off.
			Case "B"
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
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
			' "C" is twelve, binary 1100 (8 + 4), so LEDs 2 and 3 are lit and LEDs 0 and 1 are
			' dark.
			Case "C"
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
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
			' "D" is thirteen, binary 1101 (8 + 4 + 1), so LEDs 0, 2 and 3 are lit and LED 1 is
			' dark.
			Case "D"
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
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
			' "E" is fourteen, binary 1110 (8 + 4 + 2), so LEDs 1 to 3 are lit. It is the last
			' branch in the list that sets the colour on PORT_21(0).
			Case "E"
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
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
			' "F" is binary 1111, so all four low LEDs turn on. This is the only case that lights
			' LEDs 0 to 3 together.
			Case "F"
				LED_ON_PORT_21(0).Visible = True
				LED_OFF_PORT_21(0).Visible = False
				LED_ON_PORT_21(1).Visible = True
				LED_OFF_PORT_21(1).Visible = False
				LED_ON_PORT_21(2).Visible = True
				LED_OFF_PORT_21(2).Visible = False
				LED_ON_PORT_21(3).Visible = True
				LED_OFF_PORT_21(3).Visible = False
				' As in every other branch, the upper four positions are turned off. Read across
				' all eight LEDs from 7 down to 0, "F" shows as 00001111.
				LED_OFF_PORT_21(4).Visible = True
				LED_ON_PORT_21(4).Visible = False
				LED_OFF_PORT_21(5).Visible = True
				LED_ON_PORT_21(5).Visible = False
				LED_OFF_PORT_21(6).Visible = True
				LED_ON_PORT_21(6).Visible = False
				LED_OFF_PORT_21(7).Visible = True
				LED_ON_PORT_21(7).Visible = False
		End Select
	End Sub
End Class
