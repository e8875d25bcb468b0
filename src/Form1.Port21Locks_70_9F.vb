' Keeps the eight Command_PORT21 buttons in step with the code held in Port20, working in three
' blocks of sixteen codes: 70 to 7F, 80 to 8F and 90 to 9F. Each method reads Port20 and matches
' it against the text of its own block. It then sets Enabled to the same value on elements 0 to 7,
' so the eight buttons always change together. In every block, codes ending in an even hex digit
' enable the buttons and codes ending in an odd digit disable them, so only bit 0 of the code
' decides. Port20 must hold the new code before a method runs, and a code outside a method's block
' leaves the buttons as they were.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System

Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Handles the codes 70 to 7F. There is no Case Else, so a Port20 value outside this block,
	''' such as "85" or an empty string, changes nothing and the buttons keep the state an earlier
	''' call gave them. The match is on text, so Port20 has to hold the two hex digits in the same
	''' form as the Case labels, with letters written as the capitals A to F. Port20 is only read
	''' here, never changed.
	''' </summary>
	Public Sub PortA_21_70_7F()
		'Porta espansione-parallela 8255
		'Uscita parallela
		
		Select Case Port20
			' 70 ends in 0, which is binary 0000, so bit 0 is clear and all eight buttons are
			' enabled. Elements 0 to 7 of the control array are expected to exist.
			Case "70"
			Command_PORT21(0).Enabled = True
			Command_PORT21(1).Enabled = True
			Command_PORT21(2).Enabled = True
			Command_PORT21(3).Enabled = True
			Command_PORT21(4).Enabled = True
			Command_PORT21(5).Enabled = True
			Command_PORT21(6).Enabled = True
			Command_PORT21(7).Enabled = True
			' 71 ends in 1, which is binary 0001, so bit 0 is set and all eight buttons are
			' disabled. Even and odd codes alternate in this way up to 7F.
			Case "71"
			Command_PORT21(0).Enabled = False
			Command_PORT21(1).Enabled = False
			Command_PORT21(2).Enabled = False
			Command_PORT21(3).Enabled = False
			Command_PORT21(4).Enabled = False
			Command_PORT21(5).Enabled = False
			Command_PORT21(6).Enabled = False
			Command_PORT21(7).Enabled = False
			Case "72"
			Command_PORT21(0).Enabled = True
			Command_PORT21(1).Enabled = True
			Command_PORT21(2).Enabled = True
			Command_PORT21(3).Enabled = True
			Command_PORT21(4).Enabled = True
			Command_PORT21(5).Enabled = True
			Command_PORT21(6).Enabled = True
			Command_PORT21(7).Enabled = True
			' 73 ends in 0011, so bit 0 is set and the buttons are disabled, just as for 71.
			Case "73"
			Command_PORT21(0).Enabled = False
			Command_PORT21(1).Enabled = False
			Command_PORT21(2).Enabled = False
			Command_PORT21(3).Enabled = False
			Command_PORT21(4).Enabled = False
			Command_PORT21(5).Enabled = False
			Command_PORT21(6).Enabled = False
			Command_PORT21(7).Enabled = False
			Case "74"
			Command_PORT21(0).Enabled = True
			Command_PORT21(1).Enabled = True
			Command_PORT21(2).Enabled = True
			Command_PORT21(3).Enabled = True
			Command_PORT21(4).Enabled = True
			Command_PORT21(5).Enabled = True
			Command_PORT21(6).Enabled = True
			Command_PORT21(7).Enabled = True
			Case "75"
			Command_PORT21(0).Enabled = False
			Command_PORT21(1).Enabled = False
			Command_PORT21(2).Enabled = False
			Command_PORT21(3).Enabled = False
			Command_PORT21(4).Enabled = False
			Command_PORT21(5).Enabled = False
			Command_PORT21(6).Enabled = False
			Command_PORT21(7).Enabled = False
			Case "76"
			Command_PORT21(0).Enabled = True
			Command_PORT21(1).Enabled = True
			Command_PORT21(2).Enabled = True
			Command_PORT21(3).Enabled = True
			Command_PORT21(4).Enabled = True
			Command_PORT21(5).Enabled = True
			Command_PORT21(6).Enabled = True
			Command_PORT21(7).Enabled = True
			Case "77"
			Command_PORT21(0).Enabled = False
			Command_PORT21(1).Enabled = False
			Command_PORT21(2).Enabled = False
			Command_PORT21(3).Enabled = False
			Command_PORT21(4).Enabled = False
			Command_PORT21(5).Enabled = False
			Command_PORT21(6).Enabled = False
			Command_PORT21(7).Enabled = False
			' 78 ends in 1000, so bit 0 is clear and the buttons are enabled again.
			Case "78"
			Command_PORT21(0).Enabled = True
			Command_PORT21(1).Enabled = True
			Command_PORT21(2).Enabled = True
			Command_PORT21(3).Enabled = True
			Command_PORT21(4).Enabled = True
			Command_PORT21(5).Enabled = True
			Command_PORT21(6).Enabled = True
			Command_PORT21(7).Enabled = True
			Case "79"
			Command_PORT21(0).Enabled = False
			Command_PORT21(1).Enabled = False
			Command_PORT21(2).Enabled = False
			Command_PORT21(3).Enabled = False
			Command_PORT21(4).Enabled = False
			Command_PORT21(5).Enabled = False
			Command_PORT21(6).Enabled = False
			Command_PORT21(7).Enabled = False

			' Letter digits follow the same rule. A is binary 1010 with bit 0 clear, so 7A enables
			' the buttons just as 78 and 7C do.
			Case "7A"
			Command_PORT21(0).Enabled = True
			Command_PORT21(1).Enabled = True
			Command_PORT21(2).Enabled = True
			Command_PORT21(3).Enabled = True
			Command_PORT21(4).Enabled = True
			Command_PORT21(5).Enabled = True
			Command_PORT21(6).Enabled = True
			Command_PORT21(7).Enabled = True
			' B is binary 1011 with bit 0 set, so 7B disables the buttons.
			Case "7B"
			Command_PORT21(0).Enabled = False
			Command_PORT21(1).Enabled = False
			Command_PORT21(2).Enabled = False
			Command_PORT21(3).Enabled = False
			Command_PORT21(4).Enabled = False
			Command_PORT21(5).Enabled = False
			Command_PORT21(6).Enabled = False
			Command_PORT21(7).Enabled = False
			Case "7C"
			Command_PORT21(0).Enabled = True
			Command_PORT21(1).Enabled = True
			Command_PORT21(2).Enabled = True
			Command_PORT21(3).Enabled = True
			Command_PORT21(4).Enabled = True
			Command_PORT21(5).Enabled = True
			Command_PORT21(6).Enabled = True
			Command_PORT21(7).Enabled = True
			Case "7D"
			Command_PORT21(0).Enabled = False
			Command_PORT21(1).Enabled = False
			Command_PORT21(2).Enabled = False
			Command_PORT21(3).Enabled = False
			Command_PORT21(4).Enabled = False
			Command_PORT21(5).Enabled = False
			Command_PORT21(6).Enabled = False
			Command_PORT21(7).Enabled = False
			Case "7E"
			Command_PORT21(0).Enabled = True
			Command_PORT21(1).Enabled = True
			Command_PORT21(2).Enabled = True
			Command_PORT21(3).Enabled = True
			Command_PORT21(4).Enabled = True
			Command_PORT21(5).Enabled = True
			Command_PORT21(6).Enabled = True
			Command_PORT21(7).Enabled = True
			' 7F is the last code of this block. F is 1111, so the buttons end up disabled. Codes
			' from 80 upward are handled only by PortA_21_80_8F.
			Case "7F"
			Command_PORT21(0).Enabled = False
			Command_PORT21(1).Enabled = False
			Command_PORT21(2).Enabled = False
			Command_PORT21(3).Enabled = False
			Command_PORT21(4).Enabled = False
			Command_PORT21(5).Enabled = False
			Command_PORT21(6).Enabled = False
			Command_PORT21(7).Enabled = False
		End Select
	End Sub
	
	''' <summary>
	''' Applies the same table to the codes 80 to 8F. The first digit only picks the block, and the
	''' lowest bit of the second digit chooses enabled (even) or disabled (odd). For example, 84 and
	''' 74 give the same result. Codes from other blocks fall through with no effect.
	''' </summary>
	Public Sub PortA_21_80_8F()
		'Porta espansione-parallela 8255
		'Uscita parallela
		Select Case Port20
			' 80 has 0 as its second digit, which is even, so all eight buttons are enabled.
			Case "80"
			Command_PORT21(0).Enabled = True
			Command_PORT21(1).Enabled = True
			Command_PORT21(2).Enabled = True
			Command_PORT21(3).Enabled = True
			Command_PORT21(4).Enabled = True
			Command_PORT21(5).Enabled = True
			Command_PORT21(6).Enabled = True
			Command_PORT21(7).Enabled = True
			' 81 is odd, so the buttons are disabled. The same alternation runs through 89.
			Case "81"
			Command_PORT21(0).Enabled = False
			Command_PORT21(1).Enabled = False
			Command_PORT21(2).Enabled = False
			Command_PORT21(3).Enabled = False
			Command_PORT21(4).Enabled = False
			Command_PORT21(5).Enabled = False
			Command_PORT21(6).Enabled = False
			Command_PORT21(7).Enabled = False
			Case "82"
			Command_PORT21(0).Enabled = True
			Command_PORT21(1).Enabled = True
			Command_PORT21(2).Enabled = True
			Command_PORT21(3).Enabled = True
			Command_PORT21(4).Enabled = True
			Command_PORT21(5).Enabled = True
			Command_PORT21(6).Enabled = True
			Command_PORT21(7).Enabled = True
			Case "83"
			Command_PORT21(0).Enabled = False
			Command_PORT21(1).Enabled = False
			Command_PORT21(2).Enabled = False
			Command_PORT21(3).Enabled = False
			Command_PORT21(4).Enabled = False
			Command_PORT21(5).Enabled = False
			Command_PORT21(6).Enabled = False
			Command_PORT21(7).Enabled = False
			Case "84"
			Command_PORT21(0).Enabled = True
			Command_PORT21(1).Enabled = True
			Command_PORT21(2).Enabled = True
			Command_PORT21(3).Enabled = True
			Command_PORT21(4).Enabled = True
			Command_PORT21(5).Enabled = True
			Command_PORT21(6).Enabled = True
			Command_PORT21(7).Enabled = True
			Case "85"
			Command_PORT21(0).Enabled = False
			Command_PORT21(1).Enabled = False
			Command_PORT21(2).Enabled = False
			Command_PORT21(3).Enabled = False
			Command_PORT21(4).Enabled = False
			Command_PORT21(5).Enabled = False
			Command_PORT21(6).Enabled = False
			Command_PORT21(7).Enabled = False
			Case "86"
			Command_PORT21(0).Enabled = True
			Command_PORT21(1).Enabled = True
			Command_PORT21(2).Enabled = True
			Command_PORT21(3).Enabled = True
			Command_PORT21(4).Enabled = True
			Command_PORT21(5).Enabled = True
			Command_PORT21(6).Enabled = True
			Command_PORT21(7).Enabled = True
			Case "87"
			Command_PORT21(0).Enabled = False
			Command_PORT21(1).Enabled = False
			Command_PORT21(2).Enabled = False
			Command_PORT21(3).Enabled = False
			Command_PORT21(4).Enabled = False
			Command_PORT21(5).Enabled = False
			Command_PORT21(6).Enabled = False
			Command_PORT21(7).Enabled = False
			Case "88"
			Command_PORT21(0).Enabled = True
			Command_PORT21(1).Enabled = True
			Command_PORT21(2).Enabled = True
			Command_PORT21(3).Enabled = True
			Command_PORT21(4).Enabled = True
			Command_PORT21(5).Enabled = True
			Command_PORT21(6).Enabled = True
			Command_PORT21(7).Enabled = True
			Case "89"
			Command_PORT21(0).Enabled = False
			Command_PORT21(1).Enabled = False
			Command_PORT21(2).Enabled = False
			Command_PORT21(3).Enabled = False
			Command_PORT21(4).Enabled = False
			Command_PORT21(5).Enabled = False
			Command_PORT21(6).Enabled = False
			Command_PORT21(7).Enabled = False

			' The second digit of 8A is A, binary 1010, which is even, so the buttons are enabled.
			Case "8A"
			Command_PORT21(0).Enabled = True
			Command_PORT21(1).Enabled = True
			Command_PORT21(2).Enabled = True
			Command_PORT21(3).Enabled = True
			Command_PORT21(4).Enabled = True
			Command_PORT21(5).Enabled = True
			Command_PORT21(6).Enabled = True
			Command_PORT21(7).Enabled = True
			Case "8B"
			Command_PORT21(0).Enabled = False
			Command_PORT21(1).Enabled = False
			Command_PORT21(2).Enabled = False
			Command_PORT21(3).Enabled = False
			Command_PORT21(4).Enabled = False
			Command_PORT21(5).Enabled = False
			Command_PORT21(6).Enabled = False
			Command_PORT21(7).Enabled = False
			Case "8C"
			Command_PORT21(0).Enabled = True
			Command_PORT21(1).Enabled = True
			Command_PORT21(2).Enabled = True
			Command_PORT21(3).Enabled = True
			Command_PORT21(4).Enabled = True
			Command_PORT21(5).Enabled = True
			Command_PORT21(6).Enabled = True
			Command_PORT21(7).Enabled = True
			Case "8D"
			Command_PORT21(0).Enabled = False
			Command_PORT21(1).Enabled = False
			Command_PORT21(2).Enabled = False
			Command_PORT21(3).Enabled = False
			Command_PORT21(4).Enabled = False
			Command_PORT21(5).Enabled = False
			Command_PORT21(6).Enabled = False
			Command_PORT21(7).Enabled = False
			Case "8E"
			Command_PORT21(0).Enabled = True
			Command_PORT21(1).Enabled = True
			Command_PORT21(2).Enabled = True
			Command_PORT21(3).Enabled = True
			Command_PORT21(4).Enabled = True
			Command_PORT21(5).Enabled = True
			Command_PORT21(6).Enabled = True
			Command_PORT21(7).Enabled = True
			' The second digit of 8F is F, binary 1111, which is odd, so the buttons are disabled.
			' This is the last code of the block.
			Case "8F"
			Command_PORT21(0).Enabled = False
			Command_PORT21(1).Enabled = False
			Command_PORT21(2).Enabled = False
			Command_PORT21(3).Enabled = False
			Command_PORT21(4).Enabled = False
			Command_PORT21(5).Enabled = False
			Command_PORT21(6).Enabled = False
			Command_PORT21(7).Enabled = False
		End Select
	End Sub
	
	''' <summary>
	''' Covers 90 to 9F with the same rule: even enables and odd disables. If Port20 is not one of
	''' these sixteen strings, the Select ends without touching any button, so the caller must
	''' choose the method whose block contains the current code.
	''' </summary>
	Public Sub PortA_21_90_9F()
		'Porta espansione-parallela 8255
		'Uscita parallela
		
		Select Case Port20
			' 90 enables all eight buttons.
			Case "90"
			Command_PORT21(0).Enabled = True
			Command_PORT21(1).Enabled = True
			Command_PORT21(2).Enabled = True
			Command_PORT21(3).Enabled = True
			Command_PORT21(4).Enabled = True
			Command_PORT21(5).Enabled = True
			Command_PORT21(6).Enabled = True
			Command_PORT21(7).Enabled = True
			' 91 disables all eight buttons. Every branch in these methods sets all eight
			' elements, so none of them can leave some buttons enabled and others disabled.
			Case "91"
			Command_PORT21(0).Enabled = False
			Command_PORT21(1).Enabled = False
			Command_PORT21(2).Enabled = False
			Command_PORT21(3).Enabled = False
			Command_PORT21(4).Enabled = False
			Command_PORT21(5).Enabled = False
			Command_PORT21(6).Enabled = False
			Command_PORT21(7).Enabled = False
			Case "92"
			Command_PORT21(0).Enabled = True
			Command_PORT21(1).Enabled = True
			Command_PORT21(2).Enabled = True
			Command_PORT21(3).Enabled = True
			Command_PORT21(4).Enabled = True
			Command_PORT21(5).Enabled = True
			Command_PORT21(6).Enabled = True
			Command_PORT21(7).Enabled = True
			Case "93"
			Command_PORT21(0).Enabled = False
			Command_PORT21(1).Enabled = False
			Command_PORT21(2).Enabled = False
			Command_PORT21(3).Enabled = False
			Command_PORT21(4).Enabled = False
			Command_PORT21(5).Enabled = False
			Command_PORT21(6).Enabled = False
			Command_PORT21(7).Enabled = False
			Case "94"
			Command_PORT21(0).Enabled = True
			Command_PORT21(1).Enabled = True
			Command_PORT21(2).Enabled = True
			Command_PORT21(3).Enabled = True
			Command_PORT21(4).Enabled = True
			Command_PORT21(5).Enabled = True
			Command_PORT21(6).Enabled = True
			Command_PORT21(7).Enabled = True
			Case "95"
			Command_PORT21(0).Enabled = False
			Command_PORT21(1).Enabled = False
			Command_PORT21(2).Enabled = False
			Command_PORT21(3).Enabled = False
			Command_PORT21(4).Enabled = False
			Command_PORT21(5).Enabled = False
			Command_PORT21(6).Enabled = False
			Command_PORT21(7).Enabled = False
			Case "96"
			Command_PORT21(0).Enabled = True
			Command_PORT21(1).Enabled = True
			Command_PORT21(2).Enabled = True
			Command_PORT21(3).Enabled = True
			Command_PORT21(4).Enabled = True
			Command_PORT21(5).Enabled = True
			Command_PORT21(6).Enabled = True
			Command_PORT21(7).Enabled = True
			Case "97"
			Command_PORT21(0).Enabled = False
			Command_PORT21(1).Enabled = False
			Command_PORT21(2).Enabled = False
			Command_PORT21(3).Enabled = False
			Command_PORT21(4).Enabled = False
			Command_PORT21(5).Enabled = False
			Command_PORT21(6).Enabled = False
			Command_PORT21(7).Enabled = False
			Case "98"
			Command_PORT21(0).Enabled = True
			Command_PORT21(1).Enabled = True
			Command_PORT21(2).Enabled = True
			Command_PORT21(3).Enabled = True
			Command_PORT21(4).Enabled = True
			Command_PORT21(5).Enabled = True
			Command_PORT21(6).Enabled = True
			Command_PORT21(7).Enabled = True
			Case "99"
			Command_PORT21(0).Enabled = False
			Command_PORT21(1).Enabled = False
			Command_PORT21(2).Enabled = False
			Command_PORT21(3).Enabled = False
			Command_PORT21(4).Enabled = False
			Command_PORT21(5).Enabled = False
			Command_PORT21(6).Enabled = False
			Command_PORT21(7).Enabled = False

			' In 9A the A is binary 1010, which is even, so the buttons are enabled.
			Case "9A"
			Command_PORT21(0).Enabled = True
			Command_PORT21(1).Enabled = True
			Command_PORT21(2).Enabled = True
			Command_PORT21(3).Enabled = True
			Command_PORT21(4).Enabled = True
			Command_PORT21(5).Enabled = True
			Command_PORT21(6).Enabled = True
			Command_PORT21(7).Enabled = True
			Case "9B"
			Command_PORT21(0).Enabled = False
			Command_PORT21(1).Enabled = False
			Command_PORT21(2).Enabled = False
			Command_PORT21(3).Enabled = False
			Command_PORT21(4).Enabled = False
			Command_PORT21(5).Enabled = False
			Command_PORT21(6).Enabled = False
			Command_PORT21(7).Enabled = False
			Case "9C"
			Command_PORT21(0).Enabled = True
			Command_PORT21(1).Enabled = True
			Command_PORT21(2).Enabled = True
			Command_PORT21(3).Enabled = True
			Command_PORT21(4).Enabled = True
			Command_PORT21(5).Enabled = True
			Command_PORT21(6).Enabled = True
			Command_PORT21(7).Enabled = True
			Case "9D"
			Command_PORT21(0).Enabled = False
			Command_PORT21(1).Enabled = False
			Command_PORT21(2).Enabled = False
			Command_PORT21(3).Enabled = False
			Command_PORT21(4).Enabled = False
			Command_PORT21(5).Enabled = False
			Command_PORT21(6).Enabled = False
			Command_PORT21(7).Enabled = False
			Case "9E"
			Command_PORT21(0).Enabled = True
			Command_PORT21(1).Enabled = True
			Command_PORT21(2).Enabled = True
			Command_PORT21(3).Enabled = True
			Command_PORT21(4).Enabled = True
			Command_PORT21(5).Enabled = True
			Command_PORT21(6).Enabled = True
			Command_PORT21(7).Enabled = True
			' In 9F the F is binary 1111, which is odd, so the buttons are disabled. A code such
			' as A0 falls in none of the three blocks, so none of these methods reacts to it.
			Case "9F"
			Command_PORT21(0).Enabled = False
			Command_PORT21(1).Enabled = False
			Command_PORT21(2).Enabled = False
			Command_PORT21(3).Enabled = False
			Command_PORT21(4).Enabled = False
			Command_PORT21(5).Enabled = False
			Command_PORT21(6).Enabled = False
			Command_PORT21(7).Enabled = False
		End Select
	End Sub
	
End Class
