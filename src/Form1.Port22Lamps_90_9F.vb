' Mirrors a two-character hexadecimal value held in Port22 onto eight lamps on the form, but only
' for values 90 through 9F. Each lamp i is a pair of controls, LED_ON_PORT_22(i) and
' LED_OFF_PORT_22(i). Every branch makes exactly one control of each pair visible, so the pair
' shows bit i of the value. The upper digit is always 9 (binary 1001), so lamps 4 and 7 are lit
' and lamps 5 and 6 are dark in every branch, and only lamps 0 to 3 follow the lower digit. The
' method takes no arguments and reads Port22 itself, so Port22 has to hold the value before the
' call.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
    '########## ON PORT 90-9F ONLY ########/' READ 8255 PORT B FROM THE IC OOL '/#######/' ADDRESS 90 AND 9F / 96 PORT_B WRITE DATA TO LED's

    Public Sub Read_PortB_22_90_9F()
        ' Port22 is copied once into a String local so that all sixteen branches compare the same
        ' text against the literals 90 to 9F.
        Dim case_Renamed As String
        ' With Option Strict Off, this assignment converts Port22 implicitly if it is not already
        ' a String. The branches below compare the result as exact text, so a value with
        ' surrounding spaces or a prefix such as &H matches no branch.
        case_Renamed = Port22
		
        ' When the text is none of the sixteen strings 90 to 9F, no branch runs and no Visible
        ' property is touched, so every lamp keeps whatever state it showed before the call.
        If case_Renamed = "90" Then
            ' &H90
            LED_OFF_PORT_22(0).Visible = True
            ' Value 90 is binary 1001 0000, and bit 0 is clear, so lamp 0 shows its OFF control.
            ' Its ON control is hidden in the same step so the pair never shows both at once or
            ' neither.
            LED_ON_PORT_22(0).Visible = False
            LED_OFF_PORT_22(1).Visible = True
            LED_ON_PORT_22(1).Visible = False
            LED_OFF_PORT_22(2).Visible = True
            LED_ON_PORT_22(2).Visible = False
            LED_OFF_PORT_22(3).Visible = True
            LED_ON_PORT_22(3).Visible = False
            ' Bits 4 and 7 come from the upper digit 9. These two lamps are lit in this branch and
            ' in every later branch, whatever the lower digit is.
            LED_ON_PORT_22(4).Visible = True
            LED_OFF_PORT_22(4).Visible = False
            LED_OFF_PORT_22(5).Visible = True
            LED_ON_PORT_22(5).Visible = False
            LED_OFF_PORT_22(6).Visible = True
            LED_ON_PORT_22(6).Visible = False
            LED_ON_PORT_22(7).Visible = True
            LED_OFF_PORT_22(7).Visible = False
        ElseIf case_Renamed = "91" Then 
            ' &H91
            LED_ON_PORT_22(0).Visible = True
            ' 91 differs from 90 only in bit 0, so lamp 0 turns on here and lamps 1 to 7 repeat
            ' the 90 pattern exactly.
            LED_OFF_PORT_22(0).Visible = False
            LED_OFF_PORT_22(1).Visible = True
            LED_ON_PORT_22(1).Visible = False
            LED_OFF_PORT_22(2).Visible = True
            LED_ON_PORT_22(2).Visible = False
            LED_OFF_PORT_22(3).Visible = True
            LED_ON_PORT_22(3).Visible = False
            LED_ON_PORT_22(4).Visible = True
            LED_OFF_PORT_22(4).Visible = False
            LED_OFF_PORT_22(5).Visible = True
            LED_ON_PORT_22(5).Visible = False
            LED_OFF_PORT_22(6).Visible = True
            LED_ON_PORT_22(6).Visible = False
            LED_ON_PORT_22(7).Visible = True
            LED_OFF_PORT_22(7).Visible = False
        ElseIf case_Renamed = "92" Then 
            ' &H92
            LED_OFF_PORT_22(0).Visible = True
            LED_ON_PORT_22(0).Visible = False
            ' 92 is binary 1001 0010, and bit 1 is set, so lamp 1 lights while lamp 0 stays off.
            LED_ON_PORT_22(1).Visible = True
            LED_OFF_PORT_22(1).Visible = False
            LED_OFF_PORT_22(2).Visible = True
            LED_ON_PORT_22(2).Visible = False
            LED_OFF_PORT_22(3).Visible = True
            LED_ON_PORT_22(3).Visible = False
            LED_ON_PORT_22(4).Visible = True
            LED_OFF_PORT_22(4).Visible = False
            LED_OFF_PORT_22(5).Visible = True
            LED_ON_PORT_22(5).Visible = False
            LED_OFF_PORT_22(6).Visible = True
            LED_ON_PORT_22(6).Visible = False
            LED_ON_PORT_22(7).Visible = True
            LED_OFF_PORT_22(7).Visible = False
        ElseIf case_Renamed = "93" Then 
            ' &H93
            LED_ON_PORT_22(0).Visible = True
            LED_OFF_PORT_22(0).Visible = False
            ' 93 has lower digit 0011, so both lamp 0 and lamp 1 are lit and lamps 2 and 3 stay
            ' dark.
            LED_ON_PORT_22(1).Visible = True
            LED_OFF_PORT_22(1).Visible = False
            LED_OFF_PORT_22(2).Visible = True
            LED_ON_PORT_22(2).Visible = False
            LED_OFF_PORT_22(3).Visible = True
            LED_ON_PORT_22(3).Visible = False
            LED_ON_PORT_22(4).Visible = True
            LED_OFF_PORT_22(4).Visible = False
            LED_OFF_PORT_22(5).Visible = True
            LED_ON_PORT_22(5).Visible = False
            LED_OFF_PORT_22(6).Visible = True
            LED_ON_PORT_22(6).Visible = False
            LED_ON_PORT_22(7).Visible = True
            LED_OFF_PORT_22(7).Visible = False
        ElseIf case_Renamed = "94" Then 
            ' &H94
            LED_OFF_PORT_22(0).Visible = True
            LED_ON_PORT_22(0).Visible = False
            LED_OFF_PORT_22(1).Visible = True
            LED_ON_PORT_22(1).Visible = False
            ' 94 has lower digit 0100, so lamp 2 is the only one of the four low lamps that is
            ' lit.
            LED_ON_PORT_22(2).Visible = True
            LED_OFF_PORT_22(2).Visible = False
            LED_OFF_PORT_22(3).Visible = True
            LED_ON_PORT_22(3).Visible = False
            LED_ON_PORT_22(4).Visible = True
            LED_OFF_PORT_22(4).Visible = False
            LED_OFF_PORT_22(5).Visible = True
            LED_ON_PORT_22(5).Visible = False
            LED_OFF_PORT_22(6).Visible = True
            LED_ON_PORT_22(6).Visible = False
            LED_ON_PORT_22(7).Visible = True
            LED_OFF_PORT_22(7).Visible = False
        ElseIf case_Renamed = "95" Then 
            ' &H95
            LED_ON_PORT_22(0).Visible = True
            LED_OFF_PORT_22(0).Visible = False
            LED_OFF_PORT_22(1).Visible = True
            LED_ON_PORT_22(1).Visible = False
            ' 95 has lower digit 0101, so lamps 0 and 2 are lit and lamps 1 and 3 are dark.
            LED_ON_PORT_22(2).Visible = True
            LED_OFF_PORT_22(2).Visible = False
            LED_OFF_PORT_22(3).Visible = True
            LED_ON_PORT_22(3).Visible = False
            LED_ON_PORT_22(4).Visible = True
            LED_OFF_PORT_22(4).Visible = False
            LED_OFF_PORT_22(5).Visible = True
            LED_ON_PORT_22(5).Visible = False
            LED_OFF_PORT_22(6).Visible = True
            LED_ON_PORT_22(6).Visible = False
            LED_ON_PORT_22(7).Visible = True
            LED_OFF_PORT_22(7).Visible = False
        ElseIf case_Renamed = "96" Then 
            ' &H96
            LED_OFF_PORT_22(0).Visible = True
            LED_ON_PORT_22(0).Visible = False
            LED_ON_PORT_22(1).Visible = True
            LED_OFF_PORT_22(1).Visible = False
            ' 96 has lower digit 0110, so lamps 1 and 2 are lit and lamps 0 and 3 are dark.
            LED_ON_PORT_22(2).Visible = True
            LED_OFF_PORT_22(2).Visible = False
            LED_OFF_PORT_22(3).Visible = True
            LED_ON_PORT_22(3).Visible = False
            LED_ON_PORT_22(4).Visible = True
            LED_OFF_PORT_22(4).Visible = False
            LED_OFF_PORT_22(5).Visible = True
            LED_ON_PORT_22(5).Visible = False
            LED_OFF_PORT_22(6).Visible = True
            LED_ON_PORT_22(6).Visible = False
            LED_ON_PORT_22(7).Visible = True
            LED_OFF_PORT_22(7).Visible = False
        ElseIf case_Renamed = "97" Then 
            ' &H97
            LED_ON_PORT_22(0).Visible = True
            LED_OFF_PORT_22(0).Visible = False
            LED_ON_PORT_22(1).Visible = True
            LED_OFF_PORT_22(1).Visible = False
            ' 97 has lower digit 0111, so lamps 0, 1 and 2 are lit. Lamp 3 stays dark because bit
            ' 3 is still clear.
            LED_ON_PORT_22(2).Visible = True
            LED_OFF_PORT_22(2).Visible = False
            LED_OFF_PORT_22(3).Visible = True
            LED_ON_PORT_22(3).Visible = False
            LED_ON_PORT_22(4).Visible = True
            LED_OFF_PORT_22(4).Visible = False
            LED_OFF_PORT_22(5).Visible = True
            LED_ON_PORT_22(5).Visible = False
            LED_OFF_PORT_22(6).Visible = True
            LED_ON_PORT_22(6).Visible = False
            LED_ON_PORT_22(7).Visible = True
            LED_OFF_PORT_22(7).Visible = False
        ElseIf case_Renamed = "98" Then 
            ' &H98
            LED_OFF_PORT_22(0).Visible = True
            LED_ON_PORT_22(0).Visible = False
            LED_OFF_PORT_22(1).Visible = True
            LED_ON_PORT_22(1).Visible = False
            LED_OFF_PORT_22(2).Visible = True
            LED_ON_PORT_22(2).Visible = False
            ' From 98 onward bit 3 is set, so lamp 3 is lit in every remaining branch. In 98
            ' itself (lower digit 1000), lamps 0 to 2 are off.
            LED_ON_PORT_22(3).Visible = True
            LED_OFF_PORT_22(3).Visible = False
            LED_ON_PORT_22(4).Visible = True
            LED_OFF_PORT_22(4).Visible = False
            LED_OFF_PORT_22(5).Visible = True
            LED_ON_PORT_22(5).Visible = False
            LED_OFF_PORT_22(6).Visible = True
            LED_ON_PORT_22(6).Visible = False
            LED_ON_PORT_22(7).Visible = True
            LED_OFF_PORT_22(7).Visible = False
        ElseIf case_Renamed = "99" Then 
            ' &H99
            LED_ON_PORT_22(0).Visible = True
            ' 99 has lower digit 1001, so lamp 0 and lamp 3 are lit and the two lamps between them
            ' are dark.
            LED_OFF_PORT_22(0).Visible = False
            LED_OFF_PORT_22(1).Visible = True
            LED_ON_PORT_22(1).Visible = False
            LED_OFF_PORT_22(2).Visible = True
            LED_ON_PORT_22(2).Visible = False
            LED_ON_PORT_22(3).Visible = True
            LED_OFF_PORT_22(3).Visible = False
            LED_ON_PORT_22(4).Visible = True
            LED_OFF_PORT_22(4).Visible = False
            LED_OFF_PORT_22(5).Visible = True
            LED_ON_PORT_22(5).Visible = False
            LED_OFF_PORT_22(6).Visible = True
            LED_ON_PORT_22(6).Visible = False
            LED_ON_PORT_22(7).Visible = True
            LED_OFF_PORT_22(7).Visible = False
        ElseIf case_Renamed = "9A" Then 
            ' &H9A
            LED_OFF_PORT_22(0).Visible = True
            LED_ON_PORT_22(0).Visible = False
            ' 9A has lower digit 1010, so lamps 1 and 3 are lit and lamps 0 and 2 are dark.
            LED_ON_PORT_22(1).Visible = True
            LED_OFF_PORT_22(1).Visible = False
            LED_OFF_PORT_22(2).Visible = True
            LED_ON_PORT_22(2).Visible = False
            LED_ON_PORT_22(3).Visible = True
            LED_OFF_PORT_22(3).Visible = False
            LED_ON_PORT_22(4).Visible = True
            LED_OFF_PORT_22(4).Visible = False
            LED_OFF_PORT_22(5).Visible = True
            LED_ON_PORT_22(5).Visible = False
            LED_OFF_PORT_22(6).Visible = True
            LED_ON_PORT_22(6).Visible = False
            LED_ON_PORT_22(7).Visible = True
            LED_OFF_PORT_22(7).Visible = False
        ElseIf case_Renamed = "9B" Then 
            ' &H9B
            LED_ON_PORT_22(0).Visible = True
            LED_OFF_PORT_22(0).Visible = False
            ' 9B has lower digit 1011, so lamps 0, 1 and 3 are lit and only lamp 2 of the low four
            ' is dark.
            LED_ON_PORT_22(1).Visible = True
            LED_OFF_PORT_22(1).Visible = False
            LED_OFF_PORT_22(2).Visible = True
            LED_ON_PORT_22(2).Visible = False
            LED_ON_PORT_22(3).Visible = True
            LED_OFF_PORT_22(3).Visible = False
            LED_ON_PORT_22(4).Visible = True
            LED_OFF_PORT_22(4).Visible = False
            LED_OFF_PORT_22(5).Visible = True
            LED_ON_PORT_22(5).Visible = False
            LED_OFF_PORT_22(6).Visible = True
            LED_ON_PORT_22(6).Visible = False
            LED_ON_PORT_22(7).Visible = True
            LED_OFF_PORT_22(7).Visible = False
        ElseIf case_Renamed = "9C" Then 
            ' &H9C
            LED_OFF_PORT_22(0).Visible = True
            LED_ON_PORT_22(0).Visible = False
            LED_OFF_PORT_22(1).Visible = True
            LED_ON_PORT_22(1).Visible = False
            ' 9C has lower digit 1100, so lamps 2 and 3 are lit and lamps 0 and 1 stay off.
            LED_ON_PORT_22(2).Visible = True
            LED_OFF_PORT_22(2).Visible = False
            LED_ON_PORT_22(3).Visible = True
            LED_OFF_PORT_22(3).Visible = False
            LED_ON_PORT_22(4).Visible = True
            LED_OFF_PORT_22(4).Visible = False
            LED_OFF_PORT_22(5).Visible = True
            LED_ON_PORT_22(5).Visible = False
            LED_OFF_PORT_22(6).Visible = True
            LED_ON_PORT_22(6).Visible = False
            LED_ON_PORT_22(7).Visible = True
            LED_OFF_PORT_22(7).Visible = False
        ElseIf case_Renamed = "9D" Then 
            ' &H9D
            LED_ON_PORT_22(0).Visible = True
            ' 9D has lower digit 1101. Lamp 0 was just lit, this hides its OFF control, and lamps
            ' 2 and 3 are lit while lamp 1 is dark.
            LED_OFF_PORT_22(0).Visible = False
            LED_OFF_PORT_22(1).Visible = True
            LED_ON_PORT_22(1).Visible = False
            LED_ON_PORT_22(2).Visible = True
            LED_OFF_PORT_22(2).Visible = False
            LED_ON_PORT_22(3).Visible = True
            LED_OFF_PORT_22(3).Visible = False
            LED_ON_PORT_22(4).Visible = True
            LED_OFF_PORT_22(4).Visible = False
            LED_OFF_PORT_22(5).Visible = True
            LED_ON_PORT_22(5).Visible = False
            LED_OFF_PORT_22(6).Visible = True
            LED_ON_PORT_22(6).Visible = False
            LED_ON_PORT_22(7).Visible = True
            LED_OFF_PORT_22(7).Visible = False
        ElseIf case_Renamed = "9E" Then 
            ' &H9E
            LED_OFF_PORT_22(0).Visible = True
            LED_ON_PORT_22(0).Visible = False
            ' 9E has lower digit 1110, so lamps 1, 2 and 3 are lit and lamp 0 is the only low lamp
            ' left off.
            LED_ON_PORT_22(1).Visible = True
            LED_OFF_PORT_22(1).Visible = False
            LED_ON_PORT_22(2).Visible = True
            LED_OFF_PORT_22(2).Visible = False
            LED_ON_PORT_22(3).Visible = True
            LED_OFF_PORT_22(3).Visible = False
            LED_ON_PORT_22(4).Visible = True
            LED_OFF_PORT_22(4).Visible = False
            LED_OFF_PORT_22(5).Visible = True
            LED_ON_PORT_22(5).Visible = False
            LED_OFF_PORT_22(6).Visible = True
            LED_ON_PORT_22(6).Visible = False
            LED_ON_PORT_22(7).Visible = True
            LED_OFF_PORT_22(7).Visible = False
        ElseIf case_Renamed = "9F" Then 
            ' &H9F
            LED_ON_PORT_22(0).Visible = True
            LED_OFF_PORT_22(0).Visible = False
            ' 9F has lower digit 1111, so all four low lamps are lit. The full pattern is 1001
            ' 1111, with lamps 5 and 6 the only dark ones.
            LED_ON_PORT_22(1).Visible = True
            LED_OFF_PORT_22(1).Visible = False
            LED_ON_PORT_22(2).Visible = True
            LED_OFF_PORT_22(2).Visible = False
            LED_ON_PORT_22(3).Visible = True
            LED_OFF_PORT_22(3).Visible = False
            LED_ON_PORT_22(4).Visible = True
            LED_OFF_PORT_22(4).Visible = False
            ' Bits 5 and 6 are clear in every value from 90 to 9F, so these two lamps end up dark
            ' after any branch that matches.
            LED_OFF_PORT_22(5).Visible = True
            LED_ON_PORT_22(5).Visible = False
            LED_OFF_PORT_22(6).Visible = True
            LED_ON_PORT_22(6).Visible = False
            LED_ON_PORT_22(7).Visible = True
            LED_OFF_PORT_22(7).Visible = False
        End If
    End Sub
End Class
