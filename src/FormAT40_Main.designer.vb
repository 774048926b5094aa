Partial Class FormAT40_Main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormAT40_Main))
        Me.TextBoxMSG = New System.Windows.Forms.TextBox()
        Me.TextBoxFOOT = New System.Windows.Forms.TextBox()
        Me.TextBoxLED = New System.Windows.Forms.TextBox()
        Me.PanelU1 = New System.Windows.Forms.Panel()
        Me.TextBoxU1 = New System.Windows.Forms.TextBox()
        Me.ButtonTA1 = New System.Windows.Forms.Button()
        Me.GroupBoxStatus = New System.Windows.Forms.GroupBox()
        Me.TextBoxBusy = New System.Windows.Forms.TextBox()
        Me.PictureBoxBusy = New System.Windows.Forms.PictureBox()
        Me.TextBoxTelealim = New System.Windows.Forms.TextBox()
        Me.ComboBoxTeleAlim = New System.Windows.Forms.ComboBox()
        Me.TextBoxConfig = New System.Windows.Forms.TextBox()
        Me.ComboBoxCONFIG = New System.Windows.Forms.ComboBox()
        Me.PictureBoxLED = New System.Windows.Forms.PictureBox()
        Me.TextBoxPC = New System.Windows.Forms.TextBox()
        Me.GroupBoxCommand = New System.Windows.Forms.GroupBox()
        Me.ButtonLVL = New System.Windows.Forms.Button()
        Me.ButtonPSW = New System.Windows.Forms.Button()
        Me.TextBoxRepeat = New System.Windows.Forms.TextBox()
        Me.ButtonUpdateFW = New System.Windows.Forms.Button()
        Me.ButtonResetMask = New System.Windows.Forms.Button()
        Me.ButtonREAD = New System.Windows.Forms.Button()
        Me.ButtonWRITE = New System.Windows.Forms.Button()
        Me.ButtonLOAD = New System.Windows.Forms.Button()
        Me.ButtonSAVE = New System.Windows.Forms.Button()
        Me.ButtonINFO = New System.Windows.Forms.Button()
        Me.ButtonPRINT = New System.Windows.Forms.Button()
        Me.PanelU2 = New System.Windows.Forms.Panel()
        Me.TextBoxU2 = New System.Windows.Forms.TextBox()
        Me.ButtonTA2 = New System.Windows.Forms.Button()
        Me.PanelU3 = New System.Windows.Forms.Panel()
        Me.TextBoxU3 = New System.Windows.Forms.TextBox()
        Me.ButtonTA3 = New System.Windows.Forms.Button()
        Me.PanelU4 = New System.Windows.Forms.Panel()
        Me.TextBoxU4 = New System.Windows.Forms.TextBox()
        Me.ButtonTA4 = New System.Windows.Forms.Button()
        Me.PanelUB1 = New System.Windows.Forms.Panel()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBoxB1 = New System.Windows.Forms.TextBox()
        Me.ButtonTAB1 = New System.Windows.Forms.Button()
        Me.PanelUB3 = New System.Windows.Forms.Panel()
        Me.TextBoxB3 = New System.Windows.Forms.TextBox()
        Me.ButtonTAB3 = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.PanelUtest = New System.Windows.Forms.Panel()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.PanelMAIN = New System.Windows.Forms.Panel()
        Me.TextBoxAL = New System.Windows.Forms.TextBox()
        Me.PanelAutoLev = New System.Windows.Forms.Panel()
        Me.LabelALH = New System.Windows.Forms.Label()
        Me.NumericUpDownAUTOLEV = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PanelBi = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBoxAB1 = New System.Windows.Forms.GroupBox()
        Me.DomainUpDownB1 = New System.Windows.Forms.DomainUpDown()
        Me.PanelBiii = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBoxAB3 = New System.Windows.Forms.GroupBox()
        Me.DomainUpDownB3 = New System.Windows.Forms.DomainUpDown()
        Me.PanelInt = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.DomainUpDownINTERS = New System.Windows.Forms.DomainUpDown()
        Me.PanelSat = New System.Windows.Forms.Panel()
        Me.GroupBoxBandSat = New System.Windows.Forms.GroupBox()
        Me.DomainUpDownBandSat = New System.Windows.Forms.DomainUpDown()
        Me.GroupBoxAlimSat = New System.Windows.Forms.GroupBox()
        Me.DomainUpDownDCSat = New System.Windows.Forms.DomainUpDown()
        Me.GroupBoxAttenSat = New System.Windows.Forms.GroupBox()
        Me.DomainUpDownSAT = New System.Windows.Forms.DomainUpDown()
        Me.GroupBoxRel = New System.Windows.Forms.GroupBox()
        Me.TextBoxH = New System.Windows.Forms.TextBox()
        Me.TextBoxF = New System.Windows.Forms.TextBox()
        Me.TextBoxNserie = New System.Windows.Forms.TextBox()
        Me.TextBoxNS = New System.Windows.Forms.TextBox()
        Me.TextBoxFW = New System.Windows.Forms.TextBox()
        Me.TextBoxHW = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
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
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShapeSAT2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShapeSAT1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape133 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape31 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShapeB11 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape132 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape13 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShapeOUT = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShapeB3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShapeB1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShapeF10 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShapeF9 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShapeF8 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShapeF7 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShapeF6 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShapeF5 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShapeF4 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShapeF3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShapeF2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShapeF1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.PanelSatOUT = New System.Windows.Forms.Panel()
        Me.TextBoxSATout = New System.Windows.Forms.TextBox()
        Me.PanelSatIN = New System.Windows.Forms.Panel()
        Me.TextBoxSATin = New System.Windows.Forms.TextBox()
        Me.ComboBoxAU1 = New System.Windows.Forms.ComboBox()
        Me.TextBoxA1 = New System.Windows.Forms.TextBox()
        Me.TextBoxA2 = New System.Windows.Forms.TextBox()
        Me.ComboBoxAU2 = New System.Windows.Forms.ComboBox()
        Me.TextBoxA3 = New System.Windows.Forms.TextBox()
        Me.ComboBoxAU3 = New System.Windows.Forms.ComboBox()
        Me.TextBoxA4 = New System.Windows.Forms.TextBox()
        Me.ComboBoxAU4 = New System.Windows.Forms.ComboBox()
        Me.TimerBlink = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.GroupBoxU1 = New System.Windows.Forms.GroupBox()
        Me.DomainUpDownU1 = New System.Windows.Forms.DomainUpDown()
        Me.GroupBoxU2 = New System.Windows.Forms.GroupBox()
        Me.DomainUpDownU2 = New System.Windows.Forms.DomainUpDown()
        Me.GroupBoxU3 = New System.Windows.Forms.GroupBox()
        Me.DomainUpDownU3 = New System.Windows.Forms.DomainUpDown()
        Me.GroupBoxU4 = New System.Windows.Forms.GroupBox()
        Me.DomainUpDownU4 = New System.Windows.Forms.DomainUpDown()
        Me.ButtonBACK = New System.Windows.Forms.Button()
        Me.ButtonEXIT = New System.Windows.Forms.Button()
        Me.PictureBoxLogo = New System.Windows.Forms.PictureBox()
        Me.ButtonMeas = New System.Windows.Forms.Button()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.TextBoxPSW = New System.Windows.Forms.TextBox()
        Me.ButtonADC = New System.Windows.Forms.Button()
        Me.TextBoxADC = New System.Windows.Forms.TextBox()
        Me.TextBoxLVLREF = New System.Windows.Forms.TextBox()
        Me.ButtonLVLREF = New System.Windows.Forms.Button()
        Me.NumericUpDownLVLREF = New System.Windows.Forms.NumericUpDown()
        Me.PanelU1.SuspendLayout()
        Me.GroupBoxStatus.SuspendLayout()
        CType(Me.PictureBoxBusy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxLED, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxCommand.SuspendLayout()
        Me.PanelU2.SuspendLayout()
        Me.PanelU3.SuspendLayout()
        Me.PanelU4.SuspendLayout()
        Me.PanelUB1.SuspendLayout()
        Me.PanelUB3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PanelUtest.SuspendLayout()
        Me.PanelMAIN.SuspendLayout()
        Me.PanelAutoLev.SuspendLayout()
        CType(Me.NumericUpDownAUTOLEV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBi.SuspendLayout()
        Me.GroupBoxAB1.SuspendLayout()
        Me.PanelBiii.SuspendLayout()
        Me.GroupBoxAB3.SuspendLayout()
        Me.PanelInt.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.PanelSat.SuspendLayout()
        Me.GroupBoxBandSat.SuspendLayout()
        Me.GroupBoxAlimSat.SuspendLayout()
        Me.GroupBoxAttenSat.SuspendLayout()
        Me.GroupBoxRel.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.PanelSatOUT.SuspendLayout()
        Me.PanelSatIN.SuspendLayout()
        Me.GroupBoxU1.SuspendLayout()
        Me.GroupBoxU2.SuspendLayout()
        Me.GroupBoxU3.SuspendLayout()
        Me.GroupBoxU4.SuspendLayout()
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownLVLREF, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextBoxMSG
        '
        Me.TextBoxMSG.BackColor = System.Drawing.Color.White
        Me.TextBoxMSG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxMSG.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxMSG.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxMSG.Location = New System.Drawing.Point(638, 629)
        Me.TextBoxMSG.Multiline = True
        Me.TextBoxMSG.Name = "TextBoxMSG"
        Me.TextBoxMSG.ReadOnly = True
        Me.TextBoxMSG.Size = New System.Drawing.Size(146, 35)
        Me.TextBoxMSG.TabIndex = 20
        Me.TextBoxMSG.TabStop = False
        Me.TextBoxMSG.Text = "ITALIANO"
        Me.TextBoxMSG.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxFOOT
        '
        Me.TextBoxFOOT.BackColor = System.Drawing.Color.White
        Me.TextBoxFOOT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFOOT.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxFOOT.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFOOT.Location = New System.Drawing.Point(8, 629)
        Me.TextBoxFOOT.Multiline = True
        Me.TextBoxFOOT.Name = "TextBoxFOOT"
        Me.TextBoxFOOT.ReadOnly = True
        Me.TextBoxFOOT.Size = New System.Drawing.Size(624, 35)
        Me.TextBoxFOOT.TabIndex = 23
        Me.TextBoxFOOT.TabStop = False
        Me.TextBoxFOOT.Text = "ITALIANO"
        '
        'TextBoxLED
        '
        Me.TextBoxLED.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxLED.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLED.Location = New System.Drawing.Point(176, 13)
        Me.TextBoxLED.Name = "TextBoxLED"
        Me.TextBoxLED.Size = New System.Drawing.Size(115, 15)
        Me.TextBoxLED.TabIndex = 32
        Me.TextBoxLED.TabStop = False
        Me.TextBoxLED.Text = "NON CONNESSO"
        Me.TextBoxLED.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PanelU1
        '
        Me.PanelU1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PanelU1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelU1.Controls.Add(Me.TextBoxU1)
        Me.PanelU1.Controls.Add(Me.ButtonTA1)
        Me.PanelU1.Location = New System.Drawing.Point(45, 98)
        Me.PanelU1.Name = "PanelU1"
        Me.PanelU1.Size = New System.Drawing.Size(38, 56)
        Me.PanelU1.TabIndex = 33
        '
        'TextBoxU1
        '
        Me.TextBoxU1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TextBoxU1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxU1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxU1.Location = New System.Drawing.Point(0, 2)
        Me.TextBoxU1.Name = "TextBoxU1"
        Me.TextBoxU1.ReadOnly = True
        Me.TextBoxU1.Size = New System.Drawing.Size(37, 22)
        Me.TextBoxU1.TabIndex = 34
        Me.TextBoxU1.TabStop = False
        Me.TextBoxU1.Text = "U1"
        Me.TextBoxU1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonTA1
        '
        Me.ButtonTA1.FlatAppearance.BorderSize = 0
        Me.ButtonTA1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonTA1.Image = My.Resources.Resources._1_ledgrey
        Me.ButtonTA1.Location = New System.Drawing.Point(3, 22)
        Me.ButtonTA1.Name = "ButtonTA1"
        Me.ButtonTA1.Size = New System.Drawing.Size(30, 30)
        Me.ButtonTA1.TabIndex = 34
        Me.ButtonTA1.TabStop = False
        Me.ButtonTA1.UseVisualStyleBackColor = True
        '
        'GroupBoxStatus
        '
        Me.GroupBoxStatus.Controls.Add(Me.TextBoxBusy)
        Me.GroupBoxStatus.Controls.Add(Me.PictureBoxBusy)
        Me.GroupBoxStatus.Controls.Add(Me.TextBoxTelealim)
        Me.GroupBoxStatus.Controls.Add(Me.ComboBoxTeleAlim)
        Me.GroupBoxStatus.Controls.Add(Me.TextBoxConfig)
        Me.GroupBoxStatus.Controls.Add(Me.ComboBoxCONFIG)
        Me.GroupBoxStatus.Controls.Add(Me.TextBoxLED)
        Me.GroupBoxStatus.Controls.Add(Me.PictureBoxLED)
        Me.GroupBoxStatus.Location = New System.Drawing.Point(8, 2)
        Me.GroupBoxStatus.Name = "GroupBoxStatus"
        Me.GroupBoxStatus.Size = New System.Drawing.Size(325, 94)
        Me.GroupBoxStatus.TabIndex = 34
        Me.GroupBoxStatus.TabStop = False
        Me.GroupBoxStatus.Text = "STATUS"
        '
        'TextBoxBusy
        '
        Me.TextBoxBusy.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxBusy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxBusy.Location = New System.Drawing.Point(176, 45)
        Me.TextBoxBusy.Name = "TextBoxBusy"
        Me.TextBoxBusy.Size = New System.Drawing.Size(115, 15)
        Me.TextBoxBusy.TabIndex = 38
        Me.TextBoxBusy.TabStop = False
        Me.TextBoxBusy.Text = "OCCUPATO"
        Me.TextBoxBusy.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBoxBusy
        '
        Me.PictureBoxBusy.Image = My.Resources.Resources._1_ledgrey
        Me.PictureBoxBusy.Location = New System.Drawing.Point(297, 42)
        Me.PictureBoxBusy.Name = "PictureBoxBusy"
        Me.PictureBoxBusy.Size = New System.Drawing.Size(22, 22)
        Me.PictureBoxBusy.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxBusy.TabIndex = 37
        Me.PictureBoxBusy.TabStop = False
        '
        'TextBoxTelealim
        '
        Me.TextBoxTelealim.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxTelealim.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTelealim.Location = New System.Drawing.Point(91, 49)
        Me.TextBoxTelealim.Multiline = True
        Me.TextBoxTelealim.Name = "TextBoxTelealim"
        Me.TextBoxTelealim.Size = New System.Drawing.Size(86, 38)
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
        Me.ComboBoxTeleAlim.Location = New System.Drawing.Point(99, 18)
        Me.ComboBoxTeleAlim.Name = "ComboBoxTeleAlim"
        Me.ComboBoxTeleAlim.Size = New System.Drawing.Size(69, 28)
        Me.ComboBoxTeleAlim.TabIndex = 35
        Me.ComboBoxTeleAlim.TabStop = False
        Me.ComboBoxTeleAlim.Text = "12V"
        '
        'TextBoxConfig
        '
        Me.TextBoxConfig.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxConfig.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxConfig.Location = New System.Drawing.Point(8, 49)
        Me.TextBoxConfig.Multiline = True
        Me.TextBoxConfig.Name = "TextBoxConfig"
        Me.TextBoxConfig.Size = New System.Drawing.Size(80, 38)
        Me.TextBoxConfig.TabIndex = 34
        Me.TextBoxConfig.TabStop = False
        Me.TextBoxConfig.Text = "CONFIG"
        Me.TextBoxConfig.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ComboBoxCONFIG
        '
        Me.ComboBoxCONFIG.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxCONFIG.FormattingEnabled = True
        Me.ComboBoxCONFIG.Items.AddRange(New Object() {"10U1", "9001", "6040", "6031", "5050", "5041", "2800", "2701", "2440", "2431", "2341", "2350"})
        Me.ComboBoxCONFIG.Location = New System.Drawing.Point(12, 18)
        Me.ComboBoxCONFIG.Name = "ComboBoxCONFIG"
        Me.ComboBoxCONFIG.Size = New System.Drawing.Size(75, 28)
        Me.ComboBoxCONFIG.TabIndex = 33
        Me.ComboBoxCONFIG.TabStop = False
        Me.ComboBoxCONFIG.Text = "2431"
        '
        'PictureBoxLED
        '
        Me.PictureBoxLED.Image = My.Resources.Resources._1_ledgrey
        Me.PictureBoxLED.Location = New System.Drawing.Point(297, 9)
        Me.PictureBoxLED.Name = "PictureBoxLED"
        Me.PictureBoxLED.Size = New System.Drawing.Size(22, 22)
        Me.PictureBoxLED.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxLED.TabIndex = 31
        Me.PictureBoxLED.TabStop = False
        '
        'TextBoxPC
        '
        Me.TextBoxPC.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBoxPC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxPC.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxPC.Location = New System.Drawing.Point(5, 29)
        Me.TextBoxPC.Name = "TextBoxPC"
        Me.TextBoxPC.ReadOnly = True
        Me.TextBoxPC.Size = New System.Drawing.Size(292, 19)
        Me.TextBoxPC.TabIndex = 35
        Me.TextBoxPC.TabStop = False
        Me.TextBoxPC.Text = "AT40 Graphic User Interface"
        Me.TextBoxPC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBoxCommand
        '
        Me.GroupBoxCommand.Controls.Add(Me.ButtonLVL)
        Me.GroupBoxCommand.Controls.Add(Me.ButtonPSW)
        Me.GroupBoxCommand.Controls.Add(Me.TextBoxRepeat)
        Me.GroupBoxCommand.Controls.Add(Me.ButtonUpdateFW)
        Me.GroupBoxCommand.Controls.Add(Me.ButtonResetMask)
        Me.GroupBoxCommand.Controls.Add(Me.ButtonREAD)
        Me.GroupBoxCommand.Controls.Add(Me.ButtonWRITE)
        Me.GroupBoxCommand.Controls.Add(Me.ButtonLOAD)
        Me.GroupBoxCommand.Controls.Add(Me.ButtonSAVE)
        Me.GroupBoxCommand.Controls.Add(Me.ButtonINFO)
        Me.GroupBoxCommand.Controls.Add(Me.ButtonPRINT)
        Me.GroupBoxCommand.Location = New System.Drawing.Point(340, 2)
        Me.GroupBoxCommand.Name = "GroupBoxCommand"
        Me.GroupBoxCommand.Size = New System.Drawing.Size(547, 94)
        Me.GroupBoxCommand.TabIndex = 35
        Me.GroupBoxCommand.TabStop = False
        Me.GroupBoxCommand.Text = "COMMAND"
        '
        'ButtonLVL
        '
        Me.ButtonLVL.FlatAppearance.BorderSize = 0
        Me.ButtonLVL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonLVL.Image = CType(resources.GetObject("ButtonLVL.Image"), System.Drawing.Image)
        Me.ButtonLVL.Location = New System.Drawing.Point(280, 14)
        Me.ButtonLVL.Name = "ButtonLVL"
        Me.ButtonLVL.Size = New System.Drawing.Size(46, 46)
        Me.ButtonLVL.TabIndex = 87
        Me.ButtonLVL.TabStop = False
        Me.ButtonLVL.UseVisualStyleBackColor = True
        Me.ButtonLVL.Visible = False
        '
        'ButtonPSW
        '
        Me.ButtonPSW.FlatAppearance.BorderSize = 0
        Me.ButtonPSW.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonPSW.Image = CType(resources.GetObject("ButtonPSW.Image"), System.Drawing.Image)
        Me.ButtonPSW.Location = New System.Drawing.Point(334, 14)
        Me.ButtonPSW.Name = "ButtonPSW"
        Me.ButtonPSW.Size = New System.Drawing.Size(46, 46)
        Me.ButtonPSW.TabIndex = 86
        Me.ButtonPSW.TabStop = False
        Me.ButtonPSW.UseVisualStyleBackColor = True
        Me.ButtonPSW.Visible = False
        '
        'TextBoxRepeat
        '
        Me.TextBoxRepeat.BackColor = System.Drawing.Color.White
        Me.TextBoxRepeat.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxRepeat.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxRepeat.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRepeat.ForeColor = System.Drawing.Color.Red
        Me.TextBoxRepeat.Location = New System.Drawing.Point(6, 65)
        Me.TextBoxRepeat.Multiline = True
        Me.TextBoxRepeat.Name = "TextBoxRepeat"
        Me.TextBoxRepeat.ReadOnly = True
        Me.TextBoxRepeat.Size = New System.Drawing.Size(535, 25)
        Me.TextBoxRepeat.TabIndex = 85
        Me.TextBoxRepeat.TabStop = False
        Me.TextBoxRepeat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonUpdateFW
        '
        Me.ButtonUpdateFW.FlatAppearance.BorderSize = 0
        Me.ButtonUpdateFW.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonUpdateFW.Image = CType(resources.GetObject("ButtonUpdateFW.Image"), System.Drawing.Image)
        Me.ButtonUpdateFW.Location = New System.Drawing.Point(391, 14)
        Me.ButtonUpdateFW.Name = "ButtonUpdateFW"
        Me.ButtonUpdateFW.Size = New System.Drawing.Size(46, 46)
        Me.ButtonUpdateFW.TabIndex = 32
        Me.ButtonUpdateFW.TabStop = False
        Me.ButtonUpdateFW.UseVisualStyleBackColor = True
        '
        'ButtonResetMask
        '
        Me.ButtonResetMask.FlatAppearance.BorderSize = 0
        Me.ButtonResetMask.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonResetMask.Image = CType(resources.GetObject("ButtonResetMask.Image"), System.Drawing.Image)
        Me.ButtonResetMask.Location = New System.Drawing.Point(110, 14)
        Me.ButtonResetMask.Name = "ButtonResetMask"
        Me.ButtonResetMask.Size = New System.Drawing.Size(46, 46)
        Me.ButtonResetMask.TabIndex = 31
        Me.ButtonResetMask.TabStop = False
        Me.ButtonResetMask.UseVisualStyleBackColor = True
        '
        'ButtonREAD
        '
        Me.ButtonREAD.FlatAppearance.BorderSize = 0
        Me.ButtonREAD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonREAD.Image = CType(resources.GetObject("ButtonREAD.Image"), System.Drawing.Image)
        Me.ButtonREAD.Location = New System.Drawing.Point(6, 14)
        Me.ButtonREAD.Name = "ButtonREAD"
        Me.ButtonREAD.Size = New System.Drawing.Size(46, 46)
        Me.ButtonREAD.TabIndex = 25
        Me.ButtonREAD.TabStop = False
        Me.ButtonREAD.UseVisualStyleBackColor = True
        '
        'ButtonWRITE
        '
        Me.ButtonWRITE.FlatAppearance.BorderSize = 0
        Me.ButtonWRITE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonWRITE.Image = CType(resources.GetObject("ButtonWRITE.Image"), System.Drawing.Image)
        Me.ButtonWRITE.Location = New System.Drawing.Point(58, 14)
        Me.ButtonWRITE.Name = "ButtonWRITE"
        Me.ButtonWRITE.Size = New System.Drawing.Size(46, 46)
        Me.ButtonWRITE.TabIndex = 26
        Me.ButtonWRITE.TabStop = False
        Me.ButtonWRITE.UseVisualStyleBackColor = True
        '
        'ButtonLOAD
        '
        Me.ButtonLOAD.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonLOAD.FlatAppearance.BorderSize = 0
        Me.ButtonLOAD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonLOAD.Image = CType(resources.GetObject("ButtonLOAD.Image"), System.Drawing.Image)
        Me.ButtonLOAD.Location = New System.Drawing.Point(167, 14)
        Me.ButtonLOAD.Name = "ButtonLOAD"
        Me.ButtonLOAD.Size = New System.Drawing.Size(46, 46)
        Me.ButtonLOAD.TabIndex = 27
        Me.ButtonLOAD.TabStop = False
        Me.ButtonLOAD.UseVisualStyleBackColor = True
        '
        'ButtonSAVE
        '
        Me.ButtonSAVE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonSAVE.FlatAppearance.BorderSize = 0
        Me.ButtonSAVE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSAVE.Image = CType(resources.GetObject("ButtonSAVE.Image"), System.Drawing.Image)
        Me.ButtonSAVE.Location = New System.Drawing.Point(224, 14)
        Me.ButtonSAVE.Name = "ButtonSAVE"
        Me.ButtonSAVE.Size = New System.Drawing.Size(46, 46)
        Me.ButtonSAVE.TabIndex = 28
        Me.ButtonSAVE.TabStop = False
        Me.ButtonSAVE.UseVisualStyleBackColor = True
        '
        'ButtonINFO
        '
        Me.ButtonINFO.FlatAppearance.BorderSize = 0
        Me.ButtonINFO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonINFO.Image = CType(resources.GetObject("ButtonINFO.Image"), System.Drawing.Image)
        Me.ButtonINFO.Location = New System.Drawing.Point(495, 14)
        Me.ButtonINFO.Name = "ButtonINFO"
        Me.ButtonINFO.Size = New System.Drawing.Size(46, 46)
        Me.ButtonINFO.TabIndex = 30
        Me.ButtonINFO.TabStop = False
        Me.ButtonINFO.UseVisualStyleBackColor = True
        '
        'ButtonPRINT
        '
        Me.ButtonPRINT.FlatAppearance.BorderSize = 0
        Me.ButtonPRINT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonPRINT.Image = CType(resources.GetObject("ButtonPRINT.Image"), System.Drawing.Image)
        Me.ButtonPRINT.Location = New System.Drawing.Point(443, 14)
        Me.ButtonPRINT.Name = "ButtonPRINT"
        Me.ButtonPRINT.Size = New System.Drawing.Size(46, 46)
        Me.ButtonPRINT.TabIndex = 29
        Me.ButtonPRINT.TabStop = False
        Me.ButtonPRINT.UseVisualStyleBackColor = True
        '
        'PanelU2
        '
        Me.PanelU2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PanelU2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelU2.Controls.Add(Me.TextBoxU2)
        Me.PanelU2.Controls.Add(Me.ButtonTA2)
        Me.PanelU2.Location = New System.Drawing.Point(274, 98)
        Me.PanelU2.Name = "PanelU2"
        Me.PanelU2.Size = New System.Drawing.Size(38, 56)
        Me.PanelU2.TabIndex = 35
        '
        'TextBoxU2
        '
        Me.TextBoxU2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TextBoxU2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxU2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxU2.Location = New System.Drawing.Point(0, 2)
        Me.TextBoxU2.Name = "TextBoxU2"
        Me.TextBoxU2.ReadOnly = True
        Me.TextBoxU2.Size = New System.Drawing.Size(37, 22)
        Me.TextBoxU2.TabIndex = 34
        Me.TextBoxU2.TabStop = False
        Me.TextBoxU2.Text = "U2"
        Me.TextBoxU2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonTA2
        '
        Me.ButtonTA2.FlatAppearance.BorderSize = 0
        Me.ButtonTA2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonTA2.Image = My.Resources.Resources._1_ledgrey
        Me.ButtonTA2.Location = New System.Drawing.Point(3, 22)
        Me.ButtonTA2.Name = "ButtonTA2"
        Me.ButtonTA2.Size = New System.Drawing.Size(30, 30)
        Me.ButtonTA2.TabIndex = 34
        Me.ButtonTA2.TabStop = False
        Me.ButtonTA2.UseVisualStyleBackColor = True
        '
        'PanelU3
        '
        Me.PanelU3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PanelU3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelU3.Controls.Add(Me.TextBoxU3)
        Me.PanelU3.Controls.Add(Me.ButtonTA3)
        Me.PanelU3.Location = New System.Drawing.Point(501, 98)
        Me.PanelU3.Name = "PanelU3"
        Me.PanelU3.Size = New System.Drawing.Size(38, 56)
        Me.PanelU3.TabIndex = 36
        '
        'TextBoxU3
        '
        Me.TextBoxU3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBoxU3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxU3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxU3.Location = New System.Drawing.Point(0, 2)
        Me.TextBoxU3.Name = "TextBoxU3"
        Me.TextBoxU3.ReadOnly = True
        Me.TextBoxU3.Size = New System.Drawing.Size(37, 22)
        Me.TextBoxU3.TabIndex = 34
        Me.TextBoxU3.TabStop = False
        Me.TextBoxU3.Text = "U3"
        Me.TextBoxU3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonTA3
        '
        Me.ButtonTA3.FlatAppearance.BorderSize = 0
        Me.ButtonTA3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonTA3.Image = My.Resources.Resources._1_ledgrey
        Me.ButtonTA3.Location = New System.Drawing.Point(3, 22)
        Me.ButtonTA3.Name = "ButtonTA3"
        Me.ButtonTA3.Size = New System.Drawing.Size(30, 30)
        Me.ButtonTA3.TabIndex = 34
        Me.ButtonTA3.TabStop = False
        Me.ButtonTA3.UseVisualStyleBackColor = True
        '
        'PanelU4
        '
        Me.PanelU4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PanelU4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelU4.Controls.Add(Me.TextBoxU4)
        Me.PanelU4.Controls.Add(Me.ButtonTA4)
        Me.PanelU4.Location = New System.Drawing.Point(729, 98)
        Me.PanelU4.Name = "PanelU4"
        Me.PanelU4.Size = New System.Drawing.Size(38, 56)
        Me.PanelU4.TabIndex = 37
        '
        'TextBoxU4
        '
        Me.TextBoxU4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBoxU4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxU4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxU4.Location = New System.Drawing.Point(0, 2)
        Me.TextBoxU4.Name = "TextBoxU4"
        Me.TextBoxU4.ReadOnly = True
        Me.TextBoxU4.Size = New System.Drawing.Size(37, 22)
        Me.TextBoxU4.TabIndex = 34
        Me.TextBoxU4.TabStop = False
        Me.TextBoxU4.Text = "U4"
        Me.TextBoxU4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonTA4
        '
        Me.ButtonTA4.FlatAppearance.BorderSize = 0
        Me.ButtonTA4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonTA4.Image = My.Resources.Resources._1_ledgrey
        Me.ButtonTA4.Location = New System.Drawing.Point(3, 22)
        Me.ButtonTA4.Name = "ButtonTA4"
        Me.ButtonTA4.Size = New System.Drawing.Size(30, 30)
        Me.ButtonTA4.TabIndex = 34
        Me.ButtonTA4.TabStop = False
        Me.ButtonTA4.UseVisualStyleBackColor = True
        '
        'PanelUB1
        '
        Me.PanelUB1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelUB1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelUB1.Controls.Add(Me.TextBox2)
        Me.PanelUB1.Controls.Add(Me.TextBoxB1)
        Me.PanelUB1.Controls.Add(Me.ButtonTAB1)
        Me.PanelUB1.Location = New System.Drawing.Point(352, 542)
        Me.PanelUB1.Name = "PanelUB1"
        Me.PanelUB1.Size = New System.Drawing.Size(38, 56)
        Me.PanelUB1.TabIndex = 38
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(-1, 40)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(37, 15)
        Me.TextBox2.TabIndex = 35
        Me.TextBox2.TabStop = False
        Me.TextBox2.Text = "FM"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxB1
        '
        Me.TextBoxB1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TextBoxB1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxB1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxB1.Location = New System.Drawing.Point(0, 27)
        Me.TextBoxB1.Name = "TextBoxB1"
        Me.TextBoxB1.ReadOnly = True
        Me.TextBoxB1.Size = New System.Drawing.Size(37, 15)
        Me.TextBoxB1.TabIndex = 34
        Me.TextBoxB1.TabStop = False
        Me.TextBoxB1.Text = "B1"
        Me.TextBoxB1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonTAB1
        '
        Me.ButtonTAB1.FlatAppearance.BorderSize = 0
        Me.ButtonTAB1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonTAB1.Image = My.Resources.Resources._1_ledgrey
        Me.ButtonTAB1.Location = New System.Drawing.Point(3, 1)
        Me.ButtonTAB1.Name = "ButtonTAB1"
        Me.ButtonTAB1.Size = New System.Drawing.Size(30, 30)
        Me.ButtonTAB1.TabIndex = 34
        Me.ButtonTAB1.TabStop = False
        Me.ButtonTAB1.UseVisualStyleBackColor = True
        '
        'PanelUB3
        '
        Me.PanelUB3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelUB3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelUB3.Controls.Add(Me.TextBoxB3)
        Me.PanelUB3.Controls.Add(Me.ButtonTAB3)
        Me.PanelUB3.Location = New System.Drawing.Point(454, 542)
        Me.PanelUB3.Name = "PanelUB3"
        Me.PanelUB3.Size = New System.Drawing.Size(38, 56)
        Me.PanelUB3.TabIndex = 39
        '
        'TextBoxB3
        '
        Me.TextBoxB3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxB3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxB3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxB3.Location = New System.Drawing.Point(0, 30)
        Me.TextBoxB3.Name = "TextBoxB3"
        Me.TextBoxB3.ReadOnly = True
        Me.TextBoxB3.Size = New System.Drawing.Size(37, 22)
        Me.TextBoxB3.TabIndex = 34
        Me.TextBoxB3.TabStop = False
        Me.TextBoxB3.Text = "B3"
        Me.TextBoxB3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonTAB3
        '
        Me.ButtonTAB3.FlatAppearance.BorderSize = 0
        Me.ButtonTAB3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonTAB3.Image = My.Resources.Resources._1_ledgrey
        Me.ButtonTAB3.Location = New System.Drawing.Point(3, 1)
        Me.ButtonTAB3.Name = "ButtonTAB3"
        Me.ButtonTAB3.Size = New System.Drawing.Size(30, 30)
        Me.ButtonTAB3.TabIndex = 34
        Me.ButtonTAB3.TabStop = False
        Me.ButtonTAB3.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.TextBox1)
        Me.Panel2.Location = New System.Drawing.Point(723, 542)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(42, 56)
        Me.Panel2.TabIndex = 40
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(2, 17)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(37, 19)
        Me.TextBox1.TabIndex = 34
        Me.TextBox1.TabStop = False
        Me.TextBox1.Text = "OUT"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PanelUtest
        '
        Me.PanelUtest.BackColor = System.Drawing.Color.White
        Me.PanelUtest.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelUtest.Controls.Add(Me.TextBox4)
        Me.PanelUtest.Location = New System.Drawing.Point(659, 542)
        Me.PanelUtest.Name = "PanelUtest"
        Me.PanelUtest.Size = New System.Drawing.Size(42, 56)
        Me.PanelUtest.TabIndex = 41
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.White
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(2, 19)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(37, 14)
        Me.TextBox4.TabIndex = 34
        Me.TextBox4.TabStop = False
        Me.TextBox4.Text = "TEST"
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PanelMAIN
        '
        Me.PanelMAIN.BackColor = System.Drawing.Color.Transparent
        Me.PanelMAIN.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PanelMAIN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelMAIN.Controls.Add(Me.TextBoxAL)
        Me.PanelMAIN.Controls.Add(Me.PanelAutoLev)
        Me.PanelMAIN.Controls.Add(Me.PanelBi)
        Me.PanelMAIN.Controls.Add(Me.PanelBiii)
        Me.PanelMAIN.Controls.Add(Me.PanelInt)
        Me.PanelMAIN.Controls.Add(Me.PanelSat)
        Me.PanelMAIN.Controls.Add(Me.GroupBoxRel)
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
        Me.PanelMAIN.Controls.Add(Me.ShapeContainer1)
        Me.PanelMAIN.Location = New System.Drawing.Point(8, 153)
        Me.PanelMAIN.Name = "PanelMAIN"
        Me.PanelMAIN.Size = New System.Drawing.Size(880, 390)
        Me.PanelMAIN.TabIndex = 42
        '
        'TextBoxAL
        '
        Me.TextBoxAL.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBoxAL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxAL.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAL.Location = New System.Drawing.Point(479, 350)
        Me.TextBoxAL.Name = "TextBoxAL"
        Me.TextBoxAL.ReadOnly = True
        Me.TextBoxAL.Size = New System.Drawing.Size(242, 24)
        Me.TextBoxAL.TabIndex = 78
        Me.TextBoxAL.TabStop = False
        Me.TextBoxAL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxAL.Visible = False
        '
        'PanelAutoLev
        '
        Me.PanelAutoLev.BackColor = System.Drawing.Color.White
        Me.PanelAutoLev.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelAutoLev.Controls.Add(Me.LabelALH)
        Me.PanelAutoLev.Controls.Add(Me.NumericUpDownAUTOLEV)
        Me.PanelAutoLev.Controls.Add(Me.Label10)
        Me.PanelAutoLev.Location = New System.Drawing.Point(551, 227)
        Me.PanelAutoLev.Name = "PanelAutoLev"
        Me.PanelAutoLev.Size = New System.Drawing.Size(126, 75)
        Me.PanelAutoLev.TabIndex = 47
        '
        'LabelALH
        '
        Me.LabelALH.AutoSize = True
        Me.LabelALH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelALH.Location = New System.Drawing.Point(22, 4)
        Me.LabelALH.Name = "LabelALH"
        Me.LabelALH.Size = New System.Drawing.Size(78, 16)
        Me.LabelALH.TabIndex = 45
        Me.LabelALH.Text = "AUTOLEV"
        '
        'NumericUpDownAUTOLEV
        '
        Me.NumericUpDownAUTOLEV.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDownAUTOLEV.Location = New System.Drawing.Point(8, 33)
        Me.NumericUpDownAUTOLEV.Maximum = New Decimal(New Integer() {110, 0, 0, 0})
        Me.NumericUpDownAUTOLEV.Minimum = New Decimal(New Integer() {95, 0, 0, 0})
        Me.NumericUpDownAUTOLEV.Name = "NumericUpDownAUTOLEV"
        Me.NumericUpDownAUTOLEV.Size = New System.Drawing.Size(67, 26)
        Me.NumericUpDownAUTOLEV.TabIndex = 2
        Me.NumericUpDownAUTOLEV.TabStop = False
        Me.NumericUpDownAUTOLEV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDownAUTOLEV.Value = New Decimal(New Integer() {110, 0, 0, 0})
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(80, 37)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 16)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "dBµV"
        '
        'PanelBi
        '
        Me.PanelBi.BackColor = System.Drawing.Color.White
        Me.PanelBi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelBi.Controls.Add(Me.Label2)
        Me.PanelBi.Controls.Add(Me.GroupBoxAB1)
        Me.PanelBi.Location = New System.Drawing.Point(321, 227)
        Me.PanelBi.Name = "PanelBi"
        Me.PanelBi.Size = New System.Drawing.Size(70, 75)
        Me.PanelBi.TabIndex = 45
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 16)
        Me.Label2.TabIndex = 46
        Me.Label2.Text = "BI + FM"
        '
        'GroupBoxAB1
        '
        Me.GroupBoxAB1.Controls.Add(Me.DomainUpDownB1)
        Me.GroupBoxAB1.Location = New System.Drawing.Point(3, 25)
        Me.GroupBoxAB1.Name = "GroupBoxAB1"
        Me.GroupBoxAB1.Size = New System.Drawing.Size(62, 45)
        Me.GroupBoxAB1.TabIndex = 45
        Me.GroupBoxAB1.TabStop = False
        Me.GroupBoxAB1.Text = "ATT"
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
        Me.DomainUpDownB1.Location = New System.Drawing.Point(2, 19)
        Me.DomainUpDownB1.Name = "DomainUpDownB1"
        Me.DomainUpDownB1.ReadOnly = True
        Me.DomainUpDownB1.Size = New System.Drawing.Size(57, 20)
        Me.DomainUpDownB1.TabIndex = 0
        Me.DomainUpDownB1.TabStop = False
        Me.DomainUpDownB1.Text = "0dB"
        Me.DomainUpDownB1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PanelBiii
        '
        Me.PanelBiii.BackColor = System.Drawing.Color.White
        Me.PanelBiii.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelBiii.Controls.Add(Me.Label3)
        Me.PanelBiii.Controls.Add(Me.GroupBoxAB3)
        Me.PanelBiii.Location = New System.Drawing.Point(426, 227)
        Me.PanelBiii.Name = "PanelBiii"
        Me.PanelBiii.Size = New System.Drawing.Size(70, 75)
        Me.PanelBiii.TabIndex = 45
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
        'GroupBoxAB3
        '
        Me.GroupBoxAB3.BackColor = System.Drawing.Color.White
        Me.GroupBoxAB3.Controls.Add(Me.DomainUpDownB3)
        Me.GroupBoxAB3.Location = New System.Drawing.Point(3, 25)
        Me.GroupBoxAB3.Name = "GroupBoxAB3"
        Me.GroupBoxAB3.Size = New System.Drawing.Size(62, 45)
        Me.GroupBoxAB3.TabIndex = 47
        Me.GroupBoxAB3.TabStop = False
        Me.GroupBoxAB3.Text = "ATT"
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
        Me.DomainUpDownB3.Location = New System.Drawing.Point(2, 19)
        Me.DomainUpDownB3.Name = "DomainUpDownB3"
        Me.DomainUpDownB3.ReadOnly = True
        Me.DomainUpDownB3.Size = New System.Drawing.Size(57, 20)
        Me.DomainUpDownB3.TabIndex = 0
        Me.DomainUpDownB3.TabStop = False
        Me.DomainUpDownB3.Text = "0dB"
        Me.DomainUpDownB3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PanelInt
        '
        Me.PanelInt.BackColor = System.Drawing.Color.White
        Me.PanelInt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelInt.Controls.Add(Me.Label1)
        Me.PanelInt.Controls.Add(Me.GroupBox2)
        Me.PanelInt.Location = New System.Drawing.Point(701, 227)
        Me.PanelInt.Name = "PanelInt"
        Me.PanelInt.Size = New System.Drawing.Size(70, 75)
        Me.PanelInt.TabIndex = 46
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
        Me.DomainUpDownINTERS.Location = New System.Drawing.Point(2, 19)
        Me.DomainUpDownINTERS.Name = "DomainUpDownINTERS"
        Me.DomainUpDownINTERS.ReadOnly = True
        Me.DomainUpDownINTERS.Size = New System.Drawing.Size(57, 20)
        Me.DomainUpDownINTERS.TabIndex = 0
        Me.DomainUpDownINTERS.TabStop = False
        Me.DomainUpDownINTERS.Text = "0dB"
        Me.DomainUpDownINTERS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PanelSat
        '
        Me.PanelSat.BackColor = System.Drawing.Color.White
        Me.PanelSat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelSat.Controls.Add(Me.GroupBoxBandSat)
        Me.PanelSat.Controls.Add(Me.GroupBoxAlimSat)
        Me.PanelSat.Controls.Add(Me.GroupBoxAttenSat)
        Me.PanelSat.Location = New System.Drawing.Point(792, 12)
        Me.PanelSat.Name = "PanelSat"
        Me.PanelSat.Size = New System.Drawing.Size(70, 290)
        Me.PanelSat.TabIndex = 45
        Me.PanelSat.Visible = False
        '
        'GroupBoxBandSat
        '
        Me.GroupBoxBandSat.Controls.Add(Me.DomainUpDownBandSat)
        Me.GroupBoxBandSat.Location = New System.Drawing.Point(3, 54)
        Me.GroupBoxBandSat.Name = "GroupBoxBandSat"
        Me.GroupBoxBandSat.Size = New System.Drawing.Size(62, 45)
        Me.GroupBoxBandSat.TabIndex = 40
        Me.GroupBoxBandSat.TabStop = False
        Me.GroupBoxBandSat.Text = "BAND"
        '
        'DomainUpDownBandSat
        '
        Me.DomainUpDownBandSat.BackColor = System.Drawing.Color.White
        Me.DomainUpDownBandSat.Items.Add("VL")
        Me.DomainUpDownBandSat.Items.Add("HL")
        Me.DomainUpDownBandSat.Items.Add("VH")
        Me.DomainUpDownBandSat.Items.Add("HH")
        Me.DomainUpDownBandSat.Location = New System.Drawing.Point(2, 19)
        Me.DomainUpDownBandSat.Name = "DomainUpDownBandSat"
        Me.DomainUpDownBandSat.ReadOnly = True
        Me.DomainUpDownBandSat.Size = New System.Drawing.Size(57, 20)
        Me.DomainUpDownBandSat.TabIndex = 0
        Me.DomainUpDownBandSat.TabStop = False
        Me.DomainUpDownBandSat.Text = "VL"
        Me.DomainUpDownBandSat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBoxAlimSat
        '
        Me.GroupBoxAlimSat.Controls.Add(Me.DomainUpDownDCSat)
        Me.GroupBoxAlimSat.Location = New System.Drawing.Point(3, 3)
        Me.GroupBoxAlimSat.Name = "GroupBoxAlimSat"
        Me.GroupBoxAlimSat.Size = New System.Drawing.Size(62, 45)
        Me.GroupBoxAlimSat.TabIndex = 39
        Me.GroupBoxAlimSat.TabStop = False
        Me.GroupBoxAlimSat.Text = "DC OUT"
        '
        'DomainUpDownDCSat
        '
        Me.DomainUpDownDCSat.BackColor = System.Drawing.Color.White
        Me.DomainUpDownDCSat.Items.Add("OFF")
        Me.DomainUpDownDCSat.Items.Add("ON")
        Me.DomainUpDownDCSat.Location = New System.Drawing.Point(2, 19)
        Me.DomainUpDownDCSat.Name = "DomainUpDownDCSat"
        Me.DomainUpDownDCSat.ReadOnly = True
        Me.DomainUpDownDCSat.Size = New System.Drawing.Size(57, 20)
        Me.DomainUpDownDCSat.TabIndex = 0
        Me.DomainUpDownDCSat.TabStop = False
        Me.DomainUpDownDCSat.Text = "OFF"
        Me.DomainUpDownDCSat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBoxAttenSat
        '
        Me.GroupBoxAttenSat.Controls.Add(Me.DomainUpDownSAT)
        Me.GroupBoxAttenSat.Enabled = False
        Me.GroupBoxAttenSat.Location = New System.Drawing.Point(3, 238)
        Me.GroupBoxAttenSat.Name = "GroupBoxAttenSat"
        Me.GroupBoxAttenSat.Size = New System.Drawing.Size(62, 45)
        Me.GroupBoxAttenSat.TabIndex = 38
        Me.GroupBoxAttenSat.TabStop = False
        Me.GroupBoxAttenSat.Text = "ATT"
        '
        'DomainUpDownSAT
        '
        Me.DomainUpDownSAT.BackColor = System.Drawing.Color.White
        Me.DomainUpDownSAT.Items.Add("0dB")
        Me.DomainUpDownSAT.Items.Add("-1dB")
        Me.DomainUpDownSAT.Items.Add("-2dB")
        Me.DomainUpDownSAT.Items.Add("-3dB")
        Me.DomainUpDownSAT.Items.Add("-4dB")
        Me.DomainUpDownSAT.Items.Add("-5dB")
        Me.DomainUpDownSAT.Items.Add("-6dB")
        Me.DomainUpDownSAT.Items.Add("-7dB")
        Me.DomainUpDownSAT.Items.Add("-8dB")
        Me.DomainUpDownSAT.Items.Add("-9dB")
        Me.DomainUpDownSAT.Items.Add("-10dB")
        Me.DomainUpDownSAT.Location = New System.Drawing.Point(2, 19)
        Me.DomainUpDownSAT.Name = "DomainUpDownSAT"
        Me.DomainUpDownSAT.ReadOnly = True
        Me.DomainUpDownSAT.Size = New System.Drawing.Size(57, 20)
        Me.DomainUpDownSAT.TabIndex = 0
        Me.DomainUpDownSAT.TabStop = False
        Me.DomainUpDownSAT.Text = "OFF"
        Me.DomainUpDownSAT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBoxRel
        '
        Me.GroupBoxRel.Controls.Add(Me.TextBoxH)
        Me.GroupBoxRel.Controls.Add(Me.TextBoxF)
        Me.GroupBoxRel.Controls.Add(Me.TextBoxNserie)
        Me.GroupBoxRel.Controls.Add(Me.TextBoxNS)
        Me.GroupBoxRel.Controls.Add(Me.TextBoxFW)
        Me.GroupBoxRel.Controls.Add(Me.TextBoxHW)
        Me.GroupBoxRel.Location = New System.Drawing.Point(12, 262)
        Me.GroupBoxRel.Name = "GroupBoxRel"
        Me.GroupBoxRel.Size = New System.Drawing.Size(303, 118)
        Me.GroupBoxRel.TabIndex = 80
        Me.GroupBoxRel.TabStop = False
        Me.GroupBoxRel.Text = "Release"
        '
        'TextBoxH
        '
        Me.TextBoxH.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBoxH.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxH.Location = New System.Drawing.Point(21, 21)
        Me.TextBoxH.Name = "TextBoxH"
        Me.TextBoxH.ReadOnly = True
        Me.TextBoxH.Size = New System.Drawing.Size(123, 15)
        Me.TextBoxH.TabIndex = 75
        Me.TextBoxH.TabStop = False
        Me.TextBoxH.Text = "HARDWARE"
        Me.TextBoxH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxF
        '
        Me.TextBoxF.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBoxF.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxF.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxF.Location = New System.Drawing.Point(21, 56)
        Me.TextBoxF.Name = "TextBoxF"
        Me.TextBoxF.ReadOnly = True
        Me.TextBoxF.Size = New System.Drawing.Size(123, 15)
        Me.TextBoxF.TabIndex = 77
        Me.TextBoxF.TabStop = False
        Me.TextBoxF.Text = "FIRMWARE"
        Me.TextBoxF.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        Me.GroupBox5.Controls.Add(Me.TextBoxPC)
        Me.GroupBox5.Controls.Add(Me.TextBoxRELSW)
        Me.GroupBox5.Location = New System.Drawing.Point(12, 191)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(303, 70)
        Me.GroupBox5.TabIndex = 39
        Me.GroupBox5.TabStop = False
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
        Me.TextBoxRELSW.Text = "v1.2"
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
        Me.ControlloPanelCH8.Location = New System.Drawing.Point(549, 12)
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
        Me.ControlloPanelCH7.Location = New System.Drawing.Point(473, 12)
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
        Me.ControlloPanelCH6.Location = New System.Drawing.Point(397, 12)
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
        Me.ControlloPanelCH5.Location = New System.Drawing.Point(321, 12)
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
        Me.ControlloPanelCH4.Location = New System.Drawing.Point(245, 12)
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
        Me.ControlloPanelCH3.Location = New System.Drawing.Point(169, 12)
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
        Me.ControlloPanelCH2.Location = New System.Drawing.Point(93, 12)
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
        Me.ControlloPanelCH1.Location = New System.Drawing.Point(17, 12)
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
        Me.ControlloPanelCH10.Location = New System.Drawing.Point(700, 12)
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
        Me.ControlloPanelCH9.Location = New System.Drawing.Point(625, 12)
        Me.ControlloPanelCH9.Name = "ControlloPanelCH9"
        Me.ControlloPanelCH9.Overlap = False
        Me.ControlloPanelCH9.Size = New System.Drawing.Size(70, 150)
        Me.ControlloPanelCH9.TabIndex = 53
        Me.ControlloPanelCH9.TBCH = "OFF"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShapeSAT2, Me.LineShapeSAT1, Me.LineShape133, Me.LineShape31, Me.LineShapeB11, Me.LineShape132, Me.LineShape13, Me.LineShapeOUT, Me.LineShapeB3, Me.LineShapeB1, Me.LineShapeF10, Me.LineShapeF9, Me.LineShapeF8, Me.LineShapeF7, Me.LineShapeF6, Me.LineShapeF5, Me.LineShapeF4, Me.LineShapeF3, Me.LineShapeF2, Me.LineShapeF1, Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(878, 388)
        Me.ShapeContainer1.TabIndex = 84
        Me.ShapeContainer1.TabStop = False
        '
        'LineShapeSAT2
        '
        Me.LineShapeSAT2.BorderWidth = 3
        Me.LineShapeSAT2.Name = "LineShapeSAT2"
        Me.LineShapeSAT2.Visible = False
        Me.LineShapeSAT2.X1 = 827
        Me.LineShapeSAT2.X2 = 827
        Me.LineShapeSAT2.Y1 = 303
        Me.LineShapeSAT2.Y2 = 339
        '
        'LineShapeSAT1
        '
        Me.LineShapeSAT1.BorderWidth = 3
        Me.LineShapeSAT1.Name = "LineShapeSAT1"
        Me.LineShapeSAT1.Visible = False
        Me.LineShapeSAT1.X1 = 734
        Me.LineShapeSAT1.X2 = 826
        Me.LineShapeSAT1.Y1 = 338
        Me.LineShapeSAT1.Y2 = 338
        '
        'LineShape133
        '
        Me.LineShape133.BorderWidth = 3
        Me.LineShape133.Name = "LineShape133"
        Me.LineShape133.X1 = 525
        Me.LineShape133.X2 = 733
        Me.LineShape133.Y1 = 338
        Me.LineShape133.Y2 = 338
        '
        'LineShape31
        '
        Me.LineShape31.BorderWidth = 3
        Me.LineShape31.Name = "LineShape31"
        Me.LineShape31.X1 = 462
        Me.LineShape31.X2 = 462
        Me.LineShape31.Y1 = 207
        Me.LineShape31.Y2 = 219
        '
        'LineShapeB11
        '
        Me.LineShapeB11.BorderWidth = 3
        Me.LineShapeB11.Name = "LineShapeB11"
        Me.LineShapeB11.X1 = 354
        Me.LineShapeB11.X2 = 354
        Me.LineShapeB11.Y1 = 208
        Me.LineShapeB11.Y2 = 220
        '
        'LineShape132
        '
        Me.LineShape132.BorderWidth = 3
        Me.LineShape132.Name = "LineShape132"
        Me.LineShape132.X1 = 525
        Me.LineShape132.X2 = 525
        Me.LineShape132.Y1 = 339
        Me.LineShape132.Y2 = 208
        '
        'LineShape13
        '
        Me.LineShape13.BorderWidth = 3
        Me.LineShape13.Name = "LineShape13"
        Me.LineShape13.X1 = 354
        Me.LineShape13.X2 = 526
        Me.LineShape13.Y1 = 208
        Me.LineShape13.Y2 = 208
        '
        'LineShapeOUT
        '
        Me.LineShapeOUT.BorderWidth = 3
        Me.LineShapeOUT.Name = "LineShapeOUT"
        Me.LineShapeOUT.X1 = 733
        Me.LineShapeOUT.X2 = 733
        Me.LineShapeOUT.Y1 = 307
        Me.LineShapeOUT.Y2 = 381
        '
        'LineShapeB3
        '
        Me.LineShapeB3.BorderWidth = 3
        Me.LineShapeB3.Name = "LineShapeB3"
        Me.LineShapeB3.X1 = 465
        Me.LineShapeB3.X2 = 465
        Me.LineShapeB3.Y1 = 379
        Me.LineShapeB3.Y2 = 305
        '
        'LineShapeB1
        '
        Me.LineShapeB1.BorderWidth = 3
        Me.LineShapeB1.Name = "LineShapeB1"
        Me.LineShapeB1.X1 = 355
        Me.LineShapeB1.X2 = 355
        Me.LineShapeB1.Y1 = 379
        Me.LineShapeB1.Y2 = 305
        '
        'LineShapeF10
        '
        Me.LineShapeF10.BorderWidth = 3
        Me.LineShapeF10.Name = "LineShape11"
        Me.LineShapeF10.X1 = 733
        Me.LineShapeF10.X2 = 733
        Me.LineShapeF10.Y1 = 163
        Me.LineShapeF10.Y2 = 224
        '
        'LineShapeF9
        '
        Me.LineShapeF9.BorderWidth = 3
        Me.LineShapeF9.Name = "LineShapeF9"
        Me.LineShapeF9.X1 = 662
        Me.LineShapeF9.X2 = 662
        Me.LineShapeF9.Y1 = 163
        Me.LineShapeF9.Y2 = 175
        '
        'LineShapeF8
        '
        Me.LineShapeF8.BorderWidth = 3
        Me.LineShapeF8.Name = "LineShapeF8"
        Me.LineShapeF8.X1 = 584
        Me.LineShapeF8.X2 = 584
        Me.LineShapeF8.Y1 = 163
        Me.LineShapeF8.Y2 = 175
        '
        'LineShapeF7
        '
        Me.LineShapeF7.BorderWidth = 3
        Me.LineShapeF7.Name = "LineShape8"
        Me.LineShapeF7.X1 = 508
        Me.LineShapeF7.X2 = 508
        Me.LineShapeF7.Y1 = 163
        Me.LineShapeF7.Y2 = 175
        '
        'LineShapeF6
        '
        Me.LineShapeF6.BorderWidth = 3
        Me.LineShapeF6.Name = "LineShapeF6"
        Me.LineShapeF6.X1 = 433
        Me.LineShapeF6.X2 = 433
        Me.LineShapeF6.Y1 = 163
        Me.LineShapeF6.Y2 = 175
        '
        'LineShapeF5
        '
        Me.LineShapeF5.BorderWidth = 3
        Me.LineShapeF5.Name = "LineShapeF5"
        Me.LineShapeF5.X1 = 356
        Me.LineShapeF5.X2 = 356
        Me.LineShapeF5.Y1 = 163
        Me.LineShapeF5.Y2 = 175
        '
        'LineShapeF4
        '
        Me.LineShapeF4.BorderWidth = 3
        Me.LineShapeF4.Name = "LineShapeF4"
        Me.LineShapeF4.X1 = 279
        Me.LineShapeF4.X2 = 279
        Me.LineShapeF4.Y1 = 163
        Me.LineShapeF4.Y2 = 175
        '
        'LineShapeF3
        '
        Me.LineShapeF3.BorderWidth = 3
        Me.LineShapeF3.Name = "LineShapeF3"
        Me.LineShapeF3.X1 = 204
        Me.LineShapeF3.X2 = 204
        Me.LineShapeF3.Y1 = 163
        Me.LineShapeF3.Y2 = 175
        '
        'LineShapeF2
        '
        Me.LineShapeF2.BorderWidth = 3
        Me.LineShapeF2.Name = "LineShapeF2"
        Me.LineShapeF2.X1 = 125
        Me.LineShapeF2.X2 = 125
        Me.LineShapeF2.Y1 = 163
        Me.LineShapeF2.Y2 = 175
        '
        'LineShapeF1
        '
        Me.LineShapeF1.BorderWidth = 3
        Me.LineShapeF1.Name = "LineShapeF1"
        Me.LineShapeF1.X1 = 54
        Me.LineShapeF1.X2 = 54
        Me.LineShapeF1.Y1 = 163
        Me.LineShapeF1.Y2 = 175
        '
        'LineShape1
        '
        Me.LineShape1.BorderWidth = 3
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 54
        Me.LineShape1.X2 = 734
        Me.LineShape1.Y1 = 174
        Me.LineShape1.Y2 = 174
        '
        'PanelSatOUT
        '
        Me.PanelSatOUT.BackColor = System.Drawing.Color.White
        Me.PanelSatOUT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelSatOUT.Controls.Add(Me.TextBoxSATout)
        Me.PanelSatOUT.Location = New System.Drawing.Point(813, 542)
        Me.PanelSatOUT.Name = "PanelSatOUT"
        Me.PanelSatOUT.Size = New System.Drawing.Size(42, 56)
        Me.PanelSatOUT.TabIndex = 41
        Me.PanelSatOUT.Visible = False
        '
        'TextBoxSATout
        '
        Me.TextBoxSATout.BackColor = System.Drawing.Color.White
        Me.TextBoxSATout.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxSATout.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSATout.Location = New System.Drawing.Point(2, 3)
        Me.TextBoxSATout.Multiline = True
        Me.TextBoxSATout.Name = "TextBoxSATout"
        Me.TextBoxSATout.ReadOnly = True
        Me.TextBoxSATout.Size = New System.Drawing.Size(37, 48)
        Me.TextBoxSATout.TabIndex = 34
        Me.TextBoxSATout.TabStop = False
        Me.TextBoxSATout.Text = "SAT OUT"
        Me.TextBoxSATout.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxSATout.Visible = False
        '
        'PanelSatIN
        '
        Me.PanelSatIN.BackColor = System.Drawing.Color.White
        Me.PanelSatIN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelSatIN.Controls.Add(Me.TextBoxSATin)
        Me.PanelSatIN.Location = New System.Drawing.Point(813, 98)
        Me.PanelSatIN.Name = "PanelSatIN"
        Me.PanelSatIN.Size = New System.Drawing.Size(42, 56)
        Me.PanelSatIN.TabIndex = 42
        Me.PanelSatIN.Visible = False
        '
        'TextBoxSATin
        '
        Me.TextBoxSATin.BackColor = System.Drawing.Color.White
        Me.TextBoxSATin.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxSATin.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSATin.Location = New System.Drawing.Point(2, 3)
        Me.TextBoxSATin.Multiline = True
        Me.TextBoxSATin.Name = "TextBoxSATin"
        Me.TextBoxSATin.ReadOnly = True
        Me.TextBoxSATin.Size = New System.Drawing.Size(37, 48)
        Me.TextBoxSATin.TabIndex = 34
        Me.TextBoxSATin.TabStop = False
        Me.TextBoxSATin.Text = "SAT IN"
        Me.TextBoxSATin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxSATin.Visible = False
        '
        'ComboBoxAU1
        '
        Me.ComboBoxAU1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxAU1.FormattingEnabled = True
        Me.ComboBoxAU1.Items.AddRange(New Object() {"0dB", "-5dB", "-10dB"})
        Me.ComboBoxAU1.Location = New System.Drawing.Point(89, 119)
        Me.ComboBoxAU1.Name = "ComboBoxAU1"
        Me.ComboBoxAU1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBoxAU1.Size = New System.Drawing.Size(69, 28)
        Me.ComboBoxAU1.TabIndex = 37
        Me.ComboBoxAU1.TabStop = False
        Me.ComboBoxAU1.Text = "0dB"
        Me.ComboBoxAU1.Visible = False
        '
        'TextBoxA1
        '
        Me.TextBoxA1.BackColor = System.Drawing.Color.White
        Me.TextBoxA1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxA1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxA1.Location = New System.Drawing.Point(88, 101)
        Me.TextBoxA1.Name = "TextBoxA1"
        Me.TextBoxA1.ReadOnly = True
        Me.TextBoxA1.Size = New System.Drawing.Size(70, 15)
        Me.TextBoxA1.TabIndex = 37
        Me.TextBoxA1.TabStop = False
        Me.TextBoxA1.Text = "ATT U1"
        Me.TextBoxA1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxA1.Visible = False
        '
        'TextBoxA2
        '
        Me.TextBoxA2.BackColor = System.Drawing.Color.White
        Me.TextBoxA2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxA2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxA2.Location = New System.Drawing.Point(320, 100)
        Me.TextBoxA2.Name = "TextBoxA2"
        Me.TextBoxA2.ReadOnly = True
        Me.TextBoxA2.Size = New System.Drawing.Size(70, 15)
        Me.TextBoxA2.TabIndex = 44
        Me.TextBoxA2.TabStop = False
        Me.TextBoxA2.Text = "ATT U2"
        Me.TextBoxA2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxA2.Visible = False
        '
        'ComboBoxAU2
        '
        Me.ComboBoxAU2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxAU2.FormattingEnabled = True
        Me.ComboBoxAU2.Items.AddRange(New Object() {"0dB", "-5dB", "-10dB"})
        Me.ComboBoxAU2.Location = New System.Drawing.Point(321, 119)
        Me.ComboBoxAU2.Name = "ComboBoxAU2"
        Me.ComboBoxAU2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBoxAU2.Size = New System.Drawing.Size(69, 28)
        Me.ComboBoxAU2.TabIndex = 43
        Me.ComboBoxAU2.TabStop = False
        Me.ComboBoxAU2.Text = "0dB"
        Me.ComboBoxAU2.Visible = False
        '
        'TextBoxA3
        '
        Me.TextBoxA3.BackColor = System.Drawing.Color.White
        Me.TextBoxA3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxA3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxA3.Location = New System.Drawing.Point(544, 100)
        Me.TextBoxA3.Name = "TextBoxA3"
        Me.TextBoxA3.ReadOnly = True
        Me.TextBoxA3.Size = New System.Drawing.Size(70, 15)
        Me.TextBoxA3.TabIndex = 46
        Me.TextBoxA3.TabStop = False
        Me.TextBoxA3.Text = "ATT U3"
        Me.TextBoxA3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxA3.Visible = False
        '
        'ComboBoxAU3
        '
        Me.ComboBoxAU3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxAU3.FormattingEnabled = True
        Me.ComboBoxAU3.Items.AddRange(New Object() {"0dB", "-5dB", "-10dB"})
        Me.ComboBoxAU3.Location = New System.Drawing.Point(545, 119)
        Me.ComboBoxAU3.Name = "ComboBoxAU3"
        Me.ComboBoxAU3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBoxAU3.Size = New System.Drawing.Size(69, 28)
        Me.ComboBoxAU3.TabIndex = 45
        Me.ComboBoxAU3.TabStop = False
        Me.ComboBoxAU3.Text = "0dB"
        Me.ComboBoxAU3.Visible = False
        '
        'TextBoxA4
        '
        Me.TextBoxA4.BackColor = System.Drawing.Color.White
        Me.TextBoxA4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxA4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxA4.Location = New System.Drawing.Point(653, 100)
        Me.TextBoxA4.Name = "TextBoxA4"
        Me.TextBoxA4.ReadOnly = True
        Me.TextBoxA4.Size = New System.Drawing.Size(70, 15)
        Me.TextBoxA4.TabIndex = 48
        Me.TextBoxA4.TabStop = False
        Me.TextBoxA4.Text = "ATT U4"
        Me.TextBoxA4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxA4.Visible = False
        '
        'ComboBoxAU4
        '
        Me.ComboBoxAU4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxAU4.FormattingEnabled = True
        Me.ComboBoxAU4.Items.AddRange(New Object() {"0dB", "-5dB", "-10dB"})
        Me.ComboBoxAU4.Location = New System.Drawing.Point(654, 119)
        Me.ComboBoxAU4.Name = "ComboBoxAU4"
        Me.ComboBoxAU4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBoxAU4.Size = New System.Drawing.Size(69, 28)
        Me.ComboBoxAU4.TabIndex = 47
        Me.ComboBoxAU4.TabStop = False
        Me.ComboBoxAU4.Text = "0dB"
        Me.ComboBoxAU4.Visible = False
        '
        'TimerBlink
        '
        Me.TimerBlink.Interval = 500
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Config AT40|*.AT40"
        Me.OpenFileDialog1.InitialDirectory = "c:\"
        Me.OpenFileDialog1.Title = "OPEN FILE"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "Config AT40|*.AT40"
        Me.SaveFileDialog1.InitialDirectory = "c:\"
        Me.SaveFileDialog1.Title = "SAVE FILE"
        '
        'GroupBoxU1
        '
        Me.GroupBoxU1.Controls.Add(Me.DomainUpDownU1)
        Me.GroupBoxU1.Location = New System.Drawing.Point(89, 102)
        Me.GroupBoxU1.Name = "GroupBoxU1"
        Me.GroupBoxU1.Size = New System.Drawing.Size(62, 45)
        Me.GroupBoxU1.TabIndex = 49
        Me.GroupBoxU1.TabStop = False
        Me.GroupBoxU1.Text = "ATT U1"
        '
        'DomainUpDownU1
        '
        Me.DomainUpDownU1.BackColor = System.Drawing.Color.White
        Me.DomainUpDownU1.Cursor = System.Windows.Forms.Cursors.Default
        Me.DomainUpDownU1.Items.Add("0dB")
        Me.DomainUpDownU1.Items.Add("-1dB")
        Me.DomainUpDownU1.Items.Add("-2dB")
        Me.DomainUpDownU1.Items.Add("-3dB")
        Me.DomainUpDownU1.Items.Add("-4dB")
        Me.DomainUpDownU1.Items.Add("-5dB")
        Me.DomainUpDownU1.Items.Add("-6dB")
        Me.DomainUpDownU1.Items.Add("-7dB")
        Me.DomainUpDownU1.Items.Add("-8dB")
        Me.DomainUpDownU1.Items.Add("-9dB")
        Me.DomainUpDownU1.Items.Add("-10dB")
        Me.DomainUpDownU1.Items.Add("-11dB")
        Me.DomainUpDownU1.Items.Add("-12dB")
        Me.DomainUpDownU1.Items.Add("-13dB")
        Me.DomainUpDownU1.Items.Add("-14dB")
        Me.DomainUpDownU1.Items.Add("-15dB")
        Me.DomainUpDownU1.Items.Add("-16dB")
        Me.DomainUpDownU1.Items.Add("-17dB")
        Me.DomainUpDownU1.Items.Add("-18dB")
        Me.DomainUpDownU1.Items.Add("-19dB")
        Me.DomainUpDownU1.Items.Add("-20dB")
        Me.DomainUpDownU1.Location = New System.Drawing.Point(2, 19)
        Me.DomainUpDownU1.Name = "DomainUpDownU1"
        Me.DomainUpDownU1.ReadOnly = True
        Me.DomainUpDownU1.Size = New System.Drawing.Size(57, 20)
        Me.DomainUpDownU1.TabIndex = 0
        Me.DomainUpDownU1.TabStop = False
        Me.DomainUpDownU1.Text = "0dB"
        Me.DomainUpDownU1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBoxU2
        '
        Me.GroupBoxU2.Controls.Add(Me.DomainUpDownU2)
        Me.GroupBoxU2.Location = New System.Drawing.Point(321, 102)
        Me.GroupBoxU2.Name = "GroupBoxU2"
        Me.GroupBoxU2.Size = New System.Drawing.Size(62, 45)
        Me.GroupBoxU2.TabIndex = 50
        Me.GroupBoxU2.TabStop = False
        Me.GroupBoxU2.Text = "ATT U2"
        '
        'DomainUpDownU2
        '
        Me.DomainUpDownU2.BackColor = System.Drawing.Color.White
        Me.DomainUpDownU2.Cursor = System.Windows.Forms.Cursors.Default
        Me.DomainUpDownU2.Items.Add("0dB")
        Me.DomainUpDownU2.Items.Add("-1dB")
        Me.DomainUpDownU2.Items.Add("-2dB")
        Me.DomainUpDownU2.Items.Add("-3dB")
        Me.DomainUpDownU2.Items.Add("-4dB")
        Me.DomainUpDownU2.Items.Add("-5dB")
        Me.DomainUpDownU2.Items.Add("-6dB")
        Me.DomainUpDownU2.Items.Add("-7dB")
        Me.DomainUpDownU2.Items.Add("-8dB")
        Me.DomainUpDownU2.Items.Add("-9dB")
        Me.DomainUpDownU2.Items.Add("-10dB")
        Me.DomainUpDownU2.Items.Add("-11dB")
        Me.DomainUpDownU2.Items.Add("-12dB")
        Me.DomainUpDownU2.Items.Add("-13dB")
        Me.DomainUpDownU2.Items.Add("-14dB")
        Me.DomainUpDownU2.Items.Add("-15dB")
        Me.DomainUpDownU2.Items.Add("-16dB")
        Me.DomainUpDownU2.Items.Add("-17dB")
        Me.DomainUpDownU2.Items.Add("-18dB")
        Me.DomainUpDownU2.Items.Add("-19dB")
        Me.DomainUpDownU2.Items.Add("-20dB")
        Me.DomainUpDownU2.Location = New System.Drawing.Point(2, 19)
        Me.DomainUpDownU2.Name = "DomainUpDownU2"
        Me.DomainUpDownU2.ReadOnly = True
        Me.DomainUpDownU2.Size = New System.Drawing.Size(57, 20)
        Me.DomainUpDownU2.TabIndex = 0
        Me.DomainUpDownU2.TabStop = False
        Me.DomainUpDownU2.Text = "0dB"
        Me.DomainUpDownU2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBoxU3
        '
        Me.GroupBoxU3.Controls.Add(Me.DomainUpDownU3)
        Me.GroupBoxU3.Location = New System.Drawing.Point(546, 101)
        Me.GroupBoxU3.Name = "GroupBoxU3"
        Me.GroupBoxU3.Size = New System.Drawing.Size(62, 45)
        Me.GroupBoxU3.TabIndex = 51
        Me.GroupBoxU3.TabStop = False
        Me.GroupBoxU3.Text = "ATT U3"
        '
        'DomainUpDownU3
        '
        Me.DomainUpDownU3.BackColor = System.Drawing.Color.White
        Me.DomainUpDownU3.Cursor = System.Windows.Forms.Cursors.Default
        Me.DomainUpDownU3.Items.Add("0dB")
        Me.DomainUpDownU3.Items.Add("-1dB")
        Me.DomainUpDownU3.Items.Add("-2dB")
        Me.DomainUpDownU3.Items.Add("-3dB")
        Me.DomainUpDownU3.Items.Add("-4dB")
        Me.DomainUpDownU3.Items.Add("-5dB")
        Me.DomainUpDownU3.Items.Add("-6dB")
        Me.DomainUpDownU3.Items.Add("-7dB")
        Me.DomainUpDownU3.Items.Add("-8dB")
        Me.DomainUpDownU3.Items.Add("-9dB")
        Me.DomainUpDownU3.Items.Add("-10dB")
        Me.DomainUpDownU3.Items.Add("-11dB")
        Me.DomainUpDownU3.Items.Add("-12dB")
        Me.DomainUpDownU3.Items.Add("-13dB")
        Me.DomainUpDownU3.Items.Add("-14dB")
        Me.DomainUpDownU3.Items.Add("-15dB")
        Me.DomainUpDownU3.Items.Add("-16dB")
        Me.DomainUpDownU3.Items.Add("-17dB")
        Me.DomainUpDownU3.Items.Add("-18dB")
        Me.DomainUpDownU3.Items.Add("-19dB")
        Me.DomainUpDownU3.Items.Add("-20dB")
        Me.DomainUpDownU3.Location = New System.Drawing.Point(2, 19)
        Me.DomainUpDownU3.Name = "DomainUpDownU3"
        Me.DomainUpDownU3.ReadOnly = True
        Me.DomainUpDownU3.Size = New System.Drawing.Size(57, 20)
        Me.DomainUpDownU3.TabIndex = 0
        Me.DomainUpDownU3.TabStop = False
        Me.DomainUpDownU3.Text = "0dB"
        Me.DomainUpDownU3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBoxU4
        '
        Me.GroupBoxU4.Controls.Add(Me.DomainUpDownU4)
        Me.GroupBoxU4.Location = New System.Drawing.Point(662, 102)
        Me.GroupBoxU4.Name = "GroupBoxU4"
        Me.GroupBoxU4.Size = New System.Drawing.Size(62, 45)
        Me.GroupBoxU4.TabIndex = 52
        Me.GroupBoxU4.TabStop = False
        Me.GroupBoxU4.Text = "ATT U4"
        '
        'DomainUpDownU4
        '
        Me.DomainUpDownU4.BackColor = System.Drawing.Color.White
        Me.DomainUpDownU4.Cursor = System.Windows.Forms.Cursors.Default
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
        'ButtonBACK
        '
        Me.ButtonBACK.FlatAppearance.BorderSize = 0
        Me.ButtonBACK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonBACK.Image = CType(resources.GetObject("ButtonBACK.Image"), System.Drawing.Image)
        Me.ButtonBACK.Location = New System.Drawing.Point(790, 618)
        Me.ButtonBACK.Name = "ButtonBACK"
        Me.ButtonBACK.Size = New System.Drawing.Size(46, 46)
        Me.ButtonBACK.TabIndex = 22
        Me.ButtonBACK.TabStop = False
        Me.ButtonBACK.UseVisualStyleBackColor = True
        '
        'ButtonEXIT
        '
        Me.ButtonEXIT.FlatAppearance.BorderSize = 0
        Me.ButtonEXIT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonEXIT.Image = CType(resources.GetObject("ButtonEXIT.Image"), System.Drawing.Image)
        Me.ButtonEXIT.Location = New System.Drawing.Point(836, 618)
        Me.ButtonEXIT.Name = "ButtonEXIT"
        Me.ButtonEXIT.Size = New System.Drawing.Size(46, 46)
        Me.ButtonEXIT.TabIndex = 21
        Me.ButtonEXIT.TabStop = False
        Me.ButtonEXIT.UseVisualStyleBackColor = True
        '
        'PictureBoxLogo
        '
        Me.PictureBoxLogo.Image = CType(resources.GetObject("PictureBoxLogo.Image"), System.Drawing.Image)
        Me.PictureBoxLogo.Location = New System.Drawing.Point(14, 555)
        Me.PictureBoxLogo.Name = "PictureBoxLogo"
        Me.PictureBoxLogo.Size = New System.Drawing.Size(295, 38)
        Me.PictureBoxLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxLogo.TabIndex = 24
        Me.PictureBoxLogo.TabStop = False
        '
        'ButtonMeas
        '
        Me.ButtonMeas.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonMeas.Location = New System.Drawing.Point(502, 572)
        Me.ButtonMeas.Name = "ButtonMeas"
        Me.ButtonMeas.Size = New System.Drawing.Size(95, 23)
        Me.ButtonMeas.TabIndex = 54
        Me.ButtonMeas.Text = "TUNE MEAS"
        Me.ButtonMeas.UseVisualStyleBackColor = True
        Me.ButtonMeas.Visible = False
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(603, 574)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {69, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {21, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(50, 20)
        Me.NumericUpDown1.TabIndex = 55
        Me.NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown1.Value = New Decimal(New Integer() {21, 0, 0, 0})
        Me.NumericUpDown1.Visible = False
        '
        'TextBoxPSW
        '
        Me.TextBoxPSW.Location = New System.Drawing.Point(502, 550)
        Me.TextBoxPSW.Name = "TextBoxPSW"
        Me.TextBoxPSW.Size = New System.Drawing.Size(151, 20)
        Me.TextBoxPSW.TabIndex = 56
        Me.TextBoxPSW.Visible = False
        '
        'ButtonADC
        '
        Me.ButtonADC.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonADC.Location = New System.Drawing.Point(502, 597)
        Me.ButtonADC.Name = "ButtonADC"
        Me.ButtonADC.Size = New System.Drawing.Size(95, 23)
        Me.ButtonADC.TabIndex = 57
        Me.ButtonADC.Text = "MISURA ADC"
        Me.ButtonADC.UseVisualStyleBackColor = True
        Me.ButtonADC.Visible = False
        '
        'TextBoxADC
        '
        Me.TextBoxADC.Location = New System.Drawing.Point(603, 599)
        Me.TextBoxADC.Name = "TextBoxADC"
        Me.TextBoxADC.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxADC.TabIndex = 58
        Me.TextBoxADC.Visible = False
        '
        'TextBoxLVLREF
        '
        Me.TextBoxLVLREF.Location = New System.Drawing.Point(760, 599)
        Me.TextBoxLVLREF.Name = "TextBoxLVLREF"
        Me.TextBoxLVLREF.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxLVLREF.TabIndex = 60
        Me.TextBoxLVLREF.Text = "395"
        Me.TextBoxLVLREF.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxLVLREF.Visible = False
        '
        'ButtonLVLREF
        '
        Me.ButtonLVLREF.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonLVLREF.Location = New System.Drawing.Point(760, 570)
        Me.ButtonLVLREF.Name = "ButtonLVLREF"
        Me.ButtonLVLREF.Size = New System.Drawing.Size(107, 23)
        Me.ButtonLVLREF.TabIndex = 59
        Me.ButtonLVLREF.Text = "SOLO UPGRD"
        Me.ButtonLVLREF.UseVisualStyleBackColor = True
        Me.ButtonLVLREF.Visible = False
        '
        'NumericUpDownLVLREF
        '
        Me.NumericUpDownLVLREF.Location = New System.Drawing.Point(817, 599)
        Me.NumericUpDownLVLREF.Maximum = New Decimal(New Integer() {130, 0, 0, 0})
        Me.NumericUpDownLVLREF.Minimum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.NumericUpDownLVLREF.Name = "NumericUpDownLVLREF"
        Me.NumericUpDownLVLREF.Size = New System.Drawing.Size(50, 20)
        Me.NumericUpDownLVLREF.TabIndex = 61
        Me.NumericUpDownLVLREF.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDownLVLREF.Value = New Decimal(New Integer() {115, 0, 0, 0})
        Me.NumericUpDownLVLREF.Visible = False
        '
        'FormAT40_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(894, 676)
        Me.Controls.Add(Me.NumericUpDownLVLREF)
        Me.Controls.Add(Me.TextBoxLVLREF)
        Me.Controls.Add(Me.ButtonLVLREF)
        Me.Controls.Add(Me.TextBoxADC)
        Me.Controls.Add(Me.ButtonADC)
        Me.Controls.Add(Me.TextBoxPSW)
        Me.Controls.Add(Me.NumericUpDown1)
        Me.Controls.Add(Me.ButtonMeas)
        Me.Controls.Add(Me.GroupBoxU4)
        Me.Controls.Add(Me.GroupBoxU3)
        Me.Controls.Add(Me.GroupBoxU2)
        Me.Controls.Add(Me.GroupBoxU1)
        Me.Controls.Add(Me.TextBoxA4)
        Me.Controls.Add(Me.ComboBoxAU4)
        Me.Controls.Add(Me.TextBoxA3)
        Me.Controls.Add(Me.ComboBoxAU3)
        Me.Controls.Add(Me.TextBoxA2)
        Me.Controls.Add(Me.ComboBoxAU2)
        Me.Controls.Add(Me.TextBoxA1)
        Me.Controls.Add(Me.ComboBoxAU1)
        Me.Controls.Add(Me.PanelSatIN)
        Me.Controls.Add(Me.PanelSatOUT)
        Me.Controls.Add(Me.PanelMAIN)
        Me.Controls.Add(Me.PanelUtest)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.PanelUB3)
        Me.Controls.Add(Me.PanelUB1)
        Me.Controls.Add(Me.PanelU4)
        Me.Controls.Add(Me.PanelU3)
        Me.Controls.Add(Me.PanelU2)
        Me.Controls.Add(Me.GroupBoxCommand)
        Me.Controls.Add(Me.GroupBoxStatus)
        Me.Controls.Add(Me.PanelU1)
        Me.Controls.Add(Me.TextBoxFOOT)
        Me.Controls.Add(Me.ButtonBACK)
        Me.Controls.Add(Me.ButtonEXIT)
        Me.Controls.Add(Me.TextBoxMSG)
        Me.Controls.Add(Me.PictureBoxLogo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FormAT40_Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Northwind Devices - AT40 GUI"
        Me.TopMost = True
        Me.PanelU1.ResumeLayout(False)
        Me.PanelU1.PerformLayout()
        Me.GroupBoxStatus.ResumeLayout(False)
        Me.GroupBoxStatus.PerformLayout()
        CType(Me.PictureBoxBusy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxLED, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxCommand.ResumeLayout(False)
        Me.GroupBoxCommand.PerformLayout()
        Me.PanelU2.ResumeLayout(False)
        Me.PanelU2.PerformLayout()
        Me.PanelU3.ResumeLayout(False)
        Me.PanelU3.PerformLayout()
        Me.PanelU4.ResumeLayout(False)
        Me.PanelU4.PerformLayout()
        Me.PanelUB1.ResumeLayout(False)
        Me.PanelUB1.PerformLayout()
        Me.PanelUB3.ResumeLayout(False)
        Me.PanelUB3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PanelUtest.ResumeLayout(False)
        Me.PanelUtest.PerformLayout()
        Me.PanelMAIN.ResumeLayout(False)
        Me.PanelMAIN.PerformLayout()
        Me.PanelAutoLev.ResumeLayout(False)
        Me.PanelAutoLev.PerformLayout()
        CType(Me.NumericUpDownAUTOLEV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBi.ResumeLayout(False)
        Me.PanelBi.PerformLayout()
        Me.GroupBoxAB1.ResumeLayout(False)
        Me.PanelBiii.ResumeLayout(False)
        Me.PanelBiii.PerformLayout()
        Me.GroupBoxAB3.ResumeLayout(False)
        Me.PanelInt.ResumeLayout(False)
        Me.PanelInt.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.PanelSat.ResumeLayout(False)
        Me.GroupBoxBandSat.ResumeLayout(False)
        Me.GroupBoxAlimSat.ResumeLayout(False)
        Me.GroupBoxAttenSat.ResumeLayout(False)
        Me.GroupBoxRel.ResumeLayout(False)
        Me.GroupBoxRel.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.PanelSatOUT.ResumeLayout(False)
        Me.PanelSatOUT.PerformLayout()
        Me.PanelSatIN.ResumeLayout(False)
        Me.PanelSatIN.PerformLayout()
        Me.GroupBoxU1.ResumeLayout(False)
        Me.GroupBoxU2.ResumeLayout(False)
        Me.GroupBoxU3.ResumeLayout(False)
        Me.GroupBoxU4.ResumeLayout(False)
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownLVLREF, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
