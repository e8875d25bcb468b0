' Turns one hexadecimal digit held in Port00 into a row of eight on/off lamps on the form. Each
' lamp is drawn as two picture boxes at the same index, one from LED_ON_PORT_00 and one from
' LED_OFF_PORT_00, and the lamp looks lit when the ON box is the visible one. Read_PortA_0_F reads
' Port00 once, picks the branch for that digit, and sets the Visible state of both boxes for all
' eight lamps. It also sets the back colour of PORT_00 fields 4 and 6. It returns nothing and
' keeps no state of its own, so calling it again after Port00 changes redraws the row from the new
' digit alone.
Option Strict Off
Option Explicit On
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Shows one hex digit on lamps 0 to 3 and forces lamps 4 to 7 off. Any other value matches no
	''' case, so every lamp and colour keeps its previous state. That includes Nothing, an empty
	''' string, a two-character value, or a lower-case letter under the default binary Option
	''' Compare. All controls used below must exist at their indices, 0 to 7 in both picture box
	''' arrays and 4 and 6 in PORT_00.
	''' </summary>
	Public Sub Read_PortA_0_F()
		' Each Case compares Port00 with a one-character string, and only the first equal Case
		' runs. Option Strict Off lets this comparison compile even when Port00 is not declared as
		' String. In that case the comparison follows Port00's runtime type.
		Select Case Port00
			' "0" is binary 0000, so all eight lamps are off.
			Case "0"
				' Each branch writes both boxes of every pair and leaves exactly one of them
				' visible. Writing both, rather than only the one that changes, keeps that rule no
				' matter what the lamp showed before the call. It also means a caller never needs
				' to clear the row first.
				Me.LED_OFF_PORT_00.Item(0).Visible = True
				Me.LED_ON_PORT_00.Item(0).Visible = False
				Me.LED_ON_PORT_00.Item(0).Visible = False
				' Lamps 1 to 3 are unlit for "0", so each OFF box is shown and its ON box hidden.
				Me.LED_OFF_PORT_00.Item(1).Visible = True
				Me.LED_ON_PORT_00.Item(1).Visible = False
				Me.LED_OFF_PORT_00.Item(2).Visible = True
				Me.LED_ON_PORT_00.Item(2).Visible = False
				Me.LED_OFF_PORT_00.Item(3).Visible = True
				Me.LED_ON_PORT_00.Item(3).Visible = False
				' Lamps 4 to 7 are set off in every case, because one hex digit carries only bits
				' 0 to 3. An upper bit cannot be shown through this method.
				Me.LED_OFF_PORT_00.Item(4).Visible = True
				Me.LED_ON_PORT_00.Item(4).Visible = False
				' FromOle reads the number as an OLE colour, with red in the low byte, then green,
				' then blue. Every case writes the same value, so fields 4 and 6 return to it
				' whatever digit was written. Other PORT_00 fields are not changed here.
				Me.PORT_00.Item(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				' The colour write between lamps 4 and 5 touches a different control, so moving it
				' within the branch would not change the final display.
				Me.LED_OFF_PORT_00.Item(5).Visible = True
				Me.LED_ON_PORT_00.Item(5).Visible = False
				' If any index here is missing from its collection, Item throws. The lamps already
				' written above keep their new state, so the row would show part of the new digit
				' and part of the old one.
				Me.LED_OFF_PORT_00.Item(6).Visible = True
				Me.LED_ON_PORT_00.Item(6).Visible = False
				' Field 6 gets the same value as field 4 a few lines above. A change to one of
				' these colour writes must be repeated in all sixteen branches to keep the fields
				' consistent.
				Me.PORT_00.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				Me.LED_OFF_PORT_00.Item(7).Visible = True
				Me.LED_ON_PORT_00.Item(7).Visible = False
				
			' "1" is 0001, so only lamp 0 lights.
			Case "1"
				' Lamp n is lit when bit n of the digit's value is 1, counting bit 0 as the ones
				' place. In a lit pair the ON box is shown before the OFF box is hidden, while
				' unlit pairs use the opposite order. Both orders end in the same state.
				Me.LED_ON_PORT_00.Item(0).Visible = True
				Me.LED_OFF_PORT_00.Item(0).Visible = False
				' From lamp 1 onward, this branch matches the "0" branch line for line, so bit 0
				' is the only difference between them.
				Me.LED_OFF_PORT_00.Item(1).Visible = True
				Me.LED_ON_PORT_00.Item(1).Visible = False
				Me.LED_OFF_PORT_00.Item(2).Visible = True
				Me.LED_ON_PORT_00.Item(2).Visible = False
				Me.LED_OFF_PORT_00.Item(3).Visible = True
				Me.LED_ON_PORT_00.Item(3).Visible = False
				Me.LED_OFF_PORT_00.Item(4).Visible = True
				Me.LED_ON_PORT_00.Item(4).Visible = False
				' The colour for field 4 is the same literal as in the "0" branch. A digit change
				' therefore never alters this field's colour, only the lamp boxes.
				Me.PORT_00.Item(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				Me.LED_OFF_PORT_00.Item(5).Visible = True
				Me.LED_ON_PORT_00.Item(5).Visible = False
				Me.LED_OFF_PORT_00.Item(6).Visible = True
				Me.LED_ON_PORT_00.Item(6).Visible = False
				Me.PORT_00.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				Me.LED_OFF_PORT_00.Item(7).Visible = True
				Me.LED_ON_PORT_00.Item(7).Visible = False
				
			' "2" is 0010, so only lamp 1 lights.
			Case "2"
				' Lamp 0 is cleared here because the digit 2 has no ones bit: 2 = 0×1 + 1×2.
				Me.LED_OFF_PORT_00.Item(0).Visible = True
				Me.LED_ON_PORT_00.Item(0).Visible = False
				Me.LED_ON_PORT_00.Item(0).Visible = False
				' Bit 1 carries the value 2, so this is the lamp that turns on for "2".
				Me.LED_ON_PORT_00.Item(1).Visible = True
				Me.LED_OFF_PORT_00.Item(1).Visible = False
				Me.LED_OFF_PORT_00.Item(2).Visible = True
				Me.LED_ON_PORT_00.Item(2).Visible = False
				Me.LED_OFF_PORT_00.Item(3).Visible = True
				Me.LED_ON_PORT_00.Item(3).Visible = False
				Me.LED_OFF_PORT_00.Item(4).Visible = True
				Me.LED_ON_PORT_00.Item(4).Visible = False
				Me.PORT_00.Item(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				Me.LED_OFF_PORT_00.Item(5).Visible = True
				Me.LED_ON_PORT_00.Item(5).Visible = False
				Me.LED_OFF_PORT_00.Item(6).Visible = True
				Me.LED_ON_PORT_00.Item(6).Visible = False
				Me.PORT_00.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				Me.LED_OFF_PORT_00.Item(7).Visible = True
				Me.LED_ON_PORT_00.Item(7).Visible = False
				
			' "3" is 0011, so lamps 0 and 1 light.
			Case "3"
				' 3 = 1 + 2, so the boxes for lamps 0 and 1 both switch to ON, and lamp 2 onward
				' stays unlit.
				Me.LED_ON_PORT_00.Item(0).Visible = True
				Me.LED_OFF_PORT_00.Item(0).Visible = False
				Me.LED_ON_PORT_00.Item(1).Visible = True
				Me.LED_OFF_PORT_00.Item(1).Visible = False
				Me.LED_OFF_PORT_00.Item(2).Visible = True
				Me.LED_ON_PORT_00.Item(2).Visible = False
				Me.LED_OFF_PORT_00.Item(3).Visible = True
				Me.LED_ON_PORT_00.Item(3).Visible = False
				Me.LED_OFF_PORT_00.Item(4).Visible = True
				Me.LED_ON_PORT_00.Item(4).Visible = False
				Me.PORT_00.Item(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				Me.LED_OFF_PORT_00.Item(5).Visible = True
				Me.LED_ON_PORT_00.Item(5).Visible = False
				Me.LED_OFF_PORT_00.Item(6).Visible = True
				Me.LED_ON_PORT_00.Item(6).Visible = False
				Me.PORT_00.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				Me.LED_OFF_PORT_00.Item(7).Visible = True
				Me.LED_ON_PORT_00.Item(7).Visible = False
				
			' "4" is 0100, so only lamp 2 lights.
			Case "4"
				' 4 = 1×4 with nothing in the ones or twos place, so lamps 0 and 1 are cleared
				' here.
				Me.LED_OFF_PORT_00.Item(0).Visible = True
				Me.LED_ON_PORT_00.Item(0).Visible = False
				Me.LED_ON_PORT_00.Item(0).Visible = False
				Me.LED_OFF_PORT_00.Item(1).Visible = True
				Me.LED_ON_PORT_00.Item(1).Visible = False
				' Lamp 2 has weight 4. This is the first branch that shows its ON box.
				Me.LED_ON_PORT_00.Item(2).Visible = True
				Me.LED_OFF_PORT_00.Item(2).Visible = False
				Me.LED_OFF_PORT_00.Item(3).Visible = True
				Me.LED_ON_PORT_00.Item(3).Visible = False
				Me.LED_OFF_PORT_00.Item(4).Visible = True
				Me.LED_ON_PORT_00.Item(4).Visible = False
				Me.PORT_00.Item(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				Me.LED_OFF_PORT_00.Item(5).Visible = True
				Me.LED_ON_PORT_00.Item(5).Visible = False
				Me.LED_OFF_PORT_00.Item(6).Visible = True
				Me.LED_ON_PORT_00.Item(6).Visible = False
				Me.PORT_00.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				Me.LED_OFF_PORT_00.Item(7).Visible = True
				Me.LED_ON_PORT_00.Item(7).Visible = False
				
			' "5" is 0101, so lamps 0 and 2 light.
			Case "5"
				' 5 = 4 + 1: lamp 0 gives the 1 and lamp 2 gives the 4, while lamp 1 in between
				' stays off.
				Me.LED_ON_PORT_00.Item(0).Visible = True
				Me.LED_OFF_PORT_00.Item(0).Visible = False
				Me.LED_OFF_PORT_00.Item(1).Visible = True
				Me.LED_ON_PORT_00.Item(1).Visible = False
				Me.LED_ON_PORT_00.Item(2).Visible = True
				Me.LED_OFF_PORT_00.Item(2).Visible = False
				Me.LED_OFF_PORT_00.Item(3).Visible = True
				Me.LED_ON_PORT_00.Item(3).Visible = False
				Me.LED_OFF_PORT_00.Item(4).Visible = True
				Me.LED_ON_PORT_00.Item(4).Visible = False
				Me.PORT_00.Item(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				Me.LED_OFF_PORT_00.Item(5).Visible = True
				Me.LED_ON_PORT_00.Item(5).Visible = False
				Me.LED_OFF_PORT_00.Item(6).Visible = True
				Me.LED_ON_PORT_00.Item(6).Visible = False
				Me.PORT_00.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				Me.LED_OFF_PORT_00.Item(7).Visible = True
				Me.LED_ON_PORT_00.Item(7).Visible = False
				
			' "6" is 0110, so lamps 1 and 2 light.
			Case "6"
				' 6 = 4 + 2: lamps 1 and 2 light, and lamp 0 is cleared because 6 is even.
				Me.LED_OFF_PORT_00.Item(0).Visible = True
				Me.LED_ON_PORT_00.Item(0).Visible = False
				Me.LED_ON_PORT_00.Item(0).Visible = False
				Me.LED_ON_PORT_00.Item(1).Visible = True
				Me.LED_OFF_PORT_00.Item(1).Visible = False
				Me.LED_ON_PORT_00.Item(2).Visible = True
				Me.LED_OFF_PORT_00.Item(2).Visible = False
				Me.LED_OFF_PORT_00.Item(3).Visible = True
				Me.LED_ON_PORT_00.Item(3).Visible = False
				Me.LED_OFF_PORT_00.Item(4).Visible = True
				Me.LED_ON_PORT_00.Item(4).Visible = False
				Me.PORT_00.Item(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				Me.LED_OFF_PORT_00.Item(5).Visible = True
				Me.LED_ON_PORT_00.Item(5).Visible = False
				Me.LED_OFF_PORT_00.Item(6).Visible = True
				Me.LED_ON_PORT_00.Item(6).Visible = False
				Me.PORT_00.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				Me.LED_OFF_PORT_00.Item(7).Visible = True
				Me.LED_ON_PORT_00.Item(7).Visible = False
				
			' "7" is 0111, so lamps 0, 1 and 2 light.
			Case "7"
				' 7 = 4 + 2 + 1 is the largest digit that lights only the lower three lamps. Lamp
				' 3 below is still written off.
				Me.LED_ON_PORT_00.Item(0).Visible = True
				Me.LED_OFF_PORT_00.Item(0).Visible = False
				Me.LED_ON_PORT_00.Item(1).Visible = True
				Me.LED_OFF_PORT_00.Item(1).Visible = False
				Me.LED_ON_PORT_00.Item(2).Visible = True
				Me.LED_OFF_PORT_00.Item(2).Visible = False
				Me.LED_OFF_PORT_00.Item(3).Visible = True
				Me.LED_ON_PORT_00.Item(3).Visible = False
				Me.LED_OFF_PORT_00.Item(4).Visible = True
				Me.LED_ON_PORT_00.Item(4).Visible = False
				Me.PORT_00.Item(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				Me.LED_OFF_PORT_00.Item(5).Visible = True
				Me.LED_ON_PORT_00.Item(5).Visible = False
				Me.LED_OFF_PORT_00.Item(6).Visible = True
				Me.LED_ON_PORT_00.Item(6).Visible = False
				Me.PORT_00.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				Me.LED_OFF_PORT_00.Item(7).Visible = True
				Me.LED_ON_PORT_00.Item(7).Visible = False
				
			' "8" is 1000, so only lamp 3 lights.
			Case "8"
				' 8 has only the weight-8 bit, so lamps 0 to 2 are cleared before lamp 3 is lit.
				Me.LED_OFF_PORT_00.Item(0).Visible = True
				Me.LED_ON_PORT_00.Item(0).Visible = False
				Me.LED_ON_PORT_00.Item(0).Visible = False
				Me.LED_OFF_PORT_00.Item(1).Visible = True
				Me.LED_ON_PORT_00.Item(1).Visible = False
				Me.LED_OFF_PORT_00.Item(2).Visible = True
				Me.LED_ON_PORT_00.Item(2).Visible = False
				' Lamp 3 has weight 8. This is the first branch in the list that shows its ON box.
				Me.LED_ON_PORT_00.Item(3).Visible = True
				Me.LED_OFF_PORT_00.Item(3).Visible = False
				Me.LED_OFF_PORT_00.Item(4).Visible = True
				Me.LED_ON_PORT_00.Item(4).Visible = False
				Me.PORT_00.Item(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				Me.LED_OFF_PORT_00.Item(5).Visible = True
				Me.LED_ON_PORT_00.Item(5).Visible = False
				Me.LED_OFF_PORT_00.Item(6).Visible = True
				Me.LED_ON_PORT_00.Item(6).Visible = False
				Me.PORT_00.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				Me.LED_OFF_PORT_00.Item(7).Visible = True
				Me.LED_ON_PORT_00.Item(7).Visible = False
				
			' "9" is 1001, so lamps 0 and 3 light.
			Case "9"
				' 9 = 8 + 1, so lamps 0 and 3 light and lamps 1 and 2 between them stay off.
				Me.LED_ON_PORT_00.Item(0).Visible = True
				Me.LED_OFF_PORT_00.Item(0).Visible = False
				Me.LED_OFF_PORT_00.Item(1).Visible = True
				Me.LED_ON_PORT_00.Item(1).Visible = False
				Me.LED_OFF_PORT_00.Item(2).Visible = True
				Me.LED_ON_PORT_00.Item(2).Visible = False
				Me.LED_ON_PORT_00.Item(3).Visible = True
				Me.LED_OFF_PORT_00.Item(3).Visible = False
				Me.LED_OFF_PORT_00.Item(4).Visible = True
				Me.LED_ON_PORT_00.Item(4).Visible = False
				Me.PORT_00.Item(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				Me.LED_OFF_PORT_00.Item(5).Visible = True
				Me.LED_ON_PORT_00.Item(5).Visible = False
				Me.LED_OFF_PORT_00.Item(6).Visible = True
				Me.LED_ON_PORT_00.Item(6).Visible = False
				Me.PORT_00.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				Me.LED_OFF_PORT_00.Item(7).Visible = True
				Me.LED_ON_PORT_00.Item(7).Visible = False
				
			' "A" is 1010, so lamps 1 and 3 light.
			Case "A"
				' "A" stands for ten, which is 8 + 2, so lamps 1 and 3 light. Under binary
				' comparison a lower-case "a" does not reach this branch.
				Me.LED_OFF_PORT_00.Item(0).Visible = True
				Me.LED_ON_PORT_00.Item(0).Visible = False
				Me.LED_ON_PORT_00.Item(0).Visible = False
				Me.LED_ON_PORT_00.Item(1).Visible = True
				Me.LED_OFF_PORT_00.Item(1).Visible = False
				Me.LED_OFF_PORT_00.Item(2).Visible = True
				Me.LED_ON_PORT_00.Item(2).Visible = False
				Me.LED_ON_PORT_00.Item(3).Visible = True
				Me.LED_OFF_PORT_00.Item(3).Visible = False
				Me.LED_OFF_PORT_00.Item(4).Visible = True
				Me.LED_ON_PORT_00.Item(4).Visible = False
				Me.PORT_00.Item(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				Me.LED_OFF_PORT_00.Item(5).Visible = True
				Me.LED_ON_PORT_00.Item(5).Visible = False
				Me.LED_OFF_PORT_00.Item(6).Visible = True
				Me.LED_ON_PORT_00.Item(6).Visible = False
				Me.PORT_00.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				Me.LED_OFF_PORT_00.Item(7).Visible = True
				Me.LED_ON_PORT_00.Item(7).Visible = False
				
			' "B" is 1011, so lamps 0, 1 and 3 light.
			Case "B"
				' "B" stands for eleven, which is 8 + 2 + 1, so lamps 0, 1 and 3 light and only
				' lamp 2 of the low four stays off.
				Me.LED_ON_PORT_00.Item(0).Visible = True
				Me.LED_OFF_PORT_00.Item(0).Visible = False
				Me.LED_ON_PORT_00.Item(1).Visible = True
				Me.LED_OFF_PORT_00.Item(1).Visible = False
				Me.LED_OFF_PORT_00.Item(2).Visible = True
				Me.LED_ON_PORT_00.Item(2).Visible = False
				Me.LED_ON_PORT_00.Item(3).Visible = True
				Me.LED_OFF_PORT_00.Item(3).Visible = False
				Me.LED_OFF_PORT_00.Item(4).Visible = True
				Me.LED_ON_PORT_00.Item(4).Visible = False
				Me.PORT_00.Item(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				Me.LED_OFF_PORT_00.Item(5).Visible = True
				Me.LED_ON_PORT_00.Item(5).Visible = False
				Me.LED_OFF_PORT_00.Item(6).Visible = True
				Me.LED_ON_PORT_00.Item(6).Visible = False
				Me.PORT_00.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				Me.LED_OFF_PORT_00.Item(7).Visible = True
				Me.LED_ON_PORT_00.Item(7).Visible = False
				
			' "C" is 1100, so lamps 2 and 3 light.
			Case "C"
				' "C" stands for twelve, which is 8 + 4, so the two upper lamps of the low four
				' light and lamps 0 and 1 are cleared.
				Me.LED_OFF_PORT_00.Item(0).Visible = True
				Me.LED_ON_PORT_00.Item(0).Visible = False
				Me.LED_ON_PORT_00.Item(0).Visible = False
				Me.LED_OFF_PORT_00.Item(1).Visible = True
				Me.LED_ON_PORT_00.Item(1).Visible = False
				Me.LED_ON_PORT_00.Item(2).Visible = True
				Me.LED_OFF_PORT_00.Item(2).Visible = False
				Me.LED_ON_PORT_00.Item(3).Visible = True
				Me.LED_OFF_PORT_00.Item(3).Visible = False
				Me.LED_OFF_PORT_00.Item(4).Visible = True
				Me.LED_ON_PORT_00.Item(4).Visible = False
				Me.PORT_00.Item(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				Me.LED_OFF_PORT_00.Item(5).Visible = True
				Me.LED_ON_PORT_00.Item(5).Visible = False
				Me.LED_OFF_PORT_00.Item(6).Visible = True
				Me.LED_ON_PORT_00.Item(6).Visible = False
				Me.PORT_00.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				Me.LED_OFF_PORT_00.Item(7).Visible = True
				Me.LED_ON_PORT_00.Item(7).Visible = False
				
			' "D" is 1101, so lamps 0, 2 and 3 light.
			Case "D"
				' "D" stands for thirteen, which is 8 + 4 + 1, so lamps 0, 2 and 3 light and lamp
				' 1 is the only low lamp left off.
				Me.LED_ON_PORT_00.Item(0).Visible = True
				Me.LED_OFF_PORT_00.Item(0).Visible = False
				Me.LED_OFF_PORT_00.Item(1).Visible = True
				Me.LED_ON_PORT_00.Item(1).Visible = False
				Me.LED_ON_PORT_00.Item(2).Visible = True
				Me.LED_OFF_PORT_00.Item(2).Visible = False
				Me.LED_ON_PORT_00.Item(3).Visible = True
				Me.LED_OFF_PORT_00.Item(3).Visible = False
				Me.LED_OFF_PORT_00.Item(4).Visible = True
				Me.LED_ON_PORT_00.Item(4).Visible = False
				Me.PORT_00.Item(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				Me.LED_OFF_PORT_00.Item(5).Visible = True
				Me.LED_ON_PORT_00.Item(5).Visible = False
				Me.LED_OFF_PORT_00.Item(6).Visible = True
				Me.LED_ON_PORT_00.Item(6).Visible = False
				Me.PORT_00.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				Me.LED_OFF_PORT_00.Item(7).Visible = True
				Me.LED_ON_PORT_00.Item(7).Visible = False
				
			' "E" is 1110, so lamps 1, 2 and 3 light.
			Case "E"
				' "E" stands for fourteen, which is 8 + 4 + 2. Lamp 0 is cleared because the value
				' is even.
				Me.LED_OFF_PORT_00.Item(0).Visible = True
				Me.LED_ON_PORT_00.Item(0).Visible = False
				Me.LED_ON_PORT_00.Item(0).Visible = False
				Me.LED_ON_PORT_00.Item(1).Visible = True
				Me.LED_OFF_PORT_00.Item(1).Visible = False
				Me.LED_ON_PORT_00.Item(2).Visible = True
				Me.LED_OFF_PORT_00.Item(2).Visible = False
				Me.LED_ON_PORT_00.Item(3).Visible = True
				Me.LED_OFF_PORT_00.Item(3).Visible = False
				Me.LED_OFF_PORT_00.Item(4).Visible = True
				Me.LED_ON_PORT_00.Item(4).Visible = False
				Me.PORT_00.Item(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				Me.LED_OFF_PORT_00.Item(5).Visible = True
				Me.LED_ON_PORT_00.Item(5).Visible = False
				Me.LED_OFF_PORT_00.Item(6).Visible = True
				Me.LED_ON_PORT_00.Item(6).Visible = False
				Me.PORT_00.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				Me.LED_OFF_PORT_00.Item(7).Visible = True
				Me.LED_ON_PORT_00.Item(7).Visible = False
				
			' "F" is 1111, so lamps 0 to 3 all light while lamps 4 to 7 stay off.
			Case "F"
				' "F" stands for fifteen, which is 8 + 4 + 2 + 1, the largest value one digit can
				' hold. All four low lamps light here.
				Me.LED_ON_PORT_00.Item(0).Visible = True
				Me.LED_OFF_PORT_00.Item(0).Visible = False
				Me.LED_ON_PORT_00.Item(1).Visible = True
				Me.LED_OFF_PORT_00.Item(1).Visible = False
				Me.LED_ON_PORT_00.Item(2).Visible = True
				Me.LED_OFF_PORT_00.Item(2).Visible = False
				Me.LED_ON_PORT_00.Item(3).Visible = True
				Me.LED_OFF_PORT_00.Item(3).Visible = False
				' Even with every low bit set, lamps 4 to 7 are still written off. A single digit
				' cannot reach them.
				Me.LED_OFF_PORT_00.Item(4).Visible = True
				Me.LED_ON_PORT_00.Item(4).Visible = False
				Me.PORT_00.Item(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				Me.LED_OFF_PORT_00.Item(5).Visible = True
				Me.LED_ON_PORT_00.Item(5).Visible = False
				Me.LED_OFF_PORT_00.Item(6).Visible = True
				Me.LED_ON_PORT_00.Item(6).Visible = False
				Me.PORT_00.Item(6).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
				Me.LED_OFF_PORT_00.Item(7).Visible = True
				' After the last pair is written, control leaves the Select and the method ends.
				' For a matched digit, all eight lamps now reflect that digit alone.
				Me.LED_ON_PORT_00.Item(7).Visible = False
				
		End Select
		
	End Sub
End Class
