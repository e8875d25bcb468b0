' Turns the value held in Port23, written as two upper-case hex digits, into an on/off picture of
' six LEDs on Form1. Each LED index has two controls, one in LED_ON_PORT_23 and one in
' LED_OFF_PORT_23. Every branch shows one control of each pair and hides the other, so the pair
' reads as a single lamp. Read_PortC_23_30_3F shares Port23 and both control arrays with the rest
' of Form1 and keeps no state of its own. Callers must assign Port23 first and then call it.
' Labels are matched as exact text, so a value with spaces around it matches nothing.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Math
Imports System

Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Redraws the six LEDs from Port23. It reads Port23 only when called, so it has to run again
    ''' after each change to Port23 for the screen to follow.
    ''' </summary>
    Public Sub Read_PortC_23_30_3F()
        ' There is no Case Else. Any other value, such as 00, 2F, 40 or 4E, or one-character text
        ' without its leading zero, leaves the previous LED pattern on screen.
        Select Case Port23
            ' From 30 to 3F, LEDs 0 to 3 follow bits 0 to 3 of the low hex digit, and LEDs 4 and 5
            ' are always lit. For example, 35 has low digit 5, which is binary 0101, so LEDs 0 and
            ' 2 are on and LEDs 1 and 3 are off.
            Case "30"
                ' Each line handles two LEDs: the first line of every case covers LEDs 0 and 1,
                ' the second covers LEDs 2 and 3, and the third covers LEDs 4 and 5. For each
                ' index, one control of the ON/OFF pair is made visible and the other is hidden.
                ' Setting only one of the two would leave both or neither showing. For 30 the low
                ' digit is 0, binary 0000, so all four lower LEDs show their OFF image.
                LED_OFF_PORT_23(0).Visible = True : LED_ON_PORT_23(0).Visible = False : LED_OFF_PORT_23(1).Visible = True : LED_ON_PORT_23(1).Visible = False
                LED_OFF_PORT_23(2).Visible = True : LED_ON_PORT_23(2).Visible = False : LED_OFF_PORT_23(3).Visible = True : LED_ON_PORT_23(3).Visible = False
                ' The high digit 3 is binary 0011, so the byte 30 is 0011 0000 and bits 4 and 5
                ' are set. That is why this third line, which lights LEDs 4 and 5, is the same in
                ' every case from 30 to 3F. Within that range, LED k matches bit k of the byte.
                LED_ON_PORT_23(4).Visible = True : LED_OFF_PORT_23(4).Visible = False : LED_ON_PORT_23(5).Visible = True : LED_OFF_PORT_23(5).Visible = False
            ' Low digit 1 is binary 0001, so only LED 0 of the first four is lit.
            Case "31"
                ' Only the first pair differs from case 30, turning LED 0 on. The second and third
                ' lines are the same as in case 30.
                LED_ON_PORT_23(0).Visible = True : LED_OFF_PORT_23(0).Visible = False : LED_OFF_PORT_23(1).Visible = True : LED_ON_PORT_23(1).Visible = False
                LED_OFF_PORT_23(2).Visible = True : LED_ON_PORT_23(2).Visible = False : LED_OFF_PORT_23(3).Visible = True : LED_ON_PORT_23(3).Visible = False
                LED_ON_PORT_23(4).Visible = True : LED_OFF_PORT_23(4).Visible = False : LED_ON_PORT_23(5).Visible = True : LED_OFF_PORT_23(5).Visible = False
            ' Low digit 2 is binary 0010, so only LED 1 of the first four is lit.
            Case "32"
                ' Compared with case 30, only the second pair on this line changes, turning LED 1
                ' on.
                LED_OFF_PORT_23(0).Visible = True : LED_ON_PORT_23(0).Visible = False : LED_ON_PORT_23(1).Visible = True : LED_OFF_PORT_23(1).Visible = False
                LED_OFF_PORT_23(2).Visible = True : LED_ON_PORT_23(2).Visible = False : LED_OFF_PORT_23(3).Visible = True : LED_ON_PORT_23(3).Visible = False
                LED_ON_PORT_23(4).Visible = True : LED_OFF_PORT_23(4).Visible = False : LED_ON_PORT_23(5).Visible = True : LED_OFF_PORT_23(5).Visible = False
            ' Low digit 3 is binary 0011, so LEDs 0 and 1 are on and LEDs 2 and 3 are off, as the
            ' first two lines below show.
            Case "33"
                LED_ON_PORT_23(0).Visible = True : LED_OFF_PORT_23(0).Visible = False : LED_ON_PORT_23(1).Visible = True : LED_OFF_PORT_23(1).Visible = False
                LED_OFF_PORT_23(2).Visible = True : LED_ON_PORT_23(2).Visible = False : LED_OFF_PORT_23(3).Visible = True : LED_ON_PORT_23(3).Visible = False
                LED_ON_PORT_23(4).Visible = True : LED_OFF_PORT_23(4).Visible = False : LED_ON_PORT_23(5).Visible = True : LED_OFF_PORT_23(5).Visible = False
            ' Low digit 4 is binary 0100, so only LED 2 of the first four is lit.
            Case "34"
                LED_OFF_PORT_23(0).Visible = True : LED_ON_PORT_23(0).Visible = False : LED_OFF_PORT_23(1).Visible = True : LED_ON_PORT_23(1).Visible = False
                ' This middle line is the only one that differs from case 30, and its first pair
                ' turns LED 2 on.
                LED_ON_PORT_23(2).Visible = True : LED_OFF_PORT_23(2).Visible = False : LED_OFF_PORT_23(3).Visible = True : LED_ON_PORT_23(3).Visible = False
                LED_ON_PORT_23(4).Visible = True : LED_OFF_PORT_23(4).Visible = False : LED_ON_PORT_23(5).Visible = True : LED_OFF_PORT_23(5).Visible = False
            ' 5 is 1 + 4, so this block reuses the first line of case 31 and the second line of
            ' case 34.
            Case "35"
                LED_ON_PORT_23(0).Visible = True : LED_OFF_PORT_23(0).Visible = False : LED_OFF_PORT_23(1).Visible = True : LED_ON_PORT_23(1).Visible = False
                LED_ON_PORT_23(2).Visible = True : LED_OFF_PORT_23(2).Visible = False : LED_OFF_PORT_23(3).Visible = True : LED_ON_PORT_23(3).Visible = False
                LED_ON_PORT_23(4).Visible = True : LED_OFF_PORT_23(4).Visible = False : LED_ON_PORT_23(5).Visible = True : LED_OFF_PORT_23(5).Visible = False
            ' 6 is 2 + 4, binary 0110, so this block joins the first line of case 32 with the
            ' second line of case 34. LEDs 1 and 2 are on, and LEDs 0 and 3 are off.
            Case "36"
                LED_OFF_PORT_23(0).Visible = True : LED_ON_PORT_23(0).Visible = False : LED_ON_PORT_23(1).Visible = True : LED_OFF_PORT_23(1).Visible = False
                LED_ON_PORT_23(2).Visible = True : LED_OFF_PORT_23(2).Visible = False : LED_OFF_PORT_23(3).Visible = True : LED_ON_PORT_23(3).Visible = False
                LED_ON_PORT_23(4).Visible = True : LED_OFF_PORT_23(4).Visible = False : LED_ON_PORT_23(5).Visible = True : LED_OFF_PORT_23(5).Visible = False
            ' 7 is binary 0111, so LEDs 0, 1 and 2 are on and only LED 3 of the lower four stays
            ' off.
            Case "37"
                LED_ON_PORT_23(0).Visible = True : LED_OFF_PORT_23(0).Visible = False : LED_ON_PORT_23(1).Visible = True : LED_OFF_PORT_23(1).Visible = False
                LED_ON_PORT_23(2).Visible = True : LED_OFF_PORT_23(2).Visible = False : LED_OFF_PORT_23(3).Visible = True : LED_ON_PORT_23(3).Visible = False
                LED_ON_PORT_23(4).Visible = True : LED_OFF_PORT_23(4).Visible = False : LED_ON_PORT_23(5).Visible = True : LED_OFF_PORT_23(5).Visible = False
            ' Low digit 8 is binary 1000, so only LED 3 of the first four is lit.
            Case "38"
                LED_OFF_PORT_23(0).Visible = True : LED_ON_PORT_23(0).Visible = False : LED_OFF_PORT_23(1).Visible = True : LED_ON_PORT_23(1).Visible = False
                ' LED 3 is the second pair on this line, so it turns on for value 8 while LED 2,
                ' the first pair, stays off.
                LED_OFF_PORT_23(2).Visible = True : LED_ON_PORT_23(2).Visible = False : LED_ON_PORT_23(3).Visible = True : LED_OFF_PORT_23(3).Visible = False
                LED_ON_PORT_23(4).Visible = True : LED_OFF_PORT_23(4).Visible = False : LED_ON_PORT_23(5).Visible = True : LED_OFF_PORT_23(5).Visible = False
            ' 39 has low digit 9, binary 1001, so LEDs 0 and 3 are on and LEDs 1 and 2 are off.
            Case "39"
                LED_ON_PORT_23(0).Visible = True : LED_OFF_PORT_23(0).Visible = False : LED_OFF_PORT_23(1).Visible = True : LED_ON_PORT_23(1).Visible = False
                LED_OFF_PORT_23(2).Visible = True : LED_ON_PORT_23(2).Visible = False : LED_ON_PORT_23(3).Visible = True : LED_OFF_PORT_23(3).Visible = False
                LED_ON_PORT_23(4).Visible = True : LED_OFF_PORT_23(4).Visible = False : LED_ON_PORT_23(5).Visible = True : LED_OFF_PORT_23(5).Visible = False
            ' A is binary 1010, which is 8 + 2, so LEDs 1 and 3 are on and LEDs 0 and 2 are off.
            Case "3A"
                LED_OFF_PORT_23(0).Visible = True : LED_ON_PORT_23(0).Visible = False : LED_ON_PORT_23(1).Visible = True : LED_OFF_PORT_23(1).Visible = False
                LED_OFF_PORT_23(2).Visible = True : LED_ON_PORT_23(2).Visible = False : LED_ON_PORT_23(3).Visible = True : LED_OFF_PORT_23(3).Visible = False
                LED_ON_PORT_23(4).Visible = True : LED_OFF_PORT_23(4).Visible = False : LED_ON_PORT_23(5).Visible = True : LED_OFF_PORT_23(5).Visible = False
            ' B is binary 1011, which is 8 + 2 + 1, so LEDs 0, 1 and 3 are on and only LED 2 is
            ' off.
            Case "3B"
                LED_ON_PORT_23(0).Visible = True : LED_OFF_PORT_23(0).Visible = False : LED_ON_PORT_23(1).Visible = True : LED_OFF_PORT_23(1).Visible = False
                LED_OFF_PORT_23(2).Visible = True : LED_ON_PORT_23(2).Visible = False : LED_ON_PORT_23(3).Visible = True : LED_OFF_PORT_23(3).Visible = False
                LED_ON_PORT_23(4).Visible = True : LED_OFF_PORT_23(4).Visible = False : LED_ON_PORT_23(5).Visible = True : LED_OFF_PORT_23(5).Visible = False
            ' C is binary 1100, so the first line below turns LEDs 0 and 1 off and the second
            ' turns LEDs 2 and 3 on.
            Case "3C"
                LED_OFF_PORT_23(0).Visible = True : LED_ON_PORT_23(0).Visible = False : LED_OFF_PORT_23(1).Visible = True : LED_ON_PORT_23(1).Visible = False
                LED_ON_PORT_23(2).Visible = True : LED_OFF_PORT_23(2).Visible = False : LED_ON_PORT_23(3).Visible = True : LED_OFF_PORT_23(3).Visible = False
                LED_ON_PORT_23(4).Visible = True : LED_OFF_PORT_23(4).Visible = False : LED_ON_PORT_23(5).Visible = True : LED_OFF_PORT_23(5).Visible = False
            ' D is binary 1101, which is 8 + 4 + 1, so LEDs 0, 2 and 3 are on and only LED 1 is
            ' off.
            Case "3D"
                LED_ON_PORT_23(0).Visible = True : LED_OFF_PORT_23(0).Visible = False : LED_OFF_PORT_23(1).Visible = True : LED_ON_PORT_23(1).Visible = False
                LED_ON_PORT_23(2).Visible = True : LED_OFF_PORT_23(2).Visible = False : LED_ON_PORT_23(3).Visible = True : LED_OFF_PORT_23(3).Visible = False
                LED_ON_PORT_23(4).Visible = True : LED_OFF_PORT_23(4).Visible = False : LED_ON_PORT_23(5).Visible = True : LED_OFF_PORT_23(5).Visible = False
            ' 3E has low digit E, binary 1110, so LED 0 is off and LEDs 1 to 3 are on.
            Case "3E"
                LED_OFF_PORT_23(0).Visible = True : LED_ON_PORT_23(0).Visible = False : LED_ON_PORT_23(1).Visible = True : LED_OFF_PORT_23(1).Visible = False
                LED_ON_PORT_23(2).Visible = True : LED_OFF_PORT_23(2).Visible = False : LED_ON_PORT_23(3).Visible = True : LED_OFF_PORT_23(3).Visible = False
                LED_ON_PORT_23(4).Visible = True : LED_OFF_PORT_23(4).Visible = False : LED_ON_PORT_23(5).Visible = True : LED_OFF_PORT_23(5).Visible = False
            ' 3F lights all six LEDs. Every case from here down draws this same all-on pattern.
            Case "3F"
                ' F is binary 1111, so the byte 3F is 0011 1111 and bits 0 to 5 are all set. That
                ' gives six ON images across the three lines.
                LED_ON_PORT_23(0).Visible = True : LED_OFF_PORT_23(0).Visible = False : LED_ON_PORT_23(1).Visible = True : LED_OFF_PORT_23(1).Visible = False
                LED_ON_PORT_23(2).Visible = True : LED_OFF_PORT_23(2).Visible = False : LED_ON_PORT_23(3).Visible = True : LED_OFF_PORT_23(3).Visible = False
                LED_ON_PORT_23(4).Visible = True : LED_OFF_PORT_23(4).Visible = False : LED_ON_PORT_23(5).Visible = True : LED_OFF_PORT_23(5).Visible = False
            ' From 4F to FF, only the labels ending in F exist, and each one lights all six LEDs.
            ' Values such as 50 or 4E have no label and change nothing.
            Case "4F"
                ' These three lines are repeated unchanged in the thirteen blocks from 3F to FF.
                ' Any change to the all-on look has to be made in each of those blocks.
                LED_ON_PORT_23(0).Visible = True : LED_OFF_PORT_23(0).Visible = False : LED_ON_PORT_23(1).Visible = True : LED_OFF_PORT_23(1).Visible = False
                LED_ON_PORT_23(2).Visible = True : LED_OFF_PORT_23(2).Visible = False : LED_ON_PORT_23(3).Visible = True : LED_OFF_PORT_23(3).Visible = False
                LED_ON_PORT_23(4).Visible = True : LED_OFF_PORT_23(4).Visible = False : LED_ON_PORT_23(5).Visible = True : LED_OFF_PORT_23(5).Visible = False
            Case "5F"
                LED_ON_PORT_23(0).Visible = True : LED_OFF_PORT_23(0).Visible = False : LED_ON_PORT_23(1).Visible = True : LED_OFF_PORT_23(1).Visible = False
                LED_ON_PORT_23(2).Visible = True : LED_OFF_PORT_23(2).Visible = False : LED_ON_PORT_23(3).Visible = True : LED_OFF_PORT_23(3).Visible = False
                LED_ON_PORT_23(4).Visible = True : LED_OFF_PORT_23(4).Visible = False : LED_ON_PORT_23(5).Visible = True : LED_OFF_PORT_23(5).Visible = False
            Case "6F"
                LED_ON_PORT_23(0).Visible = True : LED_OFF_PORT_23(0).Visible = False : LED_ON_PORT_23(1).Visible = True : LED_OFF_PORT_23(1).Visible = False
                LED_ON_PORT_23(2).Visible = True : LED_OFF_PORT_23(2).Visible = False : LED_ON_PORT_23(3).Visible = True : LED_OFF_PORT_23(3).Visible = False
                LED_ON_PORT_23(4).Visible = True : LED_OFF_PORT_23(4).Visible = False : LED_ON_PORT_23(5).Visible = True : LED_OFF_PORT_23(5).Visible = False
            ' As in every block from 3F down, each of the six indexes gets its ON control shown
            ' and its OFF control hidden.
            Case "7F"
                LED_ON_PORT_23(0).Visible = True : LED_OFF_PORT_23(0).Visible = False : LED_ON_PORT_23(1).Visible = True : LED_OFF_PORT_23(1).Visible = False
                LED_ON_PORT_23(2).Visible = True : LED_OFF_PORT_23(2).Visible = False : LED_ON_PORT_23(3).Visible = True : LED_OFF_PORT_23(3).Visible = False
                LED_ON_PORT_23(4).Visible = True : LED_OFF_PORT_23(4).Visible = False : LED_ON_PORT_23(5).Visible = True : LED_OFF_PORT_23(5).Visible = False
            Case "8F"
                LED_ON_PORT_23(0).Visible = True : LED_OFF_PORT_23(0).Visible = False : LED_ON_PORT_23(1).Visible = True : LED_OFF_PORT_23(1).Visible = False
                LED_ON_PORT_23(2).Visible = True : LED_OFF_PORT_23(2).Visible = False : LED_ON_PORT_23(3).Visible = True : LED_OFF_PORT_23(3).Visible = False
                LED_ON_PORT_23(4).Visible = True : LED_OFF_PORT_23(4).Visible = False : LED_ON_PORT_23(5).Visible = True : LED_OFF_PORT_23(5).Visible = False
            Case "9F"
                LED_ON_PORT_23(0).Visible = True : LED_OFF_PORT_23(0).Visible = False : LED_ON_PORT_23(1).Visible = True : LED_OFF_PORT_23(1).Visible = False
                LED_ON_PORT_23(2).Visible = True : LED_OFF_PORT_23(2).Visible = False : LED_ON_PORT_23(3).Visible = True : LED_OFF_PORT_23(3).Visible = False
                LED_ON_PORT_23(4).Visible = True : LED_OFF_PORT_23(4).Visible = False : LED_ON_PORT_23(5).Visible = True : LED_OFF_PORT_23(5).Visible = False
            ' Letters in the high digit, as in AF to EF, must be upper case to equal these labels
            ' under binary text comparison, which is the Visual Basic default.
            Case "AF"
                LED_ON_PORT_23(0).Visible = True : LED_OFF_PORT_23(0).Visible = False : LED_ON_PORT_23(1).Visible = True : LED_OFF_PORT_23(1).Visible = False
                LED_ON_PORT_23(2).Visible = True : LED_OFF_PORT_23(2).Visible = False : LED_ON_PORT_23(3).Visible = True : LED_OFF_PORT_23(3).Visible = False
                LED_ON_PORT_23(4).Visible = True : LED_OFF_PORT_23(4).Visible = False : LED_ON_PORT_23(5).Visible = True : LED_OFF_PORT_23(5).Visible = False
            Case "BF"
                LED_ON_PORT_23(0).Visible = True : LED_OFF_PORT_23(0).Visible = False : LED_ON_PORT_23(1).Visible = True : LED_OFF_PORT_23(1).Visible = False
                LED_ON_PORT_23(2).Visible = True : LED_OFF_PORT_23(2).Visible = False : LED_ON_PORT_23(3).Visible = True : LED_OFF_PORT_23(3).Visible = False
                LED_ON_PORT_23(4).Visible = True : LED_OFF_PORT_23(4).Visible = False : LED_ON_PORT_23(5).Visible = True : LED_OFF_PORT_23(5).Visible = False
            Case "CF"
                LED_ON_PORT_23(0).Visible = True : LED_OFF_PORT_23(0).Visible = False : LED_ON_PORT_23(1).Visible = True : LED_OFF_PORT_23(1).Visible = False
                LED_ON_PORT_23(2).Visible = True : LED_OFF_PORT_23(2).Visible = False : LED_ON_PORT_23(3).Visible = True : LED_OFF_PORT_23(3).Visible = False
                LED_ON_PORT_23(4).Visible = True : LED_OFF_PORT_23(4).Visible = False : LED_ON_PORT_23(5).Visible = True : LED_OFF_PORT_23(5).Visible = False
            ' Select Case checks the labels in order and runs only the first match. Because every
            ' label here is distinct, reordering the blocks would not change any result.
            Case "DF"
                LED_ON_PORT_23(0).Visible = True : LED_OFF_PORT_23(0).Visible = False : LED_ON_PORT_23(1).Visible = True : LED_OFF_PORT_23(1).Visible = False
                LED_ON_PORT_23(2).Visible = True : LED_OFF_PORT_23(2).Visible = False : LED_ON_PORT_23(3).Visible = True : LED_OFF_PORT_23(3).Visible = False
                LED_ON_PORT_23(4).Visible = True : LED_OFF_PORT_23(4).Visible = False : LED_ON_PORT_23(5).Visible = True : LED_OFF_PORT_23(5).Visible = False
            Case "EF"
                LED_ON_PORT_23(0).Visible = True : LED_OFF_PORT_23(0).Visible = False : LED_ON_PORT_23(1).Visible = True : LED_OFF_PORT_23(1).Visible = False
                LED_ON_PORT_23(2).Visible = True : LED_OFF_PORT_23(2).Visible = False : LED_ON_PORT_23(3).Visible = True : LED_OFF_PORT_23(3).Visible = False
                LED_ON_PORT_23(4).Visible = True : LED_OFF_PORT_23(4).Visible = False : LED_ON_PORT_23(5).Visible = True : LED_OFF_PORT_23(5).Visible = False
            ' FF is the highest label. A longer string such as 0FF or 100 matches nothing, and the
            ' display keeps its previous state.
            Case "FF"
                LED_ON_PORT_23(0).Visible = True : LED_OFF_PORT_23(0).Visible = False : LED_ON_PORT_23(1).Visible = True : LED_OFF_PORT_23(1).Visible = False
                LED_ON_PORT_23(2).Visible = True : LED_OFF_PORT_23(2).Visible = False : LED_ON_PORT_23(3).Visible = True : LED_OFF_PORT_23(3).Visible = False
                ' After this last assignment the method returns without changing Port23. The only
                ' effect of a call is the visibility of the twelve LED controls.
                LED_ON_PORT_23(4).Visible = True : LED_OFF_PORT_23(4).Visible = False : LED_ON_PORT_23(5).Visible = True : LED_OFF_PORT_23(5).Visible = False
        End Select
    End Sub
End Class
