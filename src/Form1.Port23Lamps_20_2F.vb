' Mirrors a two-character hex value held in Port23 onto six pairs of lamp images, making one image
' of each pair visible so that each lamp reads as lit or dark. Only the sixteen texts "20" through
' "2F" are handled. Across all of them, lamps 0 to 3 follow the bits of the second hex digit, lamp
' 4 is always dark and lamp 5 is always lit, matching the fixed upper digit 2 (binary 0010).
' Port23 must already hold the value when this is called, and the LED_ON_PORT_23 and
' LED_OFF_PORT_23 arrays must each have elements 0 to 5.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Every handled case writes all six lamps, so the result never depends on what was shown
    ''' before. A value outside "20" to "2F" (for example "30", "2" or an empty string) matches no
    ''' case, and every lamp keeps its previous state. Callers that need the lamps cleared for other
    ''' values must do it themselves.
    ''' </summary>
    Public Sub Read_PortC_23_20_2F()

        ' Port23 is matched as text against the listed strings rather than converted to a number,
        ' so the cases are exact spellings. Leading spaces or a missing digit fall through with
        ' nothing changed.
        Select Case Port23
            ' 20 is 0010 0000 in binary, so bits 0 to 3 are clear and lamps 0 to 3 are dark. Bit 5
            ' is set, so lamp 5 is lit.
            Case "20"
                'LED 0 OFF
                LED_OFF_PORT_23(0).Visible = True
                ' Each lamp is a pair of images. Showing one and hiding the other keeps exactly
                ' one of them visible, so a lamp never appears both lit and dark or blank.
                LED_ON_PORT_23(0).Visible = False
                'LED 1 OFF
                LED_OFF_PORT_23(1).Visible = True
                LED_ON_PORT_23(1).Visible = False
                'LED 2 OFF
                LED_OFF_PORT_23(2).Visible = True
                LED_ON_PORT_23(2).Visible = False
                'LED 3 OFF
                LED_OFF_PORT_23(3).Visible = True
                LED_ON_PORT_23(3).Visible = False
                'LED 4 OFF
                LED_OFF_PORT_23(4).Visible = True
                LED_ON_PORT_23(4).Visible = False
                'LED 5 ON
                LED_ON_PORT_23(5).Visible = True
                LED_OFF_PORT_23(5).Visible = False

            ' 21 is 0010 0001, so only bit 0 among the low four is set and only lamp 0 lights
            ' beside the fixed lamp 5.
            Case "21"
                'LED 0 ON
                LED_ON_PORT_23(0).Visible = True
                LED_OFF_PORT_23(0).Visible = False
                'LED 1 OFF
                LED_OFF_PORT_23(1).Visible = True
                LED_ON_PORT_23(1).Visible = False
                'LED 2 OFF
                LED_OFF_PORT_23(2).Visible = True
                LED_ON_PORT_23(2).Visible = False
                'LED 3 OFF
                LED_OFF_PORT_23(3).Visible = True
                LED_ON_PORT_23(3).Visible = False
                'LED 4 OFF
                LED_OFF_PORT_23(4).Visible = True
                LED_ON_PORT_23(4).Visible = False
                'LED 5 ON
                LED_ON_PORT_23(5).Visible = True
                LED_OFF_PORT_23(5).Visible = False

            ' 22 is 0010 0010, so bit 1 is set and lamp 1 alone lights among lamps 0 to 3.
            Case "22"
                'LED 0 OFF
                LED_OFF_PORT_23(0).Visible = True
                LED_ON_PORT_23(0).Visible = False
                'LED 1 ON
                LED_ON_PORT_23(1).Visible = True
                LED_OFF_PORT_23(1).Visible = False
                'LED 2 OFF
                LED_OFF_PORT_23(2).Visible = True
                LED_ON_PORT_23(2).Visible = False
                'LED 3 OFF
                LED_OFF_PORT_23(3).Visible = True
                LED_ON_PORT_23(3).Visible = False
                'LED 4 OFF
                LED_OFF_PORT_23(4).Visible = True
                LED_ON_PORT_23(4).Visible = False
                'LED 5 ON
                LED_ON_PORT_23(5).Visible = True
                LED_OFF_PORT_23(5).Visible = False

            ' 23 is 0010 0011, so bits 0 and 1 are set and lamps 0 and 1 light.
            Case "23"
                'LED 0 ON
                LED_ON_PORT_23(0).Visible = True
                LED_OFF_PORT_23(0).Visible = False
                'LED 1 ON
                LED_ON_PORT_23(1).Visible = True
                LED_OFF_PORT_23(1).Visible = False
                'LED 2 OFF
                LED_OFF_PORT_23(2).Visible = True
                LED_ON_PORT_23(2).Visible = False
                'LED 3 OFF
                LED_OFF_PORT_23(3).Visible = True
                LED_ON_PORT_23(3).Visible = False
                'LED 4 OFF
                LED_OFF_PORT_23(4).Visible = True
                LED_ON_PORT_23(4).Visible = False
                'LED 5 ON
                LED_ON_PORT_23(5).Visible = True
                LED_OFF_PORT_23(5).Visible = False

            ' 24 is 0010 0100, so bit 2 is set and lamp 2 alone lights among the low four.
            Case "24"
                'LED 0 OFF
                LED_OFF_PORT_23(0).Visible = True
                LED_ON_PORT_23(0).Visible = False
                'LED 1 OFF
                LED_OFF_PORT_23(1).Visible = True
                LED_ON_PORT_23(1).Visible = False
                'LED 2 ON
                LED_ON_PORT_23(2).Visible = True
                LED_OFF_PORT_23(2).Visible = False
                'LED 3 OFF
                LED_OFF_PORT_23(3).Visible = True
                LED_ON_PORT_23(3).Visible = False
                'LED 4 OFF
                LED_OFF_PORT_23(4).Visible = True
                LED_ON_PORT_23(4).Visible = False
                'LED 5 ON
                LED_ON_PORT_23(5).Visible = True
                LED_OFF_PORT_23(5).Visible = False

            ' 25 is 0010 0101, so bits 0 and 2 are set and lamps 0 and 2 light while 1 and 3 stay
            ' dark.
            Case "25"
                'LED 0 ON
                LED_ON_PORT_23(0).Visible = True
                LED_OFF_PORT_23(0).Visible = False
                'LED 1 OFF
                LED_OFF_PORT_23(1).Visible = True
                LED_ON_PORT_23(1).Visible = False
                'LED 2 ON
                LED_ON_PORT_23(2).Visible = True
                LED_OFF_PORT_23(2).Visible = False
                'LED 3 OFF
                LED_OFF_PORT_23(3).Visible = True
                LED_ON_PORT_23(3).Visible = False
                'LED 4 OFF
                LED_OFF_PORT_23(4).Visible = True
                LED_ON_PORT_23(4).Visible = False
                'LED 5 ON
                LED_ON_PORT_23(5).Visible = True
                LED_OFF_PORT_23(5).Visible = False

            ' 26 is 0010 0110, so bits 1 and 2 are set and lamps 1 and 2 light.
            Case "26"
                'LED 0 OFF
                LED_OFF_PORT_23(0).Visible = True
                LED_ON_PORT_23(0).Visible = False
                'LED 1 ON
                LED_ON_PORT_23(1).Visible = True
                LED_OFF_PORT_23(1).Visible = False
                'LED 2 ON
                LED_ON_PORT_23(2).Visible = True
                LED_OFF_PORT_23(2).Visible = False
                'LED 3 OFF
                LED_OFF_PORT_23(3).Visible = True
                LED_ON_PORT_23(3).Visible = False
                'LED 4 OFF
                LED_OFF_PORT_23(4).Visible = True
                LED_ON_PORT_23(4).Visible = False
                'LED 5 ON
                LED_ON_PORT_23(5).Visible = True
                LED_OFF_PORT_23(5).Visible = False

            ' 27 is 0010 0111, so bits 0, 1 and 2 are set and lamps 0 to 2 light, with lamp 3
            ' dark.
            Case "27"
                'LED 0 ON
                LED_ON_PORT_23(0).Visible = True
                LED_OFF_PORT_23(0).Visible = False
                'LED 1 ON
                LED_ON_PORT_23(1).Visible = True
                LED_OFF_PORT_23(1).Visible = False
                'LED 2 ON
                LED_ON_PORT_23(2).Visible = True
                LED_OFF_PORT_23(2).Visible = False
                'LED 3 OFF
                LED_OFF_PORT_23(3).Visible = True
                LED_ON_PORT_23(3).Visible = False
                'LED 4 OFF
                LED_OFF_PORT_23(4).Visible = True
                LED_ON_PORT_23(4).Visible = False
                'LED 5 ON
                LED_ON_PORT_23(5).Visible = True
                LED_OFF_PORT_23(5).Visible = False

            ' 28 is 0010 1000, so only bit 3 is set and lamp 3 is the one lit among lamps 0 to 3.
            Case "28"
                'LED 0 OFF
                LED_OFF_PORT_23(0).Visible = True
                LED_ON_PORT_23(0).Visible = False
                'LED 1 OFF
                LED_OFF_PORT_23(1).Visible = True
                LED_ON_PORT_23(1).Visible = False
                'LED 2 OFF
                LED_OFF_PORT_23(2).Visible = True
                LED_ON_PORT_23(2).Visible = False
                'LED 3 ON
                LED_ON_PORT_23(3).Visible = True
                LED_OFF_PORT_23(3).Visible = False
                'LED 4 OFF
                LED_OFF_PORT_23(4).Visible = True
                LED_ON_PORT_23(4).Visible = False
                'LED 5 ON
                LED_ON_PORT_23(5).Visible = True
                LED_OFF_PORT_23(5).Visible = False

            ' 29 is 0010 1001, so bits 0 and 3 are set and lamps 0 and 3 light.
            Case "29"
                'LED 0 ON
                LED_ON_PORT_23(0).Visible = True
                LED_OFF_PORT_23(0).Visible = False
                'LED 1 OFF
                LED_OFF_PORT_23(1).Visible = True
                LED_ON_PORT_23(1).Visible = False
                'LED 2 OFF
                LED_OFF_PORT_23(2).Visible = True
                LED_ON_PORT_23(2).Visible = False
                'LED 3 ON
                LED_ON_PORT_23(3).Visible = True
                LED_OFF_PORT_23(3).Visible = False
                'LED 4 OFF
                LED_OFF_PORT_23(4).Visible = True
                LED_ON_PORT_23(4).Visible = False
                'LED 5 ON
                LED_ON_PORT_23(5).Visible = True
                LED_OFF_PORT_23(5).Visible = False

            ' 2A is 0010 1010, so bits 1 and 3 are set and lamps 1 and 3 light while lamps 0 and 2
            ' stay dark.
            Case "2A"
                'LED 0 OFF
                LED_OFF_PORT_23(0).Visible = True
                LED_ON_PORT_23(0).Visible = False
                'LED 1 ON
                LED_ON_PORT_23(1).Visible = True
                LED_OFF_PORT_23(1).Visible = False
                'LED 2 OFF
                LED_OFF_PORT_23(2).Visible = True
                LED_ON_PORT_23(2).Visible = False
                'LED 3 ON
                LED_ON_PORT_23(3).Visible = True
                LED_OFF_PORT_23(3).Visible = False
                'LED 4 OFF
                LED_OFF_PORT_23(4).Visible = True
                LED_ON_PORT_23(4).Visible = False
                'LED 5 ON
                LED_ON_PORT_23(5).Visible = True
                LED_OFF_PORT_23(5).Visible = False

            ' 2B is 0010 1011, so bits 0, 1 and 3 are set and only lamp 2 of the low four stays
            ' dark.
            Case "2B"
                'LED 0 ON
                LED_ON_PORT_23(0).Visible = True
                LED_OFF_PORT_23(0).Visible = False
                'LED 1 ON
                LED_ON_PORT_23(1).Visible = True
                LED_OFF_PORT_23(1).Visible = False
                'LED 2 OFF
                LED_OFF_PORT_23(2).Visible = True
                LED_ON_PORT_23(2).Visible = False
                'LED 3 ON
                LED_ON_PORT_23(3).Visible = True
                LED_OFF_PORT_23(3).Visible = False
                'LED 4 OFF
                LED_OFF_PORT_23(4).Visible = True
                LED_ON_PORT_23(4).Visible = False
                'LED 5 ON
                LED_ON_PORT_23(5).Visible = True
                LED_OFF_PORT_23(5).Visible = False

            ' 2C is 0010 1100, so bits 2 and 3 are set and lamps 2 and 3 light.
            Case "2C"
                'LED 0 OFF
                LED_OFF_PORT_23(0).Visible = True
                LED_ON_PORT_23(0).Visible = False
                'LED 1 OFF
                LED_OFF_PORT_23(1).Visible = True
                LED_ON_PORT_23(1).Visible = False
                'LED 2 ON
                LED_ON_PORT_23(2).Visible = True
                LED_OFF_PORT_23(2).Visible = False
                'LED 3 ON
                LED_ON_PORT_23(3).Visible = True
                LED_OFF_PORT_23(3).Visible = False
                'LED 4 OFF
                LED_OFF_PORT_23(4).Visible = True
                LED_ON_PORT_23(4).Visible = False
                'LED 5 ON
                LED_ON_PORT_23(5).Visible = True
                LED_OFF_PORT_23(5).Visible = False

            ' 2D is 0010 1101, so bits 0, 2 and 3 are set and lamp 1 is the only dark one among
            ' lamps 0 to 3.
            Case "2D"
                'LED 0 ON
                LED_ON_PORT_23(0).Visible = True
                LED_OFF_PORT_23(0).Visible = False
                'LED 1 OFF
                LED_OFF_PORT_23(1).Visible = True
                LED_ON_PORT_23(1).Visible = False
                'LED 2 ON
                LED_ON_PORT_23(2).Visible = True
                LED_OFF_PORT_23(2).Visible = False
                'LED 3 ON
                LED_ON_PORT_23(3).Visible = True
                LED_OFF_PORT_23(3).Visible = False
                'LED 4 OFF
                LED_OFF_PORT_23(4).Visible = True
                LED_ON_PORT_23(4).Visible = False
                'LED 5 ON
                LED_ON_PORT_23(5).Visible = True
                LED_OFF_PORT_23(5).Visible = False

            ' 2E is 0010 1110, so bits 1, 2 and 3 are set and lamp 0 stays dark.
            Case "2E"
                'LED 0 OFF
                LED_OFF_PORT_23(0).Visible = True
                LED_ON_PORT_23(0).Visible = False
                'LED 1 ON
                LED_ON_PORT_23(1).Visible = True
                LED_OFF_PORT_23(1).Visible = False
                'LED 2 ON
                LED_ON_PORT_23(2).Visible = True
                LED_OFF_PORT_23(2).Visible = False
                'LED 3 ON
                LED_ON_PORT_23(3).Visible = True
                LED_OFF_PORT_23(3).Visible = False
                'LED 4 OFF
                LED_OFF_PORT_23(4).Visible = True
                LED_ON_PORT_23(4).Visible = False
                'LED 5 ON
                LED_ON_PORT_23(5).Visible = True
                LED_OFF_PORT_23(5).Visible = False

            ' 2F is 0010 1111, so all four low bits are set and lamps 0 to 3 all light. Lamp 4 is
            ' still dark because bit 4 is clear in every handled value.
            Case "2F"
                'LED 0 ON
                LED_ON_PORT_23(0).Visible = True
                LED_OFF_PORT_23(0).Visible = False
                'LED 1 ON
                LED_ON_PORT_23(1).Visible = True
                LED_OFF_PORT_23(1).Visible = False
                'LED 2 ON
                LED_ON_PORT_23(2).Visible = True
                LED_OFF_PORT_23(2).Visible = False
                'LED 3 ON
                LED_ON_PORT_23(3).Visible = True
                LED_OFF_PORT_23(3).Visible = False
                'LED 4 OFF
                LED_OFF_PORT_23(4).Visible = True
                ' Lamp 4 is set dark in every case, and lamp 5 on the following lines is set lit
                ' in every case. To show other values of the upper digit, these two lines would
                ' have to change per case rather than staying fixed.
                LED_ON_PORT_23(4).Visible = False
                'LED 5 ON
                LED_ON_PORT_23(5).Visible = True
                LED_OFF_PORT_23(5).Visible = False

        End Select

    End Sub
End Class
