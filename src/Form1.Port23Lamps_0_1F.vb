' Turns the hexadecimal text in Port23 into the look of six lamps. Each lamp is a pair of images
' at the same index of LED_OFF_PORT_23 and LED_ON_PORT_23, and after any matched case exactly one
' image of each pair is visible. The two methods split the range: one answers only the sixteen
' one-character values, and the other only the sixteen two-character values that start with 1. The
' caller must therefore send each value to the method that lists it. Neither method returns
' anything. Their whole effect is on the Visible flags of the twelve images, so Port23 must
' already hold the new value when either is called.
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows a single-digit port value "0" to "F" on lamps 0 to 3, and forces lamps 4 and 5 off.
    ''' Two-digit values match nothing here and need Read_PortC_23_10_1F instead.
    ''' </summary>
    Public Sub Read_PortC_23_0_F()

        ' There is no Case Else. Any unlisted text, including an empty string or Nothing, leaves
        ' all twelve images as they were rather than clearing them.
        Select Case Port23

            ' In every case, lamp i shows lit when bit i of the hexadecimal value is 1. Zero
            ' lights nothing.
            Case "0"

                ' Every case writes indices 0 to 5 of both arrays, so each array must hold at
                ' least six images. With fewer, the first missing index raises an
                ' IndexOutOfRangeException after the earlier pairs have already changed, leaving
                ' the display half updated.
                LED_OFF_PORT_23(0).Visible = True
                LED_ON_PORT_23(0).Visible = False
                LED_OFF_PORT_23(1).Visible = True
                LED_ON_PORT_23(1).Visible = False
                LED_OFF_PORT_23(2).Visible = True
                LED_ON_PORT_23(2).Visible = False
                LED_OFF_PORT_23(3).Visible = True
                LED_ON_PORT_23(3).Visible = False
                LED_OFF_PORT_23(4).Visible = True
                LED_ON_PORT_23(4).Visible = False
                LED_OFF_PORT_23(5).Visible = True
                LED_ON_PORT_23(5).Visible = False

            ' "1" is binary 0001, so only pair 0 switches to its lit image, and the other ten
            ' writes are the same as in case "0". Select Case compares whole strings, so "1" here
            ' never catches the two-character values "10" to "1F".
            Case "1"

                ' Each pair sets the image to show before hiding the other one. Every case follows
                ' this order, so keep it when editing a case.
                LED_ON_PORT_23(0).Visible = True
                LED_OFF_PORT_23(0).Visible = False
                LED_OFF_PORT_23(1).Visible = True
                LED_ON_PORT_23(1).Visible = False
                LED_OFF_PORT_23(2).Visible = True
                LED_ON_PORT_23(2).Visible = False
                LED_OFF_PORT_23(3).Visible = True
                LED_ON_PORT_23(3).Visible = False
                LED_OFF_PORT_23(4).Visible = True
                LED_ON_PORT_23(4).Visible = False
                LED_OFF_PORT_23(5).Visible = True
                LED_ON_PORT_23(5).Visible = False

            ' "2" is binary 0010, so lamp 1 alone lights. Pair 0 goes back to the off-first order
            ' because lamp 0 is dark again.
            Case "2"

                LED_OFF_PORT_23(0).Visible = True
                LED_ON_PORT_23(0).Visible = False
                LED_ON_PORT_23(1).Visible = True
                LED_OFF_PORT_23(1).Visible = False
                LED_OFF_PORT_23(2).Visible = True
                LED_ON_PORT_23(2).Visible = False
                LED_OFF_PORT_23(3).Visible = True
                LED_ON_PORT_23(3).Visible = False
                LED_OFF_PORT_23(4).Visible = True
                LED_ON_PORT_23(4).Visible = False
                LED_OFF_PORT_23(5).Visible = True
                LED_ON_PORT_23(5).Visible = False

            ' "3" is binary 0011, so lamps 0 and 1 light. It is the first value with two lamps
            ' lit.
            Case "3"

                LED_ON_PORT_23(0).Visible = True
                LED_OFF_PORT_23(0).Visible = False
                LED_ON_PORT_23(1).Visible = True
                LED_OFF_PORT_23(1).Visible = False
                LED_OFF_PORT_23(2).Visible = True
                LED_ON_PORT_23(2).Visible = False
                LED_OFF_PORT_23(3).Visible = True
                LED_ON_PORT_23(3).Visible = False
                LED_OFF_PORT_23(4).Visible = True
                LED_ON_PORT_23(4).Visible = False
                LED_OFF_PORT_23(5).Visible = True
                LED_ON_PORT_23(5).Visible = False

            ' "4" is binary 0100, so lamp 2 alone lights. The powers of two 1, 2, 4 and 8 each
            ' light a single lamp, at index 0, 1, 2 and 3 in turn.
            Case "4"

                LED_OFF_PORT_23(0).Visible = True
                LED_ON_PORT_23(0).Visible = False
                LED_OFF_PORT_23(1).Visible = True
                LED_ON_PORT_23(1).Visible = False
                LED_ON_PORT_23(2).Visible = True
                LED_OFF_PORT_23(2).Visible = False
                LED_OFF_PORT_23(3).Visible = True
                LED_ON_PORT_23(3).Visible = False
                LED_OFF_PORT_23(4).Visible = True
                LED_ON_PORT_23(4).Visible = False
                LED_OFF_PORT_23(5).Visible = True
                LED_ON_PORT_23(5).Visible = False

            ' For example, 5 is binary 0101, so lamps 0 and 2 light and lamps 1 and 3 stay dark.
            Case "5"

                LED_ON_PORT_23(0).Visible = True
                LED_OFF_PORT_23(0).Visible = False
                LED_OFF_PORT_23(1).Visible = True
                LED_ON_PORT_23(1).Visible = False
                LED_ON_PORT_23(2).Visible = True
                LED_OFF_PORT_23(2).Visible = False
                LED_OFF_PORT_23(3).Visible = True
                LED_ON_PORT_23(3).Visible = False
                LED_OFF_PORT_23(4).Visible = True
                LED_ON_PORT_23(4).Visible = False
                LED_OFF_PORT_23(5).Visible = True
                LED_ON_PORT_23(5).Visible = False

            ' "6" is binary 0110, so lamps 1 and 2 light while lamps 0 and 3 stay dark.
            Case "6"

                LED_OFF_PORT_23(0).Visible = True
                LED_ON_PORT_23(0).Visible = False
                LED_ON_PORT_23(1).Visible = True
                LED_OFF_PORT_23(1).Visible = False
                LED_ON_PORT_23(2).Visible = True
                LED_OFF_PORT_23(2).Visible = False
                LED_OFF_PORT_23(3).Visible = True
                LED_ON_PORT_23(3).Visible = False
                LED_OFF_PORT_23(4).Visible = True
                LED_ON_PORT_23(4).Visible = False
                LED_OFF_PORT_23(5).Visible = True
                LED_ON_PORT_23(5).Visible = False

            ' "7" is binary 0111, so lamps 0, 1 and 2 light. This is the last single digit with
            ' lamp 3 dark.
            Case "7"

                LED_ON_PORT_23(0).Visible = True
                LED_OFF_PORT_23(0).Visible = False
                LED_ON_PORT_23(1).Visible = True
                LED_OFF_PORT_23(1).Visible = False
                LED_ON_PORT_23(2).Visible = True
                LED_OFF_PORT_23(2).Visible = False
                LED_OFF_PORT_23(3).Visible = True
                LED_ON_PORT_23(3).Visible = False
                LED_OFF_PORT_23(4).Visible = True
                LED_ON_PORT_23(4).Visible = False
                LED_OFF_PORT_23(5).Visible = True
                LED_ON_PORT_23(5).Visible = False

            ' "8" is binary 1000, so lamp 3 alone lights. From here through "F", pair 3 always
            ' shows its lit image.
            Case "8"

                LED_OFF_PORT_23(0).Visible = True
                LED_ON_PORT_23(0).Visible = False
                LED_OFF_PORT_23(1).Visible = True
                LED_ON_PORT_23(1).Visible = False
                LED_OFF_PORT_23(2).Visible = True
                LED_ON_PORT_23(2).Visible = False
                LED_ON_PORT_23(3).Visible = True
                LED_OFF_PORT_23(3).Visible = False
                LED_OFF_PORT_23(4).Visible = True
                LED_ON_PORT_23(4).Visible = False
                LED_OFF_PORT_23(5).Visible = True
                LED_ON_PORT_23(5).Visible = False

            ' "9" is binary 1001, so only the two outer lamps of the four, 0 and 3, light.
            Case "9"

                LED_ON_PORT_23(0).Visible = True
                LED_OFF_PORT_23(0).Visible = False
                LED_OFF_PORT_23(1).Visible = True
                LED_ON_PORT_23(1).Visible = False
                LED_OFF_PORT_23(2).Visible = True
                LED_ON_PORT_23(2).Visible = False
                LED_ON_PORT_23(3).Visible = True
                LED_OFF_PORT_23(3).Visible = False
                LED_OFF_PORT_23(4).Visible = True
                LED_ON_PORT_23(4).Visible = False
                LED_OFF_PORT_23(5).Visible = True
                LED_ON_PORT_23(5).Visible = False

            ' The letters A to F stand for 10 to 15. "A" is binary 1010, so lamps 1 and 3 light.
            ' Only uppercase literals are listed. Whether a lowercase letter matches depends on
            ' the project's Option Compare setting, which governs string comparison in Select
            ' Case.
            Case "A"

                LED_OFF_PORT_23(0).Visible = True
                LED_ON_PORT_23(0).Visible = False
                LED_ON_PORT_23(1).Visible = True
                LED_OFF_PORT_23(1).Visible = False
                LED_OFF_PORT_23(2).Visible = True
                LED_ON_PORT_23(2).Visible = False
                LED_ON_PORT_23(3).Visible = True
                LED_OFF_PORT_23(3).Visible = False
                LED_OFF_PORT_23(4).Visible = True
                LED_ON_PORT_23(4).Visible = False
                LED_OFF_PORT_23(5).Visible = True
                LED_ON_PORT_23(5).Visible = False

            ' For example, B is binary 1011, so lamps 0, 1 and 3 light and lamp 2 stays dark.
            Case "B"

                LED_ON_PORT_23(0).Visible = True
                LED_OFF_PORT_23(0).Visible = False
                LED_ON_PORT_23(1).Visible = True
                LED_OFF_PORT_23(1).Visible = False
                LED_OFF_PORT_23(2).Visible = True
                LED_ON_PORT_23(2).Visible = False
                LED_ON_PORT_23(3).Visible = True
                LED_OFF_PORT_23(3).Visible = False
                LED_OFF_PORT_23(4).Visible = True
                LED_ON_PORT_23(4).Visible = False
                LED_OFF_PORT_23(5).Visible = True
                LED_ON_PORT_23(5).Visible = False

            ' "C" is 12, binary 1100, so lamps 2 and 3 light and lamps 0 and 1 stay dark.
            Case "C"

                LED_OFF_PORT_23(0).Visible = True
                LED_ON_PORT_23(0).Visible = False
                LED_OFF_PORT_23(1).Visible = True
                LED_ON_PORT_23(1).Visible = False
                LED_ON_PORT_23(2).Visible = True
                LED_OFF_PORT_23(2).Visible = False
                LED_ON_PORT_23(3).Visible = True
                LED_OFF_PORT_23(3).Visible = False
                LED_OFF_PORT_23(4).Visible = True
                LED_ON_PORT_23(4).Visible = False
                LED_OFF_PORT_23(5).Visible = True
                LED_ON_PORT_23(5).Visible = False

            ' "D" is 13, binary 1101, so lamps 0, 2 and 3 light and lamp 1 stays dark.
            Case "D"

                LED_ON_PORT_23(0).Visible = True
                LED_OFF_PORT_23(0).Visible = False
                LED_OFF_PORT_23(1).Visible = True
                LED_ON_PORT_23(1).Visible = False
                LED_ON_PORT_23(2).Visible = True
                LED_OFF_PORT_23(2).Visible = False
                LED_ON_PORT_23(3).Visible = True
                LED_OFF_PORT_23(3).Visible = False
                LED_OFF_PORT_23(4).Visible = True
                LED_ON_PORT_23(4).Visible = False
                LED_OFF_PORT_23(5).Visible = True
                LED_ON_PORT_23(5).Visible = False

            ' "E" is 14, binary 1110, so lamps 1, 2 and 3 light and only lamp 0 stays dark.
            Case "E"

                LED_OFF_PORT_23(0).Visible = True
                LED_ON_PORT_23(0).Visible = False
                LED_ON_PORT_23(1).Visible = True
                LED_OFF_PORT_23(1).Visible = False
                LED_ON_PORT_23(2).Visible = True
                LED_OFF_PORT_23(2).Visible = False
                LED_ON_PORT_23(3).Visible = True
                LED_OFF_PORT_23(3).Visible = False
                LED_OFF_PORT_23(4).Visible = True
                LED_ON_PORT_23(4).Visible = False
                LED_OFF_PORT_23(5).Visible = True
                LED_ON_PORT_23(5).Visible = False

            ' F is binary 1111, the largest single digit, so lamps 0 to 3 all light. Lamp 4 is
            ' still forced off here, so a value written after a two-digit one clears lamp 4.
            Case "F"

                ' All four low pairs use the lit-first order here, because every low bit is set.
                LED_ON_PORT_23(0).Visible = True
                LED_OFF_PORT_23(0).Visible = False
                LED_ON_PORT_23(1).Visible = True
                LED_OFF_PORT_23(1).Visible = False
                LED_ON_PORT_23(2).Visible = True
                LED_OFF_PORT_23(2).Visible = False
                LED_ON_PORT_23(3).Visible = True
                LED_OFF_PORT_23(3).Visible = False
                LED_OFF_PORT_23(4).Visible = True
                LED_ON_PORT_23(4).Visible = False
                LED_OFF_PORT_23(5).Visible = True
                LED_ON_PORT_23(5).Visible = False

        End Select

    End Sub

    ''' <summary>
    ''' Shows a two-digit port value "10" to "1F". The leading 1 is bit 4, so lamp 4 is lit in every
    ''' case here. Lamps 0 to 3 follow the second digit exactly as in Read_PortC_23_0_F.
    ''' </summary>
    Public Sub Read_PortC_23_10_1F()

        ' As in the single-digit method, unmatched text falls through with no change. A
        ' single-digit value passed here leaves the previous display standing.
        Select Case Port23

            ' The second digit is 0, so only lamp 4 lights. This differs from "0" in
            ' Read_PortC_23_0_F only at lamp 4.
            Case "10"

                ' Pairs 0 to 3 are written exactly as in case "0" of the single-digit method. Only
                ' the lamp 4 pair below differs.
                LED_OFF_PORT_23(0).Visible = True
                LED_ON_PORT_23(0).Visible = False
                LED_OFF_PORT_23(1).Visible = True
                LED_ON_PORT_23(1).Visible = False
                LED_OFF_PORT_23(2).Visible = True
                LED_ON_PORT_23(2).Visible = False
                LED_OFF_PORT_23(3).Visible = True
                LED_ON_PORT_23(3).Visible = False
                ' Lamp 4 uses the lit-first order in all sixteen cases of this method. Any change
                ' to how lamp 4 is shown must be made in every case here and in the sixteen
                ' single-digit cases that clear it.
                LED_ON_PORT_23(4).Visible = True
                LED_OFF_PORT_23(4).Visible = False
                LED_OFF_PORT_23(5).Visible = True
                LED_ON_PORT_23(5).Visible = False

            ' The text is hexadecimal, not decimal: "11" is 17, binary 1 0001, so lamps 0 and 4
            ' light.
            Case "11"

                LED_ON_PORT_23(0).Visible = True
                LED_OFF_PORT_23(0).Visible = False
                LED_OFF_PORT_23(1).Visible = True
                LED_ON_PORT_23(1).Visible = False
                LED_OFF_PORT_23(2).Visible = True
                LED_ON_PORT_23(2).Visible = False
                LED_OFF_PORT_23(3).Visible = True
                LED_ON_PORT_23(3).Visible = False
                LED_ON_PORT_23(4).Visible = True
                LED_OFF_PORT_23(4).Visible = False
                LED_OFF_PORT_23(5).Visible = True
                LED_ON_PORT_23(5).Visible = False

            ' "12" is 18, binary 1 0010, so lamps 1 and 4 light.
            Case "12"

                LED_OFF_PORT_23(0).Visible = True
                LED_ON_PORT_23(0).Visible = False
                LED_ON_PORT_23(1).Visible = True
                LED_OFF_PORT_23(1).Visible = False
                LED_OFF_PORT_23(2).Visible = True
                LED_ON_PORT_23(2).Visible = False
                LED_OFF_PORT_23(3).Visible = True
                LED_ON_PORT_23(3).Visible = False
                LED_ON_PORT_23(4).Visible = True
                LED_OFF_PORT_23(4).Visible = False
                LED_OFF_PORT_23(5).Visible = True
                LED_ON_PORT_23(5).Visible = False

            ' "13" is 19, binary 1 0011, so lamps 0, 1 and 4 light.
            Case "13"

                LED_ON_PORT_23(0).Visible = True
                LED_OFF_PORT_23(0).Visible = False
                LED_ON_PORT_23(1).Visible = True
                LED_OFF_PORT_23(1).Visible = False
                LED_OFF_PORT_23(2).Visible = True
                LED_ON_PORT_23(2).Visible = False
                LED_OFF_PORT_23(3).Visible = True
                LED_ON_PORT_23(3).Visible = False
                LED_ON_PORT_23(4).Visible = True
                LED_OFF_PORT_23(4).Visible = False
                LED_OFF_PORT_23(5).Visible = True
                LED_ON_PORT_23(5).Visible = False

            ' "14" is 20, binary 1 0100, so lamps 2 and 4 light.
            Case "14"

                LED_OFF_PORT_23(0).Visible = True
                LED_ON_PORT_23(0).Visible = False
                LED_OFF_PORT_23(1).Visible = True
                LED_ON_PORT_23(1).Visible = False
                LED_ON_PORT_23(2).Visible = True
                LED_OFF_PORT_23(2).Visible = False
                LED_OFF_PORT_23(3).Visible = True
                LED_ON_PORT_23(3).Visible = False
                LED_ON_PORT_23(4).Visible = True
                LED_OFF_PORT_23(4).Visible = False
                LED_OFF_PORT_23(5).Visible = True
                LED_ON_PORT_23(5).Visible = False

            ' "15" is 21, binary 1 0101, so lamps 0, 2 and 4 light, matching "5" plus lamp 4.
            Case "15"

                LED_ON_PORT_23(0).Visible = True
                LED_OFF_PORT_23(0).Visible = False
                LED_OFF_PORT_23(1).Visible = True
                LED_ON_PORT_23(1).Visible = False
                LED_ON_PORT_23(2).Visible = True
                LED_OFF_PORT_23(2).Visible = False
                LED_OFF_PORT_23(3).Visible = True
                LED_ON_PORT_23(3).Visible = False
                LED_ON_PORT_23(4).Visible = True
                LED_OFF_PORT_23(4).Visible = False
                LED_OFF_PORT_23(5).Visible = True
                LED_ON_PORT_23(5).Visible = False

            ' For example, 16 hexadecimal is binary 1 0110, so lamps 1, 2 and 4 light and lamps 0
            ' and 3 stay dark.
            Case "16"

                LED_OFF_PORT_23(0).Visible = True
                LED_ON_PORT_23(0).Visible = False
                LED_ON_PORT_23(1).Visible = True
                LED_OFF_PORT_23(1).Visible = False
                LED_ON_PORT_23(2).Visible = True
                LED_OFF_PORT_23(2).Visible = False
                LED_OFF_PORT_23(3).Visible = True
                LED_ON_PORT_23(3).Visible = False
                LED_ON_PORT_23(4).Visible = True
                LED_OFF_PORT_23(4).Visible = False
                LED_OFF_PORT_23(5).Visible = True
                LED_ON_PORT_23(5).Visible = False

            ' "17" is 23, binary 1 0111, so lamps 0, 1, 2 and 4 light and lamp 3 stays dark.
            Case "17"

                LED_ON_PORT_23(0).Visible = True
                LED_OFF_PORT_23(0).Visible = False
                LED_ON_PORT_23(1).Visible = True
                LED_OFF_PORT_23(1).Visible = False
                LED_ON_PORT_23(2).Visible = True
                LED_OFF_PORT_23(2).Visible = False
                LED_OFF_PORT_23(3).Visible = True
                LED_ON_PORT_23(3).Visible = False
                LED_ON_PORT_23(4).Visible = True
                LED_OFF_PORT_23(4).Visible = False
                LED_OFF_PORT_23(5).Visible = True
                LED_ON_PORT_23(5).Visible = False

            ' "18" is 24, binary 1 1000, so lamps 3 and 4 light.
            Case "18"

                LED_OFF_PORT_23(0).Visible = True
                LED_ON_PORT_23(0).Visible = False
                LED_OFF_PORT_23(1).Visible = True
                LED_ON_PORT_23(1).Visible = False
                LED_OFF_PORT_23(2).Visible = True
                LED_ON_PORT_23(2).Visible = False
                LED_ON_PORT_23(3).Visible = True
                LED_OFF_PORT_23(3).Visible = False
                LED_ON_PORT_23(4).Visible = True
                LED_OFF_PORT_23(4).Visible = False
                LED_OFF_PORT_23(5).Visible = True
                LED_ON_PORT_23(5).Visible = False

            ' "19" is 25, binary 1 1001, so lamps 0, 3 and 4 light.
            Case "19"

                LED_ON_PORT_23(0).Visible = True
                LED_OFF_PORT_23(0).Visible = False
                LED_OFF_PORT_23(1).Visible = True
                LED_ON_PORT_23(1).Visible = False
                LED_OFF_PORT_23(2).Visible = True
                LED_ON_PORT_23(2).Visible = False
                LED_ON_PORT_23(3).Visible = True
                LED_OFF_PORT_23(3).Visible = False
                LED_ON_PORT_23(4).Visible = True
                LED_OFF_PORT_23(4).Visible = False
                LED_OFF_PORT_23(5).Visible = True
                LED_ON_PORT_23(5).Visible = False

            ' For example, 1A is binary 1 1010, so lamps 1, 3 and 4 light.
            Case "1A"

                LED_OFF_PORT_23(0).Visible = True
                LED_ON_PORT_23(0).Visible = False
                LED_ON_PORT_23(1).Visible = True
                LED_OFF_PORT_23(1).Visible = False
                LED_OFF_PORT_23(2).Visible = True
                LED_ON_PORT_23(2).Visible = False
                LED_ON_PORT_23(3).Visible = True
                LED_OFF_PORT_23(3).Visible = False
                LED_ON_PORT_23(4).Visible = True
                LED_OFF_PORT_23(4).Visible = False
                LED_OFF_PORT_23(5).Visible = True
                LED_ON_PORT_23(5).Visible = False

            ' "1B" is 27, binary 1 1011, so lamps 0, 1, 3 and 4 light and lamp 2 stays dark.
            Case "1B"

                LED_ON_PORT_23(0).Visible = True
                LED_OFF_PORT_23(0).Visible = False
                LED_ON_PORT_23(1).Visible = True
                LED_OFF_PORT_23(1).Visible = False
                LED_OFF_PORT_23(2).Visible = True
                LED_ON_PORT_23(2).Visible = False
                LED_ON_PORT_23(3).Visible = True
                LED_OFF_PORT_23(3).Visible = False
                LED_ON_PORT_23(4).Visible = True
                LED_OFF_PORT_23(4).Visible = False
                LED_OFF_PORT_23(5).Visible = True
                LED_ON_PORT_23(5).Visible = False

            ' "1C" is 28, binary 1 1100, so lamps 2, 3 and 4 light.
            Case "1C"

                LED_OFF_PORT_23(0).Visible = True
                LED_ON_PORT_23(0).Visible = False
                LED_OFF_PORT_23(1).Visible = True
                LED_ON_PORT_23(1).Visible = False
                LED_ON_PORT_23(2).Visible = True
                LED_OFF_PORT_23(2).Visible = False
                LED_ON_PORT_23(3).Visible = True
                LED_OFF_PORT_23(3).Visible = False
                LED_ON_PORT_23(4).Visible = True
                LED_OFF_PORT_23(4).Visible = False
                LED_OFF_PORT_23(5).Visible = True
                LED_ON_PORT_23(5).Visible = False

            ' "1D" is 29, binary 1 1101, so lamps 0, 2, 3 and 4 light and lamp 1 stays dark.
            Case "1D"

                LED_ON_PORT_23(0).Visible = True
                LED_OFF_PORT_23(0).Visible = False
                LED_OFF_PORT_23(1).Visible = True
                LED_ON_PORT_23(1).Visible = False
                LED_ON_PORT_23(2).Visible = True
                LED_OFF_PORT_23(2).Visible = False
                LED_ON_PORT_23(3).Visible = True
                LED_OFF_PORT_23(3).Visible = False
                LED_ON_PORT_23(4).Visible = True
                LED_OFF_PORT_23(4).Visible = False
                LED_OFF_PORT_23(5).Visible = True
                LED_ON_PORT_23(5).Visible = False

            ' "1E" is 30, binary 1 1110, so lamps 1 to 4 light and only lamp 0 stays dark.
            Case "1E"

                LED_OFF_PORT_23(0).Visible = True
                LED_ON_PORT_23(0).Visible = False
                LED_ON_PORT_23(1).Visible = True
                LED_OFF_PORT_23(1).Visible = False
                LED_ON_PORT_23(2).Visible = True
                LED_OFF_PORT_23(2).Visible = False
                LED_ON_PORT_23(3).Visible = True
                LED_OFF_PORT_23(3).Visible = False
                LED_ON_PORT_23(4).Visible = True
                LED_OFF_PORT_23(4).Visible = False
                LED_OFF_PORT_23(5).Visible = True
                LED_ON_PORT_23(5).Visible = False

            ' 1F is binary 1 1111, the highest value handled, so lamps 0 to 4 light.
            Case "1F"

                ' This is the only case in either method with five pairs in the lit-first order.
                ' Text above "1F", such as "20", matches no case here and leaves every image as it
                ' was.
                LED_ON_PORT_23(0).Visible = True
                LED_OFF_PORT_23(0).Visible = False
                LED_ON_PORT_23(1).Visible = True
                LED_OFF_PORT_23(1).Visible = False
                LED_ON_PORT_23(2).Visible = True
                LED_OFF_PORT_23(2).Visible = False
                LED_ON_PORT_23(3).Visible = True
                LED_OFF_PORT_23(3).Visible = False
                LED_ON_PORT_23(4).Visible = True
                LED_OFF_PORT_23(4).Visible = False
                ' Lamp 5 would be bit 5, which no value up to 1F sets. Every case in both methods
                ' therefore leaves lamp 5 off.
                LED_OFF_PORT_23(5).Visible = True
                LED_ON_PORT_23(5).Visible = False

        End Select

    End Sub


End Class
