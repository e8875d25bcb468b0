' Turns a two-character hex text in Port00, from 20 to 2F, into the display of eight LED image
' pairs on Form1. It also sets a fixed back colour on two PORT_00 controls. The method reads
' Port00 once, through a Select Case on string labels. It writes only to the LED_ON_PORT_00,
' LED_OFF_PORT_00 and PORT_00 control arrays. Each matched case sets all eight pairs, so the
' display depends only on the current value and not on earlier calls. Port00 must already hold the
' value before the method runs, since nothing here reads a port or converts a number.
Option Strict Off
Option Explicit On

Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Shows the value in Port00 on eight LED positions, one per bit, with index 0 as the least
	''' significant bit. Each position is a pair of images, and afterwards exactly one image of each
	''' pair is visible. Any other value, including lowercase hex, leading spaces or a one-digit
	''' form, matches no case and leaves every LED and colour as it was.
	''' </summary>
	Sub Read_PortA_20_2F()
		' Every value from 20 to 2F hex has bits 7, 6 and 4 clear and bit 5 set. So only bits 0 to
		' 3 differ between the cases below, and they follow the last hex digit.
		Select Case Port00
			
			' 20 = 0010 0000: only bit 5 is on.
			Case "20"
                ' The low digit 0 is 0000, so pairs 0 to 3 all show their OFF image. Each pair has
                ' both of its images written here, so its final state never rests on what an
                ' earlier call left in it.
                LED_OFF_PORT_00(0).Visible = True
                LED_ON_PORT_00(0).Visible = False
                LED_OFF_PORT_00(1).Visible = True
                LED_ON_PORT_00(1).Visible = False
                LED_OFF_PORT_00(2).Visible = True
                LED_ON_PORT_00(2).Visible = False
                LED_OFF_PORT_00(3).Visible = True
                LED_ON_PORT_00(3).Visible = False
                ' Bit 4 is clear from 20 to 2F, so pair 4 shows OFF in all sixteen cases.
                LED_OFF_PORT_00(4).Visible = True
                LED_ON_PORT_00(4).Visible = False
                ' FromOle reads &HBBGGRR, with blue in the low byte's place at the left. An RGB
                ' constant put here would give a different colour. This method never sets fields 4
                ' and 6 to any other colour, so anything that needs them back must reset them
                ' itself.
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                ' Bit 5 is on for every value in 20 to 2F, so every case shows this LED as on.
                LED_ON_PORT_00(5).Visible = True
                ' Hiding the OFF image right after showing the ON one leaves the pair with one
                ' visible image once the case finishes.
                LED_OFF_PORT_00(5).Visible = False
                ' Bit 6 is clear throughout this range, so pair 6 is OFF in every case even though
                ' its PORT_00 control is recoloured just below.
                LED_OFF_PORT_00(6).Visible = True
                LED_ON_PORT_00(6).Visible = False
                ' This is the same colour as field 4 and is set in every case. Changing one case
                ' alone would make the fields depend on the low digit.
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                ' Bit 7 is clear in every value here. Unlike indices 4 and 6, PORT_00(7) gets no
                ' colour from this method.
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False
            ' 21 = 0010 0001: bits 0 and 5 are on.
            Case "21"

                ' Low digit 1 turns pair 0 on, and against case 20 this pair is the only change.
                ' In on pairs the ON image is shown first and the OFF image hidden second, the
                ' reverse of off pairs. Both lines run before the method returns, so the order
                ' within a pair does not change the final display.
                LED_ON_PORT_00(0).Visible = True
                LED_OFF_PORT_00(0).Visible = False
                LED_OFF_PORT_00(1).Visible = True
                LED_ON_PORT_00(1).Visible = False
                LED_OFF_PORT_00(2).Visible = True
                LED_ON_PORT_00(2).Visible = False
                LED_OFF_PORT_00(3).Visible = True
                LED_ON_PORT_00(3).Visible = False
                LED_OFF_PORT_00(4).Visible = True
                LED_ON_PORT_00(4).Visible = False
                ' FromOle takes red from the lowest byte of the value, so swapping the first and
                ' last byte pairs of this literal would swap red and blue.
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_OFF_PORT_00(6).Visible = True
                LED_ON_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False
            ' 22 = 0010 0010: bits 1 and 5 are on.
            Case "22"

                ' From 21 to 22 the low digit goes from 0001 to 0010, so pair 0 goes back to OFF
                ' and pair 1 turns on. A carry like this can change more than one pair between
                ' neighbouring values.
                LED_OFF_PORT_00(0).Visible = True
                LED_ON_PORT_00(0).Visible = False
                LED_ON_PORT_00(1).Visible = True
                LED_OFF_PORT_00(1).Visible = False
                LED_OFF_PORT_00(2).Visible = True
                LED_ON_PORT_00(2).Visible = False
                LED_OFF_PORT_00(3).Visible = True
                LED_ON_PORT_00(3).Visible = False
                LED_OFF_PORT_00(4).Visible = True
                LED_ON_PORT_00(4).Visible = False
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_OFF_PORT_00(6).Visible = True
                LED_ON_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False

            ' 23 = 0010 0011: bits 0, 1 and 5 are on.
            Case "23"

                ' Low digit 3 is 0011, which sets both pairs 0 and 1. This is case 21's pair 0 and
                ' case 22's pair 1 combined, while pairs 2 and 3 stay OFF.
                LED_ON_PORT_00(0).Visible = True
                LED_OFF_PORT_00(0).Visible = False
                LED_ON_PORT_00(1).Visible = True
                LED_OFF_PORT_00(1).Visible = False
                LED_OFF_PORT_00(2).Visible = True
                LED_ON_PORT_00(2).Visible = False
                LED_OFF_PORT_00(3).Visible = True
                LED_ON_PORT_00(3).Visible = False
                LED_OFF_PORT_00(4).Visible = True
                LED_ON_PORT_00(4).Visible = False
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_OFF_PORT_00(6).Visible = True
                LED_ON_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False

            ' 24 = 0010 0100: bits 2 and 5 are on.
            Case "24"

                ' Going from 23 to 24 carries through two bits: pairs 0 and 1 turn off and pair 2
                ' turns on. An edit that follows the count must therefore touch three pairs here,
                ' not one.
                LED_OFF_PORT_00(0).Visible = True
                LED_ON_PORT_00(0).Visible = False
                LED_OFF_PORT_00(1).Visible = True
                LED_ON_PORT_00(1).Visible = False
                LED_ON_PORT_00(2).Visible = True
                LED_OFF_PORT_00(2).Visible = False
                LED_OFF_PORT_00(3).Visible = True
                LED_ON_PORT_00(3).Visible = False
                LED_OFF_PORT_00(4).Visible = True
                LED_ON_PORT_00(4).Visible = False
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_OFF_PORT_00(6).Visible = True
                LED_ON_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False

            ' 25 = 0010 0101: bits 0, 2 and 5 are on.
            Case "25"

                ' Low digit 5 is 0101, which is case 24 with bit 0 added, so only pair 0 differs
                ' from the previous case.
                LED_ON_PORT_00(0).Visible = True
                LED_OFF_PORT_00(0).Visible = False
                LED_OFF_PORT_00(1).Visible = True
                LED_ON_PORT_00(1).Visible = False
                LED_ON_PORT_00(2).Visible = True
                LED_OFF_PORT_00(2).Visible = False
                LED_OFF_PORT_00(3).Visible = True
                LED_ON_PORT_00(3).Visible = False
                LED_OFF_PORT_00(4).Visible = True
                LED_ON_PORT_00(4).Visible = False
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_OFF_PORT_00(6).Visible = True
                LED_ON_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False

            ' 26 = 0010 0110: bits 1, 2 and 5 are on.
            Case "26"

                ' Case 26 differs from 25 in two pairs: pair 0 goes off and pair 1 comes on, while
                ' pair 2 keeps its ON image.
                LED_OFF_PORT_00(0).Visible = True
                LED_ON_PORT_00(0).Visible = False
                LED_ON_PORT_00(1).Visible = True
                LED_OFF_PORT_00(1).Visible = False
                LED_ON_PORT_00(2).Visible = True
                LED_OFF_PORT_00(2).Visible = False
                LED_OFF_PORT_00(3).Visible = True
                LED_ON_PORT_00(3).Visible = False
                LED_OFF_PORT_00(4).Visible = True
                LED_ON_PORT_00(4).Visible = False
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_OFF_PORT_00(6).Visible = True
                LED_ON_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False

            ' 27 = 0010 0111: bits 0, 1, 2 and 5 are on.
            Case "27"

                ' Low digit 7 is 0111 and lights pairs 0, 1 and 2 together. Pair 3 is still OFF,
                ' as in every case from 20 up to 27.
                LED_ON_PORT_00(0).Visible = True
                LED_OFF_PORT_00(0).Visible = False
                LED_ON_PORT_00(1).Visible = True
                LED_OFF_PORT_00(1).Visible = False
                LED_ON_PORT_00(2).Visible = True
                LED_OFF_PORT_00(2).Visible = False
                LED_OFF_PORT_00(3).Visible = True
                LED_ON_PORT_00(3).Visible = False
                LED_OFF_PORT_00(4).Visible = True
                LED_ON_PORT_00(4).Visible = False
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_OFF_PORT_00(6).Visible = True
                LED_ON_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False

            ' 28 = 0010 1000: bits 3 and 5 are on.
            Case "28"

                ' 28 is the largest carry in this range. From 27 the low digit goes from 0111 to
                ' 1000, so pairs 0, 1 and 2 all turn off and pair 3 turns on for the first time.
                LED_OFF_PORT_00(0).Visible = True
                LED_ON_PORT_00(0).Visible = False
                LED_OFF_PORT_00(1).Visible = True
                LED_ON_PORT_00(1).Visible = False
                LED_OFF_PORT_00(2).Visible = True
                LED_ON_PORT_00(2).Visible = False
                ' The digits 8 to F all have bit 3 set, so pair 3 shows ON in every case from here
                ' through 2F. In those cases pairs 0 to 2 repeat the case eight lower, for example
                ' 2A repeats 22.
                LED_ON_PORT_00(3).Visible = True
                LED_OFF_PORT_00(3).Visible = False
                LED_OFF_PORT_00(4).Visible = True
                LED_ON_PORT_00(4).Visible = False
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_OFF_PORT_00(6).Visible = True
                LED_ON_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False

            ' 29 = 0010 1001: bits 0, 3 and 5 are on.
            Case "29"

                ' Low digit 9 is 1001 and adds bit 0 to case 28, so pairs 0 and 3 are the only ON
                ' pairs among bits 0 to 3.
                LED_ON_PORT_00(0).Visible = True
                LED_OFF_PORT_00(0).Visible = False
                LED_OFF_PORT_00(1).Visible = True
                LED_ON_PORT_00(1).Visible = False
                LED_OFF_PORT_00(2).Visible = True
                LED_ON_PORT_00(2).Visible = False
                LED_ON_PORT_00(3).Visible = True
                LED_OFF_PORT_00(3).Visible = False
                LED_OFF_PORT_00(4).Visible = True
                LED_ON_PORT_00(4).Visible = False
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_OFF_PORT_00(6).Visible = True
                LED_ON_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False

            ' 2A = 0010 1010: bits 1, 3 and 5 are on. The case label must be uppercase to match.
            Case "2A"

                ' Low digit A is 1010, the same pattern as 2 plus bit 3. Pairs 0 to 2 here copy
                ' case 22, and pair 3 is ON.
                LED_OFF_PORT_00(0).Visible = True
                LED_ON_PORT_00(0).Visible = False
                LED_ON_PORT_00(1).Visible = True
                LED_OFF_PORT_00(1).Visible = False
                LED_OFF_PORT_00(2).Visible = True
                LED_ON_PORT_00(2).Visible = False
                LED_ON_PORT_00(3).Visible = True
                LED_OFF_PORT_00(3).Visible = False
                LED_OFF_PORT_00(4).Visible = True
                LED_ON_PORT_00(4).Visible = False
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_OFF_PORT_00(6).Visible = True
                LED_ON_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False

            ' 2B = 0010 1011: bits 0, 1, 3 and 5 are on.
            Case "2B"

                ' B is 8 + 3, so pairs 0 to 2 match case 23, with pairs 0 and 1 ON. Pair 3 adds
                ' the ON for the 8.
                LED_ON_PORT_00(0).Visible = True
                LED_OFF_PORT_00(0).Visible = False
                LED_ON_PORT_00(1).Visible = True
                LED_OFF_PORT_00(1).Visible = False
                LED_OFF_PORT_00(2).Visible = True
                LED_ON_PORT_00(2).Visible = False
                LED_ON_PORT_00(3).Visible = True
                LED_OFF_PORT_00(3).Visible = False
                LED_OFF_PORT_00(4).Visible = True
                LED_ON_PORT_00(4).Visible = False
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_OFF_PORT_00(6).Visible = True
                LED_ON_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False

            ' 2C = 0010 1100: bits 2, 3 and 5 are on.
            Case "2C"

                ' C is 8 + 4, so pairs 0 to 2 repeat case 24, with only pair 2 ON among them.
                LED_OFF_PORT_00(0).Visible = True
                LED_ON_PORT_00(0).Visible = False
                LED_OFF_PORT_00(1).Visible = True
                LED_ON_PORT_00(1).Visible = False
                LED_ON_PORT_00(2).Visible = True
                LED_OFF_PORT_00(2).Visible = False
                LED_ON_PORT_00(3).Visible = True
                LED_OFF_PORT_00(3).Visible = False
                LED_OFF_PORT_00(4).Visible = True
                LED_ON_PORT_00(4).Visible = False
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_OFF_PORT_00(6).Visible = True
                LED_ON_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False

            ' 2D = 0010 1101: bits 0, 2, 3 and 5 are on.
            Case "2D"

                ' D is 8 + 5, so pairs 0 and 2 are ON as in case 25. The OFF of pair 1 between
                ' them must stay when either neighbour is edited.
                LED_ON_PORT_00(0).Visible = True
                LED_OFF_PORT_00(0).Visible = False
                LED_OFF_PORT_00(1).Visible = True
                LED_ON_PORT_00(1).Visible = False
                LED_ON_PORT_00(2).Visible = True
                LED_OFF_PORT_00(2).Visible = False
                LED_ON_PORT_00(3).Visible = True
                LED_OFF_PORT_00(3).Visible = False
                LED_OFF_PORT_00(4).Visible = True
                LED_ON_PORT_00(4).Visible = False
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_OFF_PORT_00(6).Visible = True
                LED_ON_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False

            ' 2E = 0010 1110: bits 1, 2, 3 and 5 are on.
            Case "2E"

                ' E is 8 + 6, which keeps pair 0 OFF while pairs 1, 2 and 3 are ON. This case
                ' differs from 2F only in pair 0.
                LED_OFF_PORT_00(0).Visible = True
                LED_ON_PORT_00(0).Visible = False
                LED_ON_PORT_00(1).Visible = True
                LED_OFF_PORT_00(1).Visible = False
                LED_ON_PORT_00(2).Visible = True
                LED_OFF_PORT_00(2).Visible = False
                LED_ON_PORT_00(3).Visible = True
                LED_OFF_PORT_00(3).Visible = False
                LED_OFF_PORT_00(4).Visible = True
                LED_ON_PORT_00(4).Visible = False
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_OFF_PORT_00(6).Visible = True
                LED_ON_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False

            ' 2F = 0010 1111: bits 0 to 3 and bit 5 are on. This is the last value handled here,
            ' and 30 falls through with no change.
            Case "2F"

                ' F is 1111 and shows every pair from 0 to 3 as ON. Together with pair 5 that
                ' makes five ON images visible, while pairs 4, 6 and 7 stay OFF.
                LED_ON_PORT_00(0).Visible = True
                LED_OFF_PORT_00(0).Visible = False
                LED_ON_PORT_00(1).Visible = True
                LED_OFF_PORT_00(1).Visible = False
                LED_ON_PORT_00(2).Visible = True
                LED_OFF_PORT_00(2).Visible = False
                LED_ON_PORT_00(3).Visible = True
                LED_OFF_PORT_00(3).Visible = False
                LED_OFF_PORT_00(4).Visible = True
                LED_ON_PORT_00(4).Visible = False
                PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                LED_ON_PORT_00(5).Visible = True
                LED_OFF_PORT_00(5).Visible = False
                LED_OFF_PORT_00(6).Visible = True
                LED_ON_PORT_00(6).Visible = False
                PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                ' This last pair completes the sixteen Visible writes, two for each of the eight
                ' pairs, that every case makes alongside its two colour writes.
                LED_OFF_PORT_00(7).Visible = True
                LED_ON_PORT_00(7).Visible = False
        End Select
		
	End Sub
End Class
