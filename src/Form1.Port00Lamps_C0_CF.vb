' Turns the two-character text in Port00 into the on or off state of eight LED images, each drawn
' as an ON control from LED_ON_PORT_00 and an OFF control from LED_OFF_PORT_00 at the same index,
' with one of the two made visible. Read_PortA_C0_CF handles only the sixteen values whose high
' digit is C. A matching case sets all eight pairs, so the pattern shown never depends on the
' previous value. It also recolours PORT_00 fields 4 and 6. Port00 must hold the text before the
' call, because the method reads it once and writes only to controls.
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form

#Region "Sub Read_PortA"
	''' <summary>
	''' Shows the value in Port00 on the eight port LEDs, one LED per bit, with index 0 as the least
	''' significant bit. Only the sixteen strings C0 to CF are handled. Any other value, including
	''' an empty string or Nothing, matches no Case and leaves every LED and field as it was.
	''' </summary>
	Sub Read_PortA_C0_CF()
		
		'Read_PortA_C0_CF =====================================================================================================
		
		Select Case Port00
			' The high digit C is binary 1100, so in all sixteen cases LEDs 7 and 6 are on and
			' LEDs 5 and 4 are off. Only LEDs 0 to 3 follow the low digit. These upper lines are
			' fixed for C, so copying a case for another high digit means changing them as well.
			' C0 has a low digit of 0, so LEDs 0 to 3 are all off.
			Case "C0" ' --------------------------------------------------------------------------------------
				' Each pair sets the control that should show before hiding the other one. For an
				' LED that is off, the OFF control is made visible first. For an LED that is on,
				' the ON control goes first, as in LED 6 further down.
				LED_OFF_PORT_00(0).Visible = True
				LED_ON_PORT_00(0).Visible = False
				' LEDs 1, 2 and 3 repeat the off pair because a low digit of 0 has no bits set. In
				' the later cases these three pairs, with LED 0, are the only lines whose values
				' change.
				LED_OFF_PORT_00(1).Visible = True
				LED_ON_PORT_00(1).Visible = False
				LED_OFF_PORT_00(2).Visible = True
				LED_ON_PORT_00(2).Visible = False
				LED_OFF_PORT_00(3).Visible = True
				LED_ON_PORT_00(3).Visible = False
				' LED 4 is bit 4, the lowest bit of the high digit C. That bit is 0, so this pair
				' is the same off pair in every case.
				LED_OFF_PORT_00(4).Visible = True
				LED_ON_PORT_00(4).Visible = False
				' FromOle reads the number as 0x00BBGGRR, so &HFFC0C0 gives red C0, green C0 and
				' blue FF. Field 4 gets this colour in every case, alongside LED 4 being off.
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				' LED 5 is bit 5, also 0 in C, so it is off here and in every case below.
				LED_OFF_PORT_00(5).Visible = True
				LED_ON_PORT_00(5).Visible = False
				' LED 6 is bit 6, the lower of the two set bits in C, so its ON control is shown
				' and its OFF control hidden.
				LED_ON_PORT_00(6).Visible = True
				LED_OFF_PORT_00(6).Visible = False
				' By the same byte order, &H8080FF gives red FF, green 80 and blue 80. Field 6
				' gets it in every case, alongside LED 6 being on. Only fields 4 and 6 are
				' recoloured in this method. Fields 0 to 3, 5 and 7 keep whatever colour they
				' already had.
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				' Only one branch of the Select Case runs, so this last pair closes the update.
				' Nothing later in the call can change LED 7 again.
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
			' Cases match by string equality, not by number. Port00 must be exactly these two
			' characters, so "C1 " with a trailing space lands in no case.
			Case "C1" ' --------------------------------------------------------------------------------------
				' Each case differs from the one before only in LEDs 0 to 3, counting the low
				' digit up by one. C1 differs from C0 only in LED 0.
				LED_ON_PORT_00(0).Visible = True
				' Here LED 0 is on, so its OFF control is hidden second, the reverse of the order
				' used for it in C0.
				LED_OFF_PORT_00(0).Visible = False
				' LEDs 1 to 3 are copied unchanged from C0 because bits 1 to 3 of C1 are still
				' zero.
				LED_OFF_PORT_00(1).Visible = True
				LED_ON_PORT_00(1).Visible = False
				LED_OFF_PORT_00(2).Visible = True
				LED_ON_PORT_00(2).Visible = False
				LED_OFF_PORT_00(3).Visible = True
				LED_ON_PORT_00(3).Visible = False
				LED_OFF_PORT_00(4).Visible = True
				LED_ON_PORT_00(4).Visible = False
				' The colour lines are the same in every case, so fields 4 and 6 look the same for
				' all sixteen values. Only the LED visibility tells two values in this range
				' apart.
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_OFF_PORT_00(5).Visible = True
				LED_ON_PORT_00(5).Visible = False
				LED_ON_PORT_00(6).Visible = True
				LED_OFF_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
			' C2 is 1100 0010, so bit 1 is the only set bit in the low digit. LED 1 is on and LEDs
			' 0, 2 and 3 are off.
			Case "C2" ' --------------------------------------------------------------------------------------
				LED_OFF_PORT_00(0).Visible = True
				LED_ON_PORT_00(0).Visible = False
				' Going from C1 to C2 clears bit 0 and sets bit 1, so two low pairs change from
				' the previous case, not one.
				LED_ON_PORT_00(1).Visible = True
				LED_OFF_PORT_00(1).Visible = False
				LED_OFF_PORT_00(2).Visible = True
				LED_ON_PORT_00(2).Visible = False
				LED_OFF_PORT_00(3).Visible = True
				LED_ON_PORT_00(3).Visible = False
				LED_OFF_PORT_00(4).Visible = True
				LED_ON_PORT_00(4).Visible = False
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_OFF_PORT_00(5).Visible = True
				LED_ON_PORT_00(5).Visible = False
				LED_ON_PORT_00(6).Visible = True
				LED_OFF_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
			' C3 is 1100 0011, so LEDs 0 and 1 are on and LEDs 2 and 3 are off.
			Case "C3" ' --------------------------------------------------------------------------------------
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
				LED_OFF_PORT_00(5).Visible = True
				LED_ON_PORT_00(5).Visible = False
				LED_ON_PORT_00(6).Visible = True
				LED_OFF_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
			' C4 is 1100 0100. The carry from C3 clears bits 0 and 1 and sets bit 2, so three low
			' pairs change at once and LED 2 is the only one of the low four that is on.
			Case "C4" ' --------------------------------------------------------------------------------------
				LED_OFF_PORT_00(0).Visible = True
				LED_ON_PORT_00(0).Visible = False
				LED_OFF_PORT_00(1).Visible = True
				LED_ON_PORT_00(1).Visible = False
				LED_ON_PORT_00(2).Visible = True
				LED_OFF_PORT_00(2).Visible = False
				LED_OFF_PORT_00(3).Visible = True
				LED_ON_PORT_00(3).Visible = False
				' From here to the end of the case, the upper block is copied word for word into
				' all sixteen cases. A change to how LEDs 4 to 7 or fields 4 and 6 look must be
				' made sixteen times to stay consistent.
				LED_OFF_PORT_00(4).Visible = True
				LED_ON_PORT_00(4).Visible = False
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_OFF_PORT_00(5).Visible = True
				LED_ON_PORT_00(5).Visible = False
				LED_ON_PORT_00(6).Visible = True
				LED_OFF_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
			' C5 is 1100 0101, so LEDs 0, 2, 6 and 7 are on and LEDs 1, 3, 4 and 5 are off.
			Case "C5" ' --------------------------------------------------------------------------------------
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
				LED_OFF_PORT_00(5).Visible = True
				LED_ON_PORT_00(5).Visible = False
				LED_ON_PORT_00(6).Visible = True
				LED_OFF_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
			' C6 is 1100 0110, so LEDs 1 and 2 are on and LEDs 0 and 3 are off.
			Case "C6" ' --------------------------------------------------------------------------------------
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
				LED_OFF_PORT_00(5).Visible = True
				LED_ON_PORT_00(5).Visible = False
				LED_ON_PORT_00(6).Visible = True
				LED_OFF_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
			' C7 is 1100 0111, the last value before bit 3 is needed. LEDs 0, 1 and 2 are on and
			' LED 3 is still off.
			Case "C7" ' --------------------------------------------------------------------------------------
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
				LED_OFF_PORT_00(5).Visible = True
				LED_ON_PORT_00(5).Visible = False
				LED_ON_PORT_00(6).Visible = True
				LED_OFF_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
			' C8 is 1100 1000. The carry out of C7 clears bits 0 to 2 and sets bit 3, so all four
			' low pairs differ from the previous case.
			Case "C8" ' --------------------------------------------------------------------------------------
				LED_OFF_PORT_00(0).Visible = True
				LED_ON_PORT_00(0).Visible = False
				LED_OFF_PORT_00(1).Visible = True
				LED_ON_PORT_00(1).Visible = False
				LED_OFF_PORT_00(2).Visible = True
				LED_ON_PORT_00(2).Visible = False
				' LED 3 is bit 3, worth 8. It stays on in every case from here through CF, because
				' every low digit from 8 to F has that bit set.
				LED_ON_PORT_00(3).Visible = True
				LED_OFF_PORT_00(3).Visible = False
				LED_OFF_PORT_00(4).Visible = True
				LED_ON_PORT_00(4).Visible = False
				PORT_00(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				LED_OFF_PORT_00(5).Visible = True
				LED_ON_PORT_00(5).Visible = False
				LED_ON_PORT_00(6).Visible = True
				LED_OFF_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
			' C9 is 1100 1001, so LEDs 0 and 3 are on and LEDs 1 and 2 are off.
			Case "C9" ' --------------------------------------------------------------------------------------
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
				LED_OFF_PORT_00(5).Visible = True
				LED_ON_PORT_00(5).Visible = False
				LED_ON_PORT_00(6).Visible = True
				LED_OFF_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
			' CA is 1100 1010, so LEDs 1, 3, 6 and 7 are on and LEDs 0, 2, 4 and 5 are off.
			Case "CA" ' --------------------------------------------------------------------------------------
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
				LED_OFF_PORT_00(5).Visible = True
				LED_ON_PORT_00(5).Visible = False
				LED_ON_PORT_00(6).Visible = True
				LED_OFF_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
			' CB is 1100 1011, so LEDs 0, 1 and 3 are on and only LED 2 of the low four is off.
			Case "CB" ' --------------------------------------------------------------------------------------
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
				LED_OFF_PORT_00(5).Visible = True
				LED_ON_PORT_00(5).Visible = False
				LED_ON_PORT_00(6).Visible = True
				LED_OFF_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
			' CC is 1100 1100, so the low digit repeats the high one. Reading from LED 7 down
			' gives on, on, off, off, and then the same again.
			Case "CC" ' --------------------------------------------------------------------------------------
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
				LED_OFF_PORT_00(5).Visible = True
				LED_ON_PORT_00(5).Visible = False
				LED_ON_PORT_00(6).Visible = True
				LED_OFF_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
			' CD is 1100 1101, so LEDs 0, 2 and 3 are on and LED 1 is off.
			Case "CD" ' --------------------------------------------------------------------------------------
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
				LED_OFF_PORT_00(5).Visible = True
				LED_ON_PORT_00(5).Visible = False
				LED_ON_PORT_00(6).Visible = True
				LED_OFF_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
			' CE is 1100 1110, so LEDs 1, 2 and 3 are on and LED 0 is the only low LED left off.
			Case "CE" ' --------------------------------------------------------------------------------------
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
				LED_OFF_PORT_00(5).Visible = True
				LED_ON_PORT_00(5).Visible = False
				LED_ON_PORT_00(6).Visible = True
				LED_OFF_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
			' CF is 1100 1111, so every LED except 4 and 5 is on.
			Case "CF" ' --------------------------------------------------------------------------------------
				' Every case rewrites all eight pairs, so a call with CF after CA switches on only
				' LEDs 0 and 2. The rest already match, and the same lines run regardless of what
				' was shown before.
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
				LED_OFF_PORT_00(5).Visible = True
				LED_ON_PORT_00(5).Visible = False
				LED_ON_PORT_00(6).Visible = True
				LED_OFF_PORT_00(6).Visible = False
				PORT_00(6).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
				LED_ON_PORT_00(7).Visible = True
				LED_OFF_PORT_00(7).Visible = False
		End Select
	End Sub
#End Region
End Class
