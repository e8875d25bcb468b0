' Enables or disables the eight Command_PORT01 buttons according to the two-character hex value
' held in Port03. The work is split by the leading digit into three methods, covering C0–CF, D0–DF
' and E0–EF. In every one of the 48 cases, button i is enabled exactly when bit i of the byte that
' Port03 spells is 0. Every matched case writes all eight buttons, so the result depends only on
' Port03 and not on earlier button state. A value outside a method's sixteen cases matches nothing
' and leaves the buttons as they were, so the method called must match Port03's leading digit.
Partial Friend Class Form1
  Inherits System.Windows.Forms.Form


  ''' <summary>
  ''' Handles values whose high digit is C, binary 1100. Bits 4 and 5 are clear, so buttons 4 and 5
  ''' are enabled in all sixteen cases. Bits 6 and 7 are set, so buttons 6 and 7 are disabled. Only
  ''' buttons 0 to 3 vary, and they follow the low digit.
  ''' </summary>
  Public Sub PortB_C0_CF()


    ' Port03 is compared against sixteen string literals with no Case Else. A D or E value, an
    ' empty string or any other text falls through, and no button is touched.
    Select Case Port03


      ' C0 has a low digit of 0, so none of bits 0 to 3 is set. Buttons 0 through 3 are therefore
      ' all enabled, along with 4 and 5.
      Case "C0"
        ' Each case assigns all eight buttons, so a button disabled by an earlier value is
        ' switched back on here rather than keeping its old state. To change how one bit maps to a
        ' button, the matching line must change in every case of all three methods.
        Command_PORT01(0).Enabled = True
        Command_PORT01(1).Enabled = True
        Command_PORT01(2).Enabled = True
        Command_PORT01(3).Enabled = True
        Command_PORT01(4).Enabled = True
        Command_PORT01(5).Enabled = True
        ' Buttons 6 and 7 are disabled in every case of all three methods, because C, D and E all
        ' have the two top bits, &H40 and &H80, set.
        Command_PORT01(6).Enabled = False
        Command_PORT01(7).Enabled = False
      ' C1 sets bit 0, so only button 0 among 0 to 3 is turned off. Low-digit bits 0, 1, 2 and 3
      ' switch off buttons 0, 1, 2 and 3 in the same way in every later case.
      Case "C1"
        Command_PORT01(0).Enabled = False
        Command_PORT01(1).Enabled = True
        Command_PORT01(2).Enabled = True
        Command_PORT01(3).Enabled = True
        Command_PORT01(4).Enabled = True
        Command_PORT01(5).Enabled = True
        Command_PORT01(6).Enabled = False
        Command_PORT01(7).Enabled = False
      ' C2 is low digit 0010, so bit 1 alone is set and only button 1 goes off.
      Case "C2"
        Command_PORT01(0).Enabled = True
        Command_PORT01(1).Enabled = False
        Command_PORT01(2).Enabled = True
        Command_PORT01(3).Enabled = True
        Command_PORT01(4).Enabled = True
        Command_PORT01(5).Enabled = True
        Command_PORT01(6).Enabled = False
        Command_PORT01(7).Enabled = False
      Case "C3"
        Command_PORT01(0).Enabled = False
        Command_PORT01(1).Enabled = False
        Command_PORT01(2).Enabled = True
        Command_PORT01(3).Enabled = True
        Command_PORT01(4).Enabled = True
        Command_PORT01(5).Enabled = True
        Command_PORT01(6).Enabled = False
        Command_PORT01(7).Enabled = False
      ' Worked example: C4 is binary 1100 0100. Only bit 2 of the low digit is set, so button 2 is
      ' the only one of buttons 0 to 3 that is disabled.
      Case "C4"
        Command_PORT01(0).Enabled = True
        Command_PORT01(1).Enabled = True
        Command_PORT01(2).Enabled = False
        Command_PORT01(3).Enabled = True
        Command_PORT01(4).Enabled = True
        Command_PORT01(5).Enabled = True
        Command_PORT01(6).Enabled = False
        Command_PORT01(7).Enabled = False
      ' C5 is low digit 0101, so bits 0 and 2 are set and buttons 0 and 2 are disabled while 1 and
      ' 3 stay on.
      Case "C5"
        Command_PORT01(0).Enabled = False
        Command_PORT01(1).Enabled = True
        Command_PORT01(2).Enabled = False
        Command_PORT01(3).Enabled = True
        Command_PORT01(4).Enabled = True
        Command_PORT01(5).Enabled = True
        Command_PORT01(6).Enabled = False
        Command_PORT01(7).Enabled = False
      ' C6 is low digit 0110, so buttons 1 and 2 are off and buttons 0 and 3 stay enabled.
      Case "C6"
        Command_PORT01(0).Enabled = True
        Command_PORT01(1).Enabled = False
        Command_PORT01(2).Enabled = False
        Command_PORT01(3).Enabled = True
        Command_PORT01(4).Enabled = True
        Command_PORT01(5).Enabled = True
        Command_PORT01(6).Enabled = False
        Command_PORT01(7).Enabled = False
      Case "C7"
        Command_PORT01(0).Enabled = False
        Command_PORT01(1).Enabled = False
        Command_PORT01(2).Enabled = False
        Command_PORT01(3).Enabled = True
        Command_PORT01(4).Enabled = True
        Command_PORT01(5).Enabled = True
        Command_PORT01(6).Enabled = False
        Command_PORT01(7).Enabled = False
      ' C8 sets bit 3, the first case that disables button 3. From here to CF, buttons 0 to 2
      ' repeat the pattern of C0 to C7.
      Case "C8"
        Command_PORT01(0).Enabled = True
        Command_PORT01(1).Enabled = True
        Command_PORT01(2).Enabled = True
        Command_PORT01(3).Enabled = False
        Command_PORT01(4).Enabled = True
        Command_PORT01(5).Enabled = True
        Command_PORT01(6).Enabled = False
        Command_PORT01(7).Enabled = False
      Case "C9"
        Command_PORT01(0).Enabled = False
        Command_PORT01(1).Enabled = True
        Command_PORT01(2).Enabled = True
        Command_PORT01(3).Enabled = False
        Command_PORT01(4).Enabled = True
        Command_PORT01(5).Enabled = True
        Command_PORT01(6).Enabled = False
        Command_PORT01(7).Enabled = False
      Case "CA"
        Command_PORT01(0).Enabled = True
        Command_PORT01(1).Enabled = False
        Command_PORT01(2).Enabled = True
        Command_PORT01(3).Enabled = False
        Command_PORT01(4).Enabled = True
        Command_PORT01(5).Enabled = True
        Command_PORT01(6).Enabled = False
        Command_PORT01(7).Enabled = False
      ' CB is low digit 1011, so buttons 0, 1 and 3 are off and button 2 is the only low button
      ' left on.
      Case "CB"
        Command_PORT01(0).Enabled = False
        Command_PORT01(1).Enabled = False
        Command_PORT01(2).Enabled = True
        Command_PORT01(3).Enabled = False
        Command_PORT01(4).Enabled = True
        Command_PORT01(5).Enabled = True
        Command_PORT01(6).Enabled = False
        Command_PORT01(7).Enabled = False
      Case "CC"
        Command_PORT01(0).Enabled = True
        Command_PORT01(1).Enabled = True
        Command_PORT01(2).Enabled = False
        Command_PORT01(3).Enabled = False
        Command_PORT01(4).Enabled = True
        Command_PORT01(5).Enabled = True
        Command_PORT01(6).Enabled = False
        Command_PORT01(7).Enabled = False
      Case "CD"
        Command_PORT01(0).Enabled = False
        Command_PORT01(1).Enabled = True
        Command_PORT01(2).Enabled = False
        Command_PORT01(3).Enabled = False
        Command_PORT01(4).Enabled = True
        Command_PORT01(5).Enabled = True
        Command_PORT01(6).Enabled = False
        Command_PORT01(7).Enabled = False
      Case "CE"
        Command_PORT01(0).Enabled = True
        Command_PORT01(1).Enabled = False
        Command_PORT01(2).Enabled = False
        Command_PORT01(3).Enabled = False
        Command_PORT01(4).Enabled = True
        Command_PORT01(5).Enabled = True
        Command_PORT01(6).Enabled = False
        Command_PORT01(7).Enabled = False
      ' CF sets all four low bits, leaving only buttons 4 and 5 enabled. That is the most this
      ' method ever disables.
      Case "CF"
        Command_PORT01(0).Enabled = False
        Command_PORT01(1).Enabled = False
        Command_PORT01(2).Enabled = False
        Command_PORT01(3).Enabled = False
        Command_PORT01(4).Enabled = True
        Command_PORT01(5).Enabled = True
        Command_PORT01(6).Enabled = False
        Command_PORT01(7).Enabled = False

    End Select
  End Sub

  ''' <summary>
  ''' Handles D0 to DF. D is binary 1101, so bit 4 is also set. Compared with the C method, button 4
  ''' is disabled in every case while button 5 stays enabled.
  ''' </summary>
  Public Sub PortB_D0_DF()

    ' As in the C method, there is no Case Else, so only the strings D0 to DF change any button.
    Select Case Port03


      Case "D0"
        Command_PORT01(0).Enabled = True
        Command_PORT01(1).Enabled = True
        Command_PORT01(2).Enabled = True
        Command_PORT01(3).Enabled = True
        ' Button 4 is off in every D case. This line is the only one that differs between a D case
        ' and the C case with the same low digit.
        Command_PORT01(4).Enabled = False
        Command_PORT01(5).Enabled = True
        Command_PORT01(6).Enabled = False
        Command_PORT01(7).Enabled = False
      Case "D1"
        Command_PORT01(0).Enabled = False
        Command_PORT01(1).Enabled = True
        Command_PORT01(2).Enabled = True
        Command_PORT01(3).Enabled = True
        Command_PORT01(4).Enabled = False
        Command_PORT01(5).Enabled = True
        Command_PORT01(6).Enabled = False
        Command_PORT01(7).Enabled = False
      Case "D2"
        Command_PORT01(0).Enabled = True
        Command_PORT01(1).Enabled = False
        Command_PORT01(2).Enabled = True
        Command_PORT01(3).Enabled = True
        Command_PORT01(4).Enabled = False
        Command_PORT01(5).Enabled = True
        Command_PORT01(6).Enabled = False
        Command_PORT01(7).Enabled = False
      Case "D3"
        Command_PORT01(0).Enabled = False
        Command_PORT01(1).Enabled = False
        Command_PORT01(2).Enabled = True
        Command_PORT01(3).Enabled = True
        Command_PORT01(4).Enabled = False
        Command_PORT01(5).Enabled = True
        Command_PORT01(6).Enabled = False
        Command_PORT01(7).Enabled = False
      ' D4 is binary 1101 0100, so buttons 2 and 4 are disabled here in addition to 6 and 7.
      Case "D4"
        Command_PORT01(0).Enabled = True
        Command_PORT01(1).Enabled = True
        Command_PORT01(2).Enabled = False
        Command_PORT01(3).Enabled = True
        Command_PORT01(4).Enabled = False
        Command_PORT01(5).Enabled = True
        Command_PORT01(6).Enabled = False
        Command_PORT01(7).Enabled = False
      Case "D5"
        Command_PORT01(0).Enabled = False
        Command_PORT01(1).Enabled = True
        Command_PORT01(2).Enabled = False
        Command_PORT01(3).Enabled = True
        Command_PORT01(4).Enabled = False
        Command_PORT01(5).Enabled = True
        Command_PORT01(6).Enabled = False
        Command_PORT01(7).Enabled = False
      Case "D6"
        Command_PORT01(0).Enabled = True
        Command_PORT01(1).Enabled = False
        Command_PORT01(2).Enabled = False
        Command_PORT01(3).Enabled = True
        Command_PORT01(4).Enabled = False
        Command_PORT01(5).Enabled = True
        Command_PORT01(6).Enabled = False
        Command_PORT01(7).Enabled = False
      Case "D7"
        Command_PORT01(0).Enabled = False
        Command_PORT01(1).Enabled = False
        Command_PORT01(2).Enabled = False
        Command_PORT01(3).Enabled = True
        Command_PORT01(4).Enabled = False
        Command_PORT01(5).Enabled = True
        Command_PORT01(6).Enabled = False
        Command_PORT01(7).Enabled = False
      Case "D8"
        Command_PORT01(0).Enabled = True
        Command_PORT01(1).Enabled = True
        Command_PORT01(2).Enabled = True
        Command_PORT01(3).Enabled = False
        Command_PORT01(4).Enabled = False
        Command_PORT01(5).Enabled = True
        Command_PORT01(6).Enabled = False
        Command_PORT01(7).Enabled = False
      ' Worked example: D9 is binary 1101 1001, so bits 0, 3, 4, 6 and 7 are set. Buttons 0, 3, 4,
      ' 6 and 7 are disabled, which leaves 1, 2 and 5 enabled.
      Case "D9"
        Command_PORT01(0).Enabled = False
        Command_PORT01(1).Enabled = True
        Command_PORT01(2).Enabled = True
        Command_PORT01(3).Enabled = False
        Command_PORT01(4).Enabled = False
        Command_PORT01(5).Enabled = True
        Command_PORT01(6).Enabled = False
        Command_PORT01(7).Enabled = False
      Case "DA"
        Command_PORT01(0).Enabled = True
        Command_PORT01(1).Enabled = False
        Command_PORT01(2).Enabled = True
        Command_PORT01(3).Enabled = False
        Command_PORT01(4).Enabled = False
        Command_PORT01(5).Enabled = True
        Command_PORT01(6).Enabled = False
        Command_PORT01(7).Enabled = False
      ' DB is binary 1101 1011, so button 2 and button 5 are the only ones enabled.
      Case "DB"
        Command_PORT01(0).Enabled = False
        Command_PORT01(1).Enabled = False
        Command_PORT01(2).Enabled = True
        Command_PORT01(3).Enabled = False
        Command_PORT01(4).Enabled = False
        Command_PORT01(5).Enabled = True
        Command_PORT01(6).Enabled = False
        Command_PORT01(7).Enabled = False
      Case "DC"
        Command_PORT01(0).Enabled = True
        Command_PORT01(1).Enabled = True
        Command_PORT01(2).Enabled = False
        Command_PORT01(3).Enabled = False
        Command_PORT01(4).Enabled = False
        Command_PORT01(5).Enabled = True
        Command_PORT01(6).Enabled = False
        Command_PORT01(7).Enabled = False
      Case "DD"
        Command_PORT01(0).Enabled = False
        Command_PORT01(1).Enabled = True
        Command_PORT01(2).Enabled = False
        Command_PORT01(3).Enabled = False
        Command_PORT01(4).Enabled = False
        Command_PORT01(5).Enabled = True
        Command_PORT01(6).Enabled = False
        Command_PORT01(7).Enabled = False
      Case "DE"
        Command_PORT01(0).Enabled = True
        Command_PORT01(1).Enabled = False
        Command_PORT01(2).Enabled = False
        Command_PORT01(3).Enabled = False
        Command_PORT01(4).Enabled = False
        Command_PORT01(5).Enabled = True
        Command_PORT01(6).Enabled = False
        Command_PORT01(7).Enabled = False
      ' DF sets every bit except bit 5, so button 5 is the only button left enabled.
      Case "DF"
        Command_PORT01(0).Enabled = False
        Command_PORT01(1).Enabled = False
        Command_PORT01(2).Enabled = False
        Command_PORT01(3).Enabled = False
        Command_PORT01(4).Enabled = False
        Command_PORT01(5).Enabled = True
        Command_PORT01(6).Enabled = False
        Command_PORT01(7).Enabled = False
    End Select
  End Sub

  ''' <summary>
  ''' Handles E0 to EF. E is binary 1110, so bit 5 is set instead of bit 4. As a result, button 5,
  ''' not button 4, is disabled in all sixteen cases.
  ''' </summary>
  Public Sub PortB_E0_EF()



    ' Values outside E0 to EF, including C and D values, match no case here and leave every button
    ' unchanged.
    Select Case Port03


      ' E0 has no low bits set, so buttons 0 to 4 are all enabled and only 5, 6 and 7 are off.
      Case "E0"
        Command_PORT01(0).Enabled = True
        Command_PORT01(1).Enabled = True
        Command_PORT01(2).Enabled = True
        Command_PORT01(3).Enabled = True
        Command_PORT01(4).Enabled = True
        ' Button 5 stays off throughout the E cases because of bit 5 in the high digit. Button 4
        ' is enabled because bit 4 is clear.
        Command_PORT01(5).Enabled = False
        Command_PORT01(6).Enabled = False
        Command_PORT01(7).Enabled = False
      Case "E1"
        Command_PORT01(0).Enabled = False
        Command_PORT01(1).Enabled = True
        Command_PORT01(2).Enabled = True
        Command_PORT01(3).Enabled = True
        Command_PORT01(4).Enabled = True
        Command_PORT01(5).Enabled = False
        Command_PORT01(6).Enabled = False
        Command_PORT01(7).Enabled = False
      Case "E2"
        Command_PORT01(0).Enabled = True
        Command_PORT01(1).Enabled = False
        Command_PORT01(2).Enabled = True
        Command_PORT01(3).Enabled = True
        Command_PORT01(4).Enabled = True
        Command_PORT01(5).Enabled = False
        Command_PORT01(6).Enabled = False
        Command_PORT01(7).Enabled = False
      Case "E3"
        Command_PORT01(0).Enabled = False
        Command_PORT01(1).Enabled = False
        Command_PORT01(2).Enabled = True
        Command_PORT01(3).Enabled = True
        Command_PORT01(4).Enabled = True
        Command_PORT01(5).Enabled = False
        Command_PORT01(6).Enabled = False
        Command_PORT01(7).Enabled = False
      ' E4 is binary 1110 0100, so button 2 is added to the disabled buttons 5, 6 and 7.
      Case "E4"
        Command_PORT01(0).Enabled = True
        Command_PORT01(1).Enabled = True
        Command_PORT01(2).Enabled = False
        Command_PORT01(3).Enabled = True
        Command_PORT01(4).Enabled = True
        Command_PORT01(5).Enabled = False
        Command_PORT01(6).Enabled = False
        Command_PORT01(7).Enabled = False
      Case "E5"
        Command_PORT01(0).Enabled = False
        Command_PORT01(1).Enabled = True
        Command_PORT01(2).Enabled = False
        Command_PORT01(3).Enabled = True
        Command_PORT01(4).Enabled = True
        Command_PORT01(5).Enabled = False
        Command_PORT01(6).Enabled = False
        Command_PORT01(7).Enabled = False
      Case "E6"
        Command_PORT01(0).Enabled = True
        Command_PORT01(1).Enabled = False
        Command_PORT01(2).Enabled = False
        Command_PORT01(3).Enabled = True
        Command_PORT01(4).Enabled = True
        Command_PORT01(5).Enabled = False
        Command_PORT01(6).Enabled = False
        Command_PORT01(7).Enabled = False
      Case "E7"
        Command_PORT01(0).Enabled = False
        Command_PORT01(1).Enabled = False
        Command_PORT01(2).Enabled = False
        Command_PORT01(3).Enabled = True
        Command_PORT01(4).Enabled = True
        Command_PORT01(5).Enabled = False
        Command_PORT01(6).Enabled = False
        Command_PORT01(7).Enabled = False
      ' E8 sets bit 3, so button 3 goes off while buttons 0, 1, 2 and 4 remain enabled.
      Case "E8"
        Command_PORT01(0).Enabled = True
        Command_PORT01(1).Enabled = True
        Command_PORT01(2).Enabled = True
        Command_PORT01(3).Enabled = False
        Command_PORT01(4).Enabled = True
        Command_PORT01(5).Enabled = False
        Command_PORT01(6).Enabled = False
        Command_PORT01(7).Enabled = False
      Case "E9"
        Command_PORT01(0).Enabled = False
        Command_PORT01(1).Enabled = True
        Command_PORT01(2).Enabled = True
        Command_PORT01(3).Enabled = False
        Command_PORT01(4).Enabled = True
        Command_PORT01(5).Enabled = False
        Command_PORT01(6).Enabled = False
        Command_PORT01(7).Enabled = False
      ' Worked example: EA is binary 1110 1010, so bits 1, 3, 5, 6 and 7 are set. Buttons 0, 2 and
      ' 4 are the only ones enabled.
      Case "EA"
        Command_PORT01(0).Enabled = True
        Command_PORT01(1).Enabled = False
        Command_PORT01(2).Enabled = True
        Command_PORT01(3).Enabled = False
        Command_PORT01(4).Enabled = True
        Command_PORT01(5).Enabled = False
        Command_PORT01(6).Enabled = False
        Command_PORT01(7).Enabled = False
      Case "EB"
        Command_PORT01(0).Enabled = False
        Command_PORT01(1).Enabled = False
        Command_PORT01(2).Enabled = True
        Command_PORT01(3).Enabled = False
        Command_PORT01(4).Enabled = True
        Command_PORT01(5).Enabled = False
        Command_PORT01(6).Enabled = False
        Command_PORT01(7).Enabled = False
      Case "EC"
        Command_PORT01(0).Enabled = True
        Command_PORT01(1).Enabled = True
        Command_PORT01(2).Enabled = False
        Command_PORT01(3).Enabled = False
        Command_PORT01(4).Enabled = True
        Command_PORT01(5).Enabled = False
        Command_PORT01(6).Enabled = False
        Command_PORT01(7).Enabled = False
      Case "ED"
        Command_PORT01(0).Enabled = False
        Command_PORT01(1).Enabled = True
        Command_PORT01(2).Enabled = False
        Command_PORT01(3).Enabled = False
        Command_PORT01(4).Enabled = True
        Command_PORT01(5).Enabled = False
        Command_PORT01(6).Enabled = False
        Command_PORT01(7).Enabled = False
      ' EE is binary 1110 1110, so button 0 and button 4 are the only ones left enabled.
      Case "EE"
        Command_PORT01(0).Enabled = True
        Command_PORT01(1).Enabled = False
        Command_PORT01(2).Enabled = False
        Command_PORT01(3).Enabled = False
        Command_PORT01(4).Enabled = True
        Command_PORT01(5).Enabled = False
        Command_PORT01(6).Enabled = False
        Command_PORT01(7).Enabled = False
      ' EF leaves only button 4 enabled. It mirrors DF, where button 5 is the only one still on.
      Case "EF"
        Command_PORT01(0).Enabled = False
        Command_PORT01(1).Enabled = False
        Command_PORT01(2).Enabled = False
        Command_PORT01(3).Enabled = False
        Command_PORT01(4).Enabled = True
        Command_PORT01(5).Enabled = False
        Command_PORT01(6).Enabled = False
        Command_PORT01(7).Enabled = False
    End Select

  End Sub

End Class
