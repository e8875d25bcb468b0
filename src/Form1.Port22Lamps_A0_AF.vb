' Turns the two-character hexadecimal text held in the form's Port22 field into a display of eight
' lamps, for values A0 through AF. Each lamp is a pair of controls that share an index in the
' LED_OFF_PORT_22 and LED_ON_PORT_22 arrays, and a lamp is shown lit by making its ON control
' visible and hiding its OFF control. The method returns nothing and reads no argument, so Port22
' must hold the new value before it is called. Each Case writes both controls of all eight pairs
' in fixed index order.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Win32
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Shows Port22 on the eight lamps when it holds a value from A0 to AF. For each lamp, one
	''' image is made visible and the other hidden. Because both images are always set, the result
	''' never depends on what the lamps showed before.
	''' </summary>
	Public Sub Read_PortB_22_A0_AF()
        ' Any other value, including Nothing or an empty string, matches no Case. In that case no
        ' lamp changes and the earlier display stays.
        Select Case Port22
            ' A0 is binary 1010 0000. Lamps 5 and 7 are on and all the others are off.
            Case "A0"
                ' The array index is the bit position: lamp 0 is the least significant bit, with
                ' weight 1, and lamp 7 is the most significant, with weight 128. A Case's text
                ' must be read right to left against the lamps, so the rightmost hex digit drives
                ' lamps 0 to 3.
                LED_OFF_PORT_22(0).Visible = True
                ' If the previous value was A1, lamp 0 was lit. This line hides its ON image, so
                ' switching to A0 clears it.
                LED_ON_PORT_22(0).Visible = False

                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False

                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False

                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False

                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False

                ' The high digit A is 1010 in every Case. So lamps 7 and 5 are always on and lamps
                ' 6 and 4 always off, and only lamps 0 to 3 differ between Cases.
                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False

                LED_OFF_PORT_22(6).Visible = True
                LED_ON_PORT_22(6).Visible = False

                ' Lamp 7 has weight 128 and lamp 5 has weight 32, which sum to 160, the decimal
                ' value of A0. Every Case in this method adds its low digit on top of that base.
                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False
            ' A1 is binary 1010 0001. Lamp 0, the least significant bit, turns on.
            Case "A1"
                ' In each pair, the image being shown is set before the other one is hidden. Both
                ' properties are assigned one after another with nothing reading them in between,
                ' so the final state is the same in either order.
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

                LED_OFF_PORT_22(6).Visible = True
                LED_ON_PORT_22(6).Visible = False

                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False
            ' A2 is binary 1010 0010. Only lamp 1, with weight 2, is lit among the low four lamps,
            ' so lamps 0, 2 and 3 stay dark.
            Case "A2"
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False

                ' Worked value: 160 plus lamp 1's weight of 2 gives 162, which is A2 in
                ' hexadecimal.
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

                LED_OFF_PORT_22(6).Visible = True
                LED_ON_PORT_22(6).Visible = False

                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False

            ' A3 is binary 1010 0011. Lamps 0 and 1 turn on.
            Case "A3"
                ' Low digit 3 is 1 plus 2, so lamps 0 and 1 are lit, giving 163 in decimal.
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

                LED_OFF_PORT_22(6).Visible = True
                LED_ON_PORT_22(6).Visible = False

                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False

            ' A4 is binary 1010 0100. Only lamp 2 of the low four turns on.
            Case "A4"
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False

                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False

                ' Lamp 2 carries weight 4, so A4 is 160 plus 4, or 164.
                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False

                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False

                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False

                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False

                LED_OFF_PORT_22(6).Visible = True
                LED_ON_PORT_22(6).Visible = False

                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False
            ' A5 is binary 1010 0101. Lamps 0, 2, 5 and 7 are on.
            Case "A5"
                ' Low digit 5 is 4 plus 1, so lamp 2 and lamp 0 are lit and lamps 1 and 3 are
                ' skipped.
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

                LED_OFF_PORT_22(6).Visible = True
                LED_ON_PORT_22(6).Visible = False

                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False

            ' A6 is binary 1010 0110. Low digit 6 is 4 plus 2, so lamps 1 and 2 are lit and lamps
            ' 0 and 3 are dark.
            Case "A6"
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

                LED_OFF_PORT_22(6).Visible = True
                LED_ON_PORT_22(6).Visible = False

                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False

            ' A7 is binary 1010 0111. Low digit 7 is 1 plus 2 plus 4, so lamps 0, 1 and 2 are lit.
            Case "A7"
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False

                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False

                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False

                ' Lamp 3 has weight 8, which is larger than the low digit 7. It is therefore the
                ' only low lamp left dark in A7.
                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False

                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False

                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False

                LED_OFF_PORT_22(6).Visible = True
                LED_ON_PORT_22(6).Visible = False

                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False
            ' A8 is binary 1010 1000. Lamp 3 is the highest bit of the low digit.
            Case "A8"

                ' Low digit 8 uses lamp 3 alone, so this Case is A0 with just lamp 3 switched on.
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

                LED_OFF_PORT_22(6).Visible = True
                LED_ON_PORT_22(6).Visible = False

                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False
            ' A9 is binary 1010 1001. Low digit 9 is 8 plus 1, so lamps 0 and 3 are lit and lamps
            ' 1 and 2 are dark.
            Case "A9"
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

                LED_OFF_PORT_22(6).Visible = True
                LED_ON_PORT_22(6).Visible = False

                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False
            ' AA is binary 1010 1010. Every odd-numbered lamp is on and every even-numbered lamp
            ' is off.
            Case "AA"
                ' In AA both hex digits are the same, so lamps 0 to 3 repeat the pattern of lamps
                ' 4 to 7.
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

                LED_OFF_PORT_22(6).Visible = True
                LED_ON_PORT_22(6).Visible = False

                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False
            ' AB is binary 1010 1011. Lamps 0, 1 and 3 are on in the low digit.
            Case "AB"
                ' Low digit B is 11, which is 8 plus 2 plus 1. Lamp 2, with weight 4, is the one
                ' left dark.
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

                LED_OFF_PORT_22(6).Visible = True
                LED_ON_PORT_22(6).Visible = False

                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False
            ' AC is binary 1010 1100. Lamps 2 and 3 turn on.
            Case "AC"
                ' Low digit C is 12, which is 8 plus 4, so the lit pair moves up to lamps 2 and 3.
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

                LED_OFF_PORT_22(6).Visible = True
                LED_ON_PORT_22(6).Visible = False

                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False
            ' AD is binary 1010 1101. Low digit D is 13, which is 8 plus 4 plus 1, so lamps 0, 2
            ' and 3 are lit and lamp 1 is dark.
            Case "AD"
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

                LED_OFF_PORT_22(6).Visible = True
                LED_ON_PORT_22(6).Visible = False

                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False
            ' AE is binary 1010 1110. Lamps 1, 2 and 3 turn on and lamp 0 stays off.
            Case "AE"
                ' Low digit E is 14, which is 8 plus 4 plus 2. It has no weight-1 bit, so lamp 0
                ' is written dark.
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

                LED_OFF_PORT_22(6).Visible = True
                LED_ON_PORT_22(6).Visible = False

                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False
            ' AF is binary 1010 1111. All four low lamps are on, together with lamps 5 and 7.
            Case "AF"
                ' AF is 175 in decimal, the top of the range this method handles. Here lamps 4 and
                ' 6 are the only ones dark.
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False

                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False

                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False

                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False

                ' Lamp 4 is dark even in AF because its bit, weight 16, belongs to the high digit.
                ' That digit is A in every Case, and bit 4 of A0 is 0.
                LED_OFF_PORT_22(4).Visible = True
                LED_ON_PORT_22(4).Visible = False

                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False

                LED_OFF_PORT_22(6).Visible = True
                LED_ON_PORT_22(6).Visible = False

                ' This is the last of the eight pairs. After any matching Case, every one of the
                ' sixteen controls has been assigned, so no lamp is left showing both images or
                ' neither.
                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False

        End Select

    End Sub
End Class
