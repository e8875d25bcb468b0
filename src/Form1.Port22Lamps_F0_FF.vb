' Draws the port 22 lamp row on the form when the value has F as its high hex digit. Port22 picks
' one of sixteen cases. Each case shows or hides a lit and an unlit picture for each of the eight
' lamp positions, so lamps 4 to 7 stay lit and lamps 0 to 3 follow the bits of the low hex digit.
' Every case also paints element 6 of PORT_22 the same light red. Port22 must be set before the
' call, because the routine only reads it and keeps no state of its own.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Compares Port22 against the text of each value instead of converting it to a number, which
    ''' is why all sixteen combinations are written out in full. For lamp i from 0 to 3, the lit
    ''' picture is shown when bit i of the low digit is 1, that is, when the digit contains the
    ''' weight 1, 2, 4 or 8. Lamps 4 to 7 stand for the four 1 bits of F, so they are lit in every
    ''' branch. There is no Case Else, so a value outside F0 to FF changes no control and the
    ''' previous display stays on screen.
    ''' </summary>
    Sub Read_PortB_22_F0_FF()
        ' *****************************************************************************************************************************
        ' *** PORT B - Controls the [MATRIX CONNECTION POINT] BETWEEN THE LOGIC PROBE OR LOGIC MODULE COMPONENT AND THE EMULATOR   ***
        ' ***                                                                                                                      ***
        ' ***   Port22               - CARRIES THE PORT B 22 DATA AND IS USED AS A REGISTER BY THE READ PORT ROUTINE.              ***
        ' *** THEN:                                                                                                                ***
        ' ***   Port22 = F0 TO FF    - LED 0 TO 3 SHOW THE 2ND HEX DIGIT, LED 4 TO 7 ARE [ ON ]                                    ***
        ' ***   Port22 = FF          - DISPLAY ALL LED [ ON ]                                                                      ***
        ' *****************************************************************************************************************************

        Select Case Port22                                                             ' SETTINGS FOR 2ND DIGIT

            ' Low digit 0 is binary 0000, so lamps 0 to 3 all take their unlit picture, while the
            ' high F still lights lamps 4 to 7. Read from lamp 7 down to lamp 0, the row shows
            ' 11110000.
            Case "F0"                                                                  ' LED 0 TO 3 OFF
                ' Each lamp position is drawn by a pair of controls, one lit and one unlit.
                ' Setting both in the same step leaves exactly one of them visible. Changing only
                ' one side would leave both pictures showing, or neither.
                LED_OFF_PORT_22(0).Visible = True                                      ' LOGIC PROBE AND SWITCH MODULE PORT B
                LED_ON_PORT_22(0).Visible = False                                      '
                                                                                       '
                LED_OFF_PORT_22(1).Visible = True                                      ' LOGIC PROBE AND SWITCH MODULE PORT B
                LED_ON_PORT_22(1).Visible = False                                      '
                                                                                       '
                LED_OFF_PORT_22(2).Visible = True                                      ' LOGIC PROBE AND SWITCH MODULE PORT B
                LED_ON_PORT_22(2).Visible = False                                      '
                                                                                       '
                LED_OFF_PORT_22(3).Visible = True                                      ' LOGIC PROBE AND SWITCH MODULE PORT B
                LED_ON_PORT_22(3).Visible = False                                      '
                                                                                       '
                LED_ON_PORT_22(4).Visible = True                                       ' LOGIC PROBE AND SWITCH MODULE PORT B
                ' Lamps 4 to 7 carry the high digit F, binary 1111. They are set to lit here and
                ' in each of the other fifteen branches, so no value handled by this routine can
                ' turn them off.
                LED_OFF_PORT_22(4).Visible = False                                     '
                                                                                       '
                LED_ON_PORT_22(5).Visible = True                                       ' LOGIC PROBE AND SWITCH MODULE PORT B
                LED_OFF_PORT_22(5).Visible = False                                     '
                                                                                       '
                LED_ON_PORT_22(6).Visible = True                                       '
                ' FromOle reads &H8080FF as blue 80, green 80, red FF, which gives a light red
                ' (RGB 255, 128, 128). Only element 6 of PORT_22 is recoloured, and every branch
                ' uses the same colour, so the value of Port22 has no effect on it.
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False                                     '
                                                                                       '
                LED_ON_PORT_22(7).Visible = True                                       ' LOGIC PROBE AND SWITCH MODULE PORT B
                ' Lamp 7 is the most significant bit of the whole byte and uses the same lit/unlit
                ' pairing as the other lamps.
                LED_OFF_PORT_22(7).Visible = False                                     '
                                                                                       '

            Case "F1"                                                                  ' LED 0 ON
                ' Low digit 1 is 0001. Only bit 0 is set, so lamp 0 switches to its lit picture
                ' and lamps 1 to 3 to unlit. The row reads 11110001.
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False

                ' Lamp 1 stands for weight 2, and a digit of 1 holds no 2, so this lamp stays
                ' dark.
                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False

                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False

                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False

                ' From here to the end of the branch, the upper lamps and the PORT_22(6) colour
                ' are set exactly as in the F0 branch. Only the first four pairs differ from one
                ' branch to the next.
                LED_ON_PORT_22(4).Visible = True
                LED_OFF_PORT_22(4).Visible = False

                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False

                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False

                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False

            ' Low digit 2 is 0010. Weight 2 is bit 1, so lamp 1 is the only one of lamps 0 to 3
            ' that is lit.
            Case "F2"                                                                  ' LED 1 ON
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False

                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False

                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False

                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False

                LED_ON_PORT_22(4).Visible = True
                LED_OFF_PORT_22(4).Visible = False

                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False

                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False

                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False

            ' 3 = 2 + 1 = 0011, so lamps 0 and 1 are lit and lamps 2 and 3 unlit. No branch shares
            ' code with another, so a change to how one lamp is drawn must be repeated in every
            ' branch that sets that lamp.
            Case "F3"                                                                  ' LED 0 AND 1 ON
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False

                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False

                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False

                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False

                LED_ON_PORT_22(4).Visible = True
                LED_OFF_PORT_22(4).Visible = False

                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False

                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False

                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False

            ' 4 = 0100. Weight 4 is bit 2, so lamp 2 alone is lit among the low four, and lamps 0
            ' and 1, lit in the F3 branch, go dark again.
            Case "F4"                                                                  ' LED 2 ON
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False

                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False

                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False

                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False

                LED_ON_PORT_22(4).Visible = True
                LED_OFF_PORT_22(4).Visible = False

                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False

                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False

                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False

            ' 5 = 4 + 1 = 0101, so lamps 0 and 2 are lit and lamps 1 and 3 unlit. The row reads
            ' 11110101.
            Case "F5"                                                                  ' LED 0 AND 2 ON
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False

                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False

                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False

                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False

                LED_ON_PORT_22(4).Visible = True
                LED_OFF_PORT_22(4).Visible = False

                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False

                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False

                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False

            ' 6 = 4 + 2 = 0110, so lamps 1 and 2 are lit while lamps 0 and 3 stay unlit.
            Case "F6"                                                                  ' LED 1 AND 2 ON
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False

                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False

                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False

                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False

                LED_ON_PORT_22(4).Visible = True
                LED_OFF_PORT_22(4).Visible = False

                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False

                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False

                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False

            ' 7 = 4 + 2 + 1 = 0111, so lamps 0 to 2 are lit and lamp 3 is unlit. This is the last
            ' branch in which bit 3 is clear.
            Case "F7"                                                                  ' LED 0, 1 AND 2 ON
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False

                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False

                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False

                LED_OFF_PORT_22(3).Visible = True
                LED_ON_PORT_22(3).Visible = False

                LED_ON_PORT_22(4).Visible = True
                LED_OFF_PORT_22(4).Visible = False

                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False

                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False

                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False

            ' 8 = 1000. Weight 8 is bit 3, so lamp 3 lights and lamps 0 to 2 go dark, the reverse
            ' of the F7 branch. With the upper lamps always lit, the row reads 11111000 from lamp
            ' 7 down to lamp 0.
            Case "F8"                                                                  ' LED 3 ON
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False

                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False

                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False

                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False

                LED_ON_PORT_22(4).Visible = True
                LED_OFF_PORT_22(4).Visible = False

                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False

                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False

                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False

            ' 9 = 8 + 1 = 1001, so the two outer lamps of the low digit are lit: lamp 0 for weight
            ' 1 and lamp 3 for weight 8.
            Case "F9"                                                                  ' LED 0 AND 3 ON
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False

                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False

                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False

                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False

                LED_ON_PORT_22(4).Visible = True
                LED_OFF_PORT_22(4).Visible = False

                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False

                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False

                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False

            ' Hex A is ten = 8 + 2 = 1010, so lamps 1 and 3 are lit and lamps 0 and 2 unlit. The
            ' row reads 11111010.
            Case "FA"                                                                  ' LED 1 AND 3 ON
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False

                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False

                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False

                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False

                LED_ON_PORT_22(4).Visible = True
                LED_OFF_PORT_22(4).Visible = False

                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False

                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False

                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False

            ' Hex B is eleven = 8 + 2 + 1 = 1011, so lamps 0, 1 and 3 are lit and only lamp 2 is
            ' unlit.
            Case "FB"                                                                  ' LED 0, 1 AND 3 ON
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False

                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False

                LED_OFF_PORT_22(2).Visible = True
                LED_ON_PORT_22(2).Visible = False

                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False

                LED_ON_PORT_22(4).Visible = True
                LED_OFF_PORT_22(4).Visible = False

                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False

                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False

                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False

            ' Hex C is twelve = 8 + 4 = 1100, so lamps 2 and 3 are lit and lamps 0 and 1 unlit.
            ' This is the mirror of the F3 branch.
            Case "FC"                                                                  ' LED 2 AND 3 ON
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False

                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False

                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False

                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False

                LED_ON_PORT_22(4).Visible = True
                LED_OFF_PORT_22(4).Visible = False

                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False

                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False

                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False

            ' Hex D is thirteen = 8 + 4 + 1 = 1101, so lamps 0, 2 and 3 are lit and only lamp 1 is
            ' unlit.
            Case "FD"                                                                  ' LED 0, 2 AND 3 ON
                LED_ON_PORT_22(0).Visible = True
                LED_OFF_PORT_22(0).Visible = False

                LED_OFF_PORT_22(1).Visible = True
                LED_ON_PORT_22(1).Visible = False

                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False

                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False

                LED_ON_PORT_22(4).Visible = True
                LED_OFF_PORT_22(4).Visible = False

                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False

                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False

                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False

            ' Hex E is fourteen = 8 + 4 + 2 = 1110, so lamp 0 is the only one of the eight left
            ' unlit. The row reads 11111110.
            Case "FE"                                                                  ' LED 1, 2 AND 3 ON
                LED_OFF_PORT_22(0).Visible = True
                LED_ON_PORT_22(0).Visible = False

                LED_ON_PORT_22(1).Visible = True
                LED_OFF_PORT_22(1).Visible = False

                LED_ON_PORT_22(2).Visible = True
                LED_OFF_PORT_22(2).Visible = False

                LED_ON_PORT_22(3).Visible = True
                LED_OFF_PORT_22(3).Visible = False

                LED_ON_PORT_22(4).Visible = True
                LED_OFF_PORT_22(4).Visible = False

                LED_ON_PORT_22(5).Visible = True
                LED_OFF_PORT_22(5).Visible = False

                LED_ON_PORT_22(6).Visible = True
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False

                LED_ON_PORT_22(7).Visible = True
                LED_OFF_PORT_22(7).Visible = False

            ' FF is 11111111, with every bit set. This is the one branch in which every pair shows
            ' its lit picture and no unlit picture stays visible.
            Case "FF"                                                                  ' ALL LED ON

                ' Lamps 0 to 3 carry the low digit F here, as the low digit does in every branch.
                ' This is the only branch in which all four are lit.
                LED_ON_PORT_22(0).Visible = True                                       ' 2ND DIGIT FOR LOGIC PROBE AND SWITCH MODULE PORT B
                LED_OFF_PORT_22(0).Visible = False                                     '
                                                                                       '
                LED_ON_PORT_22(1).Visible = True                                       ' 2ND DIGIT FOR LOGIC PROBE AND SWITCH MODULE PORT B
                LED_OFF_PORT_22(1).Visible = False                                     '
                                                                                       '
                LED_ON_PORT_22(2).Visible = True                                       ' 2ND DIGIT FOR LOGIC PROBE AND SWITCH MODULE PORT B
                LED_OFF_PORT_22(2).Visible = False                                     '
                                                                                       '
                LED_ON_PORT_22(3).Visible = True                                       ' 2ND DIGIT FOR LOGIC PROBE AND SWITCH MODULE PORT B
                LED_OFF_PORT_22(3).Visible = False                                     '
                                                                                       '
                LED_ON_PORT_22(4).Visible = True                                       ' LOGIC PROBE AND SWITCH MODULE PORT B
                LED_OFF_PORT_22(4).Visible = False                                     '
                                                                                       '
                LED_ON_PORT_22(5).Visible = True                                       ' LOGIC PROBE AND SWITCH MODULE PORT B
                LED_OFF_PORT_22(5).Visible = False                                     '
                                                                                       ' 
                LED_ON_PORT_22(6).Visible = True                                       '
                ' The colour is the same as in every other branch. A value outside F0 to FF runs
                ' no case, so this back colour is left as it was.
                PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_22(6).Visible = False                                     '
                                                                                       '
                LED_ON_PORT_22(7).Visible = True                                       ' LOGIC PROBE AND SWITCH MODULE PORT B
                ' This is the last pair set in the routine. After it, all eight lamps read 1,
                ' matching the value FF bit for bit.
                LED_OFF_PORT_22(7).Visible = False                                     '
                                                                                       '

        End Select                                                                     ' SETTINGS FOR 2ND DIGIT
                                                                                       '
    End Sub

End Class
