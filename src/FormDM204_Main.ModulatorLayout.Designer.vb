Partial Class FormDM204_Main
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDM204_Main))
        TextBoxNTSC.Text = "NTSC 720x480"
        '
        'ButtonEncBR
        '
        ButtonEncBR.Cursor = System.Windows.Forms.Cursors.Hand
        ButtonEncBR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ButtonEncBR.ForeColor = System.Drawing.Color.Black
        ButtonEncBR.Location = New System.Drawing.Point(287, 30)
        ButtonEncBR.Name = "ButtonEncBR"
        ButtonEncBR.Size = New System.Drawing.Size(72, 23)
        ButtonEncBR.TabIndex = 79
        ButtonEncBR.Text = "Bitrate"
        ButtonEncBR.UseVisualStyleBackColor = True
        '
        'TextBox14
        '
        TextBox14.BackColor = System.Drawing.Color.White
        TextBox14.BorderStyle = System.Windows.Forms.BorderStyle.None
        TextBox14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox14.ForeColor = System.Drawing.Color.Black
        TextBox14.Location = New System.Drawing.Point(468, 35)
        TextBox14.Name = "TextBox14"
        TextBox14.ReadOnly = True
        TextBox14.Size = New System.Drawing.Size(62, 13)
        TextBox14.TabIndex = 78
        TextBox14.TabStop = False
        TextBox14.Text = "[Mbps]"
        TextBox14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox5
        '
        PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        PictureBox5.Location = New System.Drawing.Point(221, 30)
        PictureBox5.Name = "PictureBox5"
        PictureBox5.Size = New System.Drawing.Size(50, 50)
        PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox5.TabIndex = 68
        PictureBox5.TabStop = False
        '
        'ComboBoxVBR
        '
        ComboBoxVBR.Cursor = System.Windows.Forms.Cursors.Hand
        ComboBoxVBR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ComboBoxVBR.ForeColor = System.Drawing.Color.Black
        ComboBoxVBR.FormattingEnabled = True
        ComboBoxVBR.Items.AddRange(New Object() {"Auto (0)", "500 (1)", "1000 (2)", "1500 (3)", "2000 (4)", "2500 (5)", "3000 (6)", "3500 (7)", "4000 (8)", "4500 (9)", "5000 (10)", "5500 (11)", "6000 (12)", "6500 (13)", "7000 (14)", "7500 (15)", "8000 (16)", "8500 (17)", "9000 (18)", "9500 (19)", "10000 (20)", "10500 (21)", "11000 (22)", "11500 (23)", "12000 (24)", "12500 (25)", "13000 (26)", "13500 (27)"})
        ComboBoxVBR.Location = New System.Drawing.Point(365, 32)
        ComboBoxVBR.Name = "ComboBoxVBR"
        ComboBoxVBR.Size = New System.Drawing.Size(97, 21)
        ComboBoxVBR.TabIndex = 21
        ComboBoxVBR.TabStop = False
        ComboBoxVBR.Text = "Auto (0)"
        '
        'ButtonResolution
        '
        ButtonResolution.Cursor = System.Windows.Forms.Cursors.Hand
        ButtonResolution.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ButtonResolution.ForeColor = System.Drawing.Color.Black
        ButtonResolution.Location = New System.Drawing.Point(287, 57)
        ButtonResolution.Name = "ButtonResolution"
        ButtonResolution.Size = New System.Drawing.Size(72, 23)
        ButtonResolution.TabIndex = 74
        ButtonResolution.Text = "Resolution"
        ButtonResolution.UseVisualStyleBackColor = True
        '
        'TextBoxPAL
        '
        TextBoxPAL.BackColor = System.Drawing.Color.White
        TextBoxPAL.BorderStyle = System.Windows.Forms.BorderStyle.None
        TextBoxPAL.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxPAL.Location = New System.Drawing.Point(468, 56)
        TextBoxPAL.Name = "TextBoxPAL"
        TextBoxPAL.ReadOnly = True
        TextBoxPAL.Size = New System.Drawing.Size(107, 11)
        TextBoxPAL.TabIndex = 70
        TextBoxPAL.TabStop = False
        TextBoxPAL.Text = "PAL 720x576"
        '
        'TextBoxVBR
        '
        TextBoxVBR.BackColor = System.Drawing.Color.White
        TextBoxVBR.BorderStyle = System.Windows.Forms.BorderStyle.None
        TextBoxVBR.Location = New System.Drawing.Point(294, 35)
        TextBoxVBR.Name = "TextBoxVBR"
        TextBoxVBR.ReadOnly = True
        TextBoxVBR.Size = New System.Drawing.Size(81, 14)
        TextBoxVBR.TabIndex = 15
        TextBoxVBR.TabStop = False
        TextBoxVBR.Text = "Bitrate"
        TextBoxVBR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ComboBoxResolution
        '
        ComboBoxResolution.Cursor = System.Windows.Forms.Cursors.Hand
        ComboBoxResolution.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ComboBoxResolution.ForeColor = System.Drawing.Color.Black
        ComboBoxResolution.FormattingEnabled = True
        ComboBoxResolution.Items.AddRange(New Object() {"(0) D1    " & Global.Microsoft.VisualBasic.ChrW(9), "(1) 1/2 D1", "(2) SIF     " & Global.Microsoft.VisualBasic.ChrW(9), "(3) QSIF  " & Global.Microsoft.VisualBasic.ChrW(9), "(5) 2/3 D1" & Global.Microsoft.VisualBasic.ChrW(9), "(6) 3/4 D1"})
        ComboBoxResolution.Location = New System.Drawing.Point(365, 59)
        ComboBoxResolution.Name = "ComboBoxResolution"
        ComboBoxResolution.Size = New System.Drawing.Size(97, 21)
        ComboBoxResolution.TabIndex = 18
        ComboBoxResolution.TabStop = False
        ComboBoxResolution.Text = "(0) D1    " & Global.Microsoft.VisualBasic.ChrW(9)
        '
        'GroupBoxPassword
        '
        GroupBoxPassword.Controls.Add(Me.ButtonPSW)
        GroupBoxPassword.Controls.Add(Me.TextBoxPSW)
        GroupBoxPassword.Controls.Add(Me.TextBoxPassword)
        GroupBoxPassword.Controls.Add(Me.PictureBox3)
        GroupBoxPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBoxPassword.ForeColor = System.Drawing.Color.Blue
        GroupBoxPassword.Location = New System.Drawing.Point(4, 354)
        GroupBoxPassword.Name = "GroupBoxPassword"
        GroupBoxPassword.Size = New System.Drawing.Size(268, 112)
        GroupBoxPassword.TabIndex = 83
        GroupBoxPassword.TabStop = False
        GroupBoxPassword.Text = "Security"
        '
        'ButtonPSW
        '
        ButtonPSW.Cursor = System.Windows.Forms.Cursors.Hand
        ButtonPSW.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ButtonPSW.ForeColor = System.Drawing.Color.Black
        ButtonPSW.Location = New System.Drawing.Point(27, 61)
        ButtonPSW.Name = "ButtonPSW"
        ButtonPSW.Size = New System.Drawing.Size(108, 23)
        ButtonPSW.TabIndex = 93
        ButtonPSW.Text = "Password"
        ButtonPSW.UseVisualStyleBackColor = True
        '
        'TextBoxPSW
        '
        TextBoxPSW.BackColor = System.Drawing.Color.White
        TextBoxPSW.BorderStyle = System.Windows.Forms.BorderStyle.None
        TextBoxPSW.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxPSW.Location = New System.Drawing.Point(34, 90)
        TextBoxPSW.Name = "TextBoxPSW"
        TextBoxPSW.ReadOnly = True
        TextBoxPSW.Size = New System.Drawing.Size(192, 13)
        TextBoxPSW.TabIndex = 73
        TextBoxPSW.TabStop = False
        TextBoxPSW.Text = "000 = password disabled"
        TextBoxPSW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxPassword
        '
        TextBoxPassword.BackColor = System.Drawing.Color.White
        TextBoxPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxPassword.Location = New System.Drawing.Point(141, 62)
        TextBoxPassword.Name = "TextBoxPassword"
        TextBoxPassword.Size = New System.Drawing.Size(97, 21)
        TextBoxPassword.TabIndex = 72
        TextBoxPassword.TabStop = False
        TextBoxPassword.Text = "000"
        TextBoxPassword.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox3
        '
        PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        PictureBox3.Location = New System.Drawing.Point(119, 20)
        PictureBox3.Name = "PictureBox3"
        PictureBox3.Size = New System.Drawing.Size(35, 35)
        PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox3.TabIndex = 72
        PictureBox3.TabStop = False
        '
        'GroupBoxNetwork
        '
        GroupBoxNetwork.Controls.Add(Me.TextBoxNordig)
        GroupBoxNetwork.Controls.Add(Me.TextBoxADV)
        GroupBoxNetwork.Controls.Add(Me.ButtonREADadv)
        GroupBoxNetwork.Controls.Add(Me.ButtonWRITEadv)
        GroupBoxNetwork.Controls.Add(Me.GroupBox1)
        GroupBoxNetwork.Controls.Add(Me.PictureBox4)
        GroupBoxNetwork.Controls.Add(Me.GroupBoxCountry)
        GroupBoxNetwork.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBoxNetwork.ForeColor = System.Drawing.Color.Blue
        GroupBoxNetwork.Location = New System.Drawing.Point(3, 6)
        GroupBoxNetwork.Name = "GroupBoxNetwork"
        GroupBoxNetwork.Size = New System.Drawing.Size(268, 470)
        GroupBoxNetwork.TabIndex = 82
        GroupBoxNetwork.TabStop = False
        GroupBoxNetwork.Text = "Network Advanced"
        '
        'TextBoxNordig
        '
        TextBoxNordig.BackColor = System.Drawing.Color.White
        TextBoxNordig.BorderStyle = System.Windows.Forms.BorderStyle.None
        TextBoxNordig.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxNordig.ForeColor = System.Drawing.Color.Red
        TextBoxNordig.Location = New System.Drawing.Point(179, 57)
        TextBoxNordig.Name = "TextBoxNordig"
        TextBoxNordig.ReadOnly = True
        TextBoxNordig.Size = New System.Drawing.Size(83, 13)
        TextBoxNordig.TabIndex = 81
        TextBoxNordig.TabStop = False
        TextBoxNordig.Text = "NORDIG LCN"
        TextBoxNordig.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        TextBoxNordig.Visible = False
        '
        'TextBoxADV
        '
        TextBoxADV.BackColor = System.Drawing.Color.White
        TextBoxADV.BorderStyle = System.Windows.Forms.BorderStyle.None
        TextBoxADV.Cursor = System.Windows.Forms.Cursors.Default
        TextBoxADV.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxADV.ForeColor = System.Drawing.Color.Red
        TextBoxADV.Location = New System.Drawing.Point(7, 447)
        TextBoxADV.Name = "TextBoxADV"
        TextBoxADV.ReadOnly = True
        TextBoxADV.Size = New System.Drawing.Size(255, 13)
        TextBoxADV.TabIndex = 77
        TextBoxADV.TabStop = False
        TextBoxADV.Text = "Status"
        TextBoxADV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        TextBoxADV.Visible = False
        '
        'ButtonREADadv
        '
        ButtonREADadv.Cursor = System.Windows.Forms.Cursors.Hand
        ButtonREADadv.FlatAppearance.BorderSize = 0
        ButtonREADadv.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ButtonREADadv.Image = CType(resources.GetObject("ButtonREADadv.Image"), System.Drawing.Image)
        ButtonREADadv.Location = New System.Drawing.Point(89, 405)
        ButtonREADadv.Name = "ButtonREADadv"
        ButtonREADadv.Size = New System.Drawing.Size(46, 46)
        ButtonREADadv.TabIndex = 77
        ButtonREADadv.TabStop = False
        ButtonREADadv.UseVisualStyleBackColor = True
        ButtonREADadv.Visible = False
        '
        'ButtonWRITEadv
        '
        ButtonWRITEadv.Cursor = System.Windows.Forms.Cursors.Hand
        ButtonWRITEadv.FlatAppearance.BorderSize = 0
        ButtonWRITEadv.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ButtonWRITEadv.Image = CType(resources.GetObject("ButtonWRITEadv.Image"), System.Drawing.Image)
        ButtonWRITEadv.Location = New System.Drawing.Point(150, 405)
        ButtonWRITEadv.Name = "ButtonWRITEadv"
        ButtonWRITEadv.Size = New System.Drawing.Size(46, 46)
        ButtonWRITEadv.TabIndex = 78
        ButtonWRITEadv.TabStop = False
        ButtonWRITEadv.UseVisualStyleBackColor = True
        ButtonWRITEadv.Visible = False
        '
        'GroupBox1
        '
        GroupBox1.Controls.Add(Me.ButtonPDSD)
        GroupBox1.Controls.Add(Me.TextBoxPDSD)
        GroupBox1.Controls.Add(Me.ButtonTSID)
        GroupBox1.Controls.Add(Me.TextBoxTSID)
        GroupBox1.Controls.Add(Me.ButtonONID)
        GroupBox1.Controls.Add(Me.TextBoxONID)
        GroupBox1.Controls.Add(Me.ButtonNID)
        GroupBox1.Controls.Add(Me.TextBoxNID)
        GroupBox1.Controls.Add(Me.ButtonNameN)
        GroupBox1.Controls.Add(Me.TextBoxNameN)
        GroupBox1.Location = New System.Drawing.Point(7, 132)
        GroupBox1.Name = "GroupBox1"
        GroupBox1.Size = New System.Drawing.Size(255, 158)
        GroupBox1.TabIndex = 101
        GroupBox1.TabStop = False
        '
        'ButtonPDSD
        '
        ButtonPDSD.Cursor = System.Windows.Forms.Cursors.Hand
        ButtonPDSD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ButtonPDSD.ForeColor = System.Drawing.Color.Black
        ButtonPDSD.Location = New System.Drawing.Point(7, 130)
        ButtonPDSD.Name = "ButtonPDSD"
        ButtonPDSD.Size = New System.Drawing.Size(121, 23)
        ButtonPDSD.TabIndex = 94
        ButtonPDSD.Text = "PDSD [1-65535]"
        ButtonPDSD.UseVisualStyleBackColor = True
        '
        'TextBoxPDSD
        '
        TextBoxPDSD.BackColor = System.Drawing.Color.White
        TextBoxPDSD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxPDSD.Location = New System.Drawing.Point(135, 132)
        TextBoxPDSD.Name = "TextBoxPDSD"
        TextBoxPDSD.Size = New System.Drawing.Size(115, 20)
        TextBoxPDSD.TabIndex = 93
        TextBoxPDSD.TabStop = False
        TextBoxPDSD.Text = "40"
        TextBoxPDSD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonTSID
        '
        ButtonTSID.Cursor = System.Windows.Forms.Cursors.Hand
        ButtonTSID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ButtonTSID.ForeColor = System.Drawing.Color.Black
        ButtonTSID.Location = New System.Drawing.Point(6, 13)
        ButtonTSID.Name = "ButtonTSID"
        ButtonTSID.Size = New System.Drawing.Size(121, 23)
        ButtonTSID.TabIndex = 90
        ButtonTSID.Text = "TSID [1-65535]"
        ButtonTSID.UseVisualStyleBackColor = True
        '
        'TextBoxTSID
        '
        TextBoxTSID.BackColor = System.Drawing.Color.White
        TextBoxTSID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxTSID.Location = New System.Drawing.Point(134, 15)
        TextBoxTSID.Name = "TextBoxTSID"
        TextBoxTSID.Size = New System.Drawing.Size(115, 20)
        TextBoxTSID.TabIndex = 49
        TextBoxTSID.TabStop = False
        TextBoxTSID.Text = "100"
        TextBoxTSID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonONID
        '
        ButtonONID.Cursor = System.Windows.Forms.Cursors.Hand
        ButtonONID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ButtonONID.ForeColor = System.Drawing.Color.Black
        ButtonONID.Location = New System.Drawing.Point(7, 42)
        ButtonONID.Name = "ButtonONID"
        ButtonONID.Size = New System.Drawing.Size(121, 23)
        ButtonONID.TabIndex = 91
        ButtonONID.Text = "ONID [1-65535]"
        ButtonONID.UseVisualStyleBackColor = True
        '
        'TextBoxONID
        '
        TextBoxONID.BackColor = System.Drawing.Color.White
        TextBoxONID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxONID.Location = New System.Drawing.Point(135, 44)
        TextBoxONID.Name = "TextBoxONID"
        TextBoxONID.Size = New System.Drawing.Size(115, 20)
        TextBoxONID.TabIndex = 48
        TextBoxONID.TabStop = False
        TextBoxONID.Text = "8572"
        TextBoxONID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonNID
        '
        ButtonNID.Cursor = System.Windows.Forms.Cursors.Hand
        ButtonNID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ButtonNID.ForeColor = System.Drawing.Color.Black
        ButtonNID.Location = New System.Drawing.Point(7, 71)
        ButtonNID.Name = "ButtonNID"
        ButtonNID.Size = New System.Drawing.Size(121, 23)
        ButtonNID.TabIndex = 92
        ButtonNID.Text = "NID [1-65535]"
        ButtonNID.UseVisualStyleBackColor = True
        '
        'TextBoxNID
        '
        TextBoxNID.BackColor = System.Drawing.Color.White
        TextBoxNID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxNID.Location = New System.Drawing.Point(135, 73)
        TextBoxNID.Name = "TextBoxNID"
        TextBoxNID.Size = New System.Drawing.Size(115, 20)
        TextBoxNID.TabIndex = 47
        TextBoxNID.TabStop = False
        TextBoxNID.Text = "12289"
        TextBoxNID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonNameN
        '
        ButtonNameN.Cursor = System.Windows.Forms.Cursors.Hand
        ButtonNameN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ButtonNameN.ForeColor = System.Drawing.Color.Black
        ButtonNameN.Location = New System.Drawing.Point(7, 100)
        ButtonNameN.Name = "ButtonNameN"
        ButtonNameN.Size = New System.Drawing.Size(121, 23)
        ButtonNameN.TabIndex = 90
        ButtonNameN.Text = "Network Name"
        ButtonNameN.UseVisualStyleBackColor = True
        '
        'TextBoxNameN
        '
        TextBoxNameN.BackColor = System.Drawing.Color.White
        TextBoxNameN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxNameN.Location = New System.Drawing.Point(135, 102)
        TextBoxNameN.Name = "TextBoxNameN"
        TextBoxNameN.Size = New System.Drawing.Size(115, 20)
        TextBoxNameN.TabIndex = 23
        TextBoxNameN.TabStop = False
        TextBoxNameN.Text = "DiGMuX1"
        TextBoxNameN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox4
        '
        PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        PictureBox4.Location = New System.Drawing.Point(105, 20)
        PictureBox4.Name = "PictureBox4"
        PictureBox4.Size = New System.Drawing.Size(50, 50)
        PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox4.TabIndex = 72
        PictureBox4.TabStop = False
        '
        'GroupBoxCountry
        '
        GroupBoxCountry.Controls.Add(Me.RadioButtonFIN)
        GroupBoxCountry.Controls.Add(Me.ButtonCountry)
        GroupBoxCountry.Controls.Add(Me.RadioButtonAU)
        GroupBoxCountry.Controls.Add(Me.RadioButtonFR)
        GroupBoxCountry.Controls.Add(Me.RadioButtonEN)
        GroupBoxCountry.Controls.Add(Me.RadioButtonIT)
        GroupBoxCountry.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBoxCountry.ForeColor = System.Drawing.Color.Black
        GroupBoxCountry.Location = New System.Drawing.Point(7, 71)
        GroupBoxCountry.Name = "GroupBoxCountry"
        GroupBoxCountry.Size = New System.Drawing.Size(255, 48)
        GroupBoxCountry.TabIndex = 69
        GroupBoxCountry.TabStop = False
        GroupBoxCountry.Text = "Country"
        '
        'RadioButtonFIN
        '
        RadioButtonFIN.AutoSize = True
        RadioButtonFIN.Cursor = System.Windows.Forms.Cursors.Hand
        RadioButtonFIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioButtonFIN.ForeColor = System.Drawing.Color.Black
        RadioButtonFIN.Location = New System.Drawing.Point(199, 16)
        RadioButtonFIN.Name = "RadioButtonFIN"
        RadioButtonFIN.Size = New System.Drawing.Size(42, 17)
        RadioButtonFIN.TabIndex = 102
        RadioButtonFIN.Text = "FIN"
        RadioButtonFIN.UseVisualStyleBackColor = True
        '
        'ButtonCountry
        '
        ButtonCountry.Cursor = System.Windows.Forms.Cursors.Hand
        ButtonCountry.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ButtonCountry.ForeColor = System.Drawing.Color.Black
        ButtonCountry.Location = New System.Drawing.Point(18, 39)
        ButtonCountry.Name = "ButtonCountry"
        ButtonCountry.Size = New System.Drawing.Size(205, 23)
        ButtonCountry.TabIndex = 101
        ButtonCountry.Text = "Country"
        ButtonCountry.UseVisualStyleBackColor = True
        ButtonCountry.Visible = False
        '
        'RadioButtonAU
        '
        RadioButtonAU.AutoSize = True
        RadioButtonAU.Cursor = System.Windows.Forms.Cursors.Hand
        RadioButtonAU.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioButtonAU.ForeColor = System.Drawing.Color.Black
        RadioButtonAU.Location = New System.Drawing.Point(153, 16)
        RadioButtonAU.Name = "RadioButtonAU"
        RadioButtonAU.Size = New System.Drawing.Size(40, 17)
        RadioButtonAU.TabIndex = 3
        RadioButtonAU.Text = "AU"
        RadioButtonAU.UseVisualStyleBackColor = True
        '
        'RadioButtonFR
        '
        RadioButtonFR.AutoSize = True
        RadioButtonFR.Cursor = System.Windows.Forms.Cursors.Hand
        RadioButtonFR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioButtonFR.ForeColor = System.Drawing.Color.Black
        RadioButtonFR.Location = New System.Drawing.Point(108, 16)
        RadioButtonFR.Name = "RadioButtonFR"
        RadioButtonFR.Size = New System.Drawing.Size(39, 17)
        RadioButtonFR.TabIndex = 2
        RadioButtonFR.Text = "FR"
        RadioButtonFR.UseVisualStyleBackColor = True
        '
        'RadioButtonEN
        '
        RadioButtonEN.AutoSize = True
        RadioButtonEN.Cursor = System.Windows.Forms.Cursors.Hand
        RadioButtonEN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioButtonEN.ForeColor = System.Drawing.Color.Black
        RadioButtonEN.Location = New System.Drawing.Point(58, 16)
        RadioButtonEN.Name = "RadioButtonEN"
        RadioButtonEN.Size = New System.Drawing.Size(40, 17)
        RadioButtonEN.TabIndex = 1
        RadioButtonEN.Text = "UK"
        RadioButtonEN.UseVisualStyleBackColor = True
        '
        'RadioButtonIT
        '
        RadioButtonIT.AutoSize = True
        RadioButtonIT.Checked = True
        RadioButtonIT.Cursor = System.Windows.Forms.Cursors.Hand
        RadioButtonIT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioButtonIT.ForeColor = System.Drawing.Color.Black
        RadioButtonIT.Location = New System.Drawing.Point(18, 16)
        RadioButtonIT.Name = "RadioButtonIT"
        RadioButtonIT.Size = New System.Drawing.Size(35, 17)
        RadioButtonIT.TabIndex = 0
        RadioButtonIT.TabStop = True
        RadioButtonIT.Text = "IT"
        RadioButtonIT.UseVisualStyleBackColor = True
        '
        'TextBoxSID4
        '
        TextBoxSID4.BackColor = System.Drawing.Color.White
        TextBoxSID4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxSID4.Location = New System.Drawing.Point(84, 79)
        TextBoxSID4.Name = "TextBoxSID4"
        TextBoxSID4.Size = New System.Drawing.Size(97, 20)
        TextBoxSID4.TabIndex = 99
        TextBoxSID4.TabStop = False
        TextBoxSID4.Text = "14"
        TextBoxSID4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonSID4
        '
        ButtonSID4.Cursor = System.Windows.Forms.Cursors.Hand
        ButtonSID4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ButtonSID4.ForeColor = System.Drawing.Color.Black
        ButtonSID4.Location = New System.Drawing.Point(6, 78)
        ButtonSID4.Name = "ButtonSID4"
        ButtonSID4.Size = New System.Drawing.Size(72, 23)
        ButtonSID4.TabIndex = 100
        ButtonSID4.Text = "SID4 [1-65535]"
        ButtonSID4.UseVisualStyleBackColor = True
        '
        'ButtonSID2
        '
        ButtonSID2.Cursor = System.Windows.Forms.Cursors.Hand
        ButtonSID2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ButtonSID2.ForeColor = System.Drawing.Color.Black
        ButtonSID2.Location = New System.Drawing.Point(6, 77)
        ButtonSID2.Name = "ButtonSID2"
        ButtonSID2.Size = New System.Drawing.Size(72, 23)
        ButtonSID2.TabIndex = 96
        ButtonSID2.Text = "SID2 [1-65535]"
        ButtonSID2.UseVisualStyleBackColor = True
        '
        'TextBoxSID3
        '
        TextBoxSID3.BackColor = System.Drawing.Color.White
        TextBoxSID3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxSID3.Location = New System.Drawing.Point(84, 78)
        TextBoxSID3.Name = "TextBoxSID3"
        TextBoxSID3.Size = New System.Drawing.Size(97, 20)
        TextBoxSID3.TabIndex = 97
        TextBoxSID3.TabStop = False
        TextBoxSID3.Text = "13"
        TextBoxSID3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxSID2
        '
        TextBoxSID2.BackColor = System.Drawing.Color.White
        TextBoxSID2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxSID2.Location = New System.Drawing.Point(84, 78)
        TextBoxSID2.Name = "TextBoxSID2"
        TextBoxSID2.Size = New System.Drawing.Size(97, 20)
        TextBoxSID2.TabIndex = 95
        TextBoxSID2.TabStop = False
        TextBoxSID2.Text = "12"
        TextBoxSID2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonSID3
        '
        ButtonSID3.Cursor = System.Windows.Forms.Cursors.Hand
        ButtonSID3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ButtonSID3.ForeColor = System.Drawing.Color.Black
        ButtonSID3.Location = New System.Drawing.Point(6, 76)
        ButtonSID3.Name = "ButtonSID3"
        ButtonSID3.Size = New System.Drawing.Size(72, 23)
        ButtonSID3.TabIndex = 98
        ButtonSID3.Text = "SID3 [1-65535]"
        ButtonSID3.UseVisualStyleBackColor = True
        '
        'GroupBoxDVB
        '
        GroupBoxDVB.Controls.Add(Me.TextBoxFreq)
        GroupBoxDVB.Controls.Add(Me.ComboBoxBW)
        GroupBoxDVB.Controls.Add(Me.ButtonBW)
        GroupBoxDVB.Controls.Add(Me.ComboBoxPower)
        GroupBoxDVB.Controls.Add(Me.ButtonPower)
        GroupBoxDVB.Controls.Add(Me.ComboBoxCH)
        GroupBoxDVB.Controls.Add(Me.ButtonCH)
        GroupBoxDVB.Controls.Add(Me.TextBoxKSS)
        GroupBoxDVB.Controls.Add(Me.ComboBoxStandardOUT)
        GroupBoxDVB.Controls.Add(Me.ButtonStandardOUT)
        GroupBoxDVB.Controls.Add(Me.ComboBoxTg)
        GroupBoxDVB.Controls.Add(Me.ButtonTg)
        GroupBoxDVB.Controls.Add(Me.ComboBoxFECout)
        GroupBoxDVB.Controls.Add(Me.ButtonFECout)
        GroupBoxDVB.Controls.Add(Me.ComboBoxConst)
        GroupBoxDVB.Controls.Add(Me.ButtonConst)
        GroupBoxDVB.Controls.Add(Me.ComboBoxCarr)
        GroupBoxDVB.Controls.Add(Me.ButtonCarr)
        GroupBoxDVB.Controls.Add(Me.PictureBox6)
        GroupBoxDVB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBoxDVB.ForeColor = System.Drawing.Color.Blue
        GroupBoxDVB.Location = New System.Drawing.Point(3, 6)
        GroupBoxDVB.Name = "GroupBoxDVB"
        GroupBoxDVB.Size = New System.Drawing.Size(269, 343)
        GroupBoxDVB.TabIndex = 46
        GroupBoxDVB.TabStop = False
        GroupBoxDVB.Text = "DVB-T/C"
        '
        'TextBoxFreq
        '
        TextBoxFreq.BackColor = System.Drawing.Color.White
        TextBoxFreq.BorderStyle = System.Windows.Forms.BorderStyle.None
        TextBoxFreq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxFreq.Location = New System.Drawing.Point(142, 98)
        TextBoxFreq.Name = "TextBoxFreq"
        TextBoxFreq.ReadOnly = True
        TextBoxFreq.Size = New System.Drawing.Size(97, 13)
        TextBoxFreq.TabIndex = 77
        TextBoxFreq.TabStop = False
        TextBoxFreq.Text = "474MHz"
        TextBoxFreq.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ComboBoxBW
        '
        ComboBoxBW.Cursor = System.Windows.Forms.Cursors.Hand
        ComboBoxBW.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ComboBoxBW.FormattingEnabled = True
        ComboBoxBW.Items.AddRange(New Object() {"7MHz", "8MHz"})
        ComboBoxBW.Location = New System.Drawing.Point(142, 276)
        ComboBoxBW.Name = "ComboBoxBW"
        ComboBoxBW.Size = New System.Drawing.Size(97, 21)
        ComboBoxBW.TabIndex = 80
        ComboBoxBW.TabStop = False
        ComboBoxBW.Text = "8MHz"
        '
        'ButtonBW
        '
        ButtonBW.Cursor = System.Windows.Forms.Cursors.Hand
        ButtonBW.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ButtonBW.ForeColor = System.Drawing.Color.Black
        ButtonBW.Location = New System.Drawing.Point(26, 275)
        ButtonBW.Name = "ButtonBW"
        ButtonBW.Size = New System.Drawing.Size(110, 21)
        ButtonBW.TabIndex = 79
        ButtonBW.TabStop = False
        ButtonBW.Text = "Bandwidth"
        ButtonBW.UseVisualStyleBackColor = True
        '
        'ComboBoxPower
        '
        ComboBoxPower.Cursor = System.Windows.Forms.Cursors.Hand
        ComboBoxPower.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ComboBoxPower.FormattingEnabled = True
        ComboBoxPower.Items.AddRange(New Object() {"0dB", "-1dB", "-2dB", "-3dB", "-4dB", "-5dB", "-6dB", "-7dB", "-8dB", "-9dB", "-10dB", "-11dB", "-12dB", "-13dB", "-14dB", "-15dB"})
        ComboBoxPower.Location = New System.Drawing.Point(142, 140)
        ComboBoxPower.Name = "ComboBoxPower"
        ComboBoxPower.Size = New System.Drawing.Size(97, 21)
        ComboBoxPower.TabIndex = 78
        ComboBoxPower.TabStop = False
        ComboBoxPower.Text = "0dB"
        '
        'ButtonPower
        '
        ButtonPower.Cursor = System.Windows.Forms.Cursors.Hand
        ButtonPower.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ButtonPower.ForeColor = System.Drawing.Color.Black
        ButtonPower.Location = New System.Drawing.Point(26, 139)
        ButtonPower.Name = "ButtonPower"
        ButtonPower.Size = New System.Drawing.Size(110, 21)
        ButtonPower.TabIndex = 77
        ButtonPower.TabStop = False
        ButtonPower.Text = "Attenuation"
        ButtonPower.UseVisualStyleBackColor = True
        '
        'ComboBoxCH
        '
        ComboBoxCH.Cursor = System.Windows.Forms.Cursors.Hand
        ComboBoxCH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ComboBoxCH.FormattingEnabled = True
        ComboBoxCH.Items.AddRange(New Object() {"E05", "E06", "E07", "E08", "E09", "E10", "E11", "E12", "E21", "E22", "E23", "E24", "E25", "E26", "E27", "E28", "E29", "E30", "E31", "E32", "E33", "E34", "E35", "E36", "E37", "E38", "E39", "E40", "E41", "E42", "E43", "E44", "E45", "E46", "E47", "E48", "E49", "E50", "E51", "E52", "E53", "E54", "E55", "E56", "E57", "E58", "E59", "E60", "E61", "E62", "E63", "E64", "E65", "E66", "E67", "E68", "E69"})
        ComboBoxCH.Location = New System.Drawing.Point(142, 114)
        ComboBoxCH.Name = "ComboBoxCH"
        ComboBoxCH.Size = New System.Drawing.Size(97, 21)
        ComboBoxCH.TabIndex = 76
        ComboBoxCH.TabStop = False
        ComboBoxCH.Text = "E21"
        '
        'ButtonCH
        '
        ButtonCH.Cursor = System.Windows.Forms.Cursors.Hand
        ButtonCH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ButtonCH.ForeColor = System.Drawing.Color.Black
        ButtonCH.Location = New System.Drawing.Point(26, 113)
        ButtonCH.Name = "ButtonCH"
        ButtonCH.Size = New System.Drawing.Size(110, 21)
        ButtonCH.TabIndex = 75
        ButtonCH.TabStop = False
        ButtonCH.Text = "CH"
        ButtonCH.UseVisualStyleBackColor = True
        '
        'TextBoxKSS
        '
        TextBoxKSS.BorderStyle = System.Windows.Forms.BorderStyle.None
        TextBoxKSS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxKSS.ForeColor = System.Drawing.Color.Red
        TextBoxKSS.Location = New System.Drawing.Point(93, 220)
        TextBoxKSS.Name = "TextBoxKSS"
        TextBoxKSS.Size = New System.Drawing.Size(85, 13)
        TextBoxKSS.TabIndex = 74
        TextBoxKSS.TabStop = False
        TextBoxKSS.Text = "6900 Symb/s"
        TextBoxKSS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        TextBoxKSS.Visible = False
        '
        'ComboBoxStandardOUT
        '
        ComboBoxStandardOUT.Cursor = System.Windows.Forms.Cursors.Hand
        ComboBoxStandardOUT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ComboBoxStandardOUT.FormattingEnabled = True
        ComboBoxStandardOUT.Items.AddRange(New Object() {"DVB-T", "DVB-C"})
        ComboBoxStandardOUT.Location = New System.Drawing.Point(142, 306)
        ComboBoxStandardOUT.Name = "ComboBoxStandardOUT"
        ComboBoxStandardOUT.Size = New System.Drawing.Size(97, 21)
        ComboBoxStandardOUT.TabIndex = 47
        ComboBoxStandardOUT.TabStop = False
        ComboBoxStandardOUT.Text = "DVB-T"
        '
        'ButtonStandardOUT
        '
        ButtonStandardOUT.Cursor = System.Windows.Forms.Cursors.Hand
        ButtonStandardOUT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ButtonStandardOUT.ForeColor = System.Drawing.Color.Black
        ButtonStandardOUT.Location = New System.Drawing.Point(26, 305)
        ButtonStandardOUT.Name = "ButtonStandardOUT"
        ButtonStandardOUT.Size = New System.Drawing.Size(110, 21)
        ButtonStandardOUT.TabIndex = 46
        ButtonStandardOUT.TabStop = False
        ButtonStandardOUT.Text = "Standard"
        ButtonStandardOUT.UseVisualStyleBackColor = True
        '
        'ComboBoxTg
        '
        ComboBoxTg.Cursor = System.Windows.Forms.Cursors.Hand
        ComboBoxTg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ComboBoxTg.FormattingEnabled = True
        ComboBoxTg.Items.AddRange(New Object() {"1/4", "1/8", "1/16", "1/32"})
        ComboBoxTg.Location = New System.Drawing.Point(142, 248)
        ComboBoxTg.Name = "ComboBoxTg"
        ComboBoxTg.Size = New System.Drawing.Size(97, 21)
        ComboBoxTg.TabIndex = 27
        ComboBoxTg.TabStop = False
        ComboBoxTg.Text = "1/32"
        '
        'ButtonTg
        '
        ButtonTg.Cursor = System.Windows.Forms.Cursors.Hand
        ButtonTg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ButtonTg.ForeColor = System.Drawing.Color.Black
        ButtonTg.Location = New System.Drawing.Point(26, 247)
        ButtonTg.Name = "ButtonTg"
        ButtonTg.Size = New System.Drawing.Size(110, 21)
        ButtonTg.TabIndex = 26
        ButtonTg.TabStop = False
        ButtonTg.Text = "Guard Interval"
        ButtonTg.UseVisualStyleBackColor = True
        '
        'ComboBoxFECout
        '
        ComboBoxFECout.Cursor = System.Windows.Forms.Cursors.Hand
        ComboBoxFECout.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ComboBoxFECout.FormattingEnabled = True
        ComboBoxFECout.Items.AddRange(New Object() {"1/2", "2/3", "3/4", "5/6", "7/8"})
        ComboBoxFECout.Location = New System.Drawing.Point(142, 221)
        ComboBoxFECout.Name = "ComboBoxFECout"
        ComboBoxFECout.Size = New System.Drawing.Size(97, 21)
        ComboBoxFECout.TabIndex = 25
        ComboBoxFECout.TabStop = False
        ComboBoxFECout.Text = "7/8"
        '
        'ButtonFECout
        '
        ButtonFECout.Cursor = System.Windows.Forms.Cursors.Hand
        ButtonFECout.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ButtonFECout.ForeColor = System.Drawing.Color.Black
        ButtonFECout.Location = New System.Drawing.Point(26, 220)
        ButtonFECout.Name = "ButtonFECout"
        ButtonFECout.Size = New System.Drawing.Size(110, 21)
        ButtonFECout.TabIndex = 24
        ButtonFECout.TabStop = False
        ButtonFECout.Text = "FEC"
        ButtonFECout.UseVisualStyleBackColor = True
        '
        'ComboBoxConst
        '
        ComboBoxConst.Cursor = System.Windows.Forms.Cursors.Hand
        ComboBoxConst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ComboBoxConst.FormattingEnabled = True
        ComboBoxConst.Items.AddRange(New Object() {"QPSK", "16QAM", "64QAM"})
        ComboBoxConst.Location = New System.Drawing.Point(142, 194)
        ComboBoxConst.Name = "ComboBoxConst"
        ComboBoxConst.Size = New System.Drawing.Size(97, 21)
        ComboBoxConst.TabIndex = 19
        ComboBoxConst.TabStop = False
        ComboBoxConst.Text = "64QAM"
        '
        'ButtonConst
        '
        ButtonConst.Cursor = System.Windows.Forms.Cursors.Hand
        ButtonConst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ButtonConst.ForeColor = System.Drawing.Color.Black
        ButtonConst.Location = New System.Drawing.Point(26, 193)
        ButtonConst.Name = "ButtonConst"
        ButtonConst.Size = New System.Drawing.Size(110, 21)
        ButtonConst.TabIndex = 18
        ButtonConst.TabStop = False
        ButtonConst.Text = "Constellation"
        ButtonConst.UseVisualStyleBackColor = True
        '
        'ComboBoxCarr
        '
        ComboBoxCarr.Cursor = System.Windows.Forms.Cursors.Hand
        ComboBoxCarr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ComboBoxCarr.FormattingEnabled = True
        ComboBoxCarr.Items.AddRange(New Object() {"2K", "8K"})
        ComboBoxCarr.Location = New System.Drawing.Point(142, 167)
        ComboBoxCarr.Name = "ComboBoxCarr"
        ComboBoxCarr.Size = New System.Drawing.Size(97, 21)
        ComboBoxCarr.TabIndex = 17
        ComboBoxCarr.TabStop = False
        ComboBoxCarr.Text = "8K"
        '
        'ButtonCarr
        '
        ButtonCarr.Cursor = System.Windows.Forms.Cursors.Hand
        ButtonCarr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ButtonCarr.ForeColor = System.Drawing.Color.Black
        ButtonCarr.Location = New System.Drawing.Point(26, 166)
        ButtonCarr.Name = "ButtonCarr"
        ButtonCarr.Size = New System.Drawing.Size(110, 21)
        ButtonCarr.TabIndex = 16
        ButtonCarr.TabStop = False
        ButtonCarr.Text = "Carriers"
        ButtonCarr.UseVisualStyleBackColor = True
        '
        'PictureBox6
        '
        PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        PictureBox6.Location = New System.Drawing.Point(114, 22)
        PictureBox6.Name = "PictureBox6"
        PictureBox6.Size = New System.Drawing.Size(50, 50)
        PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox6.TabIndex = 45
        PictureBox6.TabStop = False
        '
        'TextBoxNS
        '
        TextBoxNS.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxNS.Location = New System.Drawing.Point(6, 15)
        TextBoxNS.Name = "TextBoxNS"
        TextBoxNS.Size = New System.Drawing.Size(138, 38)
        TextBoxNS.TabIndex = 95
        TextBoxNS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonNS
        '
        ButtonNS.Cursor = System.Windows.Forms.Cursors.Hand
        ButtonNS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ButtonNS.ForeColor = System.Drawing.Color.Red
        ButtonNS.Location = New System.Drawing.Point(6, 56)
        ButtonNS.Name = "ButtonNS"
        ButtonNS.Size = New System.Drawing.Size(139, 29)
        ButtonNS.TabIndex = 96
        ButtonNS.TabStop = False
        ButtonNS.Text = "NUMERO DI SERIE"
        ButtonNS.UseVisualStyleBackColor = True
        '
        'RadioButtonM
        '
        RadioButtonM.AutoSize = True
        RadioButtonM.Location = New System.Drawing.Point(7, 276)
        RadioButtonM.Name = "RadioButtonM"
        RadioButtonM.Size = New System.Drawing.Size(28, 17)
        RadioButtonM.TabIndex = 124
        RadioButtonM.TabStop = True
        RadioButtonM.Text = "-"
        RadioButtonM.UseVisualStyleBackColor = True
        '
        'RadioButtonP
        '
        RadioButtonP.AutoSize = True
        RadioButtonP.Checked = True
        RadioButtonP.Location = New System.Drawing.Point(7, 258)
        RadioButtonP.Name = "RadioButtonP"
        RadioButtonP.Size = New System.Drawing.Size(31, 17)
        RadioButtonP.TabIndex = 123
        RadioButtonP.TabStop = True
        RadioButtonP.Text = "+"
        RadioButtonP.UseVisualStyleBackColor = True
        '
        'TextBoxCorrez
        '
        TextBoxCorrez.BackColor = System.Drawing.Color.White
        TextBoxCorrez.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxCorrez.Location = New System.Drawing.Point(53, 258)
        TextBoxCorrez.Name = "TextBoxCorrez"
        TextBoxCorrez.Size = New System.Drawing.Size(91, 35)
        TextBoxCorrez.TabIndex = 121
        TextBoxCorrez.TabStop = False
        TextBoxCorrez.Text = "0"
        TextBoxCorrez.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox5
        '
        TextBox5.BackColor = System.Drawing.Color.White
        TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        TextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox5.Location = New System.Drawing.Point(7, 233)
        TextBox5.Name = "TextBox5"
        TextBox5.Size = New System.Drawing.Size(137, 19)
        TextBox5.TabIndex = 122
        TextBox5.TabStop = False
        TextBox5.Text = "correz 21"
        TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonSingle21
        '
        ButtonSingle21.Cursor = System.Windows.Forms.Cursors.Hand
        ButtonSingle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ButtonSingle21.ForeColor = System.Drawing.Color.Black
    End Sub

End Class
