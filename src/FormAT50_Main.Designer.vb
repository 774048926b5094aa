Partial Class FormAT50_Main
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form.
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormAT50_Main))
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.TimerBlink = New System.Windows.Forms.Timer(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxMSG = New System.Windows.Forms.TextBox()
        Me.DomainUpDownB1 = New System.Windows.Forms.DomainUpDown()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.PanelMAIN = New System.Windows.Forms.Panel()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.GroupBoxInfo = New System.Windows.Forms.GroupBox()
        Me.TextBoxInfo = New System.Windows.Forms.TextBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxP4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxP1 = New System.Windows.Forms.PictureBox()
        Me.PanelUHF = New System.Windows.Forms.Panel()
        Me.LabelOFF = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBoxUHF = New System.Windows.Forms.GroupBox()
        Me.DomainUpDownU4 = New System.Windows.Forms.DomainUpDown()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBoxNserie = New System.Windows.Forms.TextBox()
        Me.TextBoxNS = New System.Windows.Forms.TextBox()
        Me.TextBoxFW = New System.Windows.Forms.TextBox()
        Me.TextBoxHW = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBoxRELSW = New System.Windows.Forms.TextBox()
        Me.ControlloPanelCH8 = New LEM_Controls.ControlloPanelCH()
        Me.ControlloPanelCH7 = New LEM_Controls.ControlloPanelCH()
        Me.ControlloPanelCH6 = New LEM_Controls.ControlloPanelCH()
        Me.ControlloPanelCH5 = New LEM_Controls.ControlloPanelCH()
        Me.ControlloPanelCH4 = New LEM_Controls.ControlloPanelCH()
        Me.ControlloPanelCH3 = New LEM_Controls.ControlloPanelCH()
        Me.ControlloPanelCH2 = New LEM_Controls.ControlloPanelCH()
        Me.ControlloPanelCH1 = New LEM_Controls.ControlloPanelCH()
        Me.ControlloPanelCH10 = New LEM_Controls.ControlloPanelCH()
        Me.ControlloPanelCH9 = New LEM_Controls.ControlloPanelCH()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.DomainUpDownINTERS = New System.Windows.Forms.DomainUpDown()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.DomainUpDownB3 = New System.Windows.Forms.DomainUpDown()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBoxTelealim = New System.Windows.Forms.TextBox()
        Me.ComboBoxTeleAlim = New System.Windows.Forms.ComboBox()
        Me.TextBoxConfig = New System.Windows.Forms.TextBox()
        Me.ComboBoxCONFIG = New System.Windows.Forms.ComboBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBoxStatus = New System.Windows.Forms.GroupBox()
        Me.TextBoxFOOT = New System.Windows.Forms.TextBox()
        Me.GroupBoxCommand = New System.Windows.Forms.GroupBox()
        Me.TextBoxRepeat = New System.Windows.Forms.TextBox()
        Me.PulsanteHELP = New LEM_Controls.Pulsante()
        Me.PulsanteINFO = New LEM_Controls.Pulsante()
        Me.PulsantePRINT = New LEM_Controls.Pulsante()
        Me.ComboBoxCOM = New System.Windows.Forms.ComboBox()
        Me.PulsanteUpdateFW = New LEM_Controls.Pulsante()
        Me.PulsanteSAVE = New LEM_Controls.Pulsante()
        Me.PulsanteLOAD = New LEM_Controls.Pulsante()
        Me.PulsanteResetMask = New LEM_Controls.Pulsante()
        Me.PulsanteREAD = New LEM_Controls.Pulsante()
        Me.PulsanteWRITE = New LEM_Controls.Pulsante()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Porta232 = New PortaSeriale(Me.components)
        Me.ControlloINB3 = New LEM_Controls.ControlloIN()
        Me.ControlloINB1 = New LEM_Controls.ControlloIN()
        Me.ControlloIN4 = New LEM_Controls.ControlloIN()
        Me.ControlloIN3 = New LEM_Controls.ControlloIN()
        Me.ControlloIN2 = New LEM_Controls.ControlloIN()
        Me.ControlloIN1 = New LEM_Controls.ControlloIN()
        Me.PulsanteEXIT = New LEM_Controls.Pulsante()
        Me.PulsanteBACK = New LEM_Controls.Pulsante()
        Me.PictureBoxLogo = New System.Windows.Forms.PictureBox()
        Me.GroupBox3.SuspendLayout()
        Me.PanelMAIN.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel14.SuspendLayout()
        Me.GroupBoxInfo.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxP4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxP1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelUHF.SuspendLayout()
        Me.GroupBoxUHF.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBoxStatus.SuspendLayout()
        Me.GroupBoxCommand.SuspendLayout()
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "Config AT40|*.AT40"
        Me.SaveFileDialog1.InitialDirectory = "c:\"
        Me.SaveFileDialog1.Title = "SAVE FILE"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Config AT40|*.AT40"
        Me.OpenFileDialog1.InitialDirectory = "c:\"
        Me.OpenFileDialog1.Title = "OPEN FILE"
        '
        'TimerBlink
        '
        Me.TimerBlink.Interval = 500
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(18, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(22, 16)
        Me.Label2.TabIndex = 46
        Me.Label2.Text = "BI"
        '
        'TextBoxMSG
        '
        Me.TextBoxMSG.BackColor = System.Drawing.Color.White
        Me.TextBoxMSG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxMSG.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxMSG.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxMSG.Location = New System.Drawing.Point(656, 621)
        Me.TextBoxMSG.Name = "TextBoxMSG"
        Me.TextBoxMSG.ReadOnly = True
        Me.TextBoxMSG.Size = New System.Drawing.Size(146, 28)
        Me.TextBoxMSG.TabIndex = 49
        Me.TextBoxMSG.TabStop = False
        Me.TextBoxMSG.Text = "ITALIANO"
        Me.TextBoxMSG.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DomainUpDownB1
        '
        Me.DomainUpDownB1.BackColor = System.Drawing.Color.White
        Me.DomainUpDownB1.Cursor = System.Windows.Forms.Cursors.Default
        Me.DomainUpDownB1.Items.Add("0dB")
        Me.DomainUpDownB1.Items.Add("-1dB")
        Me.DomainUpDownB1.Items.Add("-2dB")
        Me.DomainUpDownB1.Items.Add("-3dB")
        Me.DomainUpDownB1.Items.Add("-4dB")
        Me.DomainUpDownB1.Items.Add("-5dB")
        Me.DomainUpDownB1.Items.Add("-6dB")
        Me.DomainUpDownB1.Items.Add("-7dB")
        Me.DomainUpDownB1.Items.Add("-8dB")
        Me.DomainUpDownB1.Items.Add("-9dB")
        Me.DomainUpDownB1.Items.Add("-10dB")
        Me.DomainUpDownB1.Items.Add("-11dB")
        Me.DomainUpDownB1.Items.Add("-12dB")
        Me.DomainUpDownB1.Items.Add("-13dB")
        Me.DomainUpDownB1.Items.Add("-14dB")
        Me.DomainUpDownB1.Items.Add("-15dB")
        Me.DomainUpDownB1.Items.Add("-16dB")
        Me.DomainUpDownB1.Items.Add("-17dB")
        Me.DomainUpDownB1.Items.Add("-18dB")
        Me.DomainUpDownB1.Items.Add("-19dB")
        Me.DomainUpDownB1.Items.Add("-20dB")
        Me.DomainUpDownB1.Items.Add("-21dB")
        Me.DomainUpDownB1.Items.Add("-22dB")
        Me.DomainUpDownB1.Items.Add("-23dB")
        Me.DomainUpDownB1.Items.Add("-24dB")
        Me.DomainUpDownB1.Items.Add("-25dB")
        Me.DomainUpDownB1.Items.Add("-26dB")
        Me.DomainUpDownB1.Items.Add("-27dB")
        Me.DomainUpDownB1.Items.Add("-28dB")
        Me.DomainUpDownB1.Items.Add("-29dB")
        Me.DomainUpDownB1.Items.Add("-30dB")
        Me.DomainUpDownB1.Location = New System.Drawing.Point(2, 19)
        Me.DomainUpDownB1.Name = "DomainUpDownB1"
        Me.DomainUpDownB1.ReadOnly = True
        Me.DomainUpDownB1.Size = New System.Drawing.Size(57, 20)
        Me.DomainUpDownB1.TabIndex = 0
        Me.DomainUpDownB1.TabStop = False
        Me.DomainUpDownB1.Text = "0dB"
        Me.DomainUpDownB1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.DomainUpDownB1)
        Me.GroupBox3.Location = New System.Drawing.Point(3, 43)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(62, 45)
        Me.GroupBox3.TabIndex = 45
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "ATT"
        '
        'PanelMAIN
        '
        Me.PanelMAIN.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelMAIN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelMAIN.Controls.Add(Me.PictureBox4)
        Me.PanelMAIN.Controls.Add(Me.Panel14)
        Me.PanelMAIN.Controls.Add(Me.GroupBoxInfo)
        Me.PanelMAIN.Controls.Add(Me.PictureBox2)
        Me.PanelMAIN.Controls.Add(Me.PictureBox5)
        Me.PanelMAIN.Controls.Add(Me.PictureBoxP4)
        Me.PanelMAIN.Controls.Add(Me.PictureBox3)
        Me.PanelMAIN.Controls.Add(Me.PictureBox1)
        Me.PanelMAIN.Controls.Add(Me.PictureBoxP1)
        Me.PanelMAIN.Controls.Add(Me.PanelUHF)
        Me.PanelMAIN.Controls.Add(Me.GroupBox6)
        Me.PanelMAIN.Controls.Add(Me.GroupBox5)
        Me.PanelMAIN.Controls.Add(Me.ControlloPanelCH8)
        Me.PanelMAIN.Controls.Add(Me.ControlloPanelCH7)
        Me.PanelMAIN.Controls.Add(Me.ControlloPanelCH6)
        Me.PanelMAIN.Controls.Add(Me.ControlloPanelCH5)
        Me.PanelMAIN.Controls.Add(Me.ControlloPanelCH4)
        Me.PanelMAIN.Controls.Add(Me.ControlloPanelCH3)
        Me.PanelMAIN.Controls.Add(Me.ControlloPanelCH2)
        Me.PanelMAIN.Controls.Add(Me.ControlloPanelCH1)
        Me.PanelMAIN.Controls.Add(Me.ControlloPanelCH10)
        Me.PanelMAIN.Controls.Add(Me.ControlloPanelCH9)
        Me.PanelMAIN.Controls.Add(Me.Panel16)
        Me.PanelMAIN.Controls.Add(Me.Panel15)
        Me.PanelMAIN.Location = New System.Drawing.Point(4, 153)
        Me.PanelMAIN.Name = "PanelMAIN"
        Me.PanelMAIN.Size = New System.Drawing.Size(917, 391)
        Me.PanelMAIN.TabIndex = 68
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(863, 259)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(32, 115)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 89
        Me.PictureBox4.TabStop = False
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.Gray
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel14.Controls.Add(Me.Label2)
        Me.Panel14.Controls.Add(Me.GroupBox3)
        Me.Panel14.Location = New System.Drawing.Point(842, 12)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(70, 150)
        Me.Panel14.TabIndex = 45
        '
        'GroupBoxInfo
        '
        Me.GroupBoxInfo.Controls.Add(Me.TextBoxInfo)
        Me.GroupBoxInfo.Location = New System.Drawing.Point(306, 197)
        Me.GroupBoxInfo.Name = "GroupBoxInfo"
        Me.GroupBoxInfo.Size = New System.Drawing.Size(305, 189)
        Me.GroupBoxInfo.TabIndex = 81
        Me.GroupBoxInfo.TabStop = False
        Me.GroupBoxInfo.Text = "RACCOMANDAZIONI"
        '
        'TextBoxInfo
        '
        Me.TextBoxInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBoxInfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxInfo.Location = New System.Drawing.Point(6, 19)
        Me.TextBoxInfo.Multiline = True
        Me.TextBoxInfo.Name = "TextBoxInfo"
        Me.TextBoxInfo.ReadOnly = True
        Me.TextBoxInfo.Size = New System.Drawing.Size(293, 158)
        Me.TextBoxInfo.TabIndex = 74
        Me.TextBoxInfo.TabStop = False
        Me.TextBoxInfo.Text = "-.-"
        Me.TextBoxInfo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(646, 191)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(31, 16)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 88
        Me.PictureBox2.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(780, 236)
        Me.PictureBox5.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(103, 24)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 87
        Me.PictureBox5.TabStop = False
        '
        'PictureBoxP4
        '
        Me.PictureBoxP4.Image = CType(resources.GetObject("PictureBoxP4.Image"), System.Drawing.Image)
        Me.PictureBoxP4.Location = New System.Drawing.Point(697, 237)
        Me.PictureBoxP4.Name = "PictureBoxP4"
        Me.PictureBoxP4.Size = New System.Drawing.Size(84, 23)
        Me.PictureBoxP4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxP4.TabIndex = 85
        Me.PictureBoxP4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(863, 168)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(32, 69)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 84
        Me.PictureBox3.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(792, 168)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 69)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 83
        Me.PictureBox1.TabStop = False
        '
        'PictureBoxP1
        '
        Me.PictureBoxP1.Image = CType(resources.GetObject("PictureBoxP1.Image"), System.Drawing.Image)
        Me.PictureBoxP1.Location = New System.Drawing.Point(24, 168)
        Me.PictureBoxP1.Name = "PictureBoxP1"
        Me.PictureBoxP1.Size = New System.Drawing.Size(703, 23)
        Me.PictureBoxP1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxP1.TabIndex = 81
        Me.PictureBoxP1.TabStop = False
        '
        'PanelUHF
        '
        Me.PanelUHF.BackColor = System.Drawing.Color.White
        Me.PanelUHF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelUHF.Controls.Add(Me.LabelOFF)
        Me.PanelUHF.Controls.Add(Me.Label4)
        Me.PanelUHF.Controls.Add(Me.GroupBoxUHF)
        Me.PanelUHF.Location = New System.Drawing.Point(697, 12)
        Me.PanelUHF.Name = "PanelUHF"
        Me.PanelUHF.Size = New System.Drawing.Size(70, 150)
        Me.PanelUHF.TabIndex = 47
        '
        'LabelOFF
        '
        Me.LabelOFF.AutoSize = True
        Me.LabelOFF.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOFF.Location = New System.Drawing.Point(5, 109)
        Me.LabelOFF.Name = "LabelOFF"
        Me.LabelOFF.Size = New System.Drawing.Size(57, 25)
        Me.LabelOFF.TabIndex = 45
        Me.LabelOFF.Text = "OFF"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(-2, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(73, 15)
        Me.Label4.TabIndex = 44
        Me.Label4.Text = "FULL UHF"
        '
        'GroupBoxUHF
        '
        Me.GroupBoxUHF.Controls.Add(Me.DomainUpDownU4)
        Me.GroupBoxUHF.Location = New System.Drawing.Point(3, 43)
        Me.GroupBoxUHF.Name = "GroupBoxUHF"
        Me.GroupBoxUHF.Size = New System.Drawing.Size(62, 45)
        Me.GroupBoxUHF.TabIndex = 38
        Me.GroupBoxUHF.TabStop = False
        Me.GroupBoxUHF.Text = "ATT"
        '
        'DomainUpDownU4
        '
        Me.DomainUpDownU4.BackColor = System.Drawing.Color.White
        Me.DomainUpDownU4.Items.Add("0dB")
        Me.DomainUpDownU4.Items.Add("-1dB")
        Me.DomainUpDownU4.Items.Add("-2dB")
        Me.DomainUpDownU4.Items.Add("-3dB")
        Me.DomainUpDownU4.Items.Add("-4dB")
        Me.DomainUpDownU4.Items.Add("-5dB")
        Me.DomainUpDownU4.Items.Add("-6dB")
        Me.DomainUpDownU4.Items.Add("-7dB")
        Me.DomainUpDownU4.Items.Add("-8dB")
        Me.DomainUpDownU4.Items.Add("-9dB")
        Me.DomainUpDownU4.Items.Add("-10dB")
        Me.DomainUpDownU4.Items.Add("-11dB")
        Me.DomainUpDownU4.Items.Add("-12dB")
        Me.DomainUpDownU4.Items.Add("-13dB")
        Me.DomainUpDownU4.Items.Add("-14dB")
        Me.DomainUpDownU4.Items.Add("-15dB")
        Me.DomainUpDownU4.Items.Add("-16dB")
        Me.DomainUpDownU4.Items.Add("-17dB")
        Me.DomainUpDownU4.Items.Add("-18dB")
        Me.DomainUpDownU4.Items.Add("-19dB")
        Me.DomainUpDownU4.Items.Add("-20dB")
        Me.DomainUpDownU4.Items.Add("-21dB")
        Me.DomainUpDownU4.Items.Add("-22dB")
        Me.DomainUpDownU4.Items.Add("-23dB")
        Me.DomainUpDownU4.Items.Add("-24dB")
        Me.DomainUpDownU4.Items.Add("-25dB")
        Me.DomainUpDownU4.Items.Add("-26dB")
        Me.DomainUpDownU4.Items.Add("-27dB")
        Me.DomainUpDownU4.Items.Add("-28dB")
        Me.DomainUpDownU4.Items.Add("-29dB")
        Me.DomainUpDownU4.Items.Add("-30dB")
        Me.DomainUpDownU4.Location = New System.Drawing.Point(2, 19)
        Me.DomainUpDownU4.Name = "DomainUpDownU4"
        Me.DomainUpDownU4.ReadOnly = True
        Me.DomainUpDownU4.Size = New System.Drawing.Size(57, 20)
        Me.DomainUpDownU4.TabIndex = 0
        Me.DomainUpDownU4.TabStop = False
        Me.DomainUpDownU4.Text = "0dB"
        Me.DomainUpDownU4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.TextBox10)
        Me.GroupBox6.Controls.Add(Me.TextBox12)
        Me.GroupBox6.Controls.Add(Me.TextBoxNserie)
        Me.GroupBox6.Controls.Add(Me.TextBoxNS)
        Me.GroupBox6.Controls.Add(Me.TextBoxFW)
        Me.GroupBox6.Controls.Add(Me.TextBoxHW)
        Me.GroupBox6.Location = New System.Drawing.Point(12, 268)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(287, 118)
        Me.GroupBox6.TabIndex = 80
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "AT50"
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox10.Location = New System.Drawing.Point(21, 21)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.ReadOnly = True
        Me.TextBox10.Size = New System.Drawing.Size(123, 15)
        Me.TextBox10.TabIndex = 75
        Me.TextBox10.TabStop = False
        Me.TextBox10.Text = "HARDWARE"
        Me.TextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox12
        '
        Me.TextBox12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox12.Location = New System.Drawing.Point(21, 56)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.ReadOnly = True
        Me.TextBox12.Size = New System.Drawing.Size(123, 15)
        Me.TextBox12.TabIndex = 77
        Me.TextBox12.TabStop = False
        Me.TextBox12.Text = "FIRMWARE"
        Me.TextBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxNserie
        '
        Me.TextBoxNserie.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBoxNserie.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxNserie.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNserie.Location = New System.Drawing.Point(150, 83)
        Me.TextBoxNserie.Name = "TextBoxNserie"
        Me.TextBoxNserie.ReadOnly = True
        Me.TextBoxNserie.Size = New System.Drawing.Size(125, 29)
        Me.TextBoxNserie.TabIndex = 72
        Me.TextBoxNserie.TabStop = False
        Me.TextBoxNserie.Text = "- - - - - -"
        Me.TextBoxNserie.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxNserie.Visible = False
        '
        'TextBoxNS
        '
        Me.TextBoxNS.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBoxNS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxNS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNS.Location = New System.Drawing.Point(21, 91)
        Me.TextBoxNS.Name = "TextBoxNS"
        Me.TextBoxNS.ReadOnly = True
        Me.TextBoxNS.Size = New System.Drawing.Size(123, 15)
        Me.TextBoxNS.TabIndex = 73
        Me.TextBoxNS.TabStop = False
        Me.TextBoxNS.Text = "Serial Number"
        Me.TextBoxNS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxNS.Visible = False
        '
        'TextBoxFW
        '
        Me.TextBoxFW.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBoxFW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxFW.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFW.Location = New System.Drawing.Point(150, 48)
        Me.TextBoxFW.Name = "TextBoxFW"
        Me.TextBoxFW.ReadOnly = True
        Me.TextBoxFW.Size = New System.Drawing.Size(125, 29)
        Me.TextBoxFW.TabIndex = 76
        Me.TextBoxFW.TabStop = False
        Me.TextBoxFW.Text = "-.-"
        Me.TextBoxFW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHW
        '
        Me.TextBoxHW.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBoxHW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxHW.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHW.Location = New System.Drawing.Point(150, 13)
        Me.TextBoxHW.Name = "TextBoxHW"
        Me.TextBoxHW.ReadOnly = True
        Me.TextBoxHW.Size = New System.Drawing.Size(125, 29)
        Me.TextBoxHW.TabIndex = 74
        Me.TextBoxHW.TabStop = False
        Me.TextBoxHW.Text = "-.-"
        Me.TextBoxHW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.TextBox13)
        Me.GroupBox5.Controls.Add(Me.TextBox3)
        Me.GroupBox5.Controls.Add(Me.TextBoxRELSW)
        Me.GroupBox5.Location = New System.Drawing.Point(12, 197)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(287, 70)
        Me.GroupBox5.TabIndex = 39
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "PC"
        '
        'TextBox13
        '
        Me.TextBox13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox13.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox13.Location = New System.Drawing.Point(27, 44)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.ReadOnly = True
        Me.TextBox13.Size = New System.Drawing.Size(123, 15)
        Me.TextBox13.TabIndex = 79
        Me.TextBox13.TabStop = False
        Me.TextBox13.Text = "SOFTWARE"
        Me.TextBox13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox13.Visible = False
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(12, 28)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(263, 22)
        Me.TextBox3.TabIndex = 35
        Me.TextBox3.TabStop = False
        Me.TextBox3.Text = "AT50 Graphic User Interface"
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxRELSW
        '
        Me.TextBoxRELSW.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBoxRELSW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxRELSW.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRELSW.Location = New System.Drawing.Point(150, 36)
        Me.TextBoxRELSW.Name = "TextBoxRELSW"
        Me.TextBoxRELSW.ReadOnly = True
        Me.TextBoxRELSW.Size = New System.Drawing.Size(125, 29)
        Me.TextBoxRELSW.TabIndex = 78
        Me.TextBoxRELSW.TabStop = False
        Me.TextBoxRELSW.Text = "v2.1"
        Me.TextBoxRELSW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxRELSW.Visible = False
        '
        'ControlloPanelCH8
        '
        Me.ControlloPanelCH8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ControlloPanelCH8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ControlloPanelCH8.BUTTON = False
        Me.ControlloPanelCH8.ColorGBAT = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ControlloPanelCH8.ColorTBCH = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ControlloPanelCH8.GBAT = "OFF"
        Me.ControlloPanelCH8.LABEL = "F08"
        Me.ControlloPanelCH8.Location = New System.Drawing.Point(486, 12)
        Me.ControlloPanelCH8.Name = "ControlloPanelCH8"
        Me.ControlloPanelCH8.Overlap = False
        Me.ControlloPanelCH8.Size = New System.Drawing.Size(70, 150)
        Me.ControlloPanelCH8.TabIndex = 69
        Me.ControlloPanelCH8.TBCH = "OFF"
        '
        'ControlloPanelCH7
        '
        Me.ControlloPanelCH7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ControlloPanelCH7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ControlloPanelCH7.BUTTON = False
        Me.ControlloPanelCH7.ColorGBAT = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ControlloPanelCH7.ColorTBCH = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ControlloPanelCH7.GBAT = "OFF"
        Me.ControlloPanelCH7.LABEL = "F07"
        Me.ControlloPanelCH7.Location = New System.Drawing.Point(417, 12)
        Me.ControlloPanelCH7.Name = "ControlloPanelCH7"
        Me.ControlloPanelCH7.Overlap = False
        Me.ControlloPanelCH7.Size = New System.Drawing.Size(70, 150)
        Me.ControlloPanelCH7.TabIndex = 68
        Me.ControlloPanelCH7.TBCH = "OFF"
        '
        'ControlloPanelCH6
        '
        Me.ControlloPanelCH6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ControlloPanelCH6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ControlloPanelCH6.BUTTON = False
        Me.ControlloPanelCH6.ColorGBAT = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ControlloPanelCH6.ColorTBCH = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ControlloPanelCH6.GBAT = "OFF"
        Me.ControlloPanelCH6.LABEL = "F06"
        Me.ControlloPanelCH6.Location = New System.Drawing.Point(348, 12)
        Me.ControlloPanelCH6.Name = "ControlloPanelCH6"
        Me.ControlloPanelCH6.Overlap = False
        Me.ControlloPanelCH6.Size = New System.Drawing.Size(70, 150)
        Me.ControlloPanelCH6.TabIndex = 67
        Me.ControlloPanelCH6.TBCH = "OFF"
        '
        'ControlloPanelCH5
        '
        Me.ControlloPanelCH5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ControlloPanelCH5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ControlloPanelCH5.BUTTON = False
        Me.ControlloPanelCH5.ColorGBAT = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ControlloPanelCH5.ColorTBCH = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ControlloPanelCH5.GBAT = "OFF"
        Me.ControlloPanelCH5.LABEL = "F05"
        Me.ControlloPanelCH5.Location = New System.Drawing.Point(279, 12)
        Me.ControlloPanelCH5.Name = "ControlloPanelCH5"
        Me.ControlloPanelCH5.Overlap = False
        Me.ControlloPanelCH5.Size = New System.Drawing.Size(70, 150)
        Me.ControlloPanelCH5.TabIndex = 66
        Me.ControlloPanelCH5.TBCH = "OFF"
        '
        'ControlloPanelCH4
        '
        Me.ControlloPanelCH4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ControlloPanelCH4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ControlloPanelCH4.BUTTON = False
        Me.ControlloPanelCH4.ColorGBAT = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ControlloPanelCH4.ColorTBCH = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ControlloPanelCH4.GBAT = "OFF"
        Me.ControlloPanelCH4.LABEL = "F04"
        Me.ControlloPanelCH4.Location = New System.Drawing.Point(210, 12)
        Me.ControlloPanelCH4.Name = "ControlloPanelCH4"
        Me.ControlloPanelCH4.Overlap = False
        Me.ControlloPanelCH4.Size = New System.Drawing.Size(70, 150)
        Me.ControlloPanelCH4.TabIndex = 65
        Me.ControlloPanelCH4.TBCH = "OFF"
        '
        'ControlloPanelCH3
        '
        Me.ControlloPanelCH3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ControlloPanelCH3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ControlloPanelCH3.BUTTON = False
        Me.ControlloPanelCH3.ColorGBAT = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ControlloPanelCH3.ColorTBCH = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ControlloPanelCH3.GBAT = "OFF"
        Me.ControlloPanelCH3.LABEL = "F03"
        Me.ControlloPanelCH3.Location = New System.Drawing.Point(141, 12)
        Me.ControlloPanelCH3.Name = "ControlloPanelCH3"
        Me.ControlloPanelCH3.Overlap = False
        Me.ControlloPanelCH3.Size = New System.Drawing.Size(70, 150)
        Me.ControlloPanelCH3.TabIndex = 64
        Me.ControlloPanelCH3.TBCH = "OFF"
        '
        'ControlloPanelCH2
        '
        Me.ControlloPanelCH2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ControlloPanelCH2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ControlloPanelCH2.BUTTON = False
        Me.ControlloPanelCH2.ColorGBAT = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ControlloPanelCH2.ColorTBCH = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ControlloPanelCH2.GBAT = "OFF"
        Me.ControlloPanelCH2.LABEL = "F02"
        Me.ControlloPanelCH2.Location = New System.Drawing.Point(72, 12)
        Me.ControlloPanelCH2.Name = "ControlloPanelCH2"
        Me.ControlloPanelCH2.Overlap = False
        Me.ControlloPanelCH2.Size = New System.Drawing.Size(70, 150)
        Me.ControlloPanelCH2.TabIndex = 63
        Me.ControlloPanelCH2.TBCH = "OFF"
        '
        'ControlloPanelCH1
        '
        Me.ControlloPanelCH1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ControlloPanelCH1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ControlloPanelCH1.BUTTON = False
        Me.ControlloPanelCH1.ColorGBAT = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ControlloPanelCH1.ColorTBCH = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ControlloPanelCH1.GBAT = "OFF"
        Me.ControlloPanelCH1.LABEL = "F01"
        Me.ControlloPanelCH1.Location = New System.Drawing.Point(3, 12)
        Me.ControlloPanelCH1.Name = "ControlloPanelCH1"
        Me.ControlloPanelCH1.Overlap = False
        Me.ControlloPanelCH1.Size = New System.Drawing.Size(70, 150)
        Me.ControlloPanelCH1.TabIndex = 62
        Me.ControlloPanelCH1.TBCH = "OFF"
        '
        'ControlloPanelCH10
        '
        Me.ControlloPanelCH10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ControlloPanelCH10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ControlloPanelCH10.BUTTON = False
        Me.ControlloPanelCH10.ColorGBAT = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ControlloPanelCH10.ColorTBCH = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ControlloPanelCH10.GBAT = "OFF"
        Me.ControlloPanelCH10.LABEL = "F10"
        Me.ControlloPanelCH10.Location = New System.Drawing.Point(624, 12)
        Me.ControlloPanelCH10.Name = "ControlloPanelCH10"
        Me.ControlloPanelCH10.Overlap = False
        Me.ControlloPanelCH10.Size = New System.Drawing.Size(70, 150)
        Me.ControlloPanelCH10.TabIndex = 54
        Me.ControlloPanelCH10.TBCH = "OFF"
        '
        'ControlloPanelCH9
        '
        Me.ControlloPanelCH9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ControlloPanelCH9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ControlloPanelCH9.BUTTON = False
        Me.ControlloPanelCH9.ColorGBAT = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ControlloPanelCH9.ColorTBCH = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ControlloPanelCH9.GBAT = "OFF"
        Me.ControlloPanelCH9.LABEL = "F09"
        Me.ControlloPanelCH9.Location = New System.Drawing.Point(555, 12)
        Me.ControlloPanelCH9.Name = "ControlloPanelCH9"
        Me.ControlloPanelCH9.Overlap = False
        Me.ControlloPanelCH9.Size = New System.Drawing.Size(70, 150)
        Me.ControlloPanelCH9.TabIndex = 53
        Me.ControlloPanelCH9.TBCH = "OFF"
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.White
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel16.Controls.Add(Me.Label1)
        Me.Panel16.Controls.Add(Me.GroupBox2)
        Me.Panel16.Location = New System.Drawing.Point(624, 208)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(70, 75)
        Me.Panel16.TabIndex = 46
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(-2, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 16)
        Me.Label1.TabIndex = 44
        Me.Label1.Text = "INTERST"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.DomainUpDownINTERS)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 23)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(62, 45)
        Me.GroupBox2.TabIndex = 38
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "ATT"
        '
        'DomainUpDownINTERS
        '
        Me.DomainUpDownINTERS.BackColor = System.Drawing.Color.White
        Me.DomainUpDownINTERS.Items.Add("0dB")
        Me.DomainUpDownINTERS.Items.Add("-1dB")
        Me.DomainUpDownINTERS.Items.Add("-2dB")
        Me.DomainUpDownINTERS.Items.Add("-3dB")
        Me.DomainUpDownINTERS.Items.Add("-4dB")
        Me.DomainUpDownINTERS.Items.Add("-5dB")
        Me.DomainUpDownINTERS.Items.Add("-6dB")
        Me.DomainUpDownINTERS.Items.Add("-7dB")
        Me.DomainUpDownINTERS.Items.Add("-8dB")
        Me.DomainUpDownINTERS.Items.Add("-9dB")
        Me.DomainUpDownINTERS.Items.Add("-10dB")
        Me.DomainUpDownINTERS.Items.Add("-11dB")
        Me.DomainUpDownINTERS.Items.Add("-12dB")
        Me.DomainUpDownINTERS.Items.Add("-13dB")
        Me.DomainUpDownINTERS.Items.Add("-14dB")
        Me.DomainUpDownINTERS.Items.Add("-15dB")
        Me.DomainUpDownINTERS.Items.Add("-16dB")
        Me.DomainUpDownINTERS.Items.Add("-17dB")
        Me.DomainUpDownINTERS.Items.Add("-18dB")
        Me.DomainUpDownINTERS.Items.Add("-19dB")
        Me.DomainUpDownINTERS.Items.Add("-20dB")
        Me.DomainUpDownINTERS.Items.Add("-21dB")
        Me.DomainUpDownINTERS.Items.Add("-22dB")
        Me.DomainUpDownINTERS.Items.Add("-23dB")
        Me.DomainUpDownINTERS.Items.Add("-24dB")
        Me.DomainUpDownINTERS.Items.Add("-25dB")
        Me.DomainUpDownINTERS.Items.Add("-26dB")
        Me.DomainUpDownINTERS.Items.Add("-27dB")
        Me.DomainUpDownINTERS.Items.Add("-28dB")
        Me.DomainUpDownINTERS.Items.Add("-29dB")
        Me.DomainUpDownINTERS.Items.Add("-30dB")
        Me.DomainUpDownINTERS.Location = New System.Drawing.Point(2, 19)
        Me.DomainUpDownINTERS.Name = "DomainUpDownINTERS"
        Me.DomainUpDownINTERS.ReadOnly = True
        Me.DomainUpDownINTERS.Size = New System.Drawing.Size(57, 20)
        Me.DomainUpDownINTERS.TabIndex = 0
        Me.DomainUpDownINTERS.TabStop = False
        Me.DomainUpDownINTERS.Text = "0dB"
        Me.DomainUpDownINTERS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Controls.Add(Me.Label3)
        Me.Panel15.Controls.Add(Me.GroupBox4)
        Me.Panel15.Location = New System.Drawing.Point(769, 12)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(70, 150)
        Me.Panel15.TabIndex = 45
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(18, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 16)
        Me.Label3.TabIndex = 48
        Me.Label3.Text = "BIII"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox4.Controls.Add(Me.DomainUpDownB3)
        Me.GroupBox4.Location = New System.Drawing.Point(3, 43)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(62, 45)
        Me.GroupBox4.TabIndex = 47
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "ATT"
        '
        'DomainUpDownB3
        '
        Me.DomainUpDownB3.BackColor = System.Drawing.Color.White
        Me.DomainUpDownB3.Items.Add("0dB")
        Me.DomainUpDownB3.Items.Add("-1dB")
        Me.DomainUpDownB3.Items.Add("-2dB")
        Me.DomainUpDownB3.Items.Add("-3dB")
        Me.DomainUpDownB3.Items.Add("-4dB")
        Me.DomainUpDownB3.Items.Add("-5dB")
        Me.DomainUpDownB3.Items.Add("-6dB")
        Me.DomainUpDownB3.Items.Add("-7dB")
        Me.DomainUpDownB3.Items.Add("-8dB")
        Me.DomainUpDownB3.Items.Add("-9dB")
        Me.DomainUpDownB3.Items.Add("-10dB")
        Me.DomainUpDownB3.Items.Add("-11dB")
        Me.DomainUpDownB3.Items.Add("-12dB")
        Me.DomainUpDownB3.Items.Add("-13dB")
        Me.DomainUpDownB3.Items.Add("-14dB")
        Me.DomainUpDownB3.Items.Add("-15dB")
        Me.DomainUpDownB3.Items.Add("-16dB")
        Me.DomainUpDownB3.Items.Add("-17dB")
        Me.DomainUpDownB3.Items.Add("-18dB")
        Me.DomainUpDownB3.Items.Add("-19dB")
        Me.DomainUpDownB3.Items.Add("-20dB")
        Me.DomainUpDownB3.Items.Add("-21dB")
        Me.DomainUpDownB3.Items.Add("-22dB")
        Me.DomainUpDownB3.Items.Add("-23dB")
        Me.DomainUpDownB3.Items.Add("-24dB")
        Me.DomainUpDownB3.Items.Add("-25dB")
        Me.DomainUpDownB3.Items.Add("-26dB")
        Me.DomainUpDownB3.Items.Add("-27dB")
        Me.DomainUpDownB3.Items.Add("-28dB")
        Me.DomainUpDownB3.Items.Add("-29dB")
        Me.DomainUpDownB3.Items.Add("-30dB")
        Me.DomainUpDownB3.Location = New System.Drawing.Point(2, 19)
        Me.DomainUpDownB3.Name = "DomainUpDownB3"
        Me.DomainUpDownB3.ReadOnly = True
        Me.DomainUpDownB3.Size = New System.Drawing.Size(57, 20)
        Me.DomainUpDownB3.TabIndex = 0
        Me.DomainUpDownB3.TabStop = False
        Me.DomainUpDownB3.Text = "0dB"
        Me.DomainUpDownB3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(1, 17)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(37, 19)
        Me.TextBox1.TabIndex = 34
        Me.TextBox1.TabStop = False
        Me.TextBox1.Text = "OUT"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.TextBox4)
        Me.Panel3.Location = New System.Drawing.Point(790, 543)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(42, 56)
        Me.Panel3.TabIndex = 66
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.White
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(0, 19)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(37, 14)
        Me.TextBox4.TabIndex = 34
        Me.TextBox4.TabStop = False
        Me.TextBox4.Text = "TEST"
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxTelealim
        '
        Me.TextBoxTelealim.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxTelealim.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTelealim.Location = New System.Drawing.Point(110, 55)
        Me.TextBoxTelealim.Name = "TextBoxTelealim"
        Me.TextBoxTelealim.Size = New System.Drawing.Size(70, 15)
        Me.TextBoxTelealim.TabIndex = 36
        Me.TextBoxTelealim.TabStop = False
        Me.TextBoxTelealim.Text = "TELEALIM"
        Me.TextBoxTelealim.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ComboBoxTeleAlim
        '
        Me.ComboBoxTeleAlim.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxTeleAlim.FormattingEnabled = True
        Me.ComboBoxTeleAlim.Items.AddRange(New Object() {"12V", "24V"})
        Me.ComboBoxTeleAlim.Location = New System.Drawing.Point(111, 24)
        Me.ComboBoxTeleAlim.Name = "ComboBoxTeleAlim"
        Me.ComboBoxTeleAlim.Size = New System.Drawing.Size(69, 28)
        Me.ComboBoxTeleAlim.TabIndex = 35
        Me.ComboBoxTeleAlim.TabStop = False
        Me.ComboBoxTeleAlim.Text = "12V"
        '
        'TextBoxConfig
        '
        Me.TextBoxConfig.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxConfig.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxConfig.Location = New System.Drawing.Point(5, 55)
        Me.TextBoxConfig.Name = "TextBoxConfig"
        Me.TextBoxConfig.Size = New System.Drawing.Size(76, 15)
        Me.TextBoxConfig.TabIndex = 34
        Me.TextBoxConfig.TabStop = False
        Me.TextBoxConfig.Text = "CONFIG"
        Me.TextBoxConfig.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ComboBoxCONFIG
        '
        Me.ComboBoxCONFIG.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxCONFIG.FormattingEnabled = True
        Me.ComboBoxCONFIG.Items.AddRange(New Object() {"280U", "262U", "253U", "2701", "2611", "2521"})
        Me.ComboBoxCONFIG.Location = New System.Drawing.Point(6, 24)
        Me.ComboBoxCONFIG.Name = "ComboBoxCONFIG"
        Me.ComboBoxCONFIG.Size = New System.Drawing.Size(75, 28)
        Me.ComboBoxCONFIG.TabIndex = 33
        Me.ComboBoxCONFIG.TabStop = False
        Me.ComboBoxCONFIG.Text = "280U"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.TextBox1)
        Me.Panel2.Location = New System.Drawing.Point(861, 543)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(42, 56)
        Me.Panel2.TabIndex = 64
        '
        'GroupBoxStatus
        '
        Me.GroupBoxStatus.Controls.Add(Me.TextBoxTelealim)
        Me.GroupBoxStatus.Controls.Add(Me.ComboBoxTeleAlim)
        Me.GroupBoxStatus.Controls.Add(Me.TextBoxConfig)
        Me.GroupBoxStatus.Controls.Add(Me.ComboBoxCONFIG)
        Me.GroupBoxStatus.Location = New System.Drawing.Point(14, 5)
        Me.GroupBoxStatus.Name = "GroupBoxStatus"
        Me.GroupBoxStatus.Size = New System.Drawing.Size(215, 90)
        Me.GroupBoxStatus.TabIndex = 55
        Me.GroupBoxStatus.TabStop = False
        Me.GroupBoxStatus.Text = "STATUS"
        '
        'TextBoxFOOT
        '
        Me.TextBoxFOOT.BackColor = System.Drawing.Color.White
        Me.TextBoxFOOT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFOOT.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxFOOT.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFOOT.Location = New System.Drawing.Point(10, 621)
        Me.TextBoxFOOT.Name = "TextBoxFOOT"
        Me.TextBoxFOOT.ReadOnly = True
        Me.TextBoxFOOT.Size = New System.Drawing.Size(606, 31)
        Me.TextBoxFOOT.TabIndex = 52
        Me.TextBoxFOOT.TabStop = False
        Me.TextBoxFOOT.Text = "ITALIANO"
        '
        'GroupBoxCommand
        '
        Me.GroupBoxCommand.Controls.Add(Me.TextBoxRepeat)
        Me.GroupBoxCommand.Controls.Add(Me.PulsanteHELP)
        Me.GroupBoxCommand.Controls.Add(Me.PulsanteINFO)
        Me.GroupBoxCommand.Controls.Add(Me.PulsantePRINT)
        Me.GroupBoxCommand.Controls.Add(Me.ComboBoxCOM)
        Me.GroupBoxCommand.Controls.Add(Me.PulsanteUpdateFW)
        Me.GroupBoxCommand.Controls.Add(Me.PulsanteSAVE)
        Me.GroupBoxCommand.Controls.Add(Me.PulsanteLOAD)
        Me.GroupBoxCommand.Controls.Add(Me.PulsanteResetMask)
        Me.GroupBoxCommand.Controls.Add(Me.PulsanteREAD)
        Me.GroupBoxCommand.Controls.Add(Me.PulsanteWRITE)
        Me.GroupBoxCommand.Location = New System.Drawing.Point(242, 4)
        Me.GroupBoxCommand.Name = "GroupBoxCommand"
        Me.GroupBoxCommand.Size = New System.Drawing.Size(674, 91)
        Me.GroupBoxCommand.TabIndex = 56
        Me.GroupBoxCommand.TabStop = False
        Me.GroupBoxCommand.Text = "COMMAND"
        '
        'TextBoxRepeat
        '
        Me.TextBoxRepeat.BackColor = System.Drawing.Color.White
        Me.TextBoxRepeat.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxRepeat.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxRepeat.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRepeat.ForeColor = System.Drawing.Color.Red
        Me.TextBoxRepeat.Location = New System.Drawing.Point(111, 61)
        Me.TextBoxRepeat.Name = "TextBoxRepeat"
        Me.TextBoxRepeat.ReadOnly = True
        Me.TextBoxRepeat.Size = New System.Drawing.Size(546, 22)
        Me.TextBoxRepeat.TabIndex = 84
        Me.TextBoxRepeat.TabStop = False
        Me.TextBoxRepeat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PulsanteHELP
        '
        Me.PulsanteHELP.BackColor = System.Drawing.Color.White
        Me.PulsanteHELP.Location = New System.Drawing.Point(104, 12)
        Me.PulsanteHELP.Margin = New System.Windows.Forms.Padding(0)
        Me.PulsanteHELP.Name = "PulsanteHELP"
        Me.PulsanteHELP.SFONDO = CType(CType(resources.GetObject("PulsanteHELP.SFONDO"), System.Drawing.Image), System.Drawing.Image)
        Me.PulsanteHELP.Size = New System.Drawing.Size(48, 48)
        Me.PulsanteHELP.TabIndex = 39
        Me.PulsanteHELP.TESTO = "Label1"
        '
        'PulsanteINFO
        '
        Me.PulsanteINFO.BackColor = System.Drawing.Color.White
        Me.PulsanteINFO.Location = New System.Drawing.Point(615, 10)
        Me.PulsanteINFO.Margin = New System.Windows.Forms.Padding(0)
        Me.PulsanteINFO.Name = "PulsanteINFO"
        Me.PulsanteINFO.SFONDO = CType(CType(resources.GetObject("PulsanteINFO.SFONDO"), System.Drawing.Image), System.Drawing.Image)
        Me.PulsanteINFO.Size = New System.Drawing.Size(48, 48)
        Me.PulsanteINFO.TabIndex = 38
        Me.PulsanteINFO.TESTO = "INFO"
        '
        'PulsantePRINT
        '
        Me.PulsantePRINT.BackColor = System.Drawing.Color.White
        Me.PulsantePRINT.Location = New System.Drawing.Point(562, 10)
        Me.PulsantePRINT.Margin = New System.Windows.Forms.Padding(0)
        Me.PulsantePRINT.Name = "PulsantePRINT"
        Me.PulsantePRINT.SFONDO = CType(CType(resources.GetObject("PulsantePRINT.SFONDO"), System.Drawing.Image), System.Drawing.Image)
        Me.PulsantePRINT.Size = New System.Drawing.Size(48, 48)
        Me.PulsantePRINT.TabIndex = 37
        Me.PulsantePRINT.TESTO = "Label1"
        '
        'ComboBoxCOM
        '
        Me.ComboBoxCOM.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxCOM.FormattingEnabled = True
        Me.ComboBoxCOM.Items.AddRange(New Object() {"COM1"})
        Me.ComboBoxCOM.Location = New System.Drawing.Point(7, 25)
        Me.ComboBoxCOM.Name = "ComboBoxCOM"
        Me.ComboBoxCOM.Size = New System.Drawing.Size(94, 28)
        Me.ComboBoxCOM.TabIndex = 37
        Me.ComboBoxCOM.TabStop = False
        Me.ComboBoxCOM.Text = "COM1"
        '
        'PulsanteUpdateFW
        '
        Me.PulsanteUpdateFW.BackColor = System.Drawing.Color.White
        Me.PulsanteUpdateFW.Location = New System.Drawing.Point(509, 10)
        Me.PulsanteUpdateFW.Margin = New System.Windows.Forms.Padding(0)
        Me.PulsanteUpdateFW.Name = "PulsanteUpdateFW"
        Me.PulsanteUpdateFW.SFONDO = CType(CType(resources.GetObject("PulsanteUpdateFW.SFONDO"), System.Drawing.Image), System.Drawing.Image)
        Me.PulsanteUpdateFW.Size = New System.Drawing.Size(48, 48)
        Me.PulsanteUpdateFW.TabIndex = 36
        Me.PulsanteUpdateFW.TESTO = "Label1"
        '
        'PulsanteSAVE
        '
        Me.PulsanteSAVE.BackColor = System.Drawing.Color.White
        Me.PulsanteSAVE.Location = New System.Drawing.Point(442, 10)
        Me.PulsanteSAVE.Margin = New System.Windows.Forms.Padding(0)
        Me.PulsanteSAVE.Name = "PulsanteSAVE"
        Me.PulsanteSAVE.SFONDO = CType(CType(resources.GetObject("PulsanteSAVE.SFONDO"), System.Drawing.Image), System.Drawing.Image)
        Me.PulsanteSAVE.Size = New System.Drawing.Size(48, 48)
        Me.PulsanteSAVE.TabIndex = 35
        Me.PulsanteSAVE.TESTO = "Label1"
        '
        'PulsanteLOAD
        '
        Me.PulsanteLOAD.BackColor = System.Drawing.Color.White
        Me.PulsanteLOAD.Location = New System.Drawing.Point(389, 10)
        Me.PulsanteLOAD.Margin = New System.Windows.Forms.Padding(0)
        Me.PulsanteLOAD.Name = "PulsanteLOAD"
        Me.PulsanteLOAD.SFONDO = CType(CType(resources.GetObject("PulsanteLOAD.SFONDO"), System.Drawing.Image), System.Drawing.Image)
        Me.PulsanteLOAD.Size = New System.Drawing.Size(48, 48)
        Me.PulsanteLOAD.TabIndex = 34
        Me.PulsanteLOAD.TESTO = "Label1"
        '
        'PulsanteResetMask
        '
        Me.PulsanteResetMask.BackColor = System.Drawing.Color.White
        Me.PulsanteResetMask.Location = New System.Drawing.Point(308, 10)
        Me.PulsanteResetMask.Margin = New System.Windows.Forms.Padding(0)
        Me.PulsanteResetMask.Name = "PulsanteResetMask"
        Me.PulsanteResetMask.SFONDO = CType(CType(resources.GetObject("PulsanteResetMask.SFONDO"), System.Drawing.Image), System.Drawing.Image)
        Me.PulsanteResetMask.Size = New System.Drawing.Size(48, 48)
        Me.PulsanteResetMask.TabIndex = 33
        Me.PulsanteResetMask.TESTO = "Label1"
        '
        'PulsanteREAD
        '
        Me.PulsanteREAD.BackColor = System.Drawing.Color.White
        Me.PulsanteREAD.Location = New System.Drawing.Point(202, 10)
        Me.PulsanteREAD.Margin = New System.Windows.Forms.Padding(0)
        Me.PulsanteREAD.Name = "PulsanteREAD"
        Me.PulsanteREAD.SFONDO = CType(CType(resources.GetObject("PulsanteREAD.SFONDO"), System.Drawing.Image), System.Drawing.Image)
        Me.PulsanteREAD.Size = New System.Drawing.Size(48, 48)
        Me.PulsanteREAD.TabIndex = 0
        Me.PulsanteREAD.TESTO = "Label1"
        '
        'PulsanteWRITE
        '
        Me.PulsanteWRITE.BackColor = System.Drawing.Color.White
        Me.PulsanteWRITE.Location = New System.Drawing.Point(255, 10)
        Me.PulsanteWRITE.Margin = New System.Windows.Forms.Padding(0)
        Me.PulsanteWRITE.Name = "PulsanteWRITE"
        Me.PulsanteWRITE.SFONDO = CType(CType(resources.GetObject("PulsanteWRITE.SFONDO"), System.Drawing.Image), System.Drawing.Image)
        Me.PulsanteWRITE.Size = New System.Drawing.Size(48, 48)
        Me.PulsanteWRITE.TabIndex = 1
        Me.PulsanteWRITE.TESTO = "Label1"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(444, 553)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 82
        Me.Button1.Text = "config celle"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'ControlloINB3
        '
        Me.ControlloINB3.LedVISIBILE = True
        Me.ControlloINB3.Location = New System.Drawing.Point(790, 98)
        Me.ControlloINB3.Margin = New System.Windows.Forms.Padding(0)
        Me.ControlloINB3.Name = "ControlloINB3"
        Me.ControlloINB3.NOME = "B3"
        Me.ControlloINB3.SFONDO_COLOR = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ControlloINB3.SFONDO_IMG = CType(resources.GetObject("ControlloINB3.SFONDO_IMG"), System.Drawing.Image)
        Me.ControlloINB3.Size = New System.Drawing.Size(38, 56)
        Me.ControlloINB3.SUPPLYON = False
        Me.ControlloINB3.TabIndex = 81
        Me.ControlloINB3.TESTO = "Label1"
        '
        'ControlloINB1
        '
        Me.ControlloINB1.LedVISIBILE = True
        Me.ControlloINB1.Location = New System.Drawing.Point(861, 98)
        Me.ControlloINB1.Margin = New System.Windows.Forms.Padding(0)
        Me.ControlloINB1.Name = "ControlloINB1"
        Me.ControlloINB1.NOME = "B1"
        Me.ControlloINB1.SFONDO_COLOR = System.Drawing.Color.Gray
        Me.ControlloINB1.SFONDO_IMG = CType(resources.GetObject("ControlloINB1.SFONDO_IMG"), System.Drawing.Image)
        Me.ControlloINB1.Size = New System.Drawing.Size(38, 56)
        Me.ControlloINB1.SUPPLYON = False
        Me.ControlloINB1.TabIndex = 80
        Me.ControlloINB1.TESTO = "Label1"
        '
        'ControlloIN4
        '
        Me.ControlloIN4.LedVISIBILE = True
        Me.ControlloIN4.Location = New System.Drawing.Point(681, 98)
        Me.ControlloIN4.Margin = New System.Windows.Forms.Padding(0)
        Me.ControlloIN4.Name = "ControlloIN4"
        Me.ControlloIN4.NOME = "U4"
        Me.ControlloIN4.SFONDO_COLOR = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ControlloIN4.SFONDO_IMG = CType(resources.GetObject("ControlloIN4.SFONDO_IMG"), System.Drawing.Image)
        Me.ControlloIN4.Size = New System.Drawing.Size(38, 56)
        Me.ControlloIN4.SUPPLYON = False
        Me.ControlloIN4.TabIndex = 79
        Me.ControlloIN4.TESTO = "Label1"
        '
        'ControlloIN3
        '
        Me.ControlloIN3.LedVISIBILE = True
        Me.ControlloIN3.Location = New System.Drawing.Point(475, 98)
        Me.ControlloIN3.Margin = New System.Windows.Forms.Padding(0)
        Me.ControlloIN3.Name = "ControlloIN3"
        Me.ControlloIN3.NOME = "U3"
        Me.ControlloIN3.SFONDO_COLOR = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ControlloIN3.SFONDO_IMG = CType(resources.GetObject("ControlloIN3.SFONDO_IMG"), System.Drawing.Image)
        Me.ControlloIN3.Size = New System.Drawing.Size(38, 56)
        Me.ControlloIN3.SUPPLYON = False
        Me.ControlloIN3.TabIndex = 78
        Me.ControlloIN3.TESTO = "Label1"
        '
        'ControlloIN2
        '
        Me.ControlloIN2.LedVISIBILE = True
        Me.ControlloIN2.Location = New System.Drawing.Point(266, 98)
        Me.ControlloIN2.Margin = New System.Windows.Forms.Padding(0)
        Me.ControlloIN2.Name = "ControlloIN2"
        Me.ControlloIN2.NOME = "U2"
        Me.ControlloIN2.SFONDO_COLOR = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ControlloIN2.SFONDO_IMG = CType(resources.GetObject("ControlloIN2.SFONDO_IMG"), System.Drawing.Image)
        Me.ControlloIN2.Size = New System.Drawing.Size(38, 56)
        Me.ControlloIN2.SUPPLYON = False
        Me.ControlloIN2.TabIndex = 77
        Me.ControlloIN2.TESTO = "Label1"
        '
        'ControlloIN1
        '
        Me.ControlloIN1.LedVISIBILE = True
        Me.ControlloIN1.Location = New System.Drawing.Point(61, 98)
        Me.ControlloIN1.Margin = New System.Windows.Forms.Padding(0)
        Me.ControlloIN1.Name = "ControlloIN1"
        Me.ControlloIN1.NOME = "U1"
        Me.ControlloIN1.SFONDO_COLOR = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ControlloIN1.SFONDO_IMG = CType(resources.GetObject("ControlloIN1.SFONDO_IMG"), System.Drawing.Image)
        Me.ControlloIN1.Size = New System.Drawing.Size(38, 56)
        Me.ControlloIN1.SUPPLYON = False
        Me.ControlloIN1.TabIndex = 76
        Me.ControlloIN1.TESTO = "Label1"
        '
        'PulsanteEXIT
        '
        Me.PulsanteEXIT.BackColor = System.Drawing.Color.White
        Me.PulsanteEXIT.Location = New System.Drawing.Point(867, 609)
        Me.PulsanteEXIT.Margin = New System.Windows.Forms.Padding(0)
        Me.PulsanteEXIT.Name = "PulsanteEXIT"
        Me.PulsanteEXIT.SFONDO = CType(CType(resources.GetObject("PulsanteEXIT.SFONDO"), System.Drawing.Image), System.Drawing.Image)
        Me.PulsanteEXIT.Size = New System.Drawing.Size(48, 48)
        Me.PulsanteEXIT.TabIndex = 75
        Me.PulsanteEXIT.TESTO = "Label1"
        '
        'PulsanteBACK
        '
        Me.PulsanteBACK.BackColor = System.Drawing.Color.White
        Me.PulsanteBACK.Location = New System.Drawing.Point(812, 609)
        Me.PulsanteBACK.Margin = New System.Windows.Forms.Padding(0)
        Me.PulsanteBACK.Name = "PulsanteBACK"
        Me.PulsanteBACK.SFONDO = CType(CType(resources.GetObject("PulsanteBACK.SFONDO"), System.Drawing.Image), System.Drawing.Image)
        Me.PulsanteBACK.Size = New System.Drawing.Size(48, 48)
        Me.PulsanteBACK.TabIndex = 39
        Me.PulsanteBACK.TESTO = "Label1"
        '
        'PictureBoxLogo
        '
        Me.PictureBoxLogo.Image = CType(resources.GetObject("PictureBoxLogo.Image"), System.Drawing.Image)
        Me.PictureBoxLogo.Location = New System.Drawing.Point(16, 563)
        Me.PictureBoxLogo.Name = "PictureBoxLogo"
        Me.PictureBoxLogo.Size = New System.Drawing.Size(295, 37)
        Me.PictureBoxLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxLogo.TabIndex = 53
        Me.PictureBoxLogo.TabStop = False
        '
        'FormAT50_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(924, 676)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ControlloINB3)
        Me.Controls.Add(Me.ControlloINB1)
        Me.Controls.Add(Me.ControlloIN4)
        Me.Controls.Add(Me.ControlloIN3)
        Me.Controls.Add(Me.ControlloIN2)
        Me.Controls.Add(Me.ControlloIN1)
        Me.Controls.Add(Me.PulsanteEXIT)
        Me.Controls.Add(Me.PulsanteBACK)
        Me.Controls.Add(Me.TextBoxMSG)
        Me.Controls.Add(Me.PictureBoxLogo)
        Me.Controls.Add(Me.PanelMAIN)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.GroupBoxStatus)
        Me.Controls.Add(Me.TextBoxFOOT)
        Me.Controls.Add(Me.GroupBoxCommand)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FormAT50_Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AT50 GUI"
        Me.TopMost = True
        Me.GroupBox3.ResumeLayout(False)
        Me.PanelMAIN.ResumeLayout(False)
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.GroupBoxInfo.ResumeLayout(False)
        Me.GroupBoxInfo.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxP4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxP1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelUHF.ResumeLayout(False)
        Me.PanelUHF.PerformLayout()
        Me.GroupBoxUHF.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBoxStatus.ResumeLayout(False)
        Me.GroupBoxStatus.PerformLayout()
        Me.GroupBoxCommand.ResumeLayout(False)
        Me.GroupBoxCommand.PerformLayout()
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
