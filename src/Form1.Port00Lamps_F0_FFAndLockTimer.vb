' Shows port readings on the form as lamp controls and text. Read_PortA_F0_FF takes the two-digit
' hex text held in Port00 and, for F0 through FF, makes one lamp control per bit visible and sets
' a back color on PORT_00 entries 4 and 6. The Port00_Timer tick handler reads object1.getio(2) on
' each tick, stores its hex form in Port02 and in the Port_A_02 text box, then passes the numeric
' value to one of sixteen range handlers, one for each high hex digit. The lamp routine reads
' Port00 while the tick writes Port02, so nothing in this file connects the two.
Option Strict Off
Option Explicit On
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Text box that receives the hex text of channel 2 on every timer tick, replacing whatever it
	''' held before.
	''' </summary>
	Public WithEvents Port_A_02 As TextBox
	
	''' <summary>
	''' Turns the hex text in Port00 into eight lamp states, where index i of LED_ON_PORT_00 and
	''' LED_OFF_PORT_00 stands for bit i, and each case makes exactly one control of every pair
	''' visible. Every case has F as its high digit, so bits 4 to 7 are always lit and only bits 0
	''' to 3 follow the low digit.
	''' </summary>
	Public Sub Read_PortA_F0_FF()

' Matching is on the whole string, and there is no Case Else, so any text other than F0 through
' FF, such as "E0" or "F", changes no lamp and no color.
Select Case Port00
' Low digit 0 is binary 0000, so bits 0 to 3 all show their unlit control.
Case "F0"
LED_OFF_PORT_00(0).Visible= True
LED_ON_PORT_00(0).Visible=False
LED_OFF_PORT_00(1).Visible= True
LED_ON_PORT_00(1).Visible=False
LED_OFF_PORT_00(2).Visible= True
LED_ON_PORT_00(2).Visible=False
LED_OFF_PORT_00(3).Visible= True
LED_ON_PORT_00(3).Visible=False
' Bits 4 to 7 are lit here and in every later case.
LED_ON_PORT_00(4).Visible= True
LED_OFF_PORT_00(4).Visible=False
' Only entries 4 and 6 of PORT_00 get a back color. Both receive the same color in every case, and
' entries 5 and 7 are never touched here, so this routine never restores an earlier color.
PORT_00(4).BackColor = ColorTranslator.FromOle(&H8080FF)
LED_ON_PORT_00(5).Visible= True
LED_OFF_PORT_00(5).Visible=False
LED_ON_PORT_00(6).Visible= True
LED_OFF_PORT_00(6).Visible=False
PORT_00(6).BackColor = ColorTranslator.FromOle(&H8080FF)
LED_ON_PORT_00(7).Visible= True
LED_OFF_PORT_00(7).Visible=False
' Low digit 1 is binary 0001, so bit 0 is the only lit bit among the low four.
Case "F1"
LED_ON_PORT_00(0).Visible= True
LED_OFF_PORT_00(0).Visible=False
LED_OFF_PORT_00(1).Visible= True
LED_ON_PORT_00(1).Visible=False
LED_OFF_PORT_00(2).Visible= True
LED_ON_PORT_00(2).Visible=False
LED_OFF_PORT_00(3).Visible= True
LED_ON_PORT_00(3).Visible=False
LED_ON_PORT_00(4).Visible= True
LED_OFF_PORT_00(4).Visible=False
PORT_00(4).BackColor = ColorTranslator.FromOle(&H8080FF)
LED_ON_PORT_00(5).Visible= True
LED_OFF_PORT_00(5).Visible=False
LED_ON_PORT_00(6).Visible= True
LED_OFF_PORT_00(6).Visible=False
PORT_00(6).BackColor = ColorTranslator.FromOle(&H8080FF)
LED_ON_PORT_00(7).Visible= True
LED_OFF_PORT_00(7).Visible=False
' Low digit 2 is binary 0010, so only bit 1 is lit among the low four.
Case "F2"
LED_OFF_PORT_00(0).Visible= True
LED_ON_PORT_00(0).Visible=False
LED_ON_PORT_00(1).Visible= True
LED_OFF_PORT_00(1).Visible=False
LED_OFF_PORT_00(2).Visible= True
LED_ON_PORT_00(2).Visible=False
LED_OFF_PORT_00(3).Visible= True
LED_ON_PORT_00(3).Visible=False
LED_ON_PORT_00(4).Visible= True
LED_OFF_PORT_00(4).Visible=False
PORT_00(4).BackColor = ColorTranslator.FromOle(&H8080FF)
LED_ON_PORT_00(5).Visible= True
LED_OFF_PORT_00(5).Visible=False
LED_ON_PORT_00(6).Visible= True
LED_OFF_PORT_00(6).Visible=False
PORT_00(6).BackColor = ColorTranslator.FromOle(&H8080FF)
LED_ON_PORT_00(7).Visible= True
LED_OFF_PORT_00(7).Visible=False
Case "F3"
LED_ON_PORT_00(0).Visible= True
LED_OFF_PORT_00(0).Visible=False
LED_ON_PORT_00(1).Visible= True
LED_OFF_PORT_00(1).Visible=False
LED_OFF_PORT_00(2).Visible= True
LED_ON_PORT_00(2).Visible=False
LED_OFF_PORT_00(3).Visible= True
LED_ON_PORT_00(3).Visible=False
LED_ON_PORT_00(4).Visible= True
LED_OFF_PORT_00(4).Visible=False
PORT_00(4).BackColor = ColorTranslator.FromOle(&H8080FF)
LED_ON_PORT_00(5).Visible= True
LED_OFF_PORT_00(5).Visible=False
LED_ON_PORT_00(6).Visible= True
LED_OFF_PORT_00(6).Visible=False
PORT_00(6).BackColor = ColorTranslator.FromOle(&H8080FF)
LED_ON_PORT_00(7).Visible= True
LED_OFF_PORT_00(7).Visible=False
Case "F4"
LED_OFF_PORT_00(0).Visible= True
LED_ON_PORT_00(0).Visible=False
LED_OFF_PORT_00(1).Visible= True
LED_ON_PORT_00(1).Visible=False
LED_ON_PORT_00(2).Visible= True
LED_OFF_PORT_00(2).Visible=False
LED_OFF_PORT_00(3).Visible= True
LED_ON_PORT_00(3).Visible=False
LED_ON_PORT_00(4).Visible= True
LED_OFF_PORT_00(4).Visible=False
PORT_00(4).BackColor = ColorTranslator.FromOle(&H8080FF)
LED_ON_PORT_00(5).Visible= True
LED_OFF_PORT_00(5).Visible=False
LED_ON_PORT_00(6).Visible= True
LED_OFF_PORT_00(6).Visible=False
PORT_00(6).BackColor = ColorTranslator.FromOle(&H8080FF)
LED_ON_PORT_00(7).Visible= True
LED_OFF_PORT_00(7).Visible=False
' Low digit 5 is binary 0101, so bits 0 and 2 are lit and bits 1 and 3 are unlit.
Case "F5"
LED_ON_PORT_00(0).Visible= True
LED_OFF_PORT_00(0).Visible=False
LED_OFF_PORT_00(1).Visible= True
LED_ON_PORT_00(1).Visible=False
LED_ON_PORT_00(2).Visible= True
LED_OFF_PORT_00(2).Visible=False
LED_OFF_PORT_00(3).Visible= True
LED_ON_PORT_00(3).Visible=False
LED_ON_PORT_00(4).Visible= True
LED_OFF_PORT_00(4).Visible=False
PORT_00(4).BackColor = ColorTranslator.FromOle(&H8080FF)
LED_ON_PORT_00(5).Visible= True
LED_OFF_PORT_00(5).Visible=False
LED_ON_PORT_00(6).Visible= True
LED_OFF_PORT_00(6).Visible=False
PORT_00(6).BackColor = ColorTranslator.FromOle(&H8080FF)
LED_ON_PORT_00(7).Visible= True
LED_OFF_PORT_00(7).Visible=False
Case "F6"
LED_OFF_PORT_00(0).Visible= True
LED_ON_PORT_00(0).Visible=False
LED_ON_PORT_00(1).Visible= True
LED_OFF_PORT_00(1).Visible=False
LED_ON_PORT_00(2).Visible= True
LED_OFF_PORT_00(2).Visible=False
LED_OFF_PORT_00(3).Visible= True
LED_ON_PORT_00(3).Visible=False
LED_ON_PORT_00(4).Visible= True
LED_OFF_PORT_00(4).Visible=False
PORT_00(4).BackColor = ColorTranslator.FromOle(&H8080FF)
LED_ON_PORT_00(5).Visible= True
LED_OFF_PORT_00(5).Visible=False
LED_ON_PORT_00(6).Visible= True
LED_OFF_PORT_00(6).Visible=False
PORT_00(6).BackColor = ColorTranslator.FromOle(&H8080FF)
LED_ON_PORT_00(7).Visible= True
LED_OFF_PORT_00(7).Visible=False
Case "F7"
LED_ON_PORT_00(0).Visible= True
LED_OFF_PORT_00(0).Visible=False
LED_ON_PORT_00(1).Visible= True
LED_OFF_PORT_00(1).Visible=False
LED_ON_PORT_00(2).Visible= True
LED_OFF_PORT_00(2).Visible=False
LED_OFF_PORT_00(3).Visible= True
LED_ON_PORT_00(3).Visible=False
LED_ON_PORT_00(4).Visible= True
LED_OFF_PORT_00(4).Visible=False
PORT_00(4).BackColor = ColorTranslator.FromOle(&H8080FF)
LED_ON_PORT_00(5).Visible= True
LED_OFF_PORT_00(5).Visible=False
LED_ON_PORT_00(6).Visible= True
LED_OFF_PORT_00(6).Visible=False
PORT_00(6).BackColor = ColorTranslator.FromOle(&H8080FF)
LED_ON_PORT_00(7).Visible= True
LED_OFF_PORT_00(7).Visible=False
' Low digit 8 is binary 1000, so only bit 3 is lit among the low four.
Case "F8"
LED_OFF_PORT_00(0).Visible= True
LED_ON_PORT_00(0).Visible=False
LED_OFF_PORT_00(1).Visible= True
LED_ON_PORT_00(1).Visible=False
LED_OFF_PORT_00(2).Visible= True
LED_ON_PORT_00(2).Visible=False
LED_ON_PORT_00(3).Visible= True
LED_OFF_PORT_00(3).Visible=False
LED_ON_PORT_00(4).Visible= True
LED_OFF_PORT_00(4).Visible=False
PORT_00(4).BackColor = ColorTranslator.FromOle(&H8080FF)
LED_ON_PORT_00(5).Visible= True
LED_OFF_PORT_00(5).Visible=False
LED_ON_PORT_00(6).Visible= True
LED_OFF_PORT_00(6).Visible=False
PORT_00(6).BackColor = ColorTranslator.FromOle(&H8080FF)
LED_ON_PORT_00(7).Visible= True
LED_OFF_PORT_00(7).Visible=False
Case "F9"
LED_ON_PORT_00(0).Visible= True
LED_OFF_PORT_00(0).Visible=False
LED_OFF_PORT_00(1).Visible= True
LED_ON_PORT_00(1).Visible=False
LED_OFF_PORT_00(2).Visible= True
LED_ON_PORT_00(2).Visible=False
LED_ON_PORT_00(3).Visible= True
LED_OFF_PORT_00(3).Visible=False
LED_ON_PORT_00(4).Visible= True
LED_OFF_PORT_00(4).Visible=False
PORT_00(4).BackColor = ColorTranslator.FromOle(&H8080FF)
LED_ON_PORT_00(5).Visible= True
LED_OFF_PORT_00(5).Visible=False
LED_ON_PORT_00(6).Visible= True
LED_OFF_PORT_00(6).Visible=False
PORT_00(6).BackColor = ColorTranslator.FromOle(&H8080FF)
LED_ON_PORT_00(7).Visible= True
LED_OFF_PORT_00(7).Visible=False
' Low digit A is 10, binary 1010, so bits 1 and 3 are lit.
Case "FA"
LED_OFF_PORT_00(0).Visible= True
LED_ON_PORT_00(0).Visible=False
LED_ON_PORT_00(1).Visible= True
LED_OFF_PORT_00(1).Visible=False
LED_OFF_PORT_00(2).Visible= True
LED_ON_PORT_00(2).Visible=False
LED_ON_PORT_00(3).Visible= True
LED_OFF_PORT_00(3).Visible=False
LED_ON_PORT_00(4).Visible= True
LED_OFF_PORT_00(4).Visible=False
PORT_00(4).BackColor = ColorTranslator.FromOle(&H8080FF)
LED_ON_PORT_00(5).Visible= True
LED_OFF_PORT_00(5).Visible=False
LED_ON_PORT_00(6).Visible= True
LED_OFF_PORT_00(6).Visible=False
PORT_00(6).BackColor = ColorTranslator.FromOle(&H8080FF)
LED_ON_PORT_00(7).Visible= True
LED_OFF_PORT_00(7).Visible=False
Case "FB"
LED_ON_PORT_00(0).Visible= True
LED_OFF_PORT_00(0).Visible=False
LED_ON_PORT_00(1).Visible= True
LED_OFF_PORT_00(1).Visible=False
LED_OFF_PORT_00(2).Visible= True
LED_ON_PORT_00(2).Visible=False
LED_ON_PORT_00(3).Visible= True
LED_OFF_PORT_00(3).Visible=False
LED_ON_PORT_00(4).Visible= True
LED_OFF_PORT_00(4).Visible=False
PORT_00(4).BackColor = ColorTranslator.FromOle(&H8080FF)
LED_ON_PORT_00(5).Visible= True
LED_OFF_PORT_00(5).Visible=False
LED_ON_PORT_00(6).Visible= True
LED_OFF_PORT_00(6).Visible=False
PORT_00(6).BackColor = ColorTranslator.FromOle(&H8080FF)
LED_ON_PORT_00(7).Visible= True
LED_OFF_PORT_00(7).Visible=False
Case "FC"
LED_OFF_PORT_00(0).Visible= True
LED_ON_PORT_00(0).Visible=False
LED_OFF_PORT_00(1).Visible= True
LED_ON_PORT_00(1).Visible=False
LED_ON_PORT_00(2).Visible= True
LED_OFF_PORT_00(2).Visible=False
LED_ON_PORT_00(3).Visible= True
LED_OFF_PORT_00(3).Visible=False
LED_ON_PORT_00(4).Visible= True
LED_OFF_PORT_00(4).Visible=False
PORT_00(4).BackColor = ColorTranslator.FromOle(&H8080FF)
LED_ON_PORT_00(5).Visible= True
LED_OFF_PORT_00(5).Visible=False
LED_ON_PORT_00(6).Visible= True
LED_OFF_PORT_00(6).Visible=False
PORT_00(6).BackColor = ColorTranslator.FromOle(&H8080FF)
LED_ON_PORT_00(7).Visible= True
LED_OFF_PORT_00(7).Visible=False
Case "FD"
LED_ON_PORT_00(0).Visible= True
LED_OFF_PORT_00(0).Visible=False
LED_OFF_PORT_00(1).Visible= True
LED_ON_PORT_00(1).Visible=False
LED_ON_PORT_00(2).Visible= True
LED_OFF_PORT_00(2).Visible=False
LED_ON_PORT_00(3).Visible= True
LED_OFF_PORT_00(3).Visible=False
LED_ON_PORT_00(4).Visible= True
LED_OFF_PORT_00(4).Visible=False
PORT_00(4).BackColor = ColorTranslator.FromOle(&H8080FF)
LED_ON_PORT_00(5).Visible= True
LED_OFF_PORT_00(5).Visible=False
LED_ON_PORT_00(6).Visible= True
LED_OFF_PORT_00(6).Visible=False
PORT_00(6).BackColor = ColorTranslator.FromOle(&H8080FF)
LED_ON_PORT_00(7).Visible= True
LED_OFF_PORT_00(7).Visible=False
Case "FE"
LED_OFF_PORT_00(0).Visible= True
LED_ON_PORT_00(0).Visible=False
LED_ON_PORT_00(1).Visible= True
LED_OFF_PORT_00(1).Visible=False
LED_ON_PORT_00(2).Visible= True
LED_OFF_PORT_00(2).Visible=False
LED_ON_PORT_00(3).Visible= True
LED_OFF_PORT_00(3).Visible=False
LED_ON_PORT_00(4).Visible= True
LED_OFF_PORT_00(4).Visible=False
PORT_00(4).BackColor = ColorTranslator.FromOle(&H8080FF)
LED_ON_PORT_00(5).Visible= True
LED_OFF_PORT_00(5).Visible=False
LED_ON_PORT_00(6).Visible= True
LED_OFF_PORT_00(6).Visible=False
PORT_00(6).BackColor = ColorTranslator.FromOle(&H8080FF)
LED_ON_PORT_00(7).Visible= True
LED_OFF_PORT_00(7).Visible=False
' FF is the only case that shows no unlit control, since all eight bits are set.
Case "FF"
LED_ON_PORT_00(0).Visible= True
LED_OFF_PORT_00(0).Visible=False
LED_ON_PORT_00(1).Visible= True
LED_OFF_PORT_00(1).Visible=False
LED_ON_PORT_00(2).Visible= True
LED_OFF_PORT_00(2).Visible=False
LED_ON_PORT_00(3).Visible= True
LED_OFF_PORT_00(3).Visible=False
LED_ON_PORT_00(4).Visible= True
LED_OFF_PORT_00(4).Visible=False
PORT_00(4).BackColor = ColorTranslator.FromOle(&H8080FF)
LED_ON_PORT_00(5).Visible= True
LED_OFF_PORT_00(5).Visible=False
LED_ON_PORT_00(6).Visible= True
LED_OFF_PORT_00(6).Visible=False
PORT_00(6).BackColor = ColorTranslator.FromOle(&H8080FF)
LED_ON_PORT_00(7).Visible= True
LED_OFF_PORT_00(7).Visible=False

End Select

	End Sub

    ''' <summary>
    ''' Runs on each Port00_Timer tick, so the text box and the lamps follow channel 2 only as often
    ''' as the timer fires.
    ''' </summary>
    Private Sub Port00_Timer_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Port00_Timer.Tick

        ' P02 stays a String. Because Option Strict is Off, each comparison below converts it to a
        ' number first, so "245" is compared as 245 and not as text.
        Dim P02 As String
        ' Whatever getio returns is converted to text here. If that text is not numeric, CLng on
        ' the next line throws, so the text box is not updated and no range handler runs on that
        ' tick.
        P02 = object1.getio(2)
        ' Hex gives uppercase digits with no leading zeros, so 245 becomes "F5" and 7 becomes "7".
        ' Port02 keeps this text after the tick ends.
        Port02 = Hex(CLng(P02))
        ' The text box is updated before any range check, so it shows the value even when that
        ' value falls outside every range below.
        Port_A_02.Text = Port02

        ' These are separate If blocks, not ElseIf, so every check runs on each tick. The
        ' ranges do not overlap, so at most one handler runs in the same tick.
        If P02 >= &H0 And P02 <= &HF Then
            ' Values 0 to 15 reach this handler. Each block below covers sixteen values that share
            ' one high hex digit, so the value alone picks the handler.
            PortA_0_F()
        End If

        If P02 >= &H10 And P02 <= &H1F Then
            PortA_10_1F()
        End If

        If P02 >= &H20 And P02 <= &H2F Then
            PortA_20_2F()
        End If

        If P02 >= &H30 And P02 <= &H3F Then
            PortA_30_3F()
        End If

        If P02 >= &H40 And P02 <= &H4F Then
            PortA_40_4F()
        End If

        If P02 >= &H50 And P02 <= &H5F Then
            PortA_50_5F()
        End If

        If P02 >= &H60 And P02 <= &H6F Then
            PortA_60_6F()
        End If

        If P02 >= &H70 And P02 <= &H7F Then
            PortA_70_7F()
        End If

        If P02 >= &H80 And P02 <= &H8F Then
            PortA_80_8F()
        End If

        If P02 >= &H90 And P02 <= &H9F Then
            PortA_90_9F()
        End If

        If P02 >= &HA0 And P02 <= &HAF Then
            PortA_A0_AF()
        End If

        If P02 >= &HB0 And P02 <= &HBF Then
            PortA_B0_BF()
        End If

        If P02 >= &HC0 And P02 <= &HCF Then
            PortA_C0_CF()
        End If

        If P02 >= &HD0 And P02 <= &HDF Then
            PortA_D0_DF()
        End If

        If P02 >= &HE0 And P02 <= &HEF Then
            PortA_E0_EF()
        End If

        ' Example: a reading of 245 lies between 240 and 255, so PortA_F0_FF is called. A reading
        ' below 0 or above 255 matches no range, so no handler runs and only the text box changes.
        If P02 >= &HF0 And P02 <= &HFF Then
            PortA_F0_FF()
        End If
	End Sub

End Class
