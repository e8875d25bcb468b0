Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

'NOTE: The following procedure is required by the Windows Form Designer
'It can be modified using the Windows Form Designer.  
'Do not modify it using the code editor.
<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart6()
    Dim Resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
    Me.DISP_2_9.Visible = True
    Me.DISP_2_9.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.DISP_2_9.Name = "DISP_2_9"
    Me.DISP_2_A.Size = New System.Drawing.Size(19, 31)
    Me.DISP_2_A.Location = New System.Drawing.Point(812, 496)
    Me.DISP_2_A.Image = CType(Resources.GetObject("DISP_2_A.Image"), System.Drawing.Image)
    Me.DISP_2_A.Enabled = True
    Me.DISP_2_A.Cursor = System.Windows.Forms.Cursors.Default
    Me.DISP_2_A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
    Me.DISP_2_A.Visible = True
    Me.DISP_2_A.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.DISP_2_A.Name = "DISP_2_A"
    Me.DISP_2_B.Size = New System.Drawing.Size(19, 31)
    Me.DISP_2_B.Location = New System.Drawing.Point(812, 496)
    Me.DISP_2_B.Image = CType(Resources.GetObject("DISP_2_B.Image"), System.Drawing.Image)
    Me.DISP_2_B.Enabled = True
    Me.DISP_2_B.Cursor = System.Windows.Forms.Cursors.Default
    Me.DISP_2_B.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
    Me.DISP_2_B.Visible = True
    Me.DISP_2_B.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.DISP_2_B.Name = "DISP_2_B"
    Me.DISP_3_r.Size = New System.Drawing.Size(19, 31)
    Me.DISP_3_r.Location = New System.Drawing.Point(772, 496)
    Me.DISP_3_r.Image = CType(Resources.GetObject("DISP_3_r.Image"), System.Drawing.Image)
    Me.DISP_3_r.Enabled = True
    Me.DISP_3_r.Cursor = System.Windows.Forms.Cursors.Default
    Me.DISP_3_r.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
    Me.DISP_3_r.Visible = True
    Me.DISP_3_r.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.DISP_3_r.Name = "DISP_3_r"
    Me.DISP_3_BLANK.Size = New System.Drawing.Size(19, 31)
    Me.DISP_3_BLANK.Location = New System.Drawing.Point(772, 496)
    Me.DISP_3_BLANK.Image = CType(Resources.GetObject("DISP_3_BLANK.Image"), System.Drawing.Image)
    Me.DISP_3_BLANK.Enabled = True
    Me.DISP_3_BLANK.Cursor = System.Windows.Forms.Cursors.Default
    Me.DISP_3_BLANK.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
    Me.DISP_3_BLANK.Visible = True
    Me.DISP_3_BLANK.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.DISP_3_BLANK.Name = "DISP_3_BLANK"
    Me.DISP_3_NET.Size = New System.Drawing.Size(19, 31)
    Me.DISP_3_NET.Location = New System.Drawing.Point(772, 496)
    Me.DISP_3_NET.Image = CType(Resources.GetObject("DISP_3_NET.Image"), System.Drawing.Image)
    Me.DISP_3_NET.Enabled = True
    Me.DISP_3_NET.Cursor = System.Windows.Forms.Cursors.Default
    Me.DISP_3_NET.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
    Me.DISP_3_NET.Visible = True
    Me.DISP_3_NET.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.DISP_3_NET.Name = "DISP_3_NET"
    Me.DISP_3_DOT.Size = New System.Drawing.Size(19, 31)
    Me.DISP_3_DOT.Location = New System.Drawing.Point(772, 496)
    Me.DISP_3_DOT.Image = CType(Resources.GetObject("DISP_3_DOT.Image"), System.Drawing.Image)
    Me.DISP_3_DOT.Enabled = True
    Me.DISP_3_DOT.Cursor = System.Windows.Forms.Cursors.Default
    Me.DISP_3_DOT.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
    Me.DISP_3_DOT.Visible = True
    Me.DISP_3_DOT.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.DISP_3_DOT.Name = "DISP_3_DOT"
    Me.DISP_3_P.Size = New System.Drawing.Size(19, 31)
    Me.DISP_3_P.Location = New System.Drawing.Point(772, 496)
    Me.DISP_3_P.Image = CType(Resources.GetObject("DISP_3_P.Image"), System.Drawing.Image)
    Me.DISP_3_P.Enabled = True
    Me.DISP_3_P.Cursor = System.Windows.Forms.Cursors.Default
    Me.DISP_3_P.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
    Me.DISP_3_P.Visible = True
    Me.DISP_3_P.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.DISP_3_P.Name = "DISP_3_P"
    Me.DISP_3_L.Size = New System.Drawing.Size(19, 31)
    Me.DISP_3_L.Location = New System.Drawing.Point(772, 496)
    Me.DISP_3_L.Image = CType(Resources.GetObject("DISP_3_L.Image"), System.Drawing.Image)
    Me.DISP_3_L.Enabled = True
    Me.DISP_3_L.Cursor = System.Windows.Forms.Cursors.Default
    Me.DISP_3_L.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
    Me.DISP_3_L.Visible = True
    Me.DISP_3_L.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.DISP_3_L.Name = "DISP_3_L"
    Me.DISP_3_H.Size = New System.Drawing.Size(19, 31)
    Me.DISP_3_H.Location = New System.Drawing.Point(772, 496)
    Me.DISP_3_H.Image = CType(Resources.GetObject("DISP_3_H.Image"), System.Drawing.Image)
    Me.DISP_3_H.Enabled = True
    Me.DISP_3_H.Cursor = System.Windows.Forms.Cursors.Default
    Me.DISP_3_H.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
    Me.DISP_3_H.Visible = True
    Me.DISP_3_H.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.DISP_3_H.Name = "DISP_3_H"
    Me.DISP_3_1.Size = New System.Drawing.Size(19, 31)
    Me.DISP_3_1.Location = New System.Drawing.Point(772, 496)
    Me.DISP_3_1.Image = CType(Resources.GetObject("DISP_3_1.Image"), System.Drawing.Image)
    Me.DISP_3_1.Enabled = True
    Me.DISP_3_1.Cursor = System.Windows.Forms.Cursors.Default
    Me.DISP_3_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
    Me.DISP_3_1.Visible = True
    Me.DISP_3_1.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.DISP_3_1.Name = "DISP_3_1"
    Me.DISP_3_2.Size = New System.Drawing.Size(19, 31)
    Me.DISP_3_2.Location = New System.Drawing.Point(772, 496)
    Me.DISP_3_2.Image = CType(Resources.GetObject("DISP_3_2.Image"), System.Drawing.Image)
    Me.DISP_3_2.Enabled = True
    Me.DISP_3_2.Cursor = System.Windows.Forms.Cursors.Default
    Me.DISP_3_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
    Me.DISP_3_2.Visible = True
    Me.DISP_3_2.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.DISP_3_2.Name = "DISP_3_2"
    Me.DISP_3_3.Size = New System.Drawing.Size(19, 31)
    Me.DISP_3_3.Location = New System.Drawing.Point(772, 496)
    Me.DISP_3_3.Image = CType(Resources.GetObject("DISP_3_3.Image"), System.Drawing.Image)
    Me.DISP_3_3.Enabled = True
    Me.DISP_3_3.Cursor = System.Windows.Forms.Cursors.Default
    Me.DISP_3_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
    Me.DISP_3_3.Visible = True
    Me.DISP_3_3.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.DISP_3_3.Name = "DISP_3_3"
    Me.DISP_3_4.Size = New System.Drawing.Size(19, 31)
    Me.DISP_3_4.Location = New System.Drawing.Point(772, 496)
    Me.DISP_3_4.Image = CType(Resources.GetObject("DISP_3_4.Image"), System.Drawing.Image)
    Me.DISP_3_4.Enabled = True
    Me.DISP_3_4.Cursor = System.Windows.Forms.Cursors.Default
    Me.DISP_3_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
    Me.DISP_3_4.Visible = True
    Me.DISP_3_4.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.DISP_3_4.Name = "DISP_3_4"
    Me.DISP_3_7.Size = New System.Drawing.Size(19, 31)
    Me.DISP_3_7.Location = New System.Drawing.Point(772, 496)
    Me.DISP_3_7.Image = CType(Resources.GetObject("DISP_3_7.Image"), System.Drawing.Image)
    Me.DISP_3_7.Enabled = True
    Me.DISP_3_7.Cursor = System.Windows.Forms.Cursors.Default
    Me.DISP_3_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
    Me.DISP_3_7.Visible = True
    Me.DISP_3_7.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.DISP_3_7.Name = "DISP_3_7"
    Me.DISP_3_6.Size = New System.Drawing.Size(19, 31)
    Me.DISP_3_6.Location = New System.Drawing.Point(772, 496)
    Me.DISP_3_6.Image = CType(Resources.GetObject("DISP_3_6.Image"), System.Drawing.Image)
    Me.DISP_3_6.Enabled = True
    Me.DISP_3_6.Cursor = System.Windows.Forms.Cursors.Default
    Me.DISP_3_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
    Me.DISP_3_6.Visible = True
    Me.DISP_3_6.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.DISP_3_6.Name = "DISP_3_6"
    Me.DISP_3_5.Size = New System.Drawing.Size(19, 31)
    Me.DISP_3_5.Location = New System.Drawing.Point(772, 496)
    Me.DISP_3_5.Image = CType(Resources.GetObject("DISP_3_5.Image"), System.Drawing.Image)
    Me.DISP_3_5.Enabled = True
    Me.DISP_3_5.Cursor = System.Windows.Forms.Cursors.Default
    Me.DISP_3_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
    Me.DISP_3_5.Visible = True
    Me.DISP_3_5.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.DISP_3_5.Name = "DISP_3_5"
    Me.DISP_3_8.Size = New System.Drawing.Size(19, 31)
    Me.DISP_3_8.Location = New System.Drawing.Point(772, 496)
    Me.DISP_3_8.Image = CType(Resources.GetObject("DISP_3_8.Image"), System.Drawing.Image)
    Me.DISP_3_8.Enabled = True
    Me.DISP_3_8.Cursor = System.Windows.Forms.Cursors.Default
    Me.DISP_3_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
    Me.DISP_3_8.Visible = True
    Me.DISP_3_8.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.DISP_3_8.Name = "DISP_3_8"
    Me.DISP_3_B.Size = New System.Drawing.Size(19, 31)
    Me.DISP_3_B.Location = New System.Drawing.Point(772, 496)
    Me.DISP_3_B.Image = CType(Resources.GetObject("DISP_3_B.Image"), System.Drawing.Image)
    Me.DISP_3_B.Enabled = True
    Me.DISP_3_B.Cursor = System.Windows.Forms.Cursors.Default
    Me.DISP_3_B.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
    Me.DISP_3_B.Visible = True
    Me.DISP_3_B.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.DISP_3_B.Name = "DISP_3_B"
    Me.DISP_3_A.Size = New System.Drawing.Size(19, 31)
    Me.DISP_3_A.Location = New System.Drawing.Point(772, 496)
    Me.DISP_3_A.Image = CType(Resources.GetObject("DISP_3_A.Image"), System.Drawing.Image)
    Me.DISP_3_A.Enabled = True
    Me.DISP_3_A.Cursor = System.Windows.Forms.Cursors.Default
    Me.DISP_3_A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
    Me.DISP_3_A.Visible = True
    Me.DISP_3_A.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.DISP_3_A.Name = "DISP_3_A"
    Me.DISP_3_9.Size = New System.Drawing.Size(19, 31)
    Me.DISP_3_9.Location = New System.Drawing.Point(772, 496)
    Me.DISP_3_9.Image = CType(Resources.GetObject("DISP_3_9.Image"), System.Drawing.Image)
    Me.DISP_3_9.Enabled = True
    Me.DISP_3_9.Cursor = System.Windows.Forms.Cursors.Default
    Me.DISP_3_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
    Me.DISP_3_9.Visible = True
    Me.DISP_3_9.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.DISP_3_9.Name = "DISP_3_9"
    Me.DISP_3_C.Size = New System.Drawing.Size(19, 31)
    Me.DISP_3_C.Location = New System.Drawing.Point(772, 496)
    Me.DISP_3_C.Image = CType(Resources.GetObject("DISP_3_C.Image"), System.Drawing.Image)
    Me.DISP_3_C.Enabled = True
    Me.DISP_3_C.Cursor = System.Windows.Forms.Cursors.Default
    Me.DISP_3_C.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
    Me.DISP_3_C.Visible = True
    Me.DISP_3_C.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.DISP_3_C.Name = "DISP_3_C"
    Me.DISP_3_F.Size = New System.Drawing.Size(19, 30)
    Me.DISP_3_F.Location = New System.Drawing.Point(772, 497)
    Me.DISP_3_F.Image = CType(Resources.GetObject("DISP_3_F.Image"), System.Drawing.Image)
    Me.DISP_3_F.Enabled = True
    Me.DISP_3_F.Cursor = System.Windows.Forms.Cursors.Default
    Me.DISP_3_F.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
    Me.DISP_3_F.Visible = True
    Me.DISP_3_F.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.DISP_3_F.Name = "DISP_3_F"
    Me.DISP_3_E.Size = New System.Drawing.Size(19, 31)
    Me.DISP_3_E.Location = New System.Drawing.Point(772, 496)
    Me.DISP_3_E.Image = CType(Resources.GetObject("DISP_3_E.Image"), System.Drawing.Image)
    Me.DISP_3_E.Enabled = True
    Me.DISP_3_E.Cursor = System.Windows.Forms.Cursors.Default
    Me.DISP_3_E.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
    Me.DISP_3_E.Visible = True
    Me.DISP_3_E.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.DISP_3_E.Name = "DISP_3_E"
    Me.DISP_3_D.Size = New System.Drawing.Size(19, 31)
    Me.DISP_3_D.Location = New System.Drawing.Point(772, 496)
    Me.DISP_3_D.Image = CType(Resources.GetObject("DISP_3_D.Image"), System.Drawing.Image)
    Me.DISP_3_D.Enabled = True
    Me.DISP_3_D.Cursor = System.Windows.Forms.Cursors.Default
    Me.DISP_3_D.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
    Me.DISP_3_D.Visible = True
    Me.DISP_3_D.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.DISP_3_D.Name = "DISP_3_D"
    Me.DISP_4_r.Size = New System.Drawing.Size(19, 31)
    Me.DISP_4_r.Location = New System.Drawing.Point(730, 496)
    Me.DISP_4_r.Image = CType(Resources.GetObject("DISP_4_r.Image"), System.Drawing.Image)
    Me.DISP_4_r.Enabled = True
    Me.DISP_4_r.Cursor = System.Windows.Forms.Cursors.Default
    Me.DISP_4_r.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
    Me.DISP_4_r.Visible = True
    Me.DISP_4_r.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.DISP_4_r.Name = "DISP_4_r"
    Me.DISP_4_1.Size = New System.Drawing.Size(19, 31)
    Me.DISP_4_1.Location = New System.Drawing.Point(730, 496)
    Me.DISP_4_1.Image = CType(Resources.GetObject("DISP_4_1.Image"), System.Drawing.Image)
    Me.DISP_4_1.Enabled = True
    Me.DISP_4_1.Cursor = System.Windows.Forms.Cursors.Default
    Me.DISP_4_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
    Me.DISP_4_1.Visible = True
    Me.DISP_4_1.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.DISP_4_1.Name = "DISP_4_1"
    Me.DISP_4_2.Size = New System.Drawing.Size(19, 31)
    Me.DISP_4_2.Location = New System.Drawing.Point(730, 496)
    Me.DISP_4_2.Image = CType(Resources.GetObject("DISP_4_2.Image"), System.Drawing.Image)
    Me.DISP_4_2.Enabled = True
    Me.DISP_4_2.Cursor = System.Windows.Forms.Cursors.Default
    Me.DISP_4_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
    Me.DISP_4_2.Visible = True
    Me.DISP_4_2.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.DISP_4_2.Name = "DISP_4_2"
    Me.DISP_4_3.Size = New System.Drawing.Size(19, 31)
    Me.DISP_4_3.Location = New System.Drawing.Point(730, 496)
    Me.DISP_4_3.Image = CType(Resources.GetObject("DISP_4_3.Image"), System.Drawing.Image)
    Me.DISP_4_3.Enabled = True
    Me.DISP_4_3.Cursor = System.Windows.Forms.Cursors.Default
    Me.DISP_4_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
    Me.DISP_4_3.Visible = True
    Me.DISP_4_3.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.DISP_4_3.Name = "DISP_4_3"
    Me.DISP_4_4.Size = New System.Drawing.Size(19, 31)
    Me.DISP_4_4.Location = New System.Drawing.Point(730, 496)
    Me.DISP_4_4.Image = CType(Resources.GetObject("DISP_4_4.Image"), System.Drawing.Image)
    Me.DISP_4_4.Enabled = True
    Me.DISP_4_4.Cursor = System.Windows.Forms.Cursors.Default
    Me.DISP_4_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
    Me.DISP_4_4.Visible = True
    Me.DISP_4_4.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.DISP_4_4.Name = "DISP_4_4"
    Me.DISP_4_7.Size = New System.Drawing.Size(19, 31)
    Me.DISP_4_7.Location = New System.Drawing.Point(730, 496)
    Me.DISP_4_7.Image = CType(Resources.GetObject("DISP_4_7.Image"), System.Drawing.Image)
    Me.DISP_4_7.Enabled = True
    Me.DISP_4_7.Cursor = System.Windows.Forms.Cursors.Default
    Me.DISP_4_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
    Me.DISP_4_7.Visible = True
    Me.DISP_4_7.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.DISP_4_7.Name = "DISP_4_7"
    Me.DISP_4_6.Size = New System.Drawing.Size(19, 31)
    Me.DISP_4_6.Location = New System.Drawing.Point(730, 496)
    Me.DISP_4_6.Image = CType(Resources.GetObject("DISP_4_6.Image"), System.Drawing.Image)
    Me.DISP_4_6.Enabled = True
    Me.DISP_4_6.Cursor = System.Windows.Forms.Cursors.Default
    Me.DISP_4_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
    Me.DISP_4_6.Visible = True
    Me.DISP_4_6.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.DISP_4_6.Name = "DISP_4_6"
    Me.DISP_4_5.Size = New System.Drawing.Size(19, 31)
    Me.DISP_4_5.Location = New System.Drawing.Point(730, 496)
    Me.DISP_4_5.Image = CType(Resources.GetObject("DISP_4_5.Image"), System.Drawing.Image)
    Me.DISP_4_5.Enabled = True
    Me.DISP_4_5.Cursor = System.Windows.Forms.Cursors.Default
    Me.DISP_4_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
    Me.DISP_4_5.Visible = True
    Me.DISP_4_5.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.DISP_4_5.Name = "DISP_4_5"
    Me.Image1.Size = New System.Drawing.Size(1041, 817)
    Me.Image1.Location = New System.Drawing.Point(0, 0)
    Me.Image1.Image = CType(Resources.GetObject("Image1.Image"), System.Drawing.Image)
    Me.Image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.Image1.Enabled = True
    Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
    Me.Image1.Visible = True
    Me.Image1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Image1.Name = "Image1"
    Me.Controls.Add(Speed)
    Me.Controls.Add(Address_DispX2A)
    Me.Controls.Add(Address_DispX1A)
    Me.Controls.Add(Address_DispX4A)
    Me.Controls.Add(Address_DispX3A)
    Me.Controls.Add(Port_B_03)
    Me.Controls.Add(Text2)
    Me.Controls.Add(Port_A_02)
    Me.Controls.Add(_Frame5_2)
    Me.Controls.Add(_Frame5_1)
    Me.Controls.Add(_Frame5_0)
    Me.Controls.Add(Frame4)
    Me.Controls.Add(Frame3)
    Me.Controls.Add(Frame1)
    Me.Controls.Add(Read_Write_Reg)
    Me.Controls.Add(Control_Reg)
    Me.Controls.Add(Address_Disp1)
    Me.Controls.Add(Address_Disp2)
    Me.Controls.Add(Data_Disp)
    Me.Controls.Add(RESET_Renamed)
    Me.Controls.Add(VECT_INTR)
    Me.Controls.Add(Ket_C)
    Me.Controls.Add(Ket_D)
    Me.Controls.Add(Ket_E)
    Me.Controls.Add(Ket_F)
    Me.Controls.Add(SINGLE_STEP)
    Me.Controls.Add(GO)
    Me.Controls.Add(Ket_8)
    Me.Controls.Add(Ket_9)
    Me.Controls.Add(Ket_A)
    Me.Controls.Add(Ket_B)
    Me.Controls.Add(SUB_MEM)
    Me.Controls.Add(Ket_5)
    Me.Controls.Add(Ket_6)
    Me.Controls.Add(Next_Renamed)
    Me.Controls.Add(Ket_0)
    Me.Controls.Add(Ket_2)
    Me.Controls.Add(Ket_3)
    Me.Controls.Add(Ket_4)
    Me.Controls.Add(Ket_7)
    Me.Controls.Add(EXAM_REG)
    Me.Controls.Add(EXEC)
    Me.Controls.Add(Ket_1)
    Me.Controls.Add(_Command_PORT23_5)
    Me.Controls.Add(_Command_PORT23_4)
    Me.Controls.Add(_Command_PORT23_3)
    Me.Controls.Add(_Command_PORT23_2)
    Me.Controls.Add(_Command_PORT23_1)
    Me.Controls.Add(_Command_PORT23_0)
    Me.Controls.Add(_LED_OFF_PORT_23_5)
    Me.Controls.Add(_LED_OFF_PORT_23_4)
    Me.Controls.Add(_LED_OFF_PORT_23_3)
    Me.Controls.Add(_LED_OFF_PORT_23_2)
    Me.Controls.Add(_LED_OFF_PORT_23_1)
    Me.Controls.Add(_LED_OFF_PORT_23_0)
    Me.Controls.Add(_LED_ON_PORT_23_5)
    Me.Controls.Add(_LED_ON_PORT_23_4)
    Me.Controls.Add(_LED_ON_PORT_23_3)
    Me.Controls.Add(_LED_ON_PORT_23_2)
    Me.Controls.Add(_LED_ON_PORT_23_1)
    Me.Controls.Add(_LED_ON_PORT_23_0)
    Me.Controls.Add(_Command_PORT22_7)
    Me.Controls.Add(_Command_PORT22_6)
    Me.Controls.Add(_Command_PORT22_5)
    Me.Controls.Add(_Command_PORT22_4)
    Me.Controls.Add(_Command_PORT22_3)
    Me.Controls.Add(_Command_PORT22_2)
    Me.Controls.Add(_Command_PORT22_1)
    Me.Controls.Add(_Command_PORT22_0)
    Me.Controls.Add(_LED_ON_PORT_22_7)
    Me.Controls.Add(_LED_ON_PORT_22_6)
    Me.Controls.Add(_LED_ON_PORT_22_5)
    Me.Controls.Add(_LED_ON_PORT_22_4)
    Me.Controls.Add(_LED_ON_PORT_22_3)
    Me.Controls.Add(_LED_ON_PORT_22_2)
    Me.Controls.Add(_LED_ON_PORT_22_1)
    Me.Controls.Add(_LED_ON_PORT_22_0)
    Me.Controls.Add(_LED_OFF_PORT_22_7)
    Me.Controls.Add(_LED_OFF_PORT_22_6)
    Me.Controls.Add(_LED_OFF_PORT_22_5)
    Me.Controls.Add(_LED_OFF_PORT_22_4)
    Me.Controls.Add(_LED_OFF_PORT_22_3)
    Me.Controls.Add(_LED_OFF_PORT_22_2)
    Me.Controls.Add(_LED_OFF_PORT_22_1)
    Me.Controls.Add(_LED_OFF_PORT_22_0)
    Me.Controls.Add(_Command_PORT21_7)
    Me.Controls.Add(_Command_PORT21_6)
    Me.Controls.Add(_Command_PORT21_5)
    Me.Controls.Add(_Command_PORT21_4)
    Me.Controls.Add(_Command_PORT21_3)
    Me.Controls.Add(_Command_PORT21_2)
    Me.Controls.Add(_Command_PORT21_1)
    Me.Controls.Add(_LED_OFF_PORT_21_7)
    Me.Controls.Add(_LED_OFF_PORT_21_6)
    Me.Controls.Add(_LED_OFF_PORT_21_5)
    Me.Controls.Add(_LED_OFF_PORT_21_4)
    Me.Controls.Add(_LED_OFF_PORT_21_3)
    Me.Controls.Add(_LED_OFF_PORT_21_2)
    Me.Controls.Add(_LED_OFF_PORT_21_1)
    Me.Controls.Add(_LED_OFF_PORT_21_0)
    Me.Controls.Add(_Command_PORT21_0)
    Me.Controls.Add(_LED_ON_PORT_21_7)
    Me.Controls.Add(_LED_ON_PORT_21_6)
    Me.Controls.Add(_LED_ON_PORT_21_5)
    Me.Controls.Add(_LED_ON_PORT_21_4)
    Me.Controls.Add(_LED_ON_PORT_21_3)
    Me.Controls.Add(_LED_ON_PORT_21_2)
    Me.Controls.Add(_LED_ON_PORT_21_1)
    Me.Controls.Add(_LED_ON_PORT_21_0)
    Me.Controls.Add(_Command_PORT01_7)
    Me.Controls.Add(_Command_PORT01_6)
    Me.Controls.Add(_Command_PORT01_5)
    Me.Controls.Add(_Command_PORT01_4)
    Me.Controls.Add(_Command_PORT01_3)
    Me.Controls.Add(_Command_PORT01_2)
    Me.Controls.Add(_Command_PORT01_1)
    Me.Controls.Add(_Command_PORT01_0)
    Me.Controls.Add(_LED_OFF_PORT_01_7)
    Me.Controls.Add(_LED_OFF_PORT_01_6)
    Me.Controls.Add(_LED_OFF_PORT_01_5)
    Me.Controls.Add(_LED_OFF_PORT_01_4)
    Me.Controls.Add(_LED_OFF_PORT_01_3)
    Me.Controls.Add(_LED_OFF_PORT_01_2)
    Me.Controls.Add(_LED_OFF_PORT_01_1)
    Me.Controls.Add(_LED_OFF_PORT_01_0)
    Me.Controls.Add(_LED_ON_PORT_01_7)
    Me.Controls.Add(_LED_ON_PORT_01_6)
    Me.Controls.Add(_LED_ON_PORT_01_5)
    Me.Controls.Add(_LED_ON_PORT_01_4)
    Me.Controls.Add(_LED_ON_PORT_01_3)
    Me.Controls.Add(_LED_ON_PORT_01_2)
    Me.Controls.Add(_LED_ON_PORT_01_1)
    Me.Controls.Add(_LED_ON_PORT_01_0)
    Me.Controls.Add(_Command_PORT00_7)
    Me.Controls.Add(_Command_PORT00_6)
    Me.Controls.Add(_Command_PORT00_5)
    Me.Controls.Add(_Command_PORT00_4)
    Me.Controls.Add(_Command_PORT00_3)
    Me.Controls.Add(_Command_PORT00_2)
    Me.Controls.Add(_Command_PORT00_1)
    Me.Controls.Add(_LED_ON_PORT_00_0)
    Me.Controls.Add(_LED_OFF_PORT_00_0)
    Me.Controls.Add(_LED_OFF_PORT_00_7)
    Me.Controls.Add(_LED_OFF_PORT_00_6)
    Me.Controls.Add(_LED_OFF_PORT_00_5)
    Me.Controls.Add(_LED_OFF_PORT_00_4)
    Me.Controls.Add(_LED_OFF_PORT_00_3)
    Me.Controls.Add(_LED_OFF_PORT_00_2)
    Me.Controls.Add(_LED_OFF_PORT_00_1)
    Me.Controls.Add(_LED_ON_PORT_00_7)
    Me.Controls.Add(_LED_ON_PORT_00_6)
    Me.Controls.Add(_LED_ON_PORT_00_5)
    Me.Controls.Add(_LED_ON_PORT_00_4)
    Me.Controls.Add(_LED_ON_PORT_00_3)
    Me.Controls.Add(_LED_ON_PORT_00_2)
    Me.Controls.Add(_LED_ON_PORT_00_1)
    Me.Controls.Add(_Command_PORT00_0)
    Me.Controls.Add(DISP_6_BLANK)
    Me.Controls.Add(DISP_6_NET)
    Me.Controls.Add(DISP_6_DOT)
    Me.Controls.Add(DISP_6_P)
    Me.Controls.Add(DISP_6_L)
    Me.Controls.Add(DISP_6_H)
    Me.Controls.Add(DISP_6_0)
    Me.Controls.Add(DISP_6_D)
    Me.Controls.Add(DISP_6_E)
    Me.Controls.Add(DISP_6_F)
    Me.Controls.Add(DISP_6_C)
    Me.Controls.Add(DISP_6_9)
    Me.Controls.Add(DISP_6_A)
    Me.Controls.Add(DISP_6_B)
    Me.Controls.Add(DISP_6_8)
    Me.Controls.Add(DISP_6_5)
    Me.Controls.Add(DISP_6_6)
    Me.Controls.Add(DISP_6_7)
    Me.Controls.Add(DISP_6_4)
    Me.Controls.Add(DISP_6_3)
    Me.Controls.Add(DISP_6_2)
    Me.Controls.Add(DISP_6_1)
    Me.Controls.Add(DISP_5_BLANK)
    Me.Controls.Add(DISP_5_NET)
    Me.Controls.Add(DISP_5_DOT)
    Me.Controls.Add(DISP_5_P)
    Me.Controls.Add(DISP_5_L)
    Me.Controls.Add(DISP_5_H)
    Me.Controls.Add(DISP_5_0)
    Me.Controls.Add(DISP_5_D)
    Me.Controls.Add(DISP_5_E)
    Me.Controls.Add(DISP_5_F)
    Me.Controls.Add(DISP_5_C)
    Me.Controls.Add(DISP_5_9)
    Me.Controls.Add(DISP_5_A)
    Me.Controls.Add(DISP_5_B)
    Me.Controls.Add(DISP_5_8)
    Me.Controls.Add(DISP_5_5)
    Me.Controls.Add(DISP_5_6)
    Me.Controls.Add(DISP_5_7)
    Me.Controls.Add(DISP_5_4)
    Me.Controls.Add(DISP_5_3)
    Me.Controls.Add(DISP_5_2)
    Me.Controls.Add(DISP_5_1)
    Me.Controls.Add(DISP_4_8)
    Me.Controls.Add(DISP_4_B)
    Me.Controls.Add(DISP_4_A)
    Me.Controls.Add(DISP_4_9)
    Me.Controls.Add(DISP_4_C)
    Me.Controls.Add(DISP_4_F)
    Me.Controls.Add(DISP_4_E)
    Me.Controls.Add(DISP_4_D)
    Me.Controls.Add(DISP_4_0)
    Me.Controls.Add(DISP_4_H)
    Me.Controls.Add(DISP_4_L)
    Me.Controls.Add(DISP_4_P)
    Me.Controls.Add(DISP_4_DOT)
    Me.Controls.Add(DISP_4_NET)
    Me.Controls.Add(DISP_4_BLANK)
    Me.Controls.Add(DISP_1_5)
    Me.Controls.Add(DISP_1_8)
    Me.Controls.Add(DISP_1_B)
    Me.Controls.Add(DISP_1_A)
    Me.Controls.Add(DISP_1_9)
    Me.Controls.Add(DISP_1_C)
    Me.Controls.Add(DISP_1_F)
    Me.Controls.Add(DISP_1_E)
    Me.Controls.Add(DISP_1_D)
    Me.Controls.Add(DISP_1_0)
    Me.Controls.Add(DISP_1_H)
    Me.Controls.Add(DISP_1_L)
    Me.Controls.Add(DISP_1_P)
    Me.Controls.Add(DISP_1_DOT)
    Me.Controls.Add(DISP_1_NET)
    Me.Controls.Add(DISP_1_BLANK)
    Me.Controls.Add(DISP_2_8)
    Me.Controls.Add(DISP_2_5)
    Me.Controls.Add(DISP_2_6)
    Me.Controls.Add(DISP_2_7)
    Me.Controls.Add(DISP_2_4)
    Me.Controls.Add(DISP_2_3)
    Me.Controls.Add(DISP_2_2)
    Me.Controls.Add(DISP_2_1)
    Me.Controls.Add(DISP_3_0)
    Me.Controls.Add(Label4)
    Me.Controls.Add(Label6)
    Me.Controls.Add(Label3)
    Me.Controls.Add(Label5)
    Me.Controls.Add(DISP_1_r)
    Me.Controls.Add(DISP_1_1)
    Me.Controls.Add(DISP_1_2)
    Me.Controls.Add(DISP_1_3)
    Me.Controls.Add(DISP_1_4)
    Me.Controls.Add(DISP_1_7)
    Me.Controls.Add(DISP_1_6)
    Me.Controls.Add(DISP_2_r)
    Me.Controls.Add(DISP_2_BLANK)
    Me.Controls.Add(DISP_2_NET)
    Me.Controls.Add(DISP_2_DOT)
    Me.Controls.Add(DISP_2_P)
    Me.Controls.Add(DISP_2_L)
    Me.Controls.Add(DISP_2_H)
    Me.Controls.Add(DISP_2_0)
    Me.Controls.Add(DISP_2_D)
    Me.Controls.Add(DISP_2_E)
    Me.Controls.Add(DISP_2_F)
    Me.Controls.Add(DISP_2_C)
    Me.Controls.Add(DISP_2_9)
    Me.Controls.Add(DISP_2_A)
    Me.Controls.Add(DISP_2_B)
    Me.Controls.Add(DISP_3_r)
    Me.Controls.Add(DISP_3_BLANK)
    Me.Controls.Add(DISP_3_NET)
    Me.Controls.Add(DISP_3_DOT)
    Me.Controls.Add(DISP_3_P)
    Me.Controls.Add(DISP_3_L)
    Me.Controls.Add(DISP_3_H)
    Me.Controls.Add(DISP_3_1)
    Me.Controls.Add(DISP_3_2)
    Me.Controls.Add(DISP_3_3)
    Me.Controls.Add(DISP_3_4)
    Me.Controls.Add(DISP_3_7)
    Me.Controls.Add(DISP_3_6)
    Me.Controls.Add(DISP_3_5)
    Me.Controls.Add(DISP_3_8)
    Me.Controls.Add(DISP_3_B)
    Me.Controls.Add(DISP_3_A)
    Me.Controls.Add(DISP_3_9)
    Me.Controls.Add(DISP_3_C)
    Me.Controls.Add(DISP_3_F)
    Me.Controls.Add(DISP_3_E)
    Me.Controls.Add(DISP_3_D)
    Me.Controls.Add(DISP_4_r)
    Me.Controls.Add(DISP_4_1)
    Me.Controls.Add(DISP_4_2)
    Me.Controls.Add(DISP_4_3)
    Me.Controls.Add(DISP_4_4)
    Me.Controls.Add(DISP_4_7)
    Me.Controls.Add(DISP_4_6)
    Me.Controls.Add(DISP_4_5)
    Me.Controls.Add(Image1)
    Me._Frame5_2.Controls.Add(_PORT_23_4)
    Me._Frame5_2.Controls.Add(_PORT_23_3)
    Me._Frame5_2.Controls.Add(_PORT_23_5)
End Sub
End Class
