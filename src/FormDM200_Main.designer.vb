Partial Class FormDM200_Main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDM200_Main))
        Me.GroupBoxModulator = New System.Windows.Forms.GroupBox()
        Me.ButtonLevel = New System.Windows.Forms.Button()
        Me.ButtonBW = New System.Windows.Forms.Button()
        Me.ButtonTG = New System.Windows.Forms.Button()
        Me.ButtonFEC = New System.Windows.Forms.Button()
        Me.ButtonCarr = New System.Windows.Forms.Button()
        Me.ButtonConst = New System.Windows.Forms.Button()
        Me.ButtonLCN = New System.Windows.Forms.Button()
        Me.ButtonCH = New System.Windows.Forms.Button()
        Me.TextBoxFREQ = New System.Windows.Forms.TextBox()
        Me.NumericUpDownLCN = New System.Windows.Forms.NumericUpDown()
        Me.TextBoxBitrate = New System.Windows.Forms.TextBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.ComboBoxCHout = New System.Windows.Forms.ComboBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBoxCHout = New System.Windows.Forms.TextBox()
        Me.ComboBoxConst = New System.Windows.Forms.ComboBox()
        Me.TextBoxConst = New System.Windows.Forms.TextBox()
        Me.TextBoxPower = New System.Windows.Forms.TextBox()
        Me.ComboBoxCarr = New System.Windows.Forms.ComboBox()
        Me.TextBoxBW = New System.Windows.Forms.TextBox()
        Me.TextBoxCarr = New System.Windows.Forms.TextBox()
        Me.ComboBoxPower = New System.Windows.Forms.ComboBox()
        Me.ComboBoxBW = New System.Windows.Forms.ComboBox()
        Me.ComboBoxFEC = New System.Windows.Forms.ComboBox()
        Me.TextBoxTg = New System.Windows.Forms.TextBox()
        Me.TextBoxFEC = New System.Windows.Forms.TextBox()
        Me.ComboBoxTg = New System.Windows.Forms.ComboBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.ButtonEncBR = New System.Windows.Forms.Button()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.ComboBoxVBR = New System.Windows.Forms.ComboBox()
        Me.TextBoxVBR = New System.Windows.Forms.TextBox()
        Me.TextBoxSID1 = New System.Windows.Forms.TextBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.TextBoxName1 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ButtonAudioBR = New System.Windows.Forms.Button()
        Me.ButtonMode = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.ComboBoxABR1 = New System.Windows.Forms.ComboBox()
        Me.TextBoxABR1 = New System.Windows.Forms.TextBox()
        Me.ComboBoxAM1 = New System.Windows.Forms.ComboBox()
        Me.TextBoxAM1 = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ButtonFrameRate = New System.Windows.Forms.Button()
        Me.ButtonAspect = New System.Windows.Forms.Button()
        Me.ButtonResolution = New System.Windows.Forms.Button()
        Me.ButtonSource = New System.Windows.Forms.Button()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.ComboBoxSource = New System.Windows.Forms.ComboBox()
        Me.TextBoxRES = New System.Windows.Forms.TextBox()
        Me.ComboBoxFrame1 = New System.Windows.Forms.ComboBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TextBoxVR = New System.Windows.Forms.TextBox()
        Me.ComboBoxVAR1 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxVR = New System.Windows.Forms.ComboBox()
        Me.TextBoxVAR1 = New System.Windows.Forms.TextBox()
        Me.GroupBoxStatus = New System.Windows.Forms.GroupBox()
        Me.ButtonHelp = New System.Windows.Forms.Button()
        Me.ButtonUpdateFW = New System.Windows.Forms.Button()
        Me.ButtonPRINT = New System.Windows.Forms.Button()
        Me.TextBoxNOT = New System.Windows.Forms.TextBox()
        Me.TextBoxRepeat = New System.Windows.Forms.TextBox()
        Me.ButtonResetMask = New System.Windows.Forms.Button()
        Me.ButtonREAD = New System.Windows.Forms.Button()
        Me.ButtonWRITE = New System.Windows.Forms.Button()
        Me.ButtonLOAD = New System.Windows.Forms.Button()
        Me.ButtonSAVE = New System.Windows.Forms.Button()
        Me.ButtonINFO = New System.Windows.Forms.Button()
        Me.TextBoxLED = New System.Windows.Forms.TextBox()
        Me.PictureBoxLED = New System.Windows.Forms.PictureBox()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.PictureBoxENC1 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxENC2 = New System.Windows.Forms.PictureBox()
        Me.TextBoxBusy = New System.Windows.Forms.TextBox()
        Me.PictureBoxBusy = New System.Windows.Forms.PictureBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TextBoxUSB = New System.Windows.Forms.TextBox()
        Me.TextBoxFOOT = New System.Windows.Forms.TextBox()
        Me.TextBoxMSG = New System.Windows.Forms.TextBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.ButtonNameN = New System.Windows.Forms.Button()
        Me.ButtonNID = New System.Windows.Forms.Button()
        Me.ButtonONID = New System.Windows.Forms.Button()
        Me.ButtonTSID = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.RadioButtonAU = New System.Windows.Forms.RadioButton()
        Me.RadioButtonFR = New System.Windows.Forms.RadioButton()
        Me.RadioButtonEN = New System.Windows.Forms.RadioButton()
        Me.RadioButtonIT = New System.Windows.Forms.RadioButton()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.TextBoxTSID = New System.Windows.Forms.TextBox()
        Me.TextBoxONID = New System.Windows.Forms.TextBox()
        Me.TextBoxNID = New System.Windows.Forms.TextBox()
        Me.TextBoxName = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBoxUFF = New System.Windows.Forms.TextBox()
        Me.ButtonRADV = New System.Windows.Forms.Button()
        Me.ButtonWADV = New System.Windows.Forms.Button()
        Me.TextBoxIN = New System.Windows.Forms.TextBox()
        Me.TextBoxOUT = New System.Windows.Forms.TextBox()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ButtonBACK = New System.Windows.Forms.Button()
        Me.ButtonEXIT = New System.Windows.Forms.Button()
        Me.PictureBoxLogo = New System.Windows.Forms.PictureBox()
        Me.TextBoxDummy = New System.Windows.Forms.TextBox()
        Me.TextBoxSend = New System.Windows.Forms.TextBox()
        Me.ButtonSend = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.TextBoxFPGA = New System.Windows.Forms.TextBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBoxFW = New System.Windows.Forms.TextBox()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.TextBoxHW = New System.Windows.Forms.TextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.TextBoxSW = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.ButtonSID = New System.Windows.Forms.Button()
        Me.ButtonNameS = New System.Windows.Forms.Button()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.TextBoxADV = New System.Windows.Forms.TextBox()
        Me.GroupBoxPassword = New System.Windows.Forms.GroupBox()
        Me.ButtonPSW = New System.Windows.Forms.Button()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.TextBoxPSW = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBoxPassword = New System.Windows.Forms.TextBox()
        Me.ButtonTemp = New System.Windows.Forms.Button()
        Me.TextBoxTemp = New System.Windows.Forms.TextBox()
        Me.PictureBoxTemp = New System.Windows.Forms.PictureBox()
        Me.TimerTemp = New System.Windows.Forms.Timer(Me.components)
        Me.TextBoxCorrez = New System.Windows.Forms.TextBox()
        Me.RadioButtonP = New System.Windows.Forms.RadioButton()
        Me.RadioButtonM = New System.Windows.Forms.RadioButton()
        Me.GroupBoxModulator.SuspendLayout()
        CType(Me.NumericUpDownLCN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxStatus.SuspendLayout()
        CType(Me.PictureBoxLED, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxENC1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxENC2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxBusy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxPassword.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxTemp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBoxModulator
        '
        Me.GroupBoxModulator.Controls.Add(Me.ButtonLevel)
        Me.GroupBoxModulator.Controls.Add(Me.ButtonBW)
        Me.GroupBoxModulator.Controls.Add(Me.ButtonTG)
        Me.GroupBoxModulator.Controls.Add(Me.ButtonFEC)
        Me.GroupBoxModulator.Controls.Add(Me.ButtonCarr)
        Me.GroupBoxModulator.Controls.Add(Me.ButtonConst)
        Me.GroupBoxModulator.Controls.Add(Me.ButtonLCN)
        Me.GroupBoxModulator.Controls.Add(Me.ButtonCH)
        Me.GroupBoxModulator.Controls.Add(Me.TextBoxFREQ)
        Me.GroupBoxModulator.Controls.Add(Me.NumericUpDownLCN)
        Me.GroupBoxModulator.Controls.Add(Me.TextBoxBitrate)
        Me.GroupBoxModulator.Controls.Add(Me.PictureBox6)
        Me.GroupBoxModulator.Controls.Add(Me.ComboBoxCHout)
        Me.GroupBoxModulator.Controls.Add(Me.TextBox7)
        Me.GroupBoxModulator.Controls.Add(Me.TextBoxCHout)
        Me.GroupBoxModulator.Controls.Add(Me.ComboBoxConst)
        Me.GroupBoxModulator.Controls.Add(Me.TextBoxConst)
        Me.GroupBoxModulator.Controls.Add(Me.TextBoxPower)
        Me.GroupBoxModulator.Controls.Add(Me.ComboBoxCarr)
        Me.GroupBoxModulator.Controls.Add(Me.TextBoxBW)
        Me.GroupBoxModulator.Controls.Add(Me.TextBoxCarr)
        Me.GroupBoxModulator.Controls.Add(Me.ComboBoxPower)
        Me.GroupBoxModulator.Controls.Add(Me.ComboBoxBW)
        Me.GroupBoxModulator.Controls.Add(Me.ComboBoxFEC)
        Me.GroupBoxModulator.Controls.Add(Me.TextBoxTg)
        Me.GroupBoxModulator.Controls.Add(Me.TextBoxFEC)
        Me.GroupBoxModulator.Controls.Add(Me.ComboBoxTg)
        Me.GroupBoxModulator.Location = New System.Drawing.Point(359, 183)
        Me.GroupBoxModulator.Name = "GroupBoxModulator"
        Me.GroupBoxModulator.Size = New System.Drawing.Size(281, 372)
        Me.GroupBoxModulator.TabIndex = 61
        Me.GroupBoxModulator.TabStop = False
        Me.GroupBoxModulator.Text = "CoFDM"
        '
        'ButtonLevel
        '
        Me.ButtonLevel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonLevel.Location = New System.Drawing.Point(16, 139)
        Me.ButtonLevel.Name = "ButtonLevel"
        Me.ButtonLevel.Size = New System.Drawing.Size(109, 23)
        Me.ButtonLevel.TabIndex = 87
        Me.ButtonLevel.Text = "Output Attenuation"
        Me.ButtonLevel.UseVisualStyleBackColor = True
        '
        'ButtonBW
        '
        Me.ButtonBW.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonBW.Location = New System.Drawing.Point(16, 274)
        Me.ButtonBW.Name = "ButtonBW"
        Me.ButtonBW.Size = New System.Drawing.Size(108, 23)
        Me.ButtonBW.TabIndex = 86
        Me.ButtonBW.Text = "Bandwidth"
        Me.ButtonBW.UseVisualStyleBackColor = True
        '
        'ButtonTG
        '
        Me.ButtonTG.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonTG.Location = New System.Drawing.Point(16, 247)
        Me.ButtonTG.Name = "ButtonTG"
        Me.ButtonTG.Size = New System.Drawing.Size(107, 23)
        Me.ButtonTG.TabIndex = 85
        Me.ButtonTG.Text = "Guard"
        Me.ButtonTG.UseVisualStyleBackColor = True
        '
        'ButtonFEC
        '
        Me.ButtonFEC.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonFEC.Location = New System.Drawing.Point(16, 219)
        Me.ButtonFEC.Name = "ButtonFEC"
        Me.ButtonFEC.Size = New System.Drawing.Size(107, 23)
        Me.ButtonFEC.TabIndex = 84
        Me.ButtonFEC.Text = "FEC"
        Me.ButtonFEC.UseVisualStyleBackColor = True
        '
        'ButtonCarr
        '
        Me.ButtonCarr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonCarr.Location = New System.Drawing.Point(16, 193)
        Me.ButtonCarr.Name = "ButtonCarr"
        Me.ButtonCarr.Size = New System.Drawing.Size(107, 23)
        Me.ButtonCarr.TabIndex = 83
        Me.ButtonCarr.Text = "Carriers"
        Me.ButtonCarr.UseVisualStyleBackColor = True
        '
        'ButtonConst
        '
        Me.ButtonConst.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonConst.Location = New System.Drawing.Point(16, 166)
        Me.ButtonConst.Name = "ButtonConst"
        Me.ButtonConst.Size = New System.Drawing.Size(107, 23)
        Me.ButtonConst.TabIndex = 82
        Me.ButtonConst.Text = "Constellation"
        Me.ButtonConst.UseVisualStyleBackColor = True
        '
        'ButtonLCN
        '
        Me.ButtonLCN.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonLCN.Location = New System.Drawing.Point(17, 112)
        Me.ButtonLCN.Name = "ButtonLCN"
        Me.ButtonLCN.Size = New System.Drawing.Size(107, 23)
        Me.ButtonLCN.TabIndex = 81
        Me.ButtonLCN.Text = "LCN (0=OFF)"
        Me.ButtonLCN.UseVisualStyleBackColor = True
        '
        'ButtonCH
        '
        Me.ButtonCH.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonCH.Location = New System.Drawing.Point(17, 84)
        Me.ButtonCH.Name = "ButtonCH"
        Me.ButtonCH.Size = New System.Drawing.Size(107, 23)
        Me.ButtonCH.TabIndex = 80
        Me.ButtonCH.Text = "Output Channel"
        Me.ButtonCH.UseVisualStyleBackColor = True
        '
        'TextBoxFREQ
        '
        Me.TextBoxFREQ.BackColor = System.Drawing.Color.White
        Me.TextBoxFREQ.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFREQ.Location = New System.Drawing.Point(147, 69)
        Me.TextBoxFREQ.Name = "TextBoxFREQ"
        Me.TextBoxFREQ.ReadOnly = True
        Me.TextBoxFREQ.Size = New System.Drawing.Size(121, 13)
        Me.TextBoxFREQ.TabIndex = 71
        Me.TextBoxFREQ.TabStop = False
        Me.TextBoxFREQ.Text = "474MHz"
        Me.TextBoxFREQ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NumericUpDownLCN
        '
        Me.NumericUpDownLCN.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NumericUpDownLCN.Location = New System.Drawing.Point(146, 113)
        Me.NumericUpDownLCN.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.NumericUpDownLCN.Name = "NumericUpDownLCN"
        Me.NumericUpDownLCN.Size = New System.Drawing.Size(121, 20)
        Me.NumericUpDownLCN.TabIndex = 20
        Me.NumericUpDownLCN.TabStop = False
        Me.NumericUpDownLCN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDownLCN.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'TextBoxBitrate
        '
        Me.TextBoxBitrate.BackColor = System.Drawing.Color.White
        Me.TextBoxBitrate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxBitrate.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxBitrate.Location = New System.Drawing.Point(25, 325)
        Me.TextBoxBitrate.Name = "TextBoxBitrate"
        Me.TextBoxBitrate.ReadOnly = True
        Me.TextBoxBitrate.Size = New System.Drawing.Size(243, 22)
        Me.TextBoxBitrate.TabIndex = 69
        Me.TextBoxBitrate.TabStop = False
        Me.TextBoxBitrate.Text = "BitrateMax = 31Mb/s"
        Me.TextBoxBitrate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(6, 16)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(45, 40)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 70
        Me.PictureBox6.TabStop = False
        '
        'ComboBoxCHout
        '
        Me.ComboBoxCHout.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxCHout.FormattingEnabled = True
        Me.ComboBoxCHout.Items.AddRange(New Object() {"E05", "E06", "E07", "E08", "E09", "E10", "E11", "E12", "E21", "E22", "E23", "E24", "E25", "E26", "E27", "E28", "E29", "E30", "E31", "E32", "E33", "E34", "E35", "E36", "E37", "E38", "E39", "E40", "E41", "E42", "E43", "E44", "E45", "E46", "E47", "E48", "E49", "E50", "E51", "E52", "E53", "E54", "E55", "E56", "E57", "E58", "E59", "E60", "E61", "E62", "E63", "E64", "E65", "E66", "E67", "E68", "E69"})
        Me.ComboBoxCHout.Location = New System.Drawing.Point(146, 84)
        Me.ComboBoxCHout.Name = "ComboBoxCHout"
        Me.ComboBoxCHout.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxCHout.TabIndex = 14
        Me.ComboBoxCHout.TabStop = False
        Me.ComboBoxCHout.Text = "E21"
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.Color.White
        Me.TextBox7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox7.Location = New System.Drawing.Point(24, 114)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ReadOnly = True
        Me.TextBox7.Size = New System.Drawing.Size(100, 13)
        Me.TextBox7.TabIndex = 19
        Me.TextBox7.TabStop = False
        Me.TextBox7.Text = "LCN (0=OFF)"
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxCHout
        '
        Me.TextBoxCHout.BackColor = System.Drawing.Color.White
        Me.TextBoxCHout.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCHout.Location = New System.Drawing.Point(24, 87)
        Me.TextBoxCHout.Name = "TextBoxCHout"
        Me.TextBoxCHout.ReadOnly = True
        Me.TextBoxCHout.Size = New System.Drawing.Size(100, 13)
        Me.TextBoxCHout.TabIndex = 13
        Me.TextBoxCHout.TabStop = False
        Me.TextBoxCHout.Text = "Output Channel"
        Me.TextBoxCHout.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ComboBoxConst
        '
        Me.ComboBoxConst.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxConst.FormattingEnabled = True
        Me.ComboBoxConst.Items.AddRange(New Object() {"QPSK", "16QAM", "64QAM"})
        Me.ComboBoxConst.Location = New System.Drawing.Point(146, 166)
        Me.ComboBoxConst.Name = "ComboBoxConst"
        Me.ComboBoxConst.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxConst.TabIndex = 0
        Me.ComboBoxConst.TabStop = False
        Me.ComboBoxConst.Text = "64QAM"
        '
        'TextBoxConst
        '
        Me.TextBoxConst.BackColor = System.Drawing.Color.White
        Me.TextBoxConst.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxConst.Location = New System.Drawing.Point(24, 170)
        Me.TextBoxConst.Name = "TextBoxConst"
        Me.TextBoxConst.ReadOnly = True
        Me.TextBoxConst.Size = New System.Drawing.Size(100, 13)
        Me.TextBoxConst.TabIndex = 1
        Me.TextBoxConst.TabStop = False
        Me.TextBoxConst.Text = "Constellation"
        Me.TextBoxConst.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxPower
        '
        Me.TextBoxPower.BackColor = System.Drawing.Color.White
        Me.TextBoxPower.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxPower.Location = New System.Drawing.Point(24, 143)
        Me.TextBoxPower.Name = "TextBoxPower"
        Me.TextBoxPower.ReadOnly = True
        Me.TextBoxPower.Size = New System.Drawing.Size(100, 13)
        Me.TextBoxPower.TabIndex = 11
        Me.TextBoxPower.TabStop = False
        Me.TextBoxPower.Text = "Output Attenuation"
        Me.TextBoxPower.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxPower.Visible = False
        '
        'ComboBoxCarr
        '
        Me.ComboBoxCarr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxCarr.FormattingEnabled = True
        Me.ComboBoxCarr.Items.AddRange(New Object() {"2K", "8K"})
        Me.ComboBoxCarr.Location = New System.Drawing.Point(146, 193)
        Me.ComboBoxCarr.Name = "ComboBoxCarr"
        Me.ComboBoxCarr.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxCarr.TabIndex = 2
        Me.ComboBoxCarr.TabStop = False
        Me.ComboBoxCarr.Text = "8K"
        '
        'TextBoxBW
        '
        Me.TextBoxBW.BackColor = System.Drawing.Color.White
        Me.TextBoxBW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxBW.Location = New System.Drawing.Point(24, 278)
        Me.TextBoxBW.Name = "TextBoxBW"
        Me.TextBoxBW.ReadOnly = True
        Me.TextBoxBW.Size = New System.Drawing.Size(100, 13)
        Me.TextBoxBW.TabIndex = 9
        Me.TextBoxBW.TabStop = False
        Me.TextBoxBW.Text = "BandWidth"
        Me.TextBoxBW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxCarr
        '
        Me.TextBoxCarr.BackColor = System.Drawing.Color.White
        Me.TextBoxCarr.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCarr.Location = New System.Drawing.Point(24, 197)
        Me.TextBoxCarr.Name = "TextBoxCarr"
        Me.TextBoxCarr.ReadOnly = True
        Me.TextBoxCarr.Size = New System.Drawing.Size(100, 13)
        Me.TextBoxCarr.TabIndex = 3
        Me.TextBoxCarr.TabStop = False
        Me.TextBoxCarr.Text = "Carriers"
        Me.TextBoxCarr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ComboBoxPower
        '
        Me.ComboBoxPower.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxPower.FormattingEnabled = True
        Me.ComboBoxPower.Items.AddRange(New Object() {"0dB", "-1dB", "-2dB", "-3dB", "-4dB", "-5dB", "-6dB", "-7dB", "-8dB", "-9dB", "-10dB", "-11dB", "-12dB", "-13dB", "-14dB", "-15dB"})
        Me.ComboBoxPower.Location = New System.Drawing.Point(146, 139)
        Me.ComboBoxPower.Name = "ComboBoxPower"
        Me.ComboBoxPower.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxPower.TabIndex = 10
        Me.ComboBoxPower.TabStop = False
        Me.ComboBoxPower.Text = "0dB"
        '
        'ComboBoxBW
        '
        Me.ComboBoxBW.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxBW.FormattingEnabled = True
        Me.ComboBoxBW.Items.AddRange(New Object() {"6 MHz", "7 MHz", "8 MHz"})
        Me.ComboBoxBW.Location = New System.Drawing.Point(146, 274)
        Me.ComboBoxBW.Name = "ComboBoxBW"
        Me.ComboBoxBW.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxBW.TabIndex = 8
        Me.ComboBoxBW.TabStop = False
        Me.ComboBoxBW.Text = "8 MHz"
        '
        'ComboBoxFEC
        '
        Me.ComboBoxFEC.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxFEC.FormattingEnabled = True
        Me.ComboBoxFEC.Items.AddRange(New Object() {"1/2", "2/3", "3/4", "5/6", "7/8"})
        Me.ComboBoxFEC.Location = New System.Drawing.Point(146, 220)
        Me.ComboBoxFEC.Name = "ComboBoxFEC"
        Me.ComboBoxFEC.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxFEC.TabIndex = 4
        Me.ComboBoxFEC.TabStop = False
        Me.ComboBoxFEC.Text = "7/8"
        '
        'TextBoxTg
        '
        Me.TextBoxTg.BackColor = System.Drawing.Color.White
        Me.TextBoxTg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxTg.Location = New System.Drawing.Point(24, 251)
        Me.TextBoxTg.Name = "TextBoxTg"
        Me.TextBoxTg.ReadOnly = True
        Me.TextBoxTg.Size = New System.Drawing.Size(100, 13)
        Me.TextBoxTg.TabIndex = 7
        Me.TextBoxTg.TabStop = False
        Me.TextBoxTg.Text = "Guard"
        Me.TextBoxTg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxFEC
        '
        Me.TextBoxFEC.BackColor = System.Drawing.Color.White
        Me.TextBoxFEC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFEC.Location = New System.Drawing.Point(24, 224)
        Me.TextBoxFEC.Name = "TextBoxFEC"
        Me.TextBoxFEC.ReadOnly = True
        Me.TextBoxFEC.Size = New System.Drawing.Size(100, 13)
        Me.TextBoxFEC.TabIndex = 5
        Me.TextBoxFEC.TabStop = False
        Me.TextBoxFEC.Text = "FEC"
        Me.TextBoxFEC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ComboBoxTg
        '
        Me.ComboBoxTg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxTg.FormattingEnabled = True
        Me.ComboBoxTg.Items.AddRange(New Object() {"1/4", "1/8", "1/16", "1/32"})
        Me.ComboBoxTg.Location = New System.Drawing.Point(146, 247)
        Me.ComboBoxTg.Name = "ComboBoxTg"
        Me.ComboBoxTg.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxTg.TabIndex = 6
        Me.ComboBoxTg.TabStop = False
        Me.ComboBoxTg.Text = "1/32"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.ButtonEncBR)
        Me.GroupBox9.Controls.Add(Me.TextBox14)
        Me.GroupBox9.Controls.Add(Me.PictureBox7)
        Me.GroupBox9.Controls.Add(Me.ComboBoxVBR)
        Me.GroupBox9.Controls.Add(Me.TextBoxVBR)
        Me.GroupBox9.Location = New System.Drawing.Point(9, 458)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(343, 97)
        Me.GroupBox9.TabIndex = 70
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Encoder Bitrate"
        '
        'ButtonEncBR
        '
        Me.ButtonEncBR.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonEncBR.Location = New System.Drawing.Point(56, 37)
        Me.ButtonEncBR.Name = "ButtonEncBR"
        Me.ButtonEncBR.Size = New System.Drawing.Size(82, 23)
        Me.ButtonEncBR.TabIndex = 79
        Me.ButtonEncBR.Text = "Bitrate"
        Me.ButtonEncBR.UseVisualStyleBackColor = True
        '
        'TextBox14
        '
        Me.TextBox14.BackColor = System.Drawing.Color.White
        Me.TextBox14.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox14.Location = New System.Drawing.Point(275, 42)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.ReadOnly = True
        Me.TextBox14.Size = New System.Drawing.Size(62, 13)
        Me.TextBox14.TabIndex = 78
        Me.TextBox14.TabStop = False
        Me.TextBox14.Text = "[Mbps]"
        Me.TextBox14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(6, 19)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 77
        Me.PictureBox7.TabStop = False
        '
        'ComboBoxVBR
        '
        Me.ComboBoxVBR.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxVBR.FormattingEnabled = True
        Me.ComboBoxVBR.Items.AddRange(New Object() {"Auto (0)", "500 (1)", "1000 (2)", "1500 (3)", "2000 (4)", "2500 (5)", "3000 (6)", "3500 (7)", "4000 (8)", "4500 (9)", "5000 (10)", "5500 (11)", "6000 (12)", "6500 (13)", "7000 (14)", "7500 (15)", "8000 (16)", "8500 (17)", "9000 (18)", "9500 (19)", "10000 (20)", "10500 (21)", "11000 (22)", "11500 (23)", "12000 (24)", "12500 (25)", "13000 (26)", "13500 (27)"})
        Me.ComboBoxVBR.Location = New System.Drawing.Point(149, 39)
        Me.ComboBoxVBR.Name = "ComboBoxVBR"
        Me.ComboBoxVBR.Size = New System.Drawing.Size(120, 21)
        Me.ComboBoxVBR.TabIndex = 21
        Me.ComboBoxVBR.TabStop = False
        Me.ComboBoxVBR.Text = "Auto"
        '
        'TextBoxVBR
        '
        Me.TextBoxVBR.BackColor = System.Drawing.Color.White
        Me.TextBoxVBR.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxVBR.Location = New System.Drawing.Point(63, 42)
        Me.TextBoxVBR.Name = "TextBoxVBR"
        Me.TextBoxVBR.ReadOnly = True
        Me.TextBoxVBR.Size = New System.Drawing.Size(81, 13)
        Me.TextBoxVBR.TabIndex = 15
        Me.TextBoxVBR.TabStop = False
        Me.TextBoxVBR.Text = "Bitrate"
        Me.TextBoxVBR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxSID1
        '
        Me.TextBoxSID1.BackColor = System.Drawing.Color.White
        Me.TextBoxSID1.Location = New System.Drawing.Point(169, 45)
        Me.TextBoxSID1.Name = "TextBoxSID1"
        Me.TextBoxSID1.Size = New System.Drawing.Size(121, 20)
        Me.TextBoxSID1.TabIndex = 74
        Me.TextBoxSID1.TabStop = False
        Me.TextBoxSID1.Text = "11"
        Me.TextBoxSID1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox19
        '
        Me.TextBox19.BackColor = System.Drawing.Color.White
        Me.TextBox19.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox19.Location = New System.Drawing.Point(57, 48)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.ReadOnly = True
        Me.TextBox19.Size = New System.Drawing.Size(92, 13)
        Me.TextBox19.TabIndex = 73
        Me.TextBox19.TabStop = False
        Me.TextBox19.Text = "*SID [1-65535]"
        Me.TextBox19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxName1
        '
        Me.TextBoxName1.BackColor = System.Drawing.Color.White
        Me.TextBoxName1.Location = New System.Drawing.Point(169, 19)
        Me.TextBoxName1.Name = "TextBoxName1"
        Me.TextBoxName1.Size = New System.Drawing.Size(121, 20)
        Me.TextBoxName1.TabIndex = 72
        Me.TextBoxName1.TabStop = False
        Me.TextBoxName1.Text = "DiGMoD1"
        Me.TextBoxName1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = System.Drawing.Color.White
        Me.TextBox10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox10.Location = New System.Drawing.Point(57, 22)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.ReadOnly = True
        Me.TextBox10.Size = New System.Drawing.Size(92, 13)
        Me.TextBox10.TabIndex = 71
        Me.TextBox10.TabStop = False
        Me.TextBox10.Text = "*Service Name"
        Me.TextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ButtonAudioBR)
        Me.GroupBox3.Controls.Add(Me.ButtonMode)
        Me.GroupBox3.Controls.Add(Me.PictureBox2)
        Me.GroupBox3.Controls.Add(Me.ComboBoxABR1)
        Me.GroupBox3.Controls.Add(Me.TextBoxABR1)
        Me.GroupBox3.Controls.Add(Me.ComboBoxAM1)
        Me.GroupBox3.Controls.Add(Me.TextBoxAM1)
        Me.GroupBox3.Location = New System.Drawing.Point(9, 359)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(343, 93)
        Me.GroupBox3.TabIndex = 18
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Audio Layer II"
        '
        'ButtonAudioBR
        '
        Me.ButtonAudioBR.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonAudioBR.Location = New System.Drawing.Point(56, 51)
        Me.ButtonAudioBR.Name = "ButtonAudioBR"
        Me.ButtonAudioBR.Size = New System.Drawing.Size(82, 23)
        Me.ButtonAudioBR.TabIndex = 78
        Me.ButtonAudioBR.Text = "A. Bitrate"
        Me.ButtonAudioBR.UseVisualStyleBackColor = True
        '
        'ButtonMode
        '
        Me.ButtonMode.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonMode.Location = New System.Drawing.Point(56, 18)
        Me.ButtonMode.Name = "ButtonMode"
        Me.ButtonMode.Size = New System.Drawing.Size(82, 23)
        Me.ButtonMode.TabIndex = 77
        Me.ButtonMode.Text = "Mode"
        Me.ButtonMode.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(8, 17)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 68
        Me.PictureBox2.TabStop = False
        '
        'ComboBoxABR1
        '
        Me.ComboBoxABR1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxABR1.FormattingEnabled = True
        Me.ComboBoxABR1.Items.AddRange(New Object() {"64Kbps (3)", "96Kbps (5)", "112Kbps (6)", "128Kbps (7)", "160Kbps (8)", "192Kbps (9)", "224Kbps (10)", "256Kbps (11)", "320Kbps (12)", "384Kbps (13)"})
        Me.ComboBoxABR1.Location = New System.Drawing.Point(148, 53)
        Me.ComboBoxABR1.Name = "ComboBoxABR1"
        Me.ComboBoxABR1.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxABR1.TabIndex = 18
        Me.ComboBoxABR1.TabStop = False
        Me.ComboBoxABR1.Text = "192Kbps (9)"
        '
        'TextBoxABR1
        '
        Me.TextBoxABR1.BackColor = System.Drawing.Color.White
        Me.TextBoxABR1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxABR1.Location = New System.Drawing.Point(70, 57)
        Me.TextBoxABR1.Name = "TextBoxABR1"
        Me.TextBoxABR1.ReadOnly = True
        Me.TextBoxABR1.Size = New System.Drawing.Size(69, 13)
        Me.TextBoxABR1.TabIndex = 17
        Me.TextBoxABR1.TabStop = False
        Me.TextBoxABR1.Text = "Bitrate"
        Me.TextBoxABR1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ComboBoxAM1
        '
        Me.ComboBoxAM1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxAM1.FormattingEnabled = True
        Me.ComboBoxAM1.Items.AddRange(New Object() {"Stereo (0)", "Joint-Stereo (1)", "Dual Ch (2)", "Single Ch (3)"})
        Me.ComboBoxAM1.Location = New System.Drawing.Point(148, 20)
        Me.ComboBoxAM1.Name = "ComboBoxAM1"
        Me.ComboBoxAM1.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxAM1.TabIndex = 16
        Me.ComboBoxAM1.TabStop = False
        Me.ComboBoxAM1.Text = "Stereo (0)"
        '
        'TextBoxAM1
        '
        Me.TextBoxAM1.BackColor = System.Drawing.Color.White
        Me.TextBoxAM1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxAM1.Location = New System.Drawing.Point(70, 24)
        Me.TextBoxAM1.Name = "TextBoxAM1"
        Me.TextBoxAM1.ReadOnly = True
        Me.TextBoxAM1.Size = New System.Drawing.Size(69, 13)
        Me.TextBoxAM1.TabIndex = 15
        Me.TextBoxAM1.TabStop = False
        Me.TextBoxAM1.Text = "Mode"
        Me.TextBoxAM1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ButtonFrameRate)
        Me.GroupBox1.Controls.Add(Me.ButtonAspect)
        Me.GroupBox1.Controls.Add(Me.ButtonResolution)
        Me.GroupBox1.Controls.Add(Me.ButtonSource)
        Me.GroupBox1.Controls.Add(Me.TextBox6)
        Me.GroupBox1.Controls.Add(Me.ComboBoxSource)
        Me.GroupBox1.Controls.Add(Me.TextBoxRES)
        Me.GroupBox1.Controls.Add(Me.ComboBoxFrame1)
        Me.GroupBox1.Controls.Add(Me.TextBox5)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.TextBoxVR)
        Me.GroupBox1.Controls.Add(Me.ComboBoxVAR1)
        Me.GroupBox1.Controls.Add(Me.ComboBoxVR)
        Me.GroupBox1.Controls.Add(Me.TextBoxVAR1)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 183)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(343, 170)
        Me.GroupBox1.TabIndex = 17
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Video"
        '
        'ButtonFrameRate
        '
        Me.ButtonFrameRate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonFrameRate.Location = New System.Drawing.Point(56, 129)
        Me.ButtonFrameRate.Name = "ButtonFrameRate"
        Me.ButtonFrameRate.Size = New System.Drawing.Size(82, 23)
        Me.ButtonFrameRate.TabIndex = 76
        Me.ButtonFrameRate.Text = "Frame Rate"
        Me.ButtonFrameRate.UseVisualStyleBackColor = True
        '
        'ButtonAspect
        '
        Me.ButtonAspect.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonAspect.Location = New System.Drawing.Point(56, 97)
        Me.ButtonAspect.Name = "ButtonAspect"
        Me.ButtonAspect.Size = New System.Drawing.Size(82, 23)
        Me.ButtonAspect.TabIndex = 75
        Me.ButtonAspect.Text = "Aspect ratio"
        Me.ButtonAspect.UseVisualStyleBackColor = True
        '
        'ButtonResolution
        '
        Me.ButtonResolution.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonResolution.Location = New System.Drawing.Point(56, 64)
        Me.ButtonResolution.Name = "ButtonResolution"
        Me.ButtonResolution.Size = New System.Drawing.Size(82, 23)
        Me.ButtonResolution.TabIndex = 74
        Me.ButtonResolution.Text = "Resolution"
        Me.ButtonResolution.UseVisualStyleBackColor = True
        '
        'ButtonSource
        '
        Me.ButtonSource.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonSource.Location = New System.Drawing.Point(56, 29)
        Me.ButtonSource.Name = "ButtonSource"
        Me.ButtonSource.Size = New System.Drawing.Size(82, 23)
        Me.ButtonSource.TabIndex = 73
        Me.ButtonSource.Text = "Source"
        Me.ButtonSource.UseVisualStyleBackColor = True
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.Color.White
        Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox6.Location = New System.Drawing.Point(43, 32)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.Size = New System.Drawing.Size(100, 13)
        Me.TextBox6.TabIndex = 71
        Me.TextBox6.TabStop = False
        Me.TextBox6.Text = "Source"
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ComboBoxSource
        '
        Me.ComboBoxSource.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxSource.FormattingEnabled = True
        Me.ComboBoxSource.Items.AddRange(New Object() {"(1) CVBS", "(2) SVIDEO"})
        Me.ComboBoxSource.Location = New System.Drawing.Point(149, 29)
        Me.ComboBoxSource.Name = "ComboBoxSource"
        Me.ComboBoxSource.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxSource.TabIndex = 72
        Me.ComboBoxSource.TabStop = False
        Me.ComboBoxSource.Text = "(1) CVBS"
        '
        'TextBoxRES
        '
        Me.TextBoxRES.BackColor = System.Drawing.Color.White
        Me.TextBoxRES.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxRES.Location = New System.Drawing.Point(272, 69)
        Me.TextBoxRES.Name = "TextBoxRES"
        Me.TextBoxRES.ReadOnly = True
        Me.TextBoxRES.Size = New System.Drawing.Size(67, 13)
        Me.TextBoxRES.TabIndex = 70
        Me.TextBoxRES.TabStop = False
        Me.TextBoxRES.Text = "720x576"
        Me.TextBoxRES.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ComboBoxFrame1
        '
        Me.ComboBoxFrame1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxFrame1.FormattingEnabled = True
        Me.ComboBoxFrame1.Items.AddRange(New Object() {"50Hz", "60Hz"})
        Me.ComboBoxFrame1.Location = New System.Drawing.Point(150, 131)
        Me.ComboBoxFrame1.Name = "ComboBoxFrame1"
        Me.ComboBoxFrame1.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxFrame1.TabIndex = 69
        Me.ComboBoxFrame1.TabStop = False
        Me.ComboBoxFrame1.Text = "50Hz"
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.Color.White
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox5.Location = New System.Drawing.Point(44, 134)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.Size = New System.Drawing.Size(100, 13)
        Me.TextBox5.TabIndex = 68
        Me.TextBox5.TabStop = False
        Me.TextBox5.Text = "Framerate"
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(6, 16)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 67
        Me.PictureBox1.TabStop = False
        '
        'TextBoxVR
        '
        Me.TextBoxVR.BackColor = System.Drawing.Color.White
        Me.TextBoxVR.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxVR.Location = New System.Drawing.Point(43, 68)
        Me.TextBoxVR.Name = "TextBoxVR"
        Me.TextBoxVR.ReadOnly = True
        Me.TextBoxVR.Size = New System.Drawing.Size(100, 13)
        Me.TextBoxVR.TabIndex = 17
        Me.TextBoxVR.TabStop = False
        Me.TextBoxVR.Text = "Resolution"
        Me.TextBoxVR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ComboBoxVAR1
        '
        Me.ComboBoxVAR1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxVAR1.FormattingEnabled = True
        Me.ComboBoxVAR1.Items.AddRange(New Object() {"(0) Auto", "(1) 1:1", "(2) 4:3", "(3) 16:9", "(4) 2.21:1"})
        Me.ComboBoxVAR1.Location = New System.Drawing.Point(149, 99)
        Me.ComboBoxVAR1.Name = "ComboBoxVAR1"
        Me.ComboBoxVAR1.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxVAR1.TabIndex = 20
        Me.ComboBoxVAR1.TabStop = False
        Me.ComboBoxVAR1.Text = "(0) Auto"
        '
        'ComboBoxVR
        '
        Me.ComboBoxVR.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxVR.FormattingEnabled = True
        Me.ComboBoxVR.Items.AddRange(New Object() {"(0) D1    " & Global.Microsoft.VisualBasic.ChrW(9), "(1) 1/2 D1", "(2) SIF     " & Global.Microsoft.VisualBasic.ChrW(9), "(3) QSIF  " & Global.Microsoft.VisualBasic.ChrW(9), "(5) 2/3 D1" & Global.Microsoft.VisualBasic.ChrW(9), "(6) 3/4 D1"})
        Me.ComboBoxVR.Location = New System.Drawing.Point(149, 65)
        Me.ComboBoxVR.Name = "ComboBoxVR"
        Me.ComboBoxVR.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxVR.TabIndex = 18
        Me.ComboBoxVR.TabStop = False
        Me.ComboBoxVR.Text = "(0) D1"
        '
        'TextBoxVAR1
        '
        Me.TextBoxVAR1.BackColor = System.Drawing.Color.White
        Me.TextBoxVAR1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxVAR1.Location = New System.Drawing.Point(43, 102)
        Me.TextBoxVAR1.Name = "TextBoxVAR1"
        Me.TextBoxVAR1.ReadOnly = True
        Me.TextBoxVAR1.Size = New System.Drawing.Size(100, 13)
        Me.TextBoxVAR1.TabIndex = 19
        Me.TextBoxVAR1.TabStop = False
        Me.TextBoxVAR1.Text = "Aspect Ratio"
        Me.TextBoxVAR1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBoxStatus
        '
        Me.GroupBoxStatus.Controls.Add(Me.ButtonHelp)
        Me.GroupBoxStatus.Controls.Add(Me.ButtonUpdateFW)
        Me.GroupBoxStatus.Controls.Add(Me.ButtonPRINT)
        Me.GroupBoxStatus.Controls.Add(Me.TextBoxNOT)
        Me.GroupBoxStatus.Controls.Add(Me.TextBoxRepeat)
        Me.GroupBoxStatus.Controls.Add(Me.ButtonResetMask)
        Me.GroupBoxStatus.Controls.Add(Me.ButtonREAD)
        Me.GroupBoxStatus.Controls.Add(Me.ButtonWRITE)
        Me.GroupBoxStatus.Controls.Add(Me.ButtonLOAD)
        Me.GroupBoxStatus.Controls.Add(Me.ButtonSAVE)
        Me.GroupBoxStatus.Controls.Add(Me.ButtonINFO)
        Me.GroupBoxStatus.Controls.Add(Me.TextBoxLED)
        Me.GroupBoxStatus.Controls.Add(Me.PictureBoxLED)
        Me.GroupBoxStatus.Location = New System.Drawing.Point(9, 53)
        Me.GroupBoxStatus.Name = "GroupBoxStatus"
        Me.GroupBoxStatus.Size = New System.Drawing.Size(774, 87)
        Me.GroupBoxStatus.TabIndex = 60
        Me.GroupBoxStatus.TabStop = False
        Me.GroupBoxStatus.Text = "STATUS"
        '
        'ButtonHelp
        '
        Me.ButtonHelp.FlatAppearance.BorderSize = 0
        Me.ButtonHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonHelp.Image = CType(resources.GetObject("ButtonHelp.Image"), System.Drawing.Image)
        Me.ButtonHelp.Location = New System.Drawing.Point(523, 14)
        Me.ButtonHelp.Name = "ButtonHelp"
        Me.ButtonHelp.Size = New System.Drawing.Size(46, 46)
        Me.ButtonHelp.TabIndex = 71
        Me.ButtonHelp.TabStop = False
        Me.ButtonHelp.UseVisualStyleBackColor = True
        '
        'ButtonUpdateFW
        '
        Me.ButtonUpdateFW.FlatAppearance.BorderSize = 0
        Me.ButtonUpdateFW.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonUpdateFW.Image = CType(resources.GetObject("ButtonUpdateFW.Image"), System.Drawing.Image)
        Me.ButtonUpdateFW.Location = New System.Drawing.Point(367, 14)
        Me.ButtonUpdateFW.Name = "ButtonUpdateFW"
        Me.ButtonUpdateFW.Size = New System.Drawing.Size(46, 46)
        Me.ButtonUpdateFW.TabIndex = 68
        Me.ButtonUpdateFW.TabStop = False
        Me.ButtonUpdateFW.UseVisualStyleBackColor = True
        '
        'ButtonPRINT
        '
        Me.ButtonPRINT.FlatAppearance.BorderSize = 0
        Me.ButtonPRINT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonPRINT.Image = CType(resources.GetObject("ButtonPRINT.Image"), System.Drawing.Image)
        Me.ButtonPRINT.Location = New System.Drawing.Point(419, 14)
        Me.ButtonPRINT.Name = "ButtonPRINT"
        Me.ButtonPRINT.Size = New System.Drawing.Size(46, 46)
        Me.ButtonPRINT.TabIndex = 67
        Me.ButtonPRINT.TabStop = False
        Me.ButtonPRINT.UseVisualStyleBackColor = True
        '
        'TextBoxNOT
        '
        Me.TextBoxNOT.BackColor = System.Drawing.Color.White
        Me.TextBoxNOT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxNOT.Location = New System.Drawing.Point(591, 59)
        Me.TextBoxNOT.Name = "TextBoxNOT"
        Me.TextBoxNOT.ReadOnly = True
        Me.TextBoxNOT.Size = New System.Drawing.Size(154, 13)
        Me.TextBoxNOT.TabIndex = 70
        Me.TextBoxNOT.TabStop = False
        Me.TextBoxNOT.Text = "* = not configurable on board"
        Me.TextBoxNOT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxRepeat
        '
        Me.TextBoxRepeat.BackColor = System.Drawing.Color.White
        Me.TextBoxRepeat.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxRepeat.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxRepeat.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRepeat.ForeColor = System.Drawing.Color.Red
        Me.TextBoxRepeat.Location = New System.Drawing.Point(11, 62)
        Me.TextBoxRepeat.Name = "TextBoxRepeat"
        Me.TextBoxRepeat.ReadOnly = True
        Me.TextBoxRepeat.Size = New System.Drawing.Size(506, 19)
        Me.TextBoxRepeat.TabIndex = 67
        Me.TextBoxRepeat.TabStop = False
        '
        'ButtonResetMask
        '
        Me.ButtonResetMask.FlatAppearance.BorderSize = 0
        Me.ButtonResetMask.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonResetMask.Image = CType(resources.GetObject("ButtonResetMask.Image"), System.Drawing.Image)
        Me.ButtonResetMask.Location = New System.Drawing.Point(115, 14)
        Me.ButtonResetMask.Name = "ButtonResetMask"
        Me.ButtonResetMask.Size = New System.Drawing.Size(46, 46)
        Me.ButtonResetMask.TabIndex = 44
        Me.ButtonResetMask.TabStop = False
        Me.ButtonResetMask.UseVisualStyleBackColor = True
        '
        'ButtonREAD
        '
        Me.ButtonREAD.FlatAppearance.BorderSize = 0
        Me.ButtonREAD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonREAD.Image = CType(resources.GetObject("ButtonREAD.Image"), System.Drawing.Image)
        Me.ButtonREAD.Location = New System.Drawing.Point(11, 14)
        Me.ButtonREAD.Name = "ButtonREAD"
        Me.ButtonREAD.Size = New System.Drawing.Size(46, 46)
        Me.ButtonREAD.TabIndex = 39
        Me.ButtonREAD.TabStop = False
        Me.ButtonREAD.UseVisualStyleBackColor = True
        '
        'ButtonWRITE
        '
        Me.ButtonWRITE.FlatAppearance.BorderSize = 0
        Me.ButtonWRITE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonWRITE.Image = CType(resources.GetObject("ButtonWRITE.Image"), System.Drawing.Image)
        Me.ButtonWRITE.Location = New System.Drawing.Point(63, 14)
        Me.ButtonWRITE.Name = "ButtonWRITE"
        Me.ButtonWRITE.Size = New System.Drawing.Size(46, 46)
        Me.ButtonWRITE.TabIndex = 40
        Me.ButtonWRITE.TabStop = False
        Me.ButtonWRITE.UseVisualStyleBackColor = True
        '
        'ButtonLOAD
        '
        Me.ButtonLOAD.FlatAppearance.BorderSize = 0
        Me.ButtonLOAD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonLOAD.Image = CType(resources.GetObject("ButtonLOAD.Image"), System.Drawing.Image)
        Me.ButtonLOAD.Location = New System.Drawing.Point(190, 14)
        Me.ButtonLOAD.Name = "ButtonLOAD"
        Me.ButtonLOAD.Size = New System.Drawing.Size(46, 46)
        Me.ButtonLOAD.TabIndex = 41
        Me.ButtonLOAD.TabStop = False
        Me.ButtonLOAD.UseVisualStyleBackColor = True
        '
        'ButtonSAVE
        '
        Me.ButtonSAVE.FlatAppearance.BorderSize = 0
        Me.ButtonSAVE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSAVE.Image = CType(resources.GetObject("ButtonSAVE.Image"), System.Drawing.Image)
        Me.ButtonSAVE.Location = New System.Drawing.Point(242, 14)
        Me.ButtonSAVE.Name = "ButtonSAVE"
        Me.ButtonSAVE.Size = New System.Drawing.Size(46, 46)
        Me.ButtonSAVE.TabIndex = 42
        Me.ButtonSAVE.TabStop = False
        Me.ButtonSAVE.UseVisualStyleBackColor = True
        '
        'ButtonINFO
        '
        Me.ButtonINFO.FlatAppearance.BorderSize = 0
        Me.ButtonINFO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonINFO.Image = CType(resources.GetObject("ButtonINFO.Image"), System.Drawing.Image)
        Me.ButtonINFO.Location = New System.Drawing.Point(471, 14)
        Me.ButtonINFO.Name = "ButtonINFO"
        Me.ButtonINFO.Size = New System.Drawing.Size(46, 46)
        Me.ButtonINFO.TabIndex = 43
        Me.ButtonINFO.TabStop = False
        Me.ButtonINFO.UseVisualStyleBackColor = True
        '
        'TextBoxLED
        '
        Me.TextBoxLED.BackColor = System.Drawing.Color.White
        Me.TextBoxLED.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxLED.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLED.Location = New System.Drawing.Point(593, 23)
        Me.TextBoxLED.Name = "TextBoxLED"
        Me.TextBoxLED.ReadOnly = True
        Me.TextBoxLED.Size = New System.Drawing.Size(115, 15)
        Me.TextBoxLED.TabIndex = 32
        Me.TextBoxLED.TabStop = False
        Me.TextBoxLED.Text = "NON CONNESSO"
        Me.TextBoxLED.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBoxLED
        '
        Me.PictureBoxLED.Image = My.Resources.Resource1._1_ledgrey
        Me.PictureBoxLED.Location = New System.Drawing.Point(714, 19)
        Me.PictureBoxLED.Name = "PictureBoxLED"
        Me.PictureBoxLED.Size = New System.Drawing.Size(22, 22)
        Me.PictureBoxLED.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxLED.TabIndex = 31
        Me.PictureBoxLED.TabStop = False
        '
        'TextBox17
        '
        Me.TextBox17.BackColor = System.Drawing.Color.White
        Me.TextBox17.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox17.Location = New System.Drawing.Point(504, 739)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.ReadOnly = True
        Me.TextBox17.Size = New System.Drawing.Size(67, 13)
        Me.TextBox17.TabIndex = 74
        Me.TextBox17.TabStop = False
        Me.TextBox17.Text = "ENC2"
        Me.TextBox17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox17.Visible = False
        '
        'TextBox16
        '
        Me.TextBox16.BackColor = System.Drawing.Color.White
        Me.TextBox16.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox16.Location = New System.Drawing.Point(504, 712)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.ReadOnly = True
        Me.TextBox16.Size = New System.Drawing.Size(67, 13)
        Me.TextBox16.TabIndex = 73
        Me.TextBox16.TabStop = False
        Me.TextBox16.Text = "ENC1"
        Me.TextBox16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox16.Visible = False
        '
        'PictureBoxENC1
        '
        Me.PictureBoxENC1.Image = My.Resources.Resource1._1_ledgrey
        Me.PictureBoxENC1.Location = New System.Drawing.Point(577, 706)
        Me.PictureBoxENC1.Name = "PictureBoxENC1"
        Me.PictureBoxENC1.Size = New System.Drawing.Size(22, 22)
        Me.PictureBoxENC1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxENC1.TabIndex = 69
        Me.PictureBoxENC1.TabStop = False
        Me.PictureBoxENC1.Visible = False
        '
        'PictureBoxENC2
        '
        Me.PictureBoxENC2.Image = My.Resources.Resource1._1_ledgrey
        Me.PictureBoxENC2.Location = New System.Drawing.Point(577, 735)
        Me.PictureBoxENC2.Name = "PictureBoxENC2"
        Me.PictureBoxENC2.Size = New System.Drawing.Size(22, 22)
        Me.PictureBoxENC2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxENC2.TabIndex = 73
        Me.PictureBoxENC2.TabStop = False
        Me.PictureBoxENC2.Visible = False
        '
        'TextBoxBusy
        '
        Me.TextBoxBusy.BackColor = System.Drawing.Color.White
        Me.TextBoxBusy.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxBusy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxBusy.Location = New System.Drawing.Point(455, 766)
        Me.TextBoxBusy.Name = "TextBoxBusy"
        Me.TextBoxBusy.ReadOnly = True
        Me.TextBoxBusy.Size = New System.Drawing.Size(115, 15)
        Me.TextBoxBusy.TabIndex = 38
        Me.TextBoxBusy.TabStop = False
        Me.TextBoxBusy.Text = "OCCUPATO"
        Me.TextBoxBusy.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxBusy.Visible = False
        '
        'PictureBoxBusy
        '
        Me.PictureBoxBusy.Image = My.Resources.Resource1._1_ledgrey
        Me.PictureBoxBusy.Location = New System.Drawing.Point(576, 763)
        Me.PictureBoxBusy.Name = "PictureBoxBusy"
        Me.PictureBoxBusy.Size = New System.Drawing.Size(22, 22)
        Me.PictureBoxBusy.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxBusy.TabIndex = 37
        Me.PictureBoxBusy.TabStop = False
        Me.PictureBoxBusy.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TextBoxUSB)
        Me.GroupBox2.Location = New System.Drawing.Point(983, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(140, 910)
        Me.GroupBox2.TabIndex = 59
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "GroupBox2"
        Me.GroupBox2.Visible = False
        '
        'TextBoxUSB
        '
        Me.TextBoxUSB.Location = New System.Drawing.Point(6, 19)
        Me.TextBoxUSB.Multiline = True
        Me.TextBoxUSB.Name = "TextBoxUSB"
        Me.TextBoxUSB.Size = New System.Drawing.Size(128, 879)
        Me.TextBoxUSB.TabIndex = 0
        '
        'TextBoxFOOT
        '
        Me.TextBoxFOOT.BackColor = System.Drawing.Color.White
        Me.TextBoxFOOT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFOOT.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxFOOT.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFOOT.Location = New System.Drawing.Point(9, 572)
        Me.TextBoxFOOT.Name = "TextBoxFOOT"
        Me.TextBoxFOOT.ReadOnly = True
        Me.TextBoxFOOT.Size = New System.Drawing.Size(671, 28)
        Me.TextBoxFOOT.TabIndex = 57
        Me.TextBoxFOOT.TabStop = False
        '
        'TextBoxMSG
        '
        Me.TextBoxMSG.BackColor = System.Drawing.Color.White
        Me.TextBoxMSG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxMSG.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxMSG.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxMSG.Location = New System.Drawing.Point(686, 572)
        Me.TextBoxMSG.Name = "TextBoxMSG"
        Me.TextBoxMSG.ReadOnly = True
        Me.TextBoxMSG.Size = New System.Drawing.Size(146, 28)
        Me.TextBoxMSG.TabIndex = 54
        Me.TextBoxMSG.TabStop = False
        Me.TextBoxMSG.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.ButtonNameN)
        Me.GroupBox7.Controls.Add(Me.ButtonNID)
        Me.GroupBox7.Controls.Add(Me.ButtonONID)
        Me.GroupBox7.Controls.Add(Me.ButtonTSID)
        Me.GroupBox7.Controls.Add(Me.GroupBox4)
        Me.GroupBox7.Controls.Add(Me.PictureBox4)
        Me.GroupBox7.Controls.Add(Me.TextBoxTSID)
        Me.GroupBox7.Controls.Add(Me.TextBoxONID)
        Me.GroupBox7.Controls.Add(Me.TextBoxNID)
        Me.GroupBox7.Controls.Add(Me.TextBoxName)
        Me.GroupBox7.Controls.Add(Me.TextBox4)
        Me.GroupBox7.Controls.Add(Me.TextBox1)
        Me.GroupBox7.Controls.Add(Me.TextBox2)
        Me.GroupBox7.Controls.Add(Me.TextBox3)
        Me.GroupBox7.Location = New System.Drawing.Point(646, 267)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(297, 194)
        Me.GroupBox7.TabIndex = 21
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Network Advanced"
        '
        'ButtonNameN
        '
        Me.ButtonNameN.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonNameN.Location = New System.Drawing.Point(64, 152)
        Me.ButtonNameN.Name = "ButtonNameN"
        Me.ButtonNameN.Size = New System.Drawing.Size(101, 23)
        Me.ButtonNameN.TabIndex = 90
        Me.ButtonNameN.Text = "*Network Name"
        Me.ButtonNameN.UseVisualStyleBackColor = True
        '
        'ButtonNID
        '
        Me.ButtonNID.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonNID.Location = New System.Drawing.Point(64, 126)
        Me.ButtonNID.Name = "ButtonNID"
        Me.ButtonNID.Size = New System.Drawing.Size(101, 23)
        Me.ButtonNID.TabIndex = 92
        Me.ButtonNID.Text = "*NID [1-65535]"
        Me.ButtonNID.UseVisualStyleBackColor = True
        '
        'ButtonONID
        '
        Me.ButtonONID.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonONID.Location = New System.Drawing.Point(64, 98)
        Me.ButtonONID.Name = "ButtonONID"
        Me.ButtonONID.Size = New System.Drawing.Size(101, 23)
        Me.ButtonONID.TabIndex = 91
        Me.ButtonONID.Text = "*ONID [1-65535]"
        Me.ButtonONID.UseVisualStyleBackColor = True
        '
        'ButtonTSID
        '
        Me.ButtonTSID.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonTSID.Location = New System.Drawing.Point(64, 73)
        Me.ButtonTSID.Name = "ButtonTSID"
        Me.ButtonTSID.Size = New System.Drawing.Size(101, 23)
        Me.ButtonTSID.TabIndex = 90
        Me.ButtonTSID.Text = "*TSID [1-65535]"
        Me.ButtonTSID.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RadioButtonAU)
        Me.GroupBox4.Controls.Add(Me.RadioButtonFR)
        Me.GroupBox4.Controls.Add(Me.RadioButtonEN)
        Me.GroupBox4.Controls.Add(Me.RadioButtonIT)
        Me.GroupBox4.Location = New System.Drawing.Point(56, 18)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(233, 45)
        Me.GroupBox4.TabIndex = 69
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Country"
        '
        'RadioButtonAU
        '
        Me.RadioButtonAU.AutoSize = True
        Me.RadioButtonAU.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButtonAU.Location = New System.Drawing.Point(179, 16)
        Me.RadioButtonAU.Name = "RadioButtonAU"
        Me.RadioButtonAU.Size = New System.Drawing.Size(40, 17)
        Me.RadioButtonAU.TabIndex = 3
        Me.RadioButtonAU.Text = "AU"
        Me.RadioButtonAU.UseVisualStyleBackColor = True
        '
        'RadioButtonFR
        '
        Me.RadioButtonFR.AutoSize = True
        Me.RadioButtonFR.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButtonFR.Location = New System.Drawing.Point(120, 16)
        Me.RadioButtonFR.Name = "RadioButtonFR"
        Me.RadioButtonFR.Size = New System.Drawing.Size(39, 17)
        Me.RadioButtonFR.TabIndex = 2
        Me.RadioButtonFR.Text = "FR"
        Me.RadioButtonFR.UseVisualStyleBackColor = True
        '
        'RadioButtonEN
        '
        Me.RadioButtonEN.AutoSize = True
        Me.RadioButtonEN.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButtonEN.Location = New System.Drawing.Point(57, 16)
        Me.RadioButtonEN.Name = "RadioButtonEN"
        Me.RadioButtonEN.Size = New System.Drawing.Size(40, 17)
        Me.RadioButtonEN.TabIndex = 1
        Me.RadioButtonEN.Text = "UK"
        Me.RadioButtonEN.UseVisualStyleBackColor = True
        '
        'RadioButtonIT
        '
        Me.RadioButtonIT.AutoSize = True
        Me.RadioButtonIT.Checked = True
        Me.RadioButtonIT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButtonIT.Location = New System.Drawing.Point(8, 16)
        Me.RadioButtonIT.Name = "RadioButtonIT"
        Me.RadioButtonIT.Size = New System.Drawing.Size(35, 17)
        Me.RadioButtonIT.TabIndex = 0
        Me.RadioButtonIT.TabStop = True
        Me.RadioButtonIT.Text = "IT"
        Me.RadioButtonIT.UseVisualStyleBackColor = True
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(7, 19)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(35, 35)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 72
        Me.PictureBox4.TabStop = False
        '
        'TextBoxTSID
        '
        Me.TextBoxTSID.BackColor = System.Drawing.Color.White
        Me.TextBoxTSID.Location = New System.Drawing.Point(168, 73)
        Me.TextBoxTSID.Name = "TextBoxTSID"
        Me.TextBoxTSID.Size = New System.Drawing.Size(121, 20)
        Me.TextBoxTSID.TabIndex = 49
        Me.TextBoxTSID.TabStop = False
        Me.TextBoxTSID.Text = "100"
        Me.TextBoxTSID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxONID
        '
        Me.TextBoxONID.BackColor = System.Drawing.Color.White
        Me.TextBoxONID.Location = New System.Drawing.Point(168, 100)
        Me.TextBoxONID.Name = "TextBoxONID"
        Me.TextBoxONID.Size = New System.Drawing.Size(121, 20)
        Me.TextBoxONID.TabIndex = 48
        Me.TextBoxONID.TabStop = False
        Me.TextBoxONID.Text = "8572"
        Me.TextBoxONID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxNID
        '
        Me.TextBoxNID.BackColor = System.Drawing.Color.White
        Me.TextBoxNID.Location = New System.Drawing.Point(168, 128)
        Me.TextBoxNID.Name = "TextBoxNID"
        Me.TextBoxNID.Size = New System.Drawing.Size(121, 20)
        Me.TextBoxNID.TabIndex = 47
        Me.TextBoxNID.TabStop = False
        Me.TextBoxNID.Text = "12289"
        Me.TextBoxNID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxName
        '
        Me.TextBoxName.BackColor = System.Drawing.Color.White
        Me.TextBoxName.Location = New System.Drawing.Point(168, 154)
        Me.TextBoxName.Name = "TextBoxName"
        Me.TextBoxName.Size = New System.Drawing.Size(121, 20)
        Me.TextBoxName.TabIndex = 23
        Me.TextBoxName.TabStop = False
        Me.TextBoxName.Text = "DiGMuX1"
        Me.TextBoxName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.White
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.Location = New System.Drawing.Point(48, 103)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(100, 13)
        Me.TextBox4.TabIndex = 21
        Me.TextBox4.TabStop = False
        Me.TextBox4.Text = "*ONID [1-65535]"
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox4.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Location = New System.Drawing.Point(48, 157)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(100, 13)
        Me.TextBox1.TabIndex = 19
        Me.TextBox1.TabStop = False
        Me.TextBox1.Text = "*Network Name"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.White
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Location = New System.Drawing.Point(48, 76)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(100, 13)
        Me.TextBox2.TabIndex = 17
        Me.TextBox2.TabStop = False
        Me.TextBox2.Text = "*TSID [1-65535]"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox2.Visible = False
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.White
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Location = New System.Drawing.Point(48, 131)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(100, 13)
        Me.TextBox3.TabIndex = 15
        Me.TextBox3.TabStop = False
        Me.TextBox3.Text = "*NID [1-65535]"
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox3.Visible = False
        '
        'TextBoxUFF
        '
        Me.TextBoxUFF.BackColor = System.Drawing.Color.White
        Me.TextBoxUFF.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxUFF.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxUFF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxUFF.ForeColor = System.Drawing.Color.Red
        Me.TextBoxUFF.Location = New System.Drawing.Point(10, 791)
        Me.TextBoxUFF.Name = "TextBoxUFF"
        Me.TextBoxUFF.ReadOnly = True
        Me.TextBoxUFF.Size = New System.Drawing.Size(294, 13)
        Me.TextBoxUFF.TabIndex = 68
        Me.TextBoxUFF.TabStop = False
        Me.TextBoxUFF.Text = "dd"
        Me.TextBoxUFF.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxUFF.Visible = False
        '
        'ButtonRADV
        '
        Me.ButtonRADV.FlatAppearance.BorderSize = 0
        Me.ButtonRADV.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonRADV.Image = CType(resources.GetObject("ButtonRADV.Image"), System.Drawing.Image)
        Me.ButtonRADV.Location = New System.Drawing.Point(199, 739)
        Me.ButtonRADV.Name = "ButtonRADV"
        Me.ButtonRADV.Size = New System.Drawing.Size(46, 46)
        Me.ButtonRADV.TabIndex = 45
        Me.ButtonRADV.TabStop = False
        Me.ButtonRADV.UseVisualStyleBackColor = True
        Me.ButtonRADV.Visible = False
        '
        'ButtonWADV
        '
        Me.ButtonWADV.FlatAppearance.BorderSize = 0
        Me.ButtonWADV.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonWADV.Image = CType(resources.GetObject("ButtonWADV.Image"), System.Drawing.Image)
        Me.ButtonWADV.Location = New System.Drawing.Point(251, 738)
        Me.ButtonWADV.Name = "ButtonWADV"
        Me.ButtonWADV.Size = New System.Drawing.Size(46, 46)
        Me.ButtonWADV.TabIndex = 46
        Me.ButtonWADV.TabStop = False
        Me.ButtonWADV.UseVisualStyleBackColor = True
        Me.ButtonWADV.Visible = False
        '
        'TextBoxIN
        '
        Me.TextBoxIN.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBoxIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxIN.Location = New System.Drawing.Point(9, 146)
        Me.TextBoxIN.Name = "TextBoxIN"
        Me.TextBoxIN.ReadOnly = True
        Me.TextBoxIN.Size = New System.Drawing.Size(343, 31)
        Me.TextBoxIN.TabIndex = 50
        Me.TextBoxIN.TabStop = False
        Me.TextBoxIN.Text = "INPUT - AV ENCODER"
        Me.TextBoxIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxOUT
        '
        Me.TextBoxOUT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TextBoxOUT.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxOUT.Location = New System.Drawing.Point(360, 146)
        Me.TextBoxOUT.Name = "TextBoxOUT"
        Me.TextBoxOUT.ReadOnly = True
        Me.TextBoxOUT.Size = New System.Drawing.Size(280, 31)
        Me.TextBoxOUT.TabIndex = 66
        Me.TextBoxOUT.TabStop = False
        Me.TextBoxOUT.Text = "OUTPUT - MODULATOR"
        Me.TextBoxOUT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ButtonBACK
        '
        Me.ButtonBACK.FlatAppearance.BorderSize = 0
        Me.ButtonBACK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonBACK.Image = CType(resources.GetObject("ButtonBACK.Image"), System.Drawing.Image)
        Me.ButtonBACK.Location = New System.Drawing.Point(844, 561)
        Me.ButtonBACK.Name = "ButtonBACK"
        Me.ButtonBACK.Size = New System.Drawing.Size(46, 46)
        Me.ButtonBACK.TabIndex = 56
        Me.ButtonBACK.TabStop = False
        Me.ButtonBACK.UseVisualStyleBackColor = True
        '
        'ButtonEXIT
        '
        Me.ButtonEXIT.FlatAppearance.BorderSize = 0
        Me.ButtonEXIT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonEXIT.Image = CType(resources.GetObject("ButtonEXIT.Image"), System.Drawing.Image)
        Me.ButtonEXIT.Location = New System.Drawing.Point(896, 561)
        Me.ButtonEXIT.Name = "ButtonEXIT"
        Me.ButtonEXIT.Size = New System.Drawing.Size(46, 46)
        Me.ButtonEXIT.TabIndex = 55
        Me.ButtonEXIT.TabStop = False
        Me.ButtonEXIT.UseVisualStyleBackColor = True
        '
        'PictureBoxLogo
        '
        Me.PictureBoxLogo.Image = CType(resources.GetObject("PictureBoxLogo.Image"), System.Drawing.Image)
        Me.PictureBoxLogo.Location = New System.Drawing.Point(9, 8)
        Me.PictureBoxLogo.Name = "PictureBoxLogo"
        Me.PictureBoxLogo.Size = New System.Drawing.Size(295, 37)
        Me.PictureBoxLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxLogo.TabIndex = 58
        Me.PictureBoxLogo.TabStop = False
        '
        'TextBoxDummy
        '
        Me.TextBoxDummy.BackColor = System.Drawing.Color.White
        Me.TextBoxDummy.Location = New System.Drawing.Point(844, 696)
        Me.TextBoxDummy.Name = "TextBoxDummy"
        Me.TextBoxDummy.Size = New System.Drawing.Size(121, 20)
        Me.TextBoxDummy.TabIndex = 71
        Me.TextBoxDummy.TabStop = False
        Me.TextBoxDummy.Text = "CHDIG"
        Me.TextBoxDummy.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxDummy.Visible = False
        '
        'TextBoxSend
        '
        Me.TextBoxSend.BackColor = System.Drawing.Color.White
        Me.TextBoxSend.Location = New System.Drawing.Point(9, 815)
        Me.TextBoxSend.Name = "TextBoxSend"
        Me.TextBoxSend.Size = New System.Drawing.Size(517, 20)
        Me.TextBoxSend.TabIndex = 75
        Me.TextBoxSend.TabStop = False
        Me.TextBoxSend.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxSend.Visible = False
        '
        'ButtonSend
        '
        Me.ButtonSend.Location = New System.Drawing.Point(533, 815)
        Me.ButtonSend.Name = "ButtonSend"
        Me.ButtonSend.Size = New System.Drawing.Size(75, 19)
        Me.ButtonSend.TabIndex = 76
        Me.ButtonSend.Text = "SEND"
        Me.ButtonSend.UseVisualStyleBackColor = True
        Me.ButtonSend.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(775, 19)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(167, 28)
        Me.Button1.TabIndex = 77
        Me.Button1.Text = "NSERIE e OFFSET"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.TextBoxFPGA)
        Me.GroupBox8.Controls.Add(Me.TextBox18)
        Me.GroupBox8.Controls.Add(Me.TextBoxFW)
        Me.GroupBox8.Controls.Add(Me.TextBox23)
        Me.GroupBox8.Controls.Add(Me.TextBoxHW)
        Me.GroupBox8.Controls.Add(Me.TextBox20)
        Me.GroupBox8.Controls.Add(Me.TextBoxSW)
        Me.GroupBox8.Controls.Add(Me.TextBox12)
        Me.GroupBox8.Location = New System.Drawing.Point(789, 53)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(152, 87)
        Me.GroupBox8.TabIndex = 78
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Release"
        '
        'TextBoxFPGA
        '
        Me.TextBoxFPGA.BackColor = System.Drawing.Color.White
        Me.TextBoxFPGA.Location = New System.Drawing.Point(110, 53)
        Me.TextBoxFPGA.Name = "TextBoxFPGA"
        Me.TextBoxFPGA.ReadOnly = True
        Me.TextBoxFPGA.Size = New System.Drawing.Size(37, 20)
        Me.TextBoxFPGA.TabIndex = 77
        Me.TextBoxFPGA.TabStop = False
        Me.TextBoxFPGA.Text = "1.0"
        Me.TextBoxFPGA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox18
        '
        Me.TextBox18.BackColor = System.Drawing.Color.White
        Me.TextBox18.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox18.Location = New System.Drawing.Point(75, 56)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.ReadOnly = True
        Me.TextBox18.Size = New System.Drawing.Size(33, 13)
        Me.TextBox18.TabIndex = 76
        Me.TextBox18.TabStop = False
        Me.TextBox18.Text = "FPGA"
        Me.TextBox18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxFW
        '
        Me.TextBoxFW.BackColor = System.Drawing.Color.White
        Me.TextBoxFW.Location = New System.Drawing.Point(35, 19)
        Me.TextBoxFW.Name = "TextBoxFW"
        Me.TextBoxFW.ReadOnly = True
        Me.TextBoxFW.Size = New System.Drawing.Size(37, 20)
        Me.TextBoxFW.TabIndex = 75
        Me.TextBoxFW.TabStop = False
        Me.TextBoxFW.Text = "1.0"
        Me.TextBoxFW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox23
        '
        Me.TextBox23.BackColor = System.Drawing.Color.White
        Me.TextBox23.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox23.Location = New System.Drawing.Point(3, 22)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.ReadOnly = True
        Me.TextBox23.Size = New System.Drawing.Size(33, 13)
        Me.TextBox23.TabIndex = 74
        Me.TextBox23.TabStop = False
        Me.TextBox23.Text = "FW"
        Me.TextBox23.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHW
        '
        Me.TextBoxHW.BackColor = System.Drawing.Color.White
        Me.TextBoxHW.Location = New System.Drawing.Point(35, 53)
        Me.TextBoxHW.Name = "TextBoxHW"
        Me.TextBoxHW.ReadOnly = True
        Me.TextBoxHW.Size = New System.Drawing.Size(37, 20)
        Me.TextBoxHW.TabIndex = 73
        Me.TextBoxHW.TabStop = False
        Me.TextBoxHW.Text = "1.0"
        Me.TextBoxHW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox20
        '
        Me.TextBox20.BackColor = System.Drawing.Color.White
        Me.TextBox20.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox20.Location = New System.Drawing.Point(3, 56)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.ReadOnly = True
        Me.TextBox20.Size = New System.Drawing.Size(33, 13)
        Me.TextBox20.TabIndex = 72
        Me.TextBox20.TabStop = False
        Me.TextBox20.Text = "HW"
        Me.TextBox20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxSW
        '
        Me.TextBoxSW.BackColor = System.Drawing.Color.White
        Me.TextBoxSW.Location = New System.Drawing.Point(110, 19)
        Me.TextBoxSW.Name = "TextBoxSW"
        Me.TextBoxSW.ReadOnly = True
        Me.TextBoxSW.Size = New System.Drawing.Size(37, 20)
        Me.TextBoxSW.TabIndex = 71
        Me.TextBoxSW.TabStop = False
        Me.TextBoxSW.Text = "1.0"
        Me.TextBoxSW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxSW.Visible = False
        '
        'TextBox12
        '
        Me.TextBox12.BackColor = System.Drawing.Color.White
        Me.TextBox12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox12.Location = New System.Drawing.Point(79, 22)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.ReadOnly = True
        Me.TextBox12.Size = New System.Drawing.Size(33, 13)
        Me.TextBox12.TabIndex = 70
        Me.TextBox12.TabStop = False
        Me.TextBox12.Text = "SW"
        Me.TextBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox12.Visible = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.ButtonSID)
        Me.GroupBox5.Controls.Add(Me.ButtonNameS)
        Me.GroupBox5.Controls.Add(Me.PictureBox5)
        Me.GroupBox5.Controls.Add(Me.TextBox10)
        Me.GroupBox5.Controls.Add(Me.TextBoxName1)
        Me.GroupBox5.Controls.Add(Me.TextBox19)
        Me.GroupBox5.Controls.Add(Me.TextBoxSID1)
        Me.GroupBox5.Location = New System.Drawing.Point(645, 185)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(296, 81)
        Me.GroupBox5.TabIndex = 79
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Service Advanced"
        '
        'ButtonSID
        '
        Me.ButtonSID.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonSID.Location = New System.Drawing.Point(65, 43)
        Me.ButtonSID.Name = "ButtonSID"
        Me.ButtonSID.Size = New System.Drawing.Size(101, 23)
        Me.ButtonSID.TabIndex = 89
        Me.ButtonSID.Text = "*SID [1-65535]"
        Me.ButtonSID.UseVisualStyleBackColor = True
        '
        'ButtonNameS
        '
        Me.ButtonNameS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonNameS.Location = New System.Drawing.Point(65, 17)
        Me.ButtonNameS.Name = "ButtonNameS"
        Me.ButtonNameS.Size = New System.Drawing.Size(101, 23)
        Me.ButtonNameS.TabIndex = 88
        Me.ButtonNameS.Text = "*Service Name"
        Me.ButtonNameS.UseVisualStyleBackColor = True
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(8, 22)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(35, 35)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 73
        Me.PictureBox5.TabStop = False
        '
        'TextBoxADV
        '
        Me.TextBoxADV.BackColor = System.Drawing.Color.Lavender
        Me.TextBoxADV.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxADV.Location = New System.Drawing.Point(646, 146)
        Me.TextBoxADV.Name = "TextBoxADV"
        Me.TextBoxADV.ReadOnly = True
        Me.TextBoxADV.Size = New System.Drawing.Size(296, 31)
        Me.TextBoxADV.TabIndex = 80
        Me.TextBoxADV.TabStop = False
        Me.TextBoxADV.Text = "OUTPUT ADVANCED"
        Me.TextBoxADV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBoxPassword
        '
        Me.GroupBoxPassword.Controls.Add(Me.ButtonPSW)
        Me.GroupBoxPassword.Controls.Add(Me.PictureBox3)
        Me.GroupBoxPassword.Controls.Add(Me.TextBoxPSW)
        Me.GroupBoxPassword.Controls.Add(Me.TextBox11)
        Me.GroupBoxPassword.Controls.Add(Me.TextBoxPassword)
        Me.GroupBoxPassword.Location = New System.Drawing.Point(647, 461)
        Me.GroupBoxPassword.Name = "GroupBoxPassword"
        Me.GroupBoxPassword.Size = New System.Drawing.Size(296, 94)
        Me.GroupBoxPassword.TabIndex = 80
        Me.GroupBoxPassword.TabStop = False
        Me.GroupBoxPassword.Text = "Security"
        '
        'ButtonPSW
        '
        Me.ButtonPSW.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonPSW.Location = New System.Drawing.Point(104, 14)
        Me.ButtonPSW.Name = "ButtonPSW"
        Me.ButtonPSW.Size = New System.Drawing.Size(121, 23)
        Me.ButtonPSW.TabIndex = 93
        Me.ButtonPSW.Text = "Password"
        Me.ButtonPSW.UseVisualStyleBackColor = True
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(6, 19)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(35, 35)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 72
        Me.PictureBox3.TabStop = False
        '
        'TextBoxPSW
        '
        Me.TextBoxPSW.BackColor = System.Drawing.Color.White
        Me.TextBoxPSW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxPSW.Location = New System.Drawing.Point(70, 65)
        Me.TextBoxPSW.Name = "TextBoxPSW"
        Me.TextBoxPSW.ReadOnly = True
        Me.TextBoxPSW.Size = New System.Drawing.Size(192, 13)
        Me.TextBoxPSW.TabIndex = 73
        Me.TextBoxPSW.TabStop = False
        Me.TextBoxPSW.Text = "000 = password disabled"
        Me.TextBoxPSW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox11
        '
        Me.TextBox11.BackColor = System.Drawing.Color.White
        Me.TextBox11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox11.Location = New System.Drawing.Point(104, 19)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.ReadOnly = True
        Me.TextBox11.Size = New System.Drawing.Size(121, 13)
        Me.TextBox11.TabIndex = 71
        Me.TextBox11.TabStop = False
        Me.TextBox11.Text = "Password"
        Me.TextBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxPassword
        '
        Me.TextBoxPassword.BackColor = System.Drawing.Color.White
        Me.TextBoxPassword.Location = New System.Drawing.Point(104, 39)
        Me.TextBoxPassword.Name = "TextBoxPassword"
        Me.TextBoxPassword.Size = New System.Drawing.Size(121, 20)
        Me.TextBoxPassword.TabIndex = 72
        Me.TextBoxPassword.TabStop = False
        Me.TextBoxPassword.Text = "000"
        Me.TextBoxPassword.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonTemp
        '
        Me.ButtonTemp.Location = New System.Drawing.Point(151, 694)
        Me.ButtonTemp.Name = "ButtonTemp"
        Me.ButtonTemp.Size = New System.Drawing.Size(75, 19)
        Me.ButtonTemp.TabIndex = 81
        Me.ButtonTemp.Text = "TEMP"
        Me.ButtonTemp.UseVisualStyleBackColor = True
        Me.ButtonTemp.Visible = False
        '
        'TextBoxTemp
        '
        Me.TextBoxTemp.BackColor = System.Drawing.Color.White
        Me.TextBoxTemp.Location = New System.Drawing.Point(243, 694)
        Me.TextBoxTemp.Name = "TextBoxTemp"
        Me.TextBoxTemp.Size = New System.Drawing.Size(63, 20)
        Me.TextBoxTemp.TabIndex = 82
        Me.TextBoxTemp.TabStop = False
        Me.TextBoxTemp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxTemp.Visible = False
        '
        'PictureBoxTemp
        '
        Me.PictureBoxTemp.Image = My.Resources.Resource1._1_ledgrey
        Me.PictureBoxTemp.Location = New System.Drawing.Point(326, 694)
        Me.PictureBoxTemp.Name = "PictureBoxTemp"
        Me.PictureBoxTemp.Size = New System.Drawing.Size(22, 22)
        Me.PictureBoxTemp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxTemp.TabIndex = 72
        Me.PictureBoxTemp.TabStop = False
        Me.PictureBoxTemp.Visible = False
        '
        'TimerTemp
        '
        Me.TimerTemp.Interval = 5000
        '
        'TextBoxCorrez
        '
        Me.TextBoxCorrez.BackColor = System.Drawing.Color.White
        Me.TextBoxCorrez.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCorrez.Location = New System.Drawing.Point(710, 19)
        Me.TextBoxCorrez.Name = "TextBoxCorrez"
        Me.TextBoxCorrez.Size = New System.Drawing.Size(59, 31)
        Me.TextBoxCorrez.TabIndex = 84
        Me.TextBoxCorrez.TabStop = False
        Me.TextBoxCorrez.Text = "0"
        Me.TextBoxCorrez.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RadioButtonP
        '
        Me.RadioButtonP.AutoSize = True
        Me.RadioButtonP.Location = New System.Drawing.Point(673, 17)
        Me.RadioButtonP.Name = "RadioButtonP"
        Me.RadioButtonP.Size = New System.Drawing.Size(31, 17)
        Me.RadioButtonP.TabIndex = 85
        Me.RadioButtonP.TabStop = True
        Me.RadioButtonP.Text = "+"
        Me.RadioButtonP.UseVisualStyleBackColor = True
        '
        'RadioButtonM
        '
        Me.RadioButtonM.AutoSize = True
        Me.RadioButtonM.Location = New System.Drawing.Point(673, 34)
        Me.RadioButtonM.Name = "RadioButtonM"
        Me.RadioButtonM.Size = New System.Drawing.Size(28, 17)
        Me.RadioButtonM.TabIndex = 86
        Me.RadioButtonM.TabStop = True
        Me.RadioButtonM.Text = "-"
        Me.RadioButtonM.UseVisualStyleBackColor = True
        '
        'FormDM200_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(952, 616)
        Me.Controls.Add(Me.RadioButtonM)
        Me.Controls.Add(Me.RadioButtonP)
        Me.Controls.Add(Me.TextBoxCorrez)
        Me.Controls.Add(Me.PictureBoxTemp)
        Me.Controls.Add(Me.TextBoxTemp)
        Me.Controls.Add(Me.ButtonTemp)
        Me.Controls.Add(Me.TextBox17)
        Me.Controls.Add(Me.GroupBoxPassword)
        Me.Controls.Add(Me.TextBoxADV)
        Me.Controls.Add(Me.TextBox16)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.TextBoxUFF)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.PictureBoxENC1)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.PictureBoxENC2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ButtonRADV)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.ButtonSend)
        Me.Controls.Add(Me.ButtonWADV)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TextBoxSend)
        Me.Controls.Add(Me.TextBoxDummy)
        Me.Controls.Add(Me.TextBoxBusy)
        Me.Controls.Add(Me.TextBoxOUT)
        Me.Controls.Add(Me.PictureBoxBusy)
        Me.Controls.Add(Me.TextBoxIN)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBoxModulator)
        Me.Controls.Add(Me.GroupBoxStatus)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.TextBoxFOOT)
        Me.Controls.Add(Me.ButtonBACK)
        Me.Controls.Add(Me.ButtonEXIT)
        Me.Controls.Add(Me.TextBoxMSG)
        Me.Controls.Add(Me.PictureBoxLogo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FormDM200_Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Digital Modulator"
        Me.GroupBoxModulator.ResumeLayout(False)
        Me.GroupBoxModulator.PerformLayout()
        CType(Me.NumericUpDownLCN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxStatus.ResumeLayout(False)
        Me.GroupBoxStatus.PerformLayout()
        CType(Me.PictureBoxLED, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxENC1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxENC2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxBusy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxPassword.ResumeLayout(False)
        Me.GroupBoxPassword.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxTemp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
