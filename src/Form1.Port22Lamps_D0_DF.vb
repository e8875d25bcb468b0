' Shows the value held in Port22, a two-character hex string from D0 to DF, on a row of eight
' lamps on the form. Each lamp position i has an ON control in LED_ON_PORT_22 and an OFF control
' in LED_OFF_PORT_22. Exactly one of each pair is made visible, so position i shows bit i of the
' value. Port22 must be set before Read_PortB_22_D0_DF is called. The method only reads Port22 and
' changes control visibility and one back color.
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

 ''' <summary>
 ''' The high digit is always D (binary 1101), so positions 4, 6 and 7 end up on and position 5 off
 ''' in every case. Only positions 0 to 3 vary, and they follow the low hex digit. A Port22 value
 ''' outside the sixteen listed strings matches no case, so the lamps keep the state the previous
 ''' call left.
 ''' </summary>
 Public Sub Read_PortB_22_D0_DF()

' Each case label is a string literal, so Port22 is matched as text against the two hex digits.
Select Case Port22

' D0 is 1101 0000. The low digit is 0, so positions 0 to 3 all go off.
Case "D0"

' For a clear bit the OFF picture is shown and the ON picture hidden, and the reverse for a set
' bit. Setting only one control of a pair could leave both visible or both hidden.
LED_OFF_PORT_22(0).Visible = True
LED_ON_PORT_22(0).Visible = False


LED_OFF_PORT_22(1).Visible = True
LED_ON_PORT_22(1).Visible = False


LED_OFF_PORT_22(2).Visible = True
LED_ON_PORT_22(2).Visible = False

LED_OFF_PORT_22(3).Visible = True
LED_ON_PORT_22(3).Visible = False

' Bit 4 of D is 1, so position 4 is on in this and every other case.
LED_ON_PORT_22(4).Visible = True
LED_OFF_PORT_22(4).Visible = False


' Bit 5 of D is 0, so position 5 stays off in all sixteen cases.
LED_OFF_PORT_22(5).Visible = True
LED_ON_PORT_22(5).Visible = False

LED_ON_PORT_22(6).Visible = True
' FromOle reads the value with red in the low byte, so &H8080FF is red FF with green and blue 80,
' a light red. It is applied to PORT_22(6) in every case and never reset by this method.
PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
LED_OFF_PORT_22(6).Visible = False


' Bit 7 of D is 1, so position 7 is on in every case.
LED_ON_PORT_22(7).Visible = True
LED_OFF_PORT_22(7).Visible = False


' D1 (low digit 0001): only position 0 is on among the low four.
Case "D1"

LED_ON_PORT_22(0).Visible = True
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

LED_ON_PORT_22(6).Visible = True
PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
LED_OFF_PORT_22(6).Visible = False


LED_ON_PORT_22(7).Visible = True
LED_OFF_PORT_22(7).Visible = False

' D2 (low digit 0010): position 1 is on, and positions 0, 2 and 3 are off.
Case "D2"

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


LED_OFF_PORT_22(5).Visible = True
LED_ON_PORT_22(5).Visible = False

LED_ON_PORT_22(6).Visible = True
PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
LED_OFF_PORT_22(6).Visible = False


LED_ON_PORT_22(7).Visible = True
LED_OFF_PORT_22(7).Visible = False

' D3 (0011): positions 0 and 1 are on.
Case "D3"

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


LED_OFF_PORT_22(5).Visible = True
LED_ON_PORT_22(5).Visible = False

LED_ON_PORT_22(6).Visible = True
PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
LED_OFF_PORT_22(6).Visible = False


LED_ON_PORT_22(7).Visible = True
LED_OFF_PORT_22(7).Visible = False

' D4 (0100): only position 2 is on among the low four.
Case "D4"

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


LED_OFF_PORT_22(5).Visible = True
LED_ON_PORT_22(5).Visible = False

LED_ON_PORT_22(6).Visible = True
PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
LED_OFF_PORT_22(6).Visible = False


LED_ON_PORT_22(7).Visible = True
LED_OFF_PORT_22(7).Visible = False

' D5 (0101): positions 0 and 2 are on.
Case "D5"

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


LED_OFF_PORT_22(5).Visible = True
LED_ON_PORT_22(5).Visible = False

LED_ON_PORT_22(6).Visible = True
PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
LED_OFF_PORT_22(6).Visible = False


LED_ON_PORT_22(7).Visible = True
LED_OFF_PORT_22(7).Visible = False

' D6 (0110): positions 1 and 2 are on.
Case "D6"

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


LED_OFF_PORT_22(5).Visible = True
LED_ON_PORT_22(5).Visible = False

LED_ON_PORT_22(6).Visible = True
PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
LED_OFF_PORT_22(6).Visible = False


LED_ON_PORT_22(7).Visible = True
LED_OFF_PORT_22(7).Visible = False

' D7 (0111): positions 0, 1 and 2 are on, and position 3 is off.
Case "D7"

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


LED_OFF_PORT_22(5).Visible = True
LED_ON_PORT_22(5).Visible = False

LED_ON_PORT_22(6).Visible = True
PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
LED_OFF_PORT_22(6).Visible = False


LED_ON_PORT_22(7).Visible = True
LED_OFF_PORT_22(7).Visible = False

' D8 (1000): position 3 is the only low lamp on; it is the first case where position 3 lights.
Case "D8"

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


LED_OFF_PORT_22(5).Visible = True
LED_ON_PORT_22(5).Visible = False

LED_ON_PORT_22(6).Visible = True
PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
LED_OFF_PORT_22(6).Visible = False


LED_ON_PORT_22(7).Visible = True
LED_OFF_PORT_22(7).Visible = False

' D9 (1001): positions 0 and 3 are on.
Case "D9"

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


LED_OFF_PORT_22(5).Visible = True
LED_ON_PORT_22(5).Visible = False

LED_ON_PORT_22(6).Visible = True
PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
LED_OFF_PORT_22(6).Visible = False


LED_ON_PORT_22(7).Visible = True
LED_OFF_PORT_22(7).Visible = False

' DA (1010): positions 1 and 3 are on.
Case "DA"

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


LED_OFF_PORT_22(5).Visible = True
LED_ON_PORT_22(5).Visible = False

LED_ON_PORT_22(6).Visible = True
PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
LED_OFF_PORT_22(6).Visible = False


LED_ON_PORT_22(7).Visible = True
LED_OFF_PORT_22(7).Visible = False

' DB is 1101 1011. The low digit B is 1011, so positions 0, 1 and 3 go on and position 2 goes off,
' which is the pattern set below.
Case "DB"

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


LED_OFF_PORT_22(5).Visible = True
LED_ON_PORT_22(5).Visible = False

LED_ON_PORT_22(6).Visible = True
PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
LED_OFF_PORT_22(6).Visible = False


LED_ON_PORT_22(7).Visible = True
LED_OFF_PORT_22(7).Visible = False

' DC (1100): positions 2 and 3 are on.
Case "DC"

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


LED_OFF_PORT_22(5).Visible = True
LED_ON_PORT_22(5).Visible = False

LED_ON_PORT_22(6).Visible = True
PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
LED_OFF_PORT_22(6).Visible = False


LED_ON_PORT_22(7).Visible = True
LED_OFF_PORT_22(7).Visible = False

' DD (1101): positions 0, 2 and 3 are on, the same bit pattern as the high digit.
Case "DD"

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


LED_OFF_PORT_22(5).Visible = True
LED_ON_PORT_22(5).Visible = False

LED_ON_PORT_22(6).Visible = True
PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
LED_OFF_PORT_22(6).Visible = False


LED_ON_PORT_22(7).Visible = True
LED_OFF_PORT_22(7).Visible = False

' DE (1110): positions 1, 2 and 3 are on.
Case "DE"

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


LED_OFF_PORT_22(5).Visible = True
LED_ON_PORT_22(5).Visible = False

LED_ON_PORT_22(6).Visible = True
PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
LED_OFF_PORT_22(6).Visible = False


LED_ON_PORT_22(7).Visible = True
LED_OFF_PORT_22(7).Visible = False

' DF (1111): all four low positions are on, so position 5 is the only lamp left off.
Case "DF"

LED_ON_PORT_22(0).Visible = True
LED_OFF_PORT_22(0).Visible = False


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

LED_ON_PORT_22(6).Visible = True
PORT_22(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
LED_OFF_PORT_22(6).Visible = False


' Every case sets all eight pairs explicitly rather than relying on the prior state, so each
' matching call fully redraws the row.
LED_ON_PORT_22(7).Visible = True
LED_OFF_PORT_22(7).Visible = False

End Select
End Sub
End Class
