' Mirrors the value held in the form-level Port01 onto eight pairs of pictures, one pair per bit,
' with LED_ON_PORT_01(n) and LED_OFF_PORT_01(n) showing the on and off state of bit n. Port01 is
' only read here, so the caller must set it before the call. The three control arrays must be in
' place on the form. Each accepted value from 40 to 4F has its own hand-written case that sets all
' eight pairs, so after a matching call the display depends only on the current value and not on
' earlier calls. Two fixed background colours are also applied to PORT_01 at indices 4 and 6.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
    '--- Emulieren I/O-Port B 0x40-0x4F ---------------------------------------------
    Public Sub Read_PortB_40_4F()

        ' Port01 must be exactly two uppercase hex digits, because the match is a case-sensitive
        ' string comparison. "4a", " 4A" or "0x4A" match no case, and neither does any value
        ' outside 40 to 4F. When nothing matches, no control is touched and the LEDs keep the
        ' state from the previous call. Nothing compares like an empty string here, so it also
        ' falls through without an error.
        Select Case Port01
            ' Bit n of the low nibble drives LED index n for n from 0 to 3. For example, "4B" is
            ' 0100 1011, so LEDs 0, 1 and 3 light, LED 2 stays dark, and bit 6 lights from the
            ' fixed high nibble.
            Case "40"
                ' Each bit is set as a pair: the picture for the new state is shown and the other
                ' is hidden. Both lines are needed, because the previous call may have left either
                ' picture visible for this bit.
                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False
                ' In "40" the low nibble is 0000, so bits 0 to 3 all show their off picture. The
                ' other fifteen cases repeat this block and change only the pairs for bits 0 to 3.
                ' A new case must keep the same shape, because any pair a case leaves out keeps
                ' whatever an earlier call set.
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                ' Within a pair, the order of the two assignments changes only the short state
                ' between them. The final result is one picture shown and one hidden, whichever
                ' comes first. The pairs for different bits touch different controls, so their
                ' order within a case does not matter either.
                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False
                ' Bits 4 to 7 are written the same way in every case. The high nibble of every
                ' accepted value is 4 (binary 0100), so only bit 6 is lit among them. Accepting
                ' values outside 40 to 4F would mean these fixed lines must vary per case.
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                ' FromOle reads the value in BGR order, so the low byte is red. This colour and
                ' the one for bit 6 never depend on Port01. They are reapplied on every matching
                ' call, and the result is the same each time.
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                ' Bit 5 is the third bit of the high nibble 0100 and is 0, so its off picture is
                ' shown in every case. No background colour is written for index 5 here or in any
                ' other case.
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                ' Bit 6 is the 1 in the high nibble 4, so its LED is on for every value from 40 to
                ' 4F.
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                ' Only PORT_01(4) and PORT_01(6) get a colour from this method. The other PORT_01
                ' entries are never touched here, so they keep whatever colour they already had.
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                ' Bit 7 is the top bit of the byte and the leading 0 of 0100, so it stays dark for
                ' all sixteen accepted values. Lighting it would need a value of 80 or higher, and
                ' no case accepts one.
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False

            Case "41"
                ' This case differs from "40" only in bit 0, which is the sole low-nibble bit set
                ' in 1.
                LED_ON_PORT_01(0).Visible = True
                LED_OFF_PORT_01(0).Visible = False
                ' From bit 1 upward, every line matches "40". In hex 41 is decimal 65, one more
                ' than 40, which is 64.
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False

            ' A low nibble of 2 is 0010, so only LED 1 lights among 0 to 3.
            Case "42"
                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False

            ' A low nibble of 3 is 0011, so LEDs 0 and 1 light and LEDs 2 and 3 stay dark.
            Case "43"
                LED_ON_PORT_01(0).Visible = True
                LED_OFF_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False

            ' A low nibble of 4 is 0100, so only LED 2 lights among 0 to 3.
            Case "44"
                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False

            ' A low nibble of 5 is 0101, so LEDs 0 and 2 light while LEDs 1 and 3 stay dark.
            Case "45"
                LED_ON_PORT_01(0).Visible = True
                LED_OFF_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False

            ' A low nibble of 6 is 0110, so LEDs 1 and 2 light and LEDs 0 and 3 stay dark.
            Case "46"
                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False

            ' A low nibble of 7 is 0111, so LEDs 0, 1 and 2 light. This is the last case in which
            ' LED 3 stays dark, because every value from 48 up has bit 3 set.
            Case "47"
                LED_ON_PORT_01(0).Visible = True
                LED_OFF_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False
                LED_OFF_PORT_01(3).Visible = True
                LED_ON_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False

            ' This is the first case with bit 3 set, since 8 is 1000. Only LED 3 lights among 0 to
            ' 3.
            Case "48"
                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False

            ' A low nibble of 9 is 1001, so LEDs 0 and 3 light and LEDs 1 and 2 stay dark.
            Case "49"
                LED_ON_PORT_01(0).Visible = True
                LED_OFF_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False

            ' A low nibble of A is 1010, so LEDs 1 and 3 light. From this case on, the second
            ' digit is a letter, and only the uppercase form matches.
            Case "4A"
                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False

            Case "4B"
                LED_ON_PORT_01(0).Visible = True
                LED_OFF_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False
                LED_OFF_PORT_01(2).Visible = True
                LED_ON_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False

            ' A low nibble of C is 1100, so LEDs 2 and 3 light and LEDs 0 and 1 stay dark.
            Case "4C"
                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False

            ' A low nibble of D is 1101, so LEDs 0, 2 and 3 light and LED 1 stays dark.
            Case "4D"
                LED_ON_PORT_01(0).Visible = True
                LED_OFF_PORT_01(0).Visible = False
                LED_OFF_PORT_01(1).Visible = True
                LED_ON_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False

            ' A low nibble of E is 1110, so LEDs 1, 2 and 3 light and only LED 0 stays dark.
            Case "4E"
                LED_OFF_PORT_01(0).Visible = True
                LED_ON_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False

            ' A low nibble of F is 1111, so LEDs 0 to 3 all light. Together with bit 6, five LEDs
            ' are on.
            Case "4F"
                LED_ON_PORT_01(0).Visible = True
                LED_OFF_PORT_01(0).Visible = False
                LED_ON_PORT_01(1).Visible = True
                LED_OFF_PORT_01(1).Visible = False
                LED_ON_PORT_01(2).Visible = True
                LED_OFF_PORT_01(2).Visible = False
                LED_ON_PORT_01(3).Visible = True
                LED_OFF_PORT_01(3).Visible = False
                ' Even in the highest accepted case, bits 4 to 7 are written exactly as in "40".
                ' Here 4F is decimal 79, and the pattern for the upper four LEDs is the same from
                ' 64 through 79.
                LED_OFF_PORT_01(4).Visible = True
                LED_ON_PORT_01(4).Visible = False
                PORT_01(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_01(5).Visible = True
                LED_ON_PORT_01(5).Visible = False
                LED_ON_PORT_01(6).Visible = True
                LED_OFF_PORT_01(6).Visible = False
                PORT_01(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                ' This pair ends the last case. Any Port01 value not listed above skips every
                ' case, and the method then returns with all sixteen pictures and both colours as
                ' they were.
                LED_OFF_PORT_01(7).Visible = True
                LED_ON_PORT_01(7).Visible = False

        End Select

    End Sub

End Class
