Partial Class FormDTS300_Main
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.PictureBoxLogo = New System.Windows.Forms.PictureBox()
        Me.PictureBoxLED = New System.Windows.Forms.PictureBox()
        Me.TextBoxCONN = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBoxIN = New System.Windows.Forms.TextBox()
        Me.GroupBoxSupply = New System.Windows.Forms.GroupBox()
        Me.ButtonSupply = New System.Windows.Forms.Button()
        Me.ComboBoxSupply = New System.Windows.Forms.ComboBox()
        Me.ButtonPol = New System.Windows.Forms.Button()
        Me.ComboBoxPol = New System.Windows.Forms.ComboBox()
        Me.Button22KHZ = New System.Windows.Forms.Button()
        Me.ComboBox22KHz = New System.Windows.Forms.ComboBox()
        Me.ButtonDSQ = New System.Windows.Forms.Button()
        Me.ComboBoxDSQ = New System.Windows.Forms.ComboBox()
        Me.GroupBoxDVB = New System.Windows.Forms.GroupBox()
        Me.ButtonStandardIN = New System.Windows.Forms.Button()
        Me.ComboBoxStandard = New System.Windows.Forms.ComboBox()
        Me.ButtonFECin = New System.Windows.Forms.Button()
        Me.ComboBoxFECin = New System.Windows.Forms.ComboBox()
        Me.ButtonSR = New System.Windows.Forms.Button()
        Me.ComboBoxSR = New System.Windows.Forms.ComboBox()
        Me.ButtonFreq = New System.Windows.Forms.Button()
        Me.TextBoxFreq = New System.Windows.Forms.TextBox()
        Me.ButtonREADin = New System.Windows.Forms.Button()
        Me.ButtonWRITEin = New System.Windows.Forms.Button()
        Me.ButtonSCAN = New System.Windows.Forms.Button()
        Me.TextBoxRepeatIN = New System.Windows.Forms.TextBox()
        Me.PictureBoxLockIN = New System.Windows.Forms.PictureBox()
        Me.TextBoxLockIN = New System.Windows.Forms.TextBox()
        Me.PictureBoxPowerIN = New System.Windows.Forms.PictureBox()
        Me.PictureBoxCNIN = New System.Windows.Forms.PictureBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.TextBoxServ = New System.Windows.Forms.TextBox()
        Me.TreeViewInput = New System.Windows.Forms.TreeView()
        Me.ButtonRemux = New System.Windows.Forms.Button()
        Me.ButtonClearServ = New System.Windows.Forms.Button()
        Me.ButtonLCN = New System.Windows.Forms.Button()
        Me.PictureBoxLCN = New System.Windows.Forms.PictureBox()
        Me.ButtonPRI = New System.Windows.Forms.Button()
        Me.PictureBoxPRI = New System.Windows.Forms.PictureBox()
        Me.TextBoxPRI = New System.Windows.Forms.TextBox()
        Me.ButtonLAN = New System.Windows.Forms.Button()
        Me.PictureBoxLAN = New System.Windows.Forms.PictureBox()
        Me.TextBoxLAN = New System.Windows.Forms.TextBox()
        Me.TextBoxSERVICES = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TextBoxOUT = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ButtonStandardOUT = New System.Windows.Forms.Button()
        Me.ComboBoxStandardOUT = New System.Windows.Forms.ComboBox()
        Me.ButtonCarr = New System.Windows.Forms.Button()
        Me.ComboBoxCarr = New System.Windows.Forms.ComboBox()
        Me.ButtonConst = New System.Windows.Forms.Button()
        Me.ComboBoxConst = New System.Windows.Forms.ComboBox()
        Me.ButtonFECout = New System.Windows.Forms.Button()
        Me.ComboBoxFECout = New System.Windows.Forms.ComboBox()
        Me.ButtonTg = New System.Windows.Forms.Button()
        Me.ComboBoxTg = New System.Windows.Forms.ComboBox()
        Me.TextBoxKSS = New System.Windows.Forms.TextBox()
        Me.ButtonREADout = New System.Windows.Forms.Button()
        Me.ButtonWRITEout = New System.Windows.Forms.Button()
        Me.ButtonWizard = New System.Windows.Forms.Button()
        Me.TextBoxRepeatOUT = New System.Windows.Forms.TextBox()
        Me.PictureBoxBandOUT = New System.Windows.Forms.PictureBox()
        Me.GroupBoxNetwork = New System.Windows.Forms.GroupBox()
        Me.TextBoxEasy2 = New System.Windows.Forms.TextBox()
        Me.ButtonTSID = New System.Windows.Forms.Button()
        Me.TextBoxTSID = New System.Windows.Forms.TextBox()
        Me.ButtonONID = New System.Windows.Forms.Button()
        Me.TextBoxONID = New System.Windows.Forms.TextBox()
        Me.ButtonNID = New System.Windows.Forms.Button()
        Me.TextBoxNID = New System.Windows.Forms.TextBox()
        Me.ButtonNameN = New System.Windows.Forms.Button()
        Me.TextBoxName = New System.Windows.Forms.TextBox()
        Me.GroupBoxCountry = New System.Windows.Forms.GroupBox()
        Me.RadioButtonIT = New System.Windows.Forms.RadioButton()
        Me.RadioButtonEN = New System.Windows.Forms.RadioButton()
        Me.RadioButtonFR = New System.Windows.Forms.RadioButton()
        Me.RadioButtonAU = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TextBoxEasy1 = New System.Windows.Forms.TextBox()
        Me.ButtonSIDon = New System.Windows.Forms.Button()
        Me.ButtonSIDoff = New System.Windows.Forms.Button()
        Me.TextBoxSID = New System.Windows.Forms.TextBox()
        Me.ButtonPDSD = New System.Windows.Forms.Button()
        Me.TextBoxPDSD = New System.Windows.Forms.TextBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBoxFPGA = New System.Windows.Forms.TextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.TextBoxHW = New System.Windows.Forms.TextBox()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.TextBoxFW = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBoxSW = New System.Windows.Forms.TextBox()
        Me.TextBoxOVFL = New System.Windows.Forms.TextBox()
        Me.GroupBoxStatus = New System.Windows.Forms.GroupBox()
        Me.ButtonLOAD = New System.Windows.Forms.Button()
        Me.ButtonSAVE = New System.Windows.Forms.Button()
        Me.ButtonPRINT = New System.Windows.Forms.Button()
        Me.ButtonINFO = New System.Windows.Forms.Button()
        Me.ButtonUpdateFW = New System.Windows.Forms.Button()
        Me.ButtonMANCFG = New System.Windows.Forms.Button()
        Me.ButtonTabCH = New System.Windows.Forms.Button()
        Me.TextBoxStatus = New System.Windows.Forms.TextBox()
        Me.TextBoxFOOT = New System.Windows.Forms.TextBox()
        Me.TextBoxMSG = New System.Windows.Forms.TextBox()
        Me.ButtonBACK = New System.Windows.Forms.Button()
        Me.ButtonEXIT = New System.Windows.Forms.Button()
        Me.TimerTimeout = New System.Windows.Forms.Timer(Me.components)
        Me.TimerBuffer = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTipDVB = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTipUpdate = New System.Windows.Forms.ToolTip(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SuspendLayout()
        '
        'PictureBoxLogo
        '
        Me.PictureBoxLogo.Location = New System.Drawing.Point(10, 5)
        Me.PictureBoxLogo.Name = "PictureBoxLogo"
        Me.PictureBoxLogo.Size = New System.Drawing.Size(200, 50)
        Me.PictureBoxLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Controls.Add(Me.PictureBoxLogo)
        '
        'PictureBoxLED
        '
        Me.PictureBoxLED.Location = New System.Drawing.Point(220, 18)
        Me.PictureBoxLED.Name = "PictureBoxLED"
        Me.PictureBoxLED.Size = New System.Drawing.Size(24, 24)
        Me.PictureBoxLED.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Controls.Add(Me.PictureBoxLED)
        '
        'TextBoxCONN
        '
        Me.TextBoxCONN.Location = New System.Drawing.Point(250, 20)
        Me.TextBoxCONN.Name = "TextBoxCONN"
        Me.TextBoxCONN.Size = New System.Drawing.Size(150, 20)
        Me.TextBoxCONN.ReadOnly = True
        Me.TextBoxCONN.TabStop = False
        Me.TextBoxCONN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Controls.Add(Me.TextBoxCONN)
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(420, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 20)
        Me.Label1.Text = "0"
        Me.Label1.Visible = False
        Me.Controls.Add(Me.Label1)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(490, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 20)
        Me.Label2.Text = "0"
        Me.Label2.Visible = False
        Me.Controls.Add(Me.Label2)
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(10, 60)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(420, 560)
        Me.GroupBox1.Text = ""
        Me.Controls.Add(Me.GroupBox1)
        '
        'TextBoxIN
        '
        Me.TextBoxIN.Location = New System.Drawing.Point(10, 15)
        Me.TextBoxIN.Name = "TextBoxIN"
        Me.TextBoxIN.Size = New System.Drawing.Size(400, 20)
        Me.TextBoxIN.ReadOnly = True
        Me.TextBoxIN.TabStop = False
        Me.TextBoxIN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TextBoxIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.GroupBox1.Controls.Add(Me.TextBoxIN)
        '
        'GroupBoxSupply
        '
        Me.GroupBoxSupply.Location = New System.Drawing.Point(10, 40)
        Me.GroupBoxSupply.Name = "GroupBoxSupply"
        Me.GroupBoxSupply.Size = New System.Drawing.Size(400, 150)
        Me.GroupBoxSupply.Text = ""
        Me.GroupBox1.Controls.Add(Me.GroupBoxSupply)
        '
        'ButtonSupply
        '
        Me.ButtonSupply.Location = New System.Drawing.Point(10, 20)
        Me.ButtonSupply.Name = "ButtonSupply"
        Me.ButtonSupply.Size = New System.Drawing.Size(150, 26)
        Me.GroupBoxSupply.Controls.Add(Me.ButtonSupply)
        '
        'ComboBoxSupply
        '
        Me.ComboBoxSupply.Location = New System.Drawing.Point(170, 22)
        Me.ComboBoxSupply.Name = "ComboBoxSupply"
        Me.ComboBoxSupply.Size = New System.Drawing.Size(220, 21)
        Me.ComboBoxSupply.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSupply.Items.AddRange(New Object() {"OFF", "ON"})
        Me.ComboBoxSupply.SelectedIndex = 0
        Me.GroupBoxSupply.Controls.Add(Me.ComboBoxSupply)
        '
        'ButtonPol
        '
        Me.ButtonPol.Location = New System.Drawing.Point(10, 51)
        Me.ButtonPol.Name = "ButtonPol"
        Me.ButtonPol.Size = New System.Drawing.Size(150, 26)
        Me.GroupBoxSupply.Controls.Add(Me.ButtonPol)
        '
        'ComboBoxPol
        '
        Me.ComboBoxPol.Location = New System.Drawing.Point(170, 53)
        Me.ComboBoxPol.Name = "ComboBoxPol"
        Me.ComboBoxPol.Size = New System.Drawing.Size(220, 21)
        Me.ComboBoxPol.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GroupBoxSupply.Controls.Add(Me.ComboBoxPol)
        '
        'Button22KHZ
        '
        Me.Button22KHZ.Location = New System.Drawing.Point(10, 82)
        Me.Button22KHZ.Name = "Button22KHZ"
        Me.Button22KHZ.Size = New System.Drawing.Size(150, 26)
        Me.GroupBoxSupply.Controls.Add(Me.Button22KHZ)
        '
        'ComboBox22KHz
        '
        Me.ComboBox22KHz.Location = New System.Drawing.Point(170, 84)
        Me.ComboBox22KHz.Name = "ComboBox22KHz"
        Me.ComboBox22KHz.Size = New System.Drawing.Size(220, 21)
        Me.ComboBox22KHz.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox22KHz.Items.AddRange(New Object() {"OFF", "ON"})
        Me.ComboBox22KHz.SelectedIndex = 0
        Me.GroupBoxSupply.Controls.Add(Me.ComboBox22KHz)
        '
        'ButtonDSQ
        '
        Me.ButtonDSQ.Location = New System.Drawing.Point(10, 113)
        Me.ButtonDSQ.Name = "ButtonDSQ"
        Me.ButtonDSQ.Size = New System.Drawing.Size(150, 26)
        Me.ButtonDSQ.Text = "DiSEqC"
        Me.GroupBoxSupply.Controls.Add(Me.ButtonDSQ)
        '
        'ComboBoxDSQ
        '
        Me.ComboBoxDSQ.Location = New System.Drawing.Point(170, 115)
        Me.ComboBoxDSQ.Name = "ComboBoxDSQ"
        Me.ComboBoxDSQ.Size = New System.Drawing.Size(220, 21)
        Me.ComboBoxDSQ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDSQ.Items.AddRange(New Object() {"SAT A", "SAT B"})
        Me.ComboBoxDSQ.SelectedIndex = 0
        Me.GroupBoxSupply.Controls.Add(Me.ComboBoxDSQ)
        '
        'GroupBoxDVB
        '
        Me.GroupBoxDVB.Location = New System.Drawing.Point(10, 195)
        Me.GroupBoxDVB.Name = "GroupBoxDVB"
        Me.GroupBoxDVB.Size = New System.Drawing.Size(400, 150)
        Me.GroupBoxDVB.Text = ""
        Me.GroupBox1.Controls.Add(Me.GroupBoxDVB)
        '
        'ButtonStandardIN
        '
        Me.ButtonStandardIN.Location = New System.Drawing.Point(10, 20)
        Me.ButtonStandardIN.Name = "ButtonStandardIN"
        Me.ButtonStandardIN.Size = New System.Drawing.Size(150, 26)
        Me.ButtonStandardIN.Text = "Standard"
        Me.GroupBoxDVB.Controls.Add(Me.ButtonStandardIN)
        '
        'ComboBoxStandard
        '
        Me.ComboBoxStandard.Location = New System.Drawing.Point(170, 22)
        Me.ComboBoxStandard.Name = "ComboBoxStandard"
        Me.ComboBoxStandard.Size = New System.Drawing.Size(220, 21)
        Me.ComboBoxStandard.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxStandard.Items.AddRange(New Object() {"DVB-S", "DVB-S2 (QPSK)", "DVB-S2 (8PSK)"})
        Me.ComboBoxStandard.SelectedIndex = 0
        Me.GroupBoxDVB.Controls.Add(Me.ComboBoxStandard)
        '
        'ButtonFECin
        '
        Me.ButtonFECin.Location = New System.Drawing.Point(10, 51)
        Me.ButtonFECin.Name = "ButtonFECin"
        Me.ButtonFECin.Size = New System.Drawing.Size(150, 26)
        Me.ButtonFECin.Text = "FEC"
        Me.GroupBoxDVB.Controls.Add(Me.ButtonFECin)
        '
        'ComboBoxFECin
        '
        Me.ComboBoxFECin.Location = New System.Drawing.Point(170, 53)
        Me.ComboBoxFECin.Name = "ComboBoxFECin"
        Me.ComboBoxFECin.Size = New System.Drawing.Size(220, 21)
        Me.ComboBoxFECin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxFECin.Items.AddRange(New Object() {"1/2", "2/3", "3/4", "5/6", "7/8"})
        Me.ComboBoxFECin.SelectedIndex = 0
        Me.GroupBoxDVB.Controls.Add(Me.ComboBoxFECin)
        '
        'ButtonSR
        '
        Me.ButtonSR.Location = New System.Drawing.Point(10, 82)
        Me.ButtonSR.Name = "ButtonSR"
        Me.ButtonSR.Size = New System.Drawing.Size(150, 26)
        Me.ButtonSR.Text = "Symbol Rate"
        Me.GroupBoxDVB.Controls.Add(Me.ButtonSR)
        '
        'ComboBoxSR
        '
        Me.ComboBoxSR.Location = New System.Drawing.Point(170, 84)
        Me.ComboBoxSR.Name = "ComboBoxSR"
        Me.ComboBoxSR.Size = New System.Drawing.Size(220, 21)
        Me.ComboBoxSR.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSR.Items.AddRange(New Object() {"27500", "22000", "29000", "MAN"})
        Me.ComboBoxSR.SelectedIndex = 0
        Me.GroupBoxDVB.Controls.Add(Me.ComboBoxSR)
        '
        'ButtonFreq
        '
        Me.ButtonFreq.Location = New System.Drawing.Point(10, 113)
        Me.ButtonFreq.Name = "ButtonFreq"
        Me.ButtonFreq.Size = New System.Drawing.Size(150, 26)
        Me.GroupBoxDVB.Controls.Add(Me.ButtonFreq)
        '
        'TextBoxFreq
        '
        Me.TextBoxFreq.Location = New System.Drawing.Point(170, 115)
        Me.TextBoxFreq.Name = "TextBoxFreq"
        Me.TextBoxFreq.Size = New System.Drawing.Size(220, 20)
        Me.GroupBoxDVB.Controls.Add(Me.TextBoxFreq)
        '
        'ButtonREADin
        '
        Me.ButtonREADin.Location = New System.Drawing.Point(10, 350)
        Me.ButtonREADin.Name = "ButtonREADin"
        Me.ButtonREADin.Size = New System.Drawing.Size(125, 60)
        Me.ButtonREADin.Text = "READ"
        Me.ButtonREADin.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ButtonREADin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Controls.Add(Me.ButtonREADin)
        '
        'ButtonWRITEin
        '
        Me.ButtonWRITEin.Location = New System.Drawing.Point(140, 350)
        Me.ButtonWRITEin.Name = "ButtonWRITEin"
        Me.ButtonWRITEin.Size = New System.Drawing.Size(125, 60)
        Me.ButtonWRITEin.Text = "WRITE"
        Me.ButtonWRITEin.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ButtonWRITEin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Controls.Add(Me.ButtonWRITEin)
        '
        'ButtonSCAN
        '
        Me.ButtonSCAN.Location = New System.Drawing.Point(270, 350)
        Me.ButtonSCAN.Name = "ButtonSCAN"
        Me.ButtonSCAN.Size = New System.Drawing.Size(135, 60)
        Me.ButtonSCAN.Text = "SCAN"
        Me.ButtonSCAN.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ButtonSCAN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Controls.Add(Me.ButtonSCAN)
        '
        'TextBoxRepeatIN
        '
        Me.TextBoxRepeatIN.Location = New System.Drawing.Point(10, 415)
        Me.TextBoxRepeatIN.Name = "TextBoxRepeatIN"
        Me.TextBoxRepeatIN.Size = New System.Drawing.Size(395, 20)
        Me.TextBoxRepeatIN.ReadOnly = True
        Me.TextBoxRepeatIN.TabStop = False
        Me.TextBoxRepeatIN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GroupBox1.Controls.Add(Me.TextBoxRepeatIN)
        '
        'PictureBoxLockIN
        '
        Me.PictureBoxLockIN.Location = New System.Drawing.Point(10, 443)
        Me.PictureBoxLockIN.Name = "PictureBoxLockIN"
        Me.PictureBoxLockIN.Size = New System.Drawing.Size(24, 24)
        Me.PictureBoxLockIN.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.GroupBox1.Controls.Add(Me.PictureBoxLockIN)
        '
        'TextBoxLockIN
        '
        Me.TextBoxLockIN.Location = New System.Drawing.Point(40, 446)
        Me.TextBoxLockIN.Name = "TextBoxLockIN"
        Me.TextBoxLockIN.Size = New System.Drawing.Size(120, 20)
        Me.TextBoxLockIN.Text = "LOCK"
        Me.TextBoxLockIN.ReadOnly = True
        Me.TextBoxLockIN.TabStop = False
        Me.TextBoxLockIN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GroupBox1.Controls.Add(Me.TextBoxLockIN)
        '
        'PictureBoxPowerIN
        '
        Me.PictureBoxPowerIN.Location = New System.Drawing.Point(10, 475)
        Me.PictureBoxPowerIN.Name = "PictureBoxPowerIN"
        Me.PictureBoxPowerIN.Size = New System.Drawing.Size(300, 22)
        Me.PictureBoxPowerIN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GroupBox1.Controls.Add(Me.PictureBoxPowerIN)
        '
        'PictureBoxCNIN
        '
        Me.PictureBoxCNIN.Location = New System.Drawing.Point(10, 505)
        Me.PictureBoxCNIN.Name = "PictureBoxCNIN"
        Me.PictureBoxCNIN.Size = New System.Drawing.Size(300, 22)
        Me.PictureBoxCNIN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GroupBox1.Controls.Add(Me.PictureBoxCNIN)
        '
        'GroupBox5
        '
        Me.GroupBox5.Location = New System.Drawing.Point(440, 60)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(400, 560)
        Me.GroupBox5.Text = ""
        Me.Controls.Add(Me.GroupBox5)
        '
        'TextBoxServ
        '
        Me.TextBoxServ.Location = New System.Drawing.Point(10, 15)
        Me.TextBoxServ.Name = "TextBoxServ"
        Me.TextBoxServ.Size = New System.Drawing.Size(380, 20)
        Me.TextBoxServ.ReadOnly = True
        Me.TextBoxServ.TabStop = False
        Me.TextBoxServ.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxServ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TextBoxServ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.GroupBox5.Controls.Add(Me.TextBoxServ)
        '
        'TreeViewInput
        '
        Me.TreeViewInput.Location = New System.Drawing.Point(10, 40)
        Me.TreeViewInput.Name = "TreeViewInput"
        Me.TreeViewInput.Size = New System.Drawing.Size(380, 330)
        Me.GroupBox5.Controls.Add(Me.TreeViewInput)
        '
        'ButtonRemux
        '
        Me.ButtonRemux.Location = New System.Drawing.Point(10, 375)
        Me.ButtonRemux.Name = "ButtonRemux"
        Me.ButtonRemux.Size = New System.Drawing.Size(90, 50)
        Me.ButtonRemux.Text = "REMUX"
        Me.ButtonRemux.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ButtonRemux.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox5.Controls.Add(Me.ButtonRemux)
        '
        'ButtonClearServ
        '
        Me.ButtonClearServ.Location = New System.Drawing.Point(105, 375)
        Me.ButtonClearServ.Name = "ButtonClearServ"
        Me.ButtonClearServ.Size = New System.Drawing.Size(90, 50)
        Me.ButtonClearServ.Text = "CLEAR"
        Me.ButtonClearServ.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ButtonClearServ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox5.Controls.Add(Me.ButtonClearServ)
        '
        'ButtonLCN
        '
        Me.ButtonLCN.Location = New System.Drawing.Point(200, 375)
        Me.ButtonLCN.Name = "ButtonLCN"
        Me.ButtonLCN.Size = New System.Drawing.Size(90, 50)
        Me.ButtonLCN.Text = "LCN"
        Me.ButtonLCN.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ButtonLCN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox5.Controls.Add(Me.ButtonLCN)
        '
        'PictureBoxLCN
        '
        Me.PictureBoxLCN.Location = New System.Drawing.Point(300, 388)
        Me.PictureBoxLCN.Name = "PictureBoxLCN"
        Me.PictureBoxLCN.Size = New System.Drawing.Size(24, 24)
        Me.PictureBoxLCN.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.GroupBox5.Controls.Add(Me.PictureBoxLCN)
        '
        'ButtonPRI
        '
        Me.ButtonPRI.Location = New System.Drawing.Point(10, 430)
        Me.ButtonPRI.Name = "ButtonPRI"
        Me.ButtonPRI.Size = New System.Drawing.Size(90, 50)
        Me.ButtonPRI.Text = "PRIORITY"
        Me.ButtonPRI.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ButtonPRI.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox5.Controls.Add(Me.ButtonPRI)
        '
        'PictureBoxPRI
        '
        Me.PictureBoxPRI.Location = New System.Drawing.Point(105, 443)
        Me.PictureBoxPRI.Name = "PictureBoxPRI"
        Me.PictureBoxPRI.Size = New System.Drawing.Size(24, 24)
        Me.PictureBoxPRI.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.GroupBox5.Controls.Add(Me.PictureBoxPRI)
        '
        'TextBoxPRI
        '
        Me.TextBoxPRI.Location = New System.Drawing.Point(135, 446)
        Me.TextBoxPRI.Name = "TextBoxPRI"
        Me.TextBoxPRI.Size = New System.Drawing.Size(150, 20)
        Me.TextBoxPRI.Text = "LOW PRIORITY"
        Me.TextBoxPRI.ReadOnly = True
        Me.TextBoxPRI.TabStop = False
        Me.TextBoxPRI.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GroupBox5.Controls.Add(Me.TextBoxPRI)
        '
        'ButtonLAN
        '
        Me.ButtonLAN.Location = New System.Drawing.Point(10, 485)
        Me.ButtonLAN.Name = "ButtonLAN"
        Me.ButtonLAN.Size = New System.Drawing.Size(90, 50)
        Me.ButtonLAN.Text = "MULTIAUDIO"
        Me.ButtonLAN.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ButtonLAN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox5.Controls.Add(Me.ButtonLAN)
        '
        'PictureBoxLAN
        '
        Me.PictureBoxLAN.Location = New System.Drawing.Point(105, 498)
        Me.PictureBoxLAN.Name = "PictureBoxLAN"
        Me.PictureBoxLAN.Size = New System.Drawing.Size(24, 24)
        Me.PictureBoxLAN.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.GroupBox5.Controls.Add(Me.PictureBoxLAN)
        '
        'TextBoxLAN
        '
        Me.TextBoxLAN.Location = New System.Drawing.Point(135, 501)
        Me.TextBoxLAN.Name = "TextBoxLAN"
        Me.TextBoxLAN.Size = New System.Drawing.Size(150, 20)
        Me.TextBoxLAN.Text = "MULTIAUDIO"
        Me.TextBoxLAN.ReadOnly = True
        Me.TextBoxLAN.TabStop = False
        Me.TextBoxLAN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GroupBox5.Controls.Add(Me.TextBoxLAN)
        '
        'TextBoxSERVICES
        '
        Me.TextBoxSERVICES.Location = New System.Drawing.Point(10, 538)
        Me.TextBoxSERVICES.Name = "TextBoxSERVICES"
        Me.TextBoxSERVICES.Size = New System.Drawing.Size(380, 20)
        Me.TextBoxSERVICES.ReadOnly = True
        Me.TextBoxSERVICES.TabStop = False
        Me.TextBoxSERVICES.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GroupBox5.Controls.Add(Me.TextBoxSERVICES)
        '
        'GroupBox2
        '
        Me.GroupBox2.Location = New System.Drawing.Point(850, 60)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(410, 370)
        Me.GroupBox2.Text = ""
        Me.Controls.Add(Me.GroupBox2)
        '
        'TextBoxOUT
        '
        Me.TextBoxOUT.Location = New System.Drawing.Point(10, 15)
        Me.TextBoxOUT.Name = "TextBoxOUT"
        Me.TextBoxOUT.Size = New System.Drawing.Size(390, 20)
        Me.TextBoxOUT.ReadOnly = True
        Me.TextBoxOUT.TabStop = False
        Me.TextBoxOUT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxOUT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TextBoxOUT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.GroupBox2.Controls.Add(Me.TextBoxOUT)
        '
        'GroupBox3
        '
        Me.GroupBox3.Location = New System.Drawing.Point(10, 40)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(390, 210)
        Me.GroupBox3.Text = ""
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        '
        'ButtonStandardOUT
        '
        Me.ButtonStandardOUT.Location = New System.Drawing.Point(10, 18)
        Me.ButtonStandardOUT.Name = "ButtonStandardOUT"
        Me.ButtonStandardOUT.Size = New System.Drawing.Size(150, 26)
        Me.ButtonStandardOUT.Text = "Standard"
        Me.GroupBox3.Controls.Add(Me.ButtonStandardOUT)
        '
        'ComboBoxStandardOUT
        '
        Me.ComboBoxStandardOUT.Location = New System.Drawing.Point(170, 20)
        Me.ComboBoxStandardOUT.Name = "ComboBoxStandardOUT"
        Me.ComboBoxStandardOUT.Size = New System.Drawing.Size(210, 21)
        Me.ComboBoxStandardOUT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxStandardOUT.Items.AddRange(New Object() {"DVB-T", "DVB-C"})
        Me.ComboBoxStandardOUT.SelectedIndex = 0
        Me.GroupBox3.Controls.Add(Me.ComboBoxStandardOUT)
        '
        'ButtonCarr
        '
        Me.ButtonCarr.Location = New System.Drawing.Point(10, 49)
        Me.ButtonCarr.Name = "ButtonCarr"
        Me.ButtonCarr.Size = New System.Drawing.Size(150, 26)
        Me.GroupBox3.Controls.Add(Me.ButtonCarr)
        '
        'ComboBoxCarr
        '
        Me.ComboBoxCarr.Location = New System.Drawing.Point(170, 51)
        Me.ComboBoxCarr.Name = "ComboBoxCarr"
        Me.ComboBoxCarr.Size = New System.Drawing.Size(210, 21)
        Me.ComboBoxCarr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxCarr.Items.AddRange(New Object() {"8K", "2K"})
        Me.ComboBoxCarr.SelectedIndex = 0
        Me.GroupBox3.Controls.Add(Me.ComboBoxCarr)
        '
        'ButtonConst
        '
        Me.ButtonConst.Location = New System.Drawing.Point(10, 80)
        Me.ButtonConst.Name = "ButtonConst"
        Me.ButtonConst.Size = New System.Drawing.Size(150, 26)
        Me.GroupBox3.Controls.Add(Me.ButtonConst)
        '
        'ComboBoxConst
        '
        Me.ComboBoxConst.Location = New System.Drawing.Point(170, 82)
        Me.ComboBoxConst.Name = "ComboBoxConst"
        Me.ComboBoxConst.Size = New System.Drawing.Size(210, 21)
        Me.ComboBoxConst.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxConst.Items.AddRange(New Object() {"64QAM", "16QAM", "QPSK"})
        Me.ComboBoxConst.SelectedIndex = 0
        Me.GroupBox3.Controls.Add(Me.ComboBoxConst)
        '
        'ButtonFECout
        '
        Me.ButtonFECout.Location = New System.Drawing.Point(10, 111)
        Me.ButtonFECout.Name = "ButtonFECout"
        Me.ButtonFECout.Size = New System.Drawing.Size(150, 26)
        Me.ButtonFECout.Text = "FEC"
        Me.GroupBox3.Controls.Add(Me.ButtonFECout)
        '
        'ComboBoxFECout
        '
        Me.ComboBoxFECout.Location = New System.Drawing.Point(170, 113)
        Me.ComboBoxFECout.Name = "ComboBoxFECout"
        Me.ComboBoxFECout.Size = New System.Drawing.Size(210, 21)
        Me.ComboBoxFECout.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxFECout.Items.AddRange(New Object() {"1/2", "2/3", "3/4", "5/6", "7/8"})
        Me.ComboBoxFECout.SelectedIndex = 0
        Me.GroupBox3.Controls.Add(Me.ComboBoxFECout)
        '
        'ButtonTg
        '
        Me.ButtonTg.Location = New System.Drawing.Point(10, 142)
        Me.ButtonTg.Name = "ButtonTg"
        Me.ButtonTg.Size = New System.Drawing.Size(150, 26)
        Me.GroupBox3.Controls.Add(Me.ButtonTg)
        '
        'ComboBoxTg
        '
        Me.ComboBoxTg.Location = New System.Drawing.Point(170, 144)
        Me.ComboBoxTg.Name = "ComboBoxTg"
        Me.ComboBoxTg.Size = New System.Drawing.Size(210, 21)
        Me.ComboBoxTg.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTg.Items.AddRange(New Object() {"1/32", "1/16", "1/8", "1/4"})
        Me.ComboBoxTg.SelectedIndex = 0
        Me.GroupBox3.Controls.Add(Me.ComboBoxTg)
        '
        'TextBoxKSS
        '
        Me.TextBoxKSS.Location = New System.Drawing.Point(170, 175)
        Me.TextBoxKSS.Name = "TextBoxKSS"
        Me.TextBoxKSS.Size = New System.Drawing.Size(210, 20)
        Me.TextBoxKSS.ReadOnly = True
        Me.TextBoxKSS.TabStop = False
        Me.TextBoxKSS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxKSS.Visible = False
        Me.GroupBox3.Controls.Add(Me.TextBoxKSS)
        '
        'ButtonREADout
        '
        Me.ButtonREADout.Location = New System.Drawing.Point(10, 255)
        Me.ButtonREADout.Name = "ButtonREADout"
        Me.ButtonREADout.Size = New System.Drawing.Size(125, 60)
        Me.ButtonREADout.Text = "READ"
        Me.ButtonREADout.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ButtonREADout.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox2.Controls.Add(Me.ButtonREADout)
        '
        'ButtonWRITEout
        '
        Me.ButtonWRITEout.Location = New System.Drawing.Point(140, 255)
        Me.ButtonWRITEout.Name = "ButtonWRITEout"
        Me.ButtonWRITEout.Size = New System.Drawing.Size(125, 60)
        Me.ButtonWRITEout.Text = "WRITE"
        Me.ButtonWRITEout.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ButtonWRITEout.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox2.Controls.Add(Me.ButtonWRITEout)
        '
        'ButtonWizard
        '
        Me.ButtonWizard.Location = New System.Drawing.Point(270, 255)
        Me.ButtonWizard.Name = "ButtonWizard"
        Me.ButtonWizard.Size = New System.Drawing.Size(130, 60)
        Me.ButtonWizard.Text = "EASY/EXPERT"
        Me.ButtonWizard.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ButtonWizard.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox2.Controls.Add(Me.ButtonWizard)
        '
        'TextBoxRepeatOUT
        '
        Me.TextBoxRepeatOUT.Location = New System.Drawing.Point(10, 320)
        Me.TextBoxRepeatOUT.Name = "TextBoxRepeatOUT"
        Me.TextBoxRepeatOUT.Size = New System.Drawing.Size(390, 20)
        Me.TextBoxRepeatOUT.ReadOnly = True
        Me.TextBoxRepeatOUT.TabStop = False
        Me.TextBoxRepeatOUT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GroupBox2.Controls.Add(Me.TextBoxRepeatOUT)
        '
        'PictureBoxBandOUT
        '
        Me.PictureBoxBandOUT.Location = New System.Drawing.Point(10, 343)
        Me.PictureBoxBandOUT.Name = "PictureBoxBandOUT"
        Me.PictureBoxBandOUT.Size = New System.Drawing.Size(300, 22)
        Me.PictureBoxBandOUT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GroupBox2.Controls.Add(Me.PictureBoxBandOUT)
        '
        'GroupBoxNetwork
        '
        Me.GroupBoxNetwork.Location = New System.Drawing.Point(850, 435)
        Me.GroupBoxNetwork.Name = "GroupBoxNetwork"
        Me.GroupBoxNetwork.Size = New System.Drawing.Size(410, 185)
        Me.GroupBoxNetwork.Text = ""
        Me.Controls.Add(Me.GroupBoxNetwork)
        '
        'TextBoxEasy2
        '
        Me.TextBoxEasy2.Location = New System.Drawing.Point(6, 17)
        Me.TextBoxEasy2.Name = "TextBoxEasy2"
        Me.TextBoxEasy2.Size = New System.Drawing.Size(248, 170)
        Me.TextBoxEasy2.Multiline = True
        Me.TextBoxEasy2.ReadOnly = True
        Me.TextBoxEasy2.TabStop = False
        Me.TextBoxEasy2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxEasy2.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBoxNetwork.Controls.Add(Me.TextBoxEasy2)
        '
        'ButtonTSID
        '
        Me.ButtonTSID.Location = New System.Drawing.Point(10, 20)
        Me.ButtonTSID.Name = "ButtonTSID"
        Me.ButtonTSID.Size = New System.Drawing.Size(120, 28)
        Me.ButtonTSID.Text = "TSID"
        Me.GroupBoxNetwork.Controls.Add(Me.ButtonTSID)
        '
        'TextBoxTSID
        '
        Me.TextBoxTSID.Location = New System.Drawing.Point(135, 24)
        Me.TextBoxTSID.Name = "TextBoxTSID"
        Me.TextBoxTSID.Size = New System.Drawing.Size(115, 20)
        Me.TextBoxTSID.Text = "0"
        Me.GroupBoxNetwork.Controls.Add(Me.TextBoxTSID)
        '
        'ButtonONID
        '
        Me.ButtonONID.Location = New System.Drawing.Point(10, 56)
        Me.ButtonONID.Name = "ButtonONID"
        Me.ButtonONID.Size = New System.Drawing.Size(120, 28)
        Me.ButtonONID.Text = "ONID"
        Me.GroupBoxNetwork.Controls.Add(Me.ButtonONID)
        '
        'TextBoxONID
        '
        Me.TextBoxONID.Location = New System.Drawing.Point(135, 60)
        Me.TextBoxONID.Name = "TextBoxONID"
        Me.TextBoxONID.Size = New System.Drawing.Size(115, 20)
        Me.TextBoxONID.Text = "0"
        Me.GroupBoxNetwork.Controls.Add(Me.TextBoxONID)
        '
        'ButtonNID
        '
        Me.ButtonNID.Location = New System.Drawing.Point(10, 92)
        Me.ButtonNID.Name = "ButtonNID"
        Me.ButtonNID.Size = New System.Drawing.Size(120, 28)
        Me.ButtonNID.Text = "NID"
        Me.GroupBoxNetwork.Controls.Add(Me.ButtonNID)
        '
        'TextBoxNID
        '
        Me.TextBoxNID.Location = New System.Drawing.Point(135, 96)
        Me.TextBoxNID.Name = "TextBoxNID"
        Me.TextBoxNID.Size = New System.Drawing.Size(115, 20)
        Me.TextBoxNID.Text = "0"
        Me.GroupBoxNetwork.Controls.Add(Me.TextBoxNID)
        '
        'ButtonNameN
        '
        Me.ButtonNameN.Location = New System.Drawing.Point(10, 128)
        Me.ButtonNameN.Name = "ButtonNameN"
        Me.ButtonNameN.Size = New System.Drawing.Size(120, 28)
        Me.GroupBoxNetwork.Controls.Add(Me.ButtonNameN)
        '
        'TextBoxName
        '
        Me.TextBoxName.Location = New System.Drawing.Point(135, 132)
        Me.TextBoxName.Name = "TextBoxName"
        Me.TextBoxName.Size = New System.Drawing.Size(115, 20)
        Me.GroupBoxNetwork.Controls.Add(Me.TextBoxName)
        '
        'GroupBoxCountry
        '
        Me.GroupBoxCountry.Location = New System.Drawing.Point(265, 15)
        Me.GroupBoxCountry.Name = "GroupBoxCountry"
        Me.GroupBoxCountry.Size = New System.Drawing.Size(135, 160)
        Me.GroupBoxCountry.Text = ""
        Me.GroupBoxNetwork.Controls.Add(Me.GroupBoxCountry)
        '
        'RadioButtonIT
        '
        Me.RadioButtonIT.Location = New System.Drawing.Point(15, 20)
        Me.RadioButtonIT.Name = "RadioButtonIT"
        Me.RadioButtonIT.Size = New System.Drawing.Size(100, 26)
        Me.RadioButtonIT.Text = "IT"
        Me.GroupBoxCountry.Controls.Add(Me.RadioButtonIT)
        '
        'RadioButtonEN
        '
        Me.RadioButtonEN.Location = New System.Drawing.Point(15, 52)
        Me.RadioButtonEN.Name = "RadioButtonEN"
        Me.RadioButtonEN.Size = New System.Drawing.Size(100, 26)
        Me.RadioButtonEN.Text = "EN"
        Me.GroupBoxCountry.Controls.Add(Me.RadioButtonEN)
        '
        'RadioButtonFR
        '
        Me.RadioButtonFR.Location = New System.Drawing.Point(15, 84)
        Me.RadioButtonFR.Name = "RadioButtonFR"
        Me.RadioButtonFR.Size = New System.Drawing.Size(100, 26)
        Me.RadioButtonFR.Text = "FR"
        Me.GroupBoxCountry.Controls.Add(Me.RadioButtonFR)
        '
        'RadioButtonAU
        '
        Me.RadioButtonAU.Location = New System.Drawing.Point(15, 116)
        Me.RadioButtonAU.Name = "RadioButtonAU"
        Me.RadioButtonAU.Size = New System.Drawing.Size(100, 26)
        Me.RadioButtonAU.Text = "AU"
        Me.GroupBoxCountry.Controls.Add(Me.RadioButtonAU)
        '
        'GroupBox4
        '
        Me.GroupBox4.Location = New System.Drawing.Point(10, 625)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(420, 150)
        Me.GroupBox4.Text = ""
        Me.Controls.Add(Me.GroupBox4)
        '
        'TextBoxEasy1
        '
        Me.TextBoxEasy1.Location = New System.Drawing.Point(6, 20)
        Me.TextBoxEasy1.Name = "TextBoxEasy1"
        Me.TextBoxEasy1.Size = New System.Drawing.Size(248, 130)
        Me.TextBoxEasy1.Multiline = True
        Me.TextBoxEasy1.ReadOnly = True
        Me.TextBoxEasy1.TabStop = False
        Me.TextBoxEasy1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxEasy1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox4.Controls.Add(Me.TextBoxEasy1)
        '
        'ButtonSIDon
        '
        Me.ButtonSIDon.Location = New System.Drawing.Point(10, 25)
        Me.ButtonSIDon.Name = "ButtonSIDon"
        Me.ButtonSIDon.Size = New System.Drawing.Size(110, 30)
        Me.ButtonSIDon.Text = "SID ON"
        Me.GroupBox4.Controls.Add(Me.ButtonSIDon)
        '
        'ButtonSIDoff
        '
        Me.ButtonSIDoff.Location = New System.Drawing.Point(125, 25)
        Me.ButtonSIDoff.Name = "ButtonSIDoff"
        Me.ButtonSIDoff.Size = New System.Drawing.Size(110, 30)
        Me.ButtonSIDoff.Text = "SID OFF"
        Me.GroupBox4.Controls.Add(Me.ButtonSIDoff)
        '
        'TextBoxSID
        '
        Me.TextBoxSID.Location = New System.Drawing.Point(265, 30)
        Me.TextBoxSID.Name = "TextBoxSID"
        Me.TextBoxSID.Size = New System.Drawing.Size(145, 20)
        Me.TextBoxSID.Text = "SERVICE REMAP"
        Me.TextBoxSID.ReadOnly = True
        Me.TextBoxSID.TabStop = False
        Me.TextBoxSID.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GroupBox4.Controls.Add(Me.TextBoxSID)
        '
        'ButtonPDSD
        '
        Me.ButtonPDSD.Location = New System.Drawing.Point(10, 70)
        Me.ButtonPDSD.Name = "ButtonPDSD"
        Me.ButtonPDSD.Size = New System.Drawing.Size(110, 30)
        Me.ButtonPDSD.Text = "PDSD"
        Me.ButtonPDSD.Visible = False
        Me.GroupBox4.Controls.Add(Me.ButtonPDSD)
        '
        'TextBoxPDSD
        '
        Me.TextBoxPDSD.Location = New System.Drawing.Point(125, 75)
        Me.TextBoxPDSD.Name = "TextBoxPDSD"
        Me.TextBoxPDSD.Size = New System.Drawing.Size(110, 20)
        Me.TextBoxPDSD.Text = "0"
        Me.TextBoxPDSD.Visible = False
        Me.GroupBox4.Controls.Add(Me.TextBoxPDSD)
        '
        'GroupBox8
        '
        Me.GroupBox8.Location = New System.Drawing.Point(440, 625)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(400, 150)
        Me.GroupBox8.Text = ""
        Me.Controls.Add(Me.GroupBox8)
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(10, 20)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(60, 20)
        Me.TextBox18.Text = "FPGA"
        Me.TextBox18.ReadOnly = True
        Me.TextBox18.TabStop = False
        Me.TextBox18.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GroupBox8.Controls.Add(Me.TextBox18)
        '
        'TextBoxFPGA
        '
        Me.TextBoxFPGA.Location = New System.Drawing.Point(75, 20)
        Me.TextBoxFPGA.Name = "TextBoxFPGA"
        Me.TextBoxFPGA.Size = New System.Drawing.Size(80, 20)
        Me.TextBoxFPGA.ReadOnly = True
        Me.GroupBox8.Controls.Add(Me.TextBoxFPGA)
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(10, 50)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(60, 20)
        Me.TextBox20.Text = "HW"
        Me.TextBox20.ReadOnly = True
        Me.TextBox20.TabStop = False
        Me.TextBox20.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GroupBox8.Controls.Add(Me.TextBox20)
        '
        'TextBoxHW
        '
        Me.TextBoxHW.Location = New System.Drawing.Point(75, 50)
        Me.TextBoxHW.Name = "TextBoxHW"
        Me.TextBoxHW.Size = New System.Drawing.Size(80, 20)
        Me.TextBoxHW.ReadOnly = True
        Me.GroupBox8.Controls.Add(Me.TextBoxHW)
        '
        'TextBox23
        '
        Me.TextBox23.Location = New System.Drawing.Point(10, 80)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(60, 20)
        Me.TextBox23.Text = "FW"
        Me.TextBox23.ReadOnly = True
        Me.TextBox23.TabStop = False
        Me.TextBox23.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GroupBox8.Controls.Add(Me.TextBox23)
        '
        'TextBoxFW
        '
        Me.TextBoxFW.Location = New System.Drawing.Point(75, 80)
        Me.TextBoxFW.Name = "TextBoxFW"
        Me.TextBoxFW.Size = New System.Drawing.Size(80, 20)
        Me.TextBoxFW.ReadOnly = True
        Me.GroupBox8.Controls.Add(Me.TextBoxFW)
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(10, 110)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(60, 20)
        Me.TextBox12.Text = "SW"
        Me.TextBox12.ReadOnly = True
        Me.TextBox12.TabStop = False
        Me.TextBox12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GroupBox8.Controls.Add(Me.TextBox12)
        '
        'TextBoxSW
        '
        Me.TextBoxSW.Location = New System.Drawing.Point(75, 110)
        Me.TextBoxSW.Name = "TextBoxSW"
        Me.TextBoxSW.Size = New System.Drawing.Size(80, 20)
        Me.TextBoxSW.ReadOnly = True
        Me.GroupBox8.Controls.Add(Me.TextBoxSW)
        '
        'TextBoxOVFL
        '
        Me.TextBoxOVFL.Location = New System.Drawing.Point(170, 20)
        Me.TextBoxOVFL.Name = "TextBoxOVFL"
        Me.TextBoxOVFL.Size = New System.Drawing.Size(220, 20)
        Me.TextBoxOVFL.ReadOnly = True
        Me.GroupBox8.Controls.Add(Me.TextBoxOVFL)
        '
        'GroupBoxStatus
        '
        Me.GroupBoxStatus.Location = New System.Drawing.Point(850, 625)
        Me.GroupBoxStatus.Name = "GroupBoxStatus"
        Me.GroupBoxStatus.Size = New System.Drawing.Size(410, 100)
        Me.GroupBoxStatus.Text = ""
        Me.Controls.Add(Me.GroupBoxStatus)
        '
        'ButtonLOAD
        '
        Me.ButtonLOAD.Location = New System.Drawing.Point(8, 16)
        Me.ButtonLOAD.Name = "ButtonLOAD"
        Me.ButtonLOAD.Size = New System.Drawing.Size(54, 54)
        Me.ButtonLOAD.Text = "LOAD"
        Me.ButtonLOAD.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ButtonLOAD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonLOAD.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.GroupBoxStatus.Controls.Add(Me.ButtonLOAD)
        '
        'ButtonSAVE
        '
        Me.ButtonSAVE.Location = New System.Drawing.Point(65, 16)
        Me.ButtonSAVE.Name = "ButtonSAVE"
        Me.ButtonSAVE.Size = New System.Drawing.Size(54, 54)
        Me.ButtonSAVE.Text = "SAVE"
        Me.ButtonSAVE.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ButtonSAVE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSAVE.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.GroupBoxStatus.Controls.Add(Me.ButtonSAVE)
        '
        'ButtonPRINT
        '
        Me.ButtonPRINT.Location = New System.Drawing.Point(122, 16)
        Me.ButtonPRINT.Name = "ButtonPRINT"
        Me.ButtonPRINT.Size = New System.Drawing.Size(54, 54)
        Me.ButtonPRINT.Text = "PRINT"
        Me.ButtonPRINT.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ButtonPRINT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonPRINT.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.GroupBoxStatus.Controls.Add(Me.ButtonPRINT)
        '
        'ButtonINFO
        '
        Me.ButtonINFO.Location = New System.Drawing.Point(179, 16)
        Me.ButtonINFO.Name = "ButtonINFO"
        Me.ButtonINFO.Size = New System.Drawing.Size(54, 54)
        Me.ButtonINFO.Text = "INFO"
        Me.ButtonINFO.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ButtonINFO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonINFO.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.GroupBoxStatus.Controls.Add(Me.ButtonINFO)
        '
        'ButtonUpdateFW
        '
        Me.ButtonUpdateFW.Location = New System.Drawing.Point(236, 16)
        Me.ButtonUpdateFW.Name = "ButtonUpdateFW"
        Me.ButtonUpdateFW.Size = New System.Drawing.Size(54, 54)
        Me.ButtonUpdateFW.Text = "UPDATE"
        Me.ButtonUpdateFW.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ButtonUpdateFW.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonUpdateFW.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.GroupBoxStatus.Controls.Add(Me.ButtonUpdateFW)
        '
        'ButtonMANCFG
        '
        Me.ButtonMANCFG.Location = New System.Drawing.Point(293, 16)
        Me.ButtonMANCFG.Name = "ButtonMANCFG"
        Me.ButtonMANCFG.Size = New System.Drawing.Size(54, 54)
        Me.ButtonMANCFG.Text = "OFFLINE"
        Me.ButtonMANCFG.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ButtonMANCFG.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonMANCFG.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.GroupBoxStatus.Controls.Add(Me.ButtonMANCFG)
        '
        'ButtonTabCH
        '
        Me.ButtonTabCH.Location = New System.Drawing.Point(350, 16)
        Me.ButtonTabCH.Name = "ButtonTabCH"
        Me.ButtonTabCH.Size = New System.Drawing.Size(54, 54)
        Me.ButtonTabCH.Text = "DIP"
        Me.ButtonTabCH.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ButtonTabCH.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonTabCH.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.GroupBoxStatus.Controls.Add(Me.ButtonTabCH)
        '
        'TextBoxStatus
        '
        Me.TextBoxStatus.Location = New System.Drawing.Point(10, 74)
        Me.TextBoxStatus.Name = "TextBoxStatus"
        Me.TextBoxStatus.Size = New System.Drawing.Size(390, 20)
        Me.TextBoxStatus.ReadOnly = True
        Me.TextBoxStatus.TabStop = False
        Me.TextBoxStatus.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GroupBoxStatus.Controls.Add(Me.TextBoxStatus)
        '
        'TextBoxFOOT
        '
        Me.TextBoxFOOT.Location = New System.Drawing.Point(10, 782)
        Me.TextBoxFOOT.Name = "TextBoxFOOT"
        Me.TextBoxFOOT.Size = New System.Drawing.Size(830, 20)
        Me.TextBoxFOOT.ReadOnly = True
        Me.TextBoxFOOT.TabStop = False
        Me.TextBoxFOOT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Controls.Add(Me.TextBoxFOOT)
        '
        'TextBoxMSG
        '
        Me.TextBoxMSG.Location = New System.Drawing.Point(850, 745)
        Me.TextBoxMSG.Name = "TextBoxMSG"
        Me.TextBoxMSG.Size = New System.Drawing.Size(190, 20)
        Me.TextBoxMSG.ReadOnly = True
        Me.TextBoxMSG.TabStop = False
        Me.TextBoxMSG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Controls.Add(Me.TextBoxMSG)
        '
        'ButtonBACK
        '
        Me.ButtonBACK.Location = New System.Drawing.Point(1050, 730)
        Me.ButtonBACK.Name = "ButtonBACK"
        Me.ButtonBACK.Size = New System.Drawing.Size(100, 50)
        Me.ButtonBACK.Text = "BACK"
        Me.ButtonBACK.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ButtonBACK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Controls.Add(Me.ButtonBACK)
        '
        'ButtonEXIT
        '
        Me.ButtonEXIT.Location = New System.Drawing.Point(1160, 730)
        Me.ButtonEXIT.Name = "ButtonEXIT"
        Me.ButtonEXIT.Size = New System.Drawing.Size(100, 50)
        Me.ButtonEXIT.Text = "EXIT"
        Me.ButtonEXIT.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ButtonEXIT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Controls.Add(Me.ButtonEXIT)
        '
        'TimerTimeout
        '
        Me.TimerTimeout.Interval = 15000
        '
        'TimerBuffer
        '
        Me.TimerBuffer.Interval = 2000
        '
        'FormDTS300_Main
        '
        Me.ClientSize = New System.Drawing.Size(1270, 810)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FormDTS300_Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DTS300"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub


    Friend WithEvents PictureBoxLED As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxFPGA As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFW As System.Windows.Forms.TextBox
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxHW As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSW As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxConst As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonConst As System.Windows.Forms.Button
    Friend WithEvents ComboBoxFECout As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonFECout As System.Windows.Forms.Button
    Friend WithEvents ComboBoxTg As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonTg As System.Windows.Forms.Button
    Friend WithEvents GroupBoxNetwork As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonNameN As System.Windows.Forms.Button
    Friend WithEvents ButtonNID As System.Windows.Forms.Button
    Friend WithEvents ButtonONID As System.Windows.Forms.Button
    Friend WithEvents ButtonTSID As System.Windows.Forms.Button
    Friend WithEvents GroupBoxCountry As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonFR As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonEN As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonIT As System.Windows.Forms.RadioButton
    Friend WithEvents TextBoxTSID As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxONID As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxNID As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxName As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxOVFL As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFOOT As System.Windows.Forms.TextBox
    Friend WithEvents ButtonBACK As System.Windows.Forms.Button
    Friend WithEvents ButtonEXIT As System.Windows.Forms.Button
    Friend WithEvents TextBoxMSG As System.Windows.Forms.TextBox
    Friend WithEvents ButtonRemux As System.Windows.Forms.Button
    Friend WithEvents ButtonClearServ As System.Windows.Forms.Button
    Friend WithEvents ButtonTabCH As System.Windows.Forms.Button
    Friend WithEvents ButtonMANCFG As System.Windows.Forms.Button
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxStandardOUT As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonStandardOUT As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxSERVICES As System.Windows.Forms.TextBox
    Friend WithEvents ButtonWizard As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonLCN As System.Windows.Forms.Button
    Friend WithEvents PictureBoxLCN As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxEasy1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxEasy2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPRI As System.Windows.Forms.TextBox

End Class
