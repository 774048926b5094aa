Partial Class FormDM204_Main
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form. 
    'Non modificarla nell’editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDM204_Main))
        Me.TextBoxFOOT = New System.Windows.Forms.TextBox()
        Me.ButtonBACK = New System.Windows.Forms.Button()
        Me.ButtonEXIT = New System.Windows.Forms.Button()
        Me.TextBoxMSG = New System.Windows.Forms.TextBox()
        Me.GroupBoxRel = New System.Windows.Forms.GroupBox()
        Me.TextBoxFPGA = New System.Windows.Forms.TextBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBoxFW = New System.Windows.Forms.TextBox()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.TextBoxHW = New System.Windows.Forms.TextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.TextBoxSW = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.GroupBoxStatus = New System.Windows.Forms.GroupBox()
        Me.ButtonREADin = New System.Windows.Forms.Button()
        Me.ButtonWRITEin = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ButtonUpdateFW = New System.Windows.Forms.Button()
        Me.ButtonPRINT = New System.Windows.Forms.Button()
        Me.TextBoxStatus = New System.Windows.Forms.TextBox()
        Me.ButtonLOAD = New System.Windows.Forms.Button()
        Me.ButtonSAVE = New System.Windows.Forms.Button()
        Me.ButtonINFO = New System.Windows.Forms.Button()
        Me.TextBoxCONN = New System.Windows.Forms.TextBox()
        Me.PictureBoxLED = New System.Windows.Forms.PictureBox()
        Me.PictureBoxLogo = New System.Windows.Forms.PictureBox()
        Me.GroupBoxENC1 = New System.Windows.Forms.GroupBox()
        Me.ButtonV1 = New System.Windows.Forms.Button()
        Me.GroupBoxS1 = New System.Windows.Forms.GroupBox()
        Me.ButtonSID1 = New System.Windows.Forms.Button()
        Me.TextBoxSID1 = New System.Windows.Forms.TextBox()
        Me.TextBoxName1 = New System.Windows.Forms.TextBox()
        Me.ButtonName1 = New System.Windows.Forms.Button()
        Me.TextBoxLCN1 = New System.Windows.Forms.TextBox()
        Me.ButtonLCN1 = New System.Windows.Forms.Button()
        Me.GroupBoxA1 = New System.Windows.Forms.GroupBox()
        Me.ButtonAudioBR1 = New System.Windows.Forms.Button()
        Me.ButtonMode1 = New System.Windows.Forms.Button()
        Me.ComboBoxAudioBR1 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxMode1 = New System.Windows.Forms.ComboBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.GroupBoxV1 = New System.Windows.Forms.GroupBox()
        Me.ButtonFrameRate1 = New System.Windows.Forms.Button()
        Me.ButtonAspect1 = New System.Windows.Forms.Button()
        Me.ButtonSource1 = New System.Windows.Forms.Button()
        Me.ComboBoxSource1 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxFrameRate1 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxAspect1 = New System.Windows.Forms.ComboBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.Label1M = New System.Windows.Forms.Label()
        Me.GroupBoxENC = New System.Windows.Forms.GroupBox()
        Me.TextBoxNTSC = New System.Windows.Forms.TextBox()
        Me.ButtonEncBR = New System.Windows.Forms.Button()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.ComboBoxVBR = New System.Windows.Forms.ComboBox()
        Me.ButtonResolution = New System.Windows.Forms.Button()
        Me.TextBoxPAL = New System.Windows.Forms.TextBox()
        Me.TextBoxVBR = New System.Windows.Forms.TextBox()
        Me.ComboBoxResolution = New System.Windows.Forms.ComboBox()
        Me.GroupBoxPassword = New System.Windows.Forms.GroupBox()
        Me.ButtonPSW = New System.Windows.Forms.Button()
        Me.TextBoxPSW = New System.Windows.Forms.TextBox()
        Me.TextBoxPassword = New System.Windows.Forms.TextBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.GroupBoxNetwork = New System.Windows.Forms.GroupBox()
        Me.TextBoxNordig = New System.Windows.Forms.TextBox()
        Me.TextBoxADV = New System.Windows.Forms.TextBox()
        Me.ButtonREADadv = New System.Windows.Forms.Button()
        Me.ButtonWRITEadv = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ButtonPDSD = New System.Windows.Forms.Button()
        Me.TextBoxPDSD = New System.Windows.Forms.TextBox()
        Me.ButtonTSID = New System.Windows.Forms.Button()
        Me.TextBoxTSID = New System.Windows.Forms.TextBox()
        Me.ButtonONID = New System.Windows.Forms.Button()
        Me.TextBoxONID = New System.Windows.Forms.TextBox()
        Me.ButtonNID = New System.Windows.Forms.Button()
        Me.TextBoxNID = New System.Windows.Forms.TextBox()
        Me.ButtonNameN = New System.Windows.Forms.Button()
        Me.TextBoxNameN = New System.Windows.Forms.TextBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.GroupBoxCountry = New System.Windows.Forms.GroupBox()
        Me.RadioButtonFIN = New System.Windows.Forms.RadioButton()
        Me.ButtonCountry = New System.Windows.Forms.Button()
        Me.RadioButtonAU = New System.Windows.Forms.RadioButton()
        Me.RadioButtonFR = New System.Windows.Forms.RadioButton()
        Me.RadioButtonEN = New System.Windows.Forms.RadioButton()
        Me.RadioButtonIT = New System.Windows.Forms.RadioButton()
        Me.TextBoxSID4 = New System.Windows.Forms.TextBox()
        Me.ButtonSID4 = New System.Windows.Forms.Button()
        Me.ButtonSID2 = New System.Windows.Forms.Button()
        Me.TextBoxSID3 = New System.Windows.Forms.TextBox()
        Me.TextBoxSID2 = New System.Windows.Forms.TextBox()
        Me.ButtonSID3 = New System.Windows.Forms.Button()
        Me.GroupBoxDVB = New System.Windows.Forms.GroupBox()
        Me.TextBoxFreq = New System.Windows.Forms.TextBox()
        Me.ComboBoxBW = New System.Windows.Forms.ComboBox()
        Me.ButtonBW = New System.Windows.Forms.Button()
        Me.ComboBoxPower = New System.Windows.Forms.ComboBox()
        Me.ButtonPower = New System.Windows.Forms.Button()
        Me.ComboBoxCH = New System.Windows.Forms.ComboBox()
        Me.ButtonCH = New System.Windows.Forms.Button()
        Me.TextBoxKSS = New System.Windows.Forms.TextBox()
        Me.ComboBoxStandardOUT = New System.Windows.Forms.ComboBox()
        Me.ButtonStandardOUT = New System.Windows.Forms.Button()
        Me.ComboBoxTg = New System.Windows.Forms.ComboBox()
        Me.ButtonTg = New System.Windows.Forms.Button()
        Me.ComboBoxFECout = New System.Windows.Forms.ComboBox()
        Me.ButtonFECout = New System.Windows.Forms.Button()
        Me.ComboBoxConst = New System.Windows.Forms.ComboBox()
        Me.ButtonConst = New System.Windows.Forms.Button()
        Me.ComboBoxCarr = New System.Windows.Forms.ComboBox()
        Me.ButtonCarr = New System.Windows.Forms.Button()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.TextBoxNS = New System.Windows.Forms.TextBox()
        Me.ButtonNS = New System.Windows.Forms.Button()
        Me.RadioButtonM = New System.Windows.Forms.RadioButton()
        Me.RadioButtonP = New System.Windows.Forms.RadioButton()
        Me.TextBoxCorrez = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.ButtonSingle21 = New System.Windows.Forms.Button()
        Me.ButtonSingle45 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ButtonSingle69 = New System.Windows.Forms.Button()
        Me.TextBoxDACend = New System.Windows.Forms.TextBox()
        Me.TextBoxDACmiddle = New System.Windows.Forms.TextBox()
        Me.TextBoxDACstart = New System.Windows.Forms.TextBox()
        Me.ButtonDAC = New System.Windows.Forms.Button()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.CheckBox2052 = New System.Windows.Forms.CheckBox()
        Me.ButtonSend = New System.Windows.Forms.Button()
        Me.TextBoxSend = New System.Windows.Forms.TextBox()
        Me.TextBoxRx = New System.Windows.Forms.TextBox()
        Me.ButtonSendFile = New System.Windows.Forms.Button()
        Me.ButtonFILE = New System.Windows.Forms.Button()
        Me.TextBoxFile = New System.Windows.Forms.TextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBoxENC2 = New System.Windows.Forms.GroupBox()
        Me.ButtonV2 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TextBoxName2 = New System.Windows.Forms.TextBox()
        Me.ButtonName2 = New System.Windows.Forms.Button()
        Me.TextBoxLCN2 = New System.Windows.Forms.TextBox()
        Me.ButtonLCN2 = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ButtonAudioBR2 = New System.Windows.Forms.Button()
        Me.ButtonMode2 = New System.Windows.Forms.Button()
        Me.ComboBoxAudioBR2 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxMode2 = New System.Windows.Forms.ComboBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.ButtonFrameRate2 = New System.Windows.Forms.Button()
        Me.ButtonAspect2 = New System.Windows.Forms.Button()
        Me.ButtonSource2 = New System.Windows.Forms.Button()
        Me.ComboBoxSource2 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxFrameRate2 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxAspect2 = New System.Windows.Forms.ComboBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.Label2M = New System.Windows.Forms.Label()
        Me.GroupBoxENC3 = New System.Windows.Forms.GroupBox()
        Me.ButtonV3 = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.TextBoxName3 = New System.Windows.Forms.TextBox()
        Me.ButtonName3 = New System.Windows.Forms.Button()
        Me.TextBoxLCN3 = New System.Windows.Forms.TextBox()
        Me.ButtonLCN3 = New System.Windows.Forms.Button()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.ButtonAudioBR3 = New System.Windows.Forms.Button()
        Me.ButtonMode3 = New System.Windows.Forms.Button()
        Me.ComboBoxAudioBR3 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxMode3 = New System.Windows.Forms.ComboBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.ButtonFrameRate3 = New System.Windows.Forms.Button()
        Me.ButtonAspect3 = New System.Windows.Forms.Button()
        Me.ButtonSource3 = New System.Windows.Forms.Button()
        Me.ComboBoxSource3 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxFrameRate3 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxAspect3 = New System.Windows.Forms.ComboBox()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.Label3M = New System.Windows.Forms.Label()
        Me.GroupBoxENC4 = New System.Windows.Forms.GroupBox()
        Me.ButtonV4 = New System.Windows.Forms.Button()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.TextBoxName4 = New System.Windows.Forms.TextBox()
        Me.ButtonName4 = New System.Windows.Forms.Button()
        Me.TextBoxLCN4 = New System.Windows.Forms.TextBox()
        Me.ButtonLCN4 = New System.Windows.Forms.Button()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.ButtonAudioBR4 = New System.Windows.Forms.Button()
        Me.ButtonMode4 = New System.Windows.Forms.Button()
        Me.ComboBoxAudioBR4 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxMode4 = New System.Windows.Forms.ComboBox()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.ButtonFrameRate4 = New System.Windows.Forms.Button()
        Me.ButtonAspect4 = New System.Windows.Forms.Button()
        Me.ButtonSource4 = New System.Windows.Forms.Button()
        Me.ComboBoxSource4 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxFrameRate4 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxAspect4 = New System.Windows.Forms.ComboBox()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.Label4M = New System.Windows.Forms.Label()
        Me.TextBoxNSR = New System.Windows.Forms.TextBox()
        Me.TextBoxGP = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.TimerTimeout = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBoxCOLL = New System.Windows.Forms.GroupBox()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBoxAUTO = New System.Windows.Forms.GroupBox()
        Me.CheckBoxAudio = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAvanti = New System.Windows.Forms.CheckBox()
        Me.GroupBoxComandi = New System.Windows.Forms.GroupBox()
        Me.ButtonADJ = New System.Windows.Forms.Button()
        Me.ButtonA = New System.Windows.Forms.Button()
        Me.ButtonI = New System.Windows.Forms.Button()
        Me.ButtonLB = New System.Windows.Forms.Button()
        Me.ComboBoxCHtest = New System.Windows.Forms.ComboBox()
        Me.ButtonETLKO = New System.Windows.Forms.Button()
        Me.CheckBoxETL = New System.Windows.Forms.CheckBox()
        Me.GroupBoxWindows = New System.Windows.Forms.GroupBox()
        Me.RadioButtonMER = New System.Windows.Forms.RadioButton()
        Me.RadioButtonConstellation = New System.Windows.Forms.RadioButton()
        Me.RadioButtonSpalla = New System.Windows.Forms.RadioButton()
        Me.RadioButtonOverview = New System.Windows.Forms.RadioButton()
        Me.GroupBoxMODE = New System.Windows.Forms.GroupBox()
        Me.RadioButtonTV = New System.Windows.Forms.RadioButton()
        Me.RadioButtonSpectMODE = New System.Windows.Forms.RadioButton()
        Me.TextBoxStep = New System.Windows.Forms.TextBox()
        Me.TrackBarCollaudo = New System.Windows.Forms.TrackBar()
        Me.ButtonStopColl = New System.Windows.Forms.Button()
        Me.ButtonAvanti = New System.Windows.Forms.Button()
        Me.ButtonIndietro = New System.Windows.Forms.Button()
        Me.ButtonStartColl = New System.Windows.Forms.Button()
        Me.ButtonETLOK = New System.Windows.Forms.Button()
        Me.TextBoxIP = New System.Windows.Forms.TextBox()
        Me.ButtonCambiaFileColl = New System.Windows.Forms.Button()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBoxFileColl = New System.Windows.Forms.TextBox()
        Me.TextBoxCommenti = New System.Windows.Forms.TextBox()
        Me.ButtonExpand = New System.Windows.Forms.Button()
        Me.ButtonEcho0 = New System.Windows.Forms.Button()
        Me.GroupBoxRel.SuspendLayout()
        Me.GroupBoxStatus.SuspendLayout()
        CType(Me.PictureBoxLED, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxENC1.SuspendLayout()
        Me.GroupBoxS1.SuspendLayout()
        Me.GroupBoxA1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxV1.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxENC.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxPassword.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxNetwork.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxCountry.SuspendLayout()
        Me.GroupBoxDVB.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBoxENC2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxENC3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxENC4.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox13.SuspendLayout()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxCOLL.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBoxAUTO.SuspendLayout()
        Me.GroupBoxComandi.SuspendLayout()
        Me.GroupBoxWindows.SuspendLayout()
        Me.GroupBoxMODE.SuspendLayout()
        CType(Me.TrackBarCollaudo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextBoxFOOT
        '
        Me.TextBoxFOOT.BackColor = System.Drawing.Color.White
        Me.TextBoxFOOT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFOOT.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxFOOT.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFOOT.Location = New System.Drawing.Point(3, 655)
        Me.TextBoxFOOT.Name = "TextBoxFOOT"
        Me.TextBoxFOOT.ReadOnly = True
        Me.TextBoxFOOT.Size = New System.Drawing.Size(782, 28)
        Me.TextBoxFOOT.TabIndex = 92
        Me.TextBoxFOOT.TabStop = False
        Me.TextBoxFOOT.Text = "FOOT"
        '
        'ButtonBACK
        '
        Me.ButtonBACK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonBACK.FlatAppearance.BorderSize = 0
        Me.ButtonBACK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonBACK.Image = CType(resources.GetObject("ButtonBACK.Image"), System.Drawing.Image)
        Me.ButtonBACK.Location = New System.Drawing.Point(981, 644)
        Me.ButtonBACK.Name = "ButtonBACK"
        Me.ButtonBACK.Size = New System.Drawing.Size(46, 46)
        Me.ButtonBACK.TabIndex = 91
        Me.ButtonBACK.TabStop = False
        Me.ButtonBACK.UseVisualStyleBackColor = True
        '
        'ButtonEXIT
        '
        Me.ButtonEXIT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonEXIT.FlatAppearance.BorderSize = 0
        Me.ButtonEXIT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonEXIT.Image = CType(resources.GetObject("ButtonEXIT.Image"), System.Drawing.Image)
        Me.ButtonEXIT.Location = New System.Drawing.Point(1033, 644)
        Me.ButtonEXIT.Name = "ButtonEXIT"
        Me.ButtonEXIT.Size = New System.Drawing.Size(46, 46)
        Me.ButtonEXIT.TabIndex = 90
        Me.ButtonEXIT.TabStop = False
        Me.ButtonEXIT.UseVisualStyleBackColor = True
        '
        'TextBoxMSG
        '
        Me.TextBoxMSG.BackColor = System.Drawing.Color.White
        Me.TextBoxMSG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxMSG.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxMSG.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxMSG.Location = New System.Drawing.Point(798, 655)
        Me.TextBoxMSG.Name = "TextBoxMSG"
        Me.TextBoxMSG.ReadOnly = True
        Me.TextBoxMSG.Size = New System.Drawing.Size(171, 28)
        Me.TextBoxMSG.TabIndex = 89
        Me.TextBoxMSG.TabStop = False
        Me.TextBoxMSG.Text = "MSG"
        Me.TextBoxMSG.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBoxRel
        '
        Me.GroupBoxRel.Controls.Add(Me.TextBoxFPGA)
        Me.GroupBoxRel.Controls.Add(Me.TextBox18)
        Me.GroupBoxRel.Controls.Add(Me.TextBoxFW)
        Me.GroupBoxRel.Controls.Add(Me.TextBox23)
        Me.GroupBoxRel.Controls.Add(Me.TextBoxHW)
        Me.GroupBoxRel.Controls.Add(Me.TextBox20)
        Me.GroupBoxRel.Controls.Add(Me.TextBoxSW)
        Me.GroupBoxRel.Controls.Add(Me.TextBox12)
        Me.GroupBoxRel.Location = New System.Drawing.Point(3, 50)
        Me.GroupBoxRel.Name = "GroupBoxRel"
        Me.GroupBoxRel.Size = New System.Drawing.Size(323, 53)
        Me.GroupBoxRel.TabIndex = 88
        Me.GroupBoxRel.TabStop = False
        Me.GroupBoxRel.Text = "Release"
        '
        'TextBoxFPGA
        '
        Me.TextBoxFPGA.BackColor = System.Drawing.Color.White
        Me.TextBoxFPGA.Location = New System.Drawing.Point(230, 19)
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
        Me.TextBox18.Location = New System.Drawing.Point(195, 22)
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
        Me.TextBoxFW.Location = New System.Drawing.Point(74, 19)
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
        Me.TextBox23.Location = New System.Drawing.Point(38, 22)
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
        Me.TextBoxHW.Location = New System.Drawing.Point(149, 19)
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
        Me.TextBox20.Location = New System.Drawing.Point(117, 22)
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
        Me.TextBoxSW.Location = New System.Drawing.Point(282, 5)
        Me.TextBoxSW.Name = "TextBoxSW"
        Me.TextBoxSW.ReadOnly = True
        Me.TextBoxSW.Size = New System.Drawing.Size(37, 20)
        Me.TextBoxSW.TabIndex = 71
        Me.TextBoxSW.TabStop = False
        Me.TextBoxSW.Text = "1.1"
        Me.TextBoxSW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxSW.Visible = False
        '
        'TextBox12
        '
        Me.TextBox12.BackColor = System.Drawing.Color.White
        Me.TextBox12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox12.Location = New System.Drawing.Point(284, 30)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.ReadOnly = True
        Me.TextBox12.Size = New System.Drawing.Size(33, 13)
        Me.TextBox12.TabIndex = 70
        Me.TextBox12.TabStop = False
        Me.TextBox12.Text = "SW"
        Me.TextBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox12.Visible = False
        '
        'GroupBoxStatus
        '
        Me.GroupBoxStatus.Controls.Add(Me.ButtonREADin)
        Me.GroupBoxStatus.Controls.Add(Me.ButtonWRITEin)
        Me.GroupBoxStatus.Controls.Add(Me.Label1)
        Me.GroupBoxStatus.Controls.Add(Me.Label2)
        Me.GroupBoxStatus.Controls.Add(Me.ButtonUpdateFW)
        Me.GroupBoxStatus.Controls.Add(Me.ButtonPRINT)
        Me.GroupBoxStatus.Controls.Add(Me.TextBoxStatus)
        Me.GroupBoxStatus.Controls.Add(Me.ButtonLOAD)
        Me.GroupBoxStatus.Controls.Add(Me.ButtonSAVE)
        Me.GroupBoxStatus.Controls.Add(Me.ButtonINFO)
        Me.GroupBoxStatus.Controls.Add(Me.TextBoxCONN)
        Me.GroupBoxStatus.Controls.Add(Me.PictureBoxLED)
        Me.GroupBoxStatus.Location = New System.Drawing.Point(341, 7)
        Me.GroupBoxStatus.Name = "GroupBoxStatus"
        Me.GroupBoxStatus.Size = New System.Drawing.Size(746, 96)
        Me.GroupBoxStatus.TabIndex = 87
        Me.GroupBoxStatus.TabStop = False
        Me.GroupBoxStatus.Text = "STATUS"
        '
        'ButtonREADin
        '
        Me.ButtonREADin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonREADin.FlatAppearance.BorderSize = 0
        Me.ButtonREADin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonREADin.Image = CType(resources.GetObject("ButtonREADin.Image"), System.Drawing.Image)
        Me.ButtonREADin.Location = New System.Drawing.Point(11, 15)
        Me.ButtonREADin.Name = "ButtonREADin"
        Me.ButtonREADin.Size = New System.Drawing.Size(46, 46)
        Me.ButtonREADin.TabIndex = 75
        Me.ButtonREADin.TabStop = False
        Me.ButtonREADin.UseVisualStyleBackColor = True
        '
        'ButtonWRITEin
        '
        Me.ButtonWRITEin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonWRITEin.FlatAppearance.BorderSize = 0
        Me.ButtonWRITEin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonWRITEin.Image = CType(resources.GetObject("ButtonWRITEin.Image"), System.Drawing.Image)
        Me.ButtonWRITEin.Location = New System.Drawing.Point(78, 15)
        Me.ButtonWRITEin.Name = "ButtonWRITEin"
        Me.ButtonWRITEin.Size = New System.Drawing.Size(46, 46)
        Me.ButtonWRITEin.TabIndex = 76
        Me.ButtonWRITEin.TabStop = False
        Me.ButtonWRITEin.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(714, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(13, 13)
        Me.Label1.TabIndex = 74
        Me.Label1.Text = "0"
        Me.Label1.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(534, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(13, 13)
        Me.Label2.TabIndex = 73
        Me.Label2.Text = "0"
        Me.Label2.Visible = False
        '
        'ButtonUpdateFW
        '
        Me.ButtonUpdateFW.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonUpdateFW.FlatAppearance.BorderSize = 0
        Me.ButtonUpdateFW.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonUpdateFW.Image = CType(resources.GetObject("ButtonUpdateFW.Image"), System.Drawing.Image)
        Me.ButtonUpdateFW.Location = New System.Drawing.Point(326, 15)
        Me.ButtonUpdateFW.Name = "ButtonUpdateFW"
        Me.ButtonUpdateFW.Size = New System.Drawing.Size(46, 46)
        Me.ButtonUpdateFW.TabIndex = 68
        Me.ButtonUpdateFW.TabStop = False
        Me.ButtonUpdateFW.UseVisualStyleBackColor = True
        '
        'ButtonPRINT
        '
        Me.ButtonPRINT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonPRINT.FlatAppearance.BorderSize = 0
        Me.ButtonPRINT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonPRINT.Image = CType(resources.GetObject("ButtonPRINT.Image"), System.Drawing.Image)
        Me.ButtonPRINT.Location = New System.Drawing.Point(409, 15)
        Me.ButtonPRINT.Name = "ButtonPRINT"
        Me.ButtonPRINT.Size = New System.Drawing.Size(46, 46)
        Me.ButtonPRINT.TabIndex = 67
        Me.ButtonPRINT.TabStop = False
        Me.ButtonPRINT.UseVisualStyleBackColor = True
        '
        'TextBoxStatus
        '
        Me.TextBoxStatus.BackColor = System.Drawing.Color.White
        Me.TextBoxStatus.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxStatus.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxStatus.ForeColor = System.Drawing.Color.Red
        Me.TextBoxStatus.Location = New System.Drawing.Point(11, 62)
        Me.TextBoxStatus.Multiline = True
        Me.TextBoxStatus.Name = "TextBoxStatus"
        Me.TextBoxStatus.ReadOnly = True
        Me.TextBoxStatus.Size = New System.Drawing.Size(500, 28)
        Me.TextBoxStatus.TabIndex = 67
        Me.TextBoxStatus.TabStop = False
        Me.TextBoxStatus.Text = "Status"
        '
        'ButtonLOAD
        '
        Me.ButtonLOAD.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonLOAD.FlatAppearance.BorderSize = 0
        Me.ButtonLOAD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonLOAD.Image = CType(resources.GetObject("ButtonLOAD.Image"), System.Drawing.Image)
        Me.ButtonLOAD.Location = New System.Drawing.Point(160, 15)
        Me.ButtonLOAD.Name = "ButtonLOAD"
        Me.ButtonLOAD.Size = New System.Drawing.Size(46, 46)
        Me.ButtonLOAD.TabIndex = 41
        Me.ButtonLOAD.TabStop = False
        Me.ButtonLOAD.UseVisualStyleBackColor = True
        '
        'ButtonSAVE
        '
        Me.ButtonSAVE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonSAVE.FlatAppearance.BorderSize = 0
        Me.ButtonSAVE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSAVE.Image = CType(resources.GetObject("ButtonSAVE.Image"), System.Drawing.Image)
        Me.ButtonSAVE.Location = New System.Drawing.Point(241, 15)
        Me.ButtonSAVE.Name = "ButtonSAVE"
        Me.ButtonSAVE.Size = New System.Drawing.Size(46, 46)
        Me.ButtonSAVE.TabIndex = 42
        Me.ButtonSAVE.TabStop = False
        Me.ButtonSAVE.UseVisualStyleBackColor = True
        '
        'ButtonINFO
        '
        Me.ButtonINFO.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonINFO.FlatAppearance.BorderSize = 0
        Me.ButtonINFO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonINFO.Image = CType(resources.GetObject("ButtonINFO.Image"), System.Drawing.Image)
        Me.ButtonINFO.Location = New System.Drawing.Point(495, 15)
        Me.ButtonINFO.Name = "ButtonINFO"
        Me.ButtonINFO.Size = New System.Drawing.Size(46, 46)
        Me.ButtonINFO.TabIndex = 43
        Me.ButtonINFO.TabStop = False
        Me.ButtonINFO.UseVisualStyleBackColor = True
        '
        'TextBoxCONN
        '
        Me.TextBoxCONN.BackColor = System.Drawing.Color.White
        Me.TextBoxCONN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCONN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCONN.Location = New System.Drawing.Point(578, 21)
        Me.TextBoxCONN.Name = "TextBoxCONN"
        Me.TextBoxCONN.ReadOnly = True
        Me.TextBoxCONN.Size = New System.Drawing.Size(134, 15)
        Me.TextBoxCONN.TabIndex = 32
        Me.TextBoxCONN.TabStop = False
        Me.TextBoxCONN.Text = "NON CONNESSO"
        Me.TextBoxCONN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBoxLED
        '
        Me.PictureBoxLED.Image = My.Resources.Resource1._1_ledgrey
        Me.PictureBoxLED.Location = New System.Drawing.Point(639, 39)
        Me.PictureBoxLED.Name = "PictureBoxLED"
        Me.PictureBoxLED.Size = New System.Drawing.Size(22, 22)
        Me.PictureBoxLED.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxLED.TabIndex = 31
        Me.PictureBoxLED.TabStop = False
        '
        'PictureBoxLogo
        '
        Me.PictureBoxLogo.Image = CType(resources.GetObject("PictureBoxLogo.Image"), System.Drawing.Image)
        Me.PictureBoxLogo.Location = New System.Drawing.Point(3, 12)
        Me.PictureBoxLogo.Name = "PictureBoxLogo"
        Me.PictureBoxLogo.Size = New System.Drawing.Size(323, 37)
        Me.PictureBoxLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxLogo.TabIndex = 86
        Me.PictureBoxLogo.TabStop = False
        '
        'GroupBoxENC1
        '
        Me.GroupBoxENC1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBoxENC1.Controls.Add(Me.ButtonV1)
        Me.GroupBoxENC1.Controls.Add(Me.GroupBoxS1)
        Me.GroupBoxENC1.Controls.Add(Me.GroupBoxA1)
        Me.GroupBoxENC1.Controls.Add(Me.PictureBox2)
        Me.GroupBoxENC1.Controls.Add(Me.GroupBoxV1)
        Me.GroupBoxENC1.Controls.Add(Me.PictureBox7)
        Me.GroupBoxENC1.Controls.Add(Me.Label1M)
        Me.GroupBoxENC1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxENC1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBoxENC1.Location = New System.Drawing.Point(3, 109)
        Me.GroupBoxENC1.Name = "GroupBoxENC1"
        Me.GroupBoxENC1.Size = New System.Drawing.Size(197, 415)
        Me.GroupBoxENC1.TabIndex = 93
        Me.GroupBoxENC1.TabStop = False
        Me.GroupBoxENC1.Text = "1"
        '
        'ButtonV1
        '
        Me.ButtonV1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonV1.FlatAppearance.BorderSize = 0
        Me.ButtonV1.Image = CType(resources.GetObject("ButtonV1.Image"), System.Drawing.Image)
        Me.ButtonV1.Location = New System.Drawing.Point(77, 11)
        Me.ButtonV1.Name = "ButtonV1"
        Me.ButtonV1.Size = New System.Drawing.Size(35, 35)
        Me.ButtonV1.TabIndex = 77
        Me.ButtonV1.TabStop = False
        Me.ButtonV1.UseVisualStyleBackColor = True
        '
        'GroupBoxS1
        '
        Me.GroupBoxS1.Controls.Add(Me.ButtonSID1)
        Me.GroupBoxS1.Controls.Add(Me.TextBoxSID1)
        Me.GroupBoxS1.Controls.Add(Me.TextBoxName1)
        Me.GroupBoxS1.Controls.Add(Me.ButtonName1)
        Me.GroupBoxS1.Controls.Add(Me.TextBoxLCN1)
        Me.GroupBoxS1.Controls.Add(Me.ButtonLCN1)
        Me.GroupBoxS1.Location = New System.Drawing.Point(4, 305)
        Me.GroupBoxS1.Name = "GroupBoxS1"
        Me.GroupBoxS1.Size = New System.Drawing.Size(190, 104)
        Me.GroupBoxS1.TabIndex = 79
        Me.GroupBoxS1.TabStop = False
        '
        'ButtonSID1
        '
        Me.ButtonSID1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonSID1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSID1.ForeColor = System.Drawing.Color.Black
        Me.ButtonSID1.Location = New System.Drawing.Point(6, 77)
        Me.ButtonSID1.Name = "ButtonSID1"
        Me.ButtonSID1.Size = New System.Drawing.Size(72, 23)
        Me.ButtonSID1.TabIndex = 94
        Me.ButtonSID1.Text = "SID1 [1-65535]"
        Me.ButtonSID1.UseVisualStyleBackColor = True
        '
        'TextBoxSID1
        '
        Me.TextBoxSID1.BackColor = System.Drawing.Color.White
        Me.TextBoxSID1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSID1.Location = New System.Drawing.Point(84, 79)
        Me.TextBoxSID1.Name = "TextBoxSID1"
        Me.TextBoxSID1.Size = New System.Drawing.Size(96, 20)
        Me.TextBoxSID1.TabIndex = 93
        Me.TextBoxSID1.TabStop = False
        Me.TextBoxSID1.Text = "11"
        Me.TextBoxSID1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxName1
        '
        Me.TextBoxName1.BackColor = System.Drawing.Color.White
        Me.TextBoxName1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxName1.Location = New System.Drawing.Point(84, 50)
        Me.TextBoxName1.Name = "TextBoxName1"
        Me.TextBoxName1.Size = New System.Drawing.Size(97, 20)
        Me.TextBoxName1.TabIndex = 95
        Me.TextBoxName1.TabStop = False
        Me.TextBoxName1.Text = "TR391 CH1"
        Me.TextBoxName1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonName1
        '
        Me.ButtonName1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonName1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonName1.ForeColor = System.Drawing.Color.Black
        Me.ButtonName1.Location = New System.Drawing.Point(6, 48)
        Me.ButtonName1.Name = "ButtonName1"
        Me.ButtonName1.Size = New System.Drawing.Size(72, 23)
        Me.ButtonName1.TabIndex = 94
        Me.ButtonName1.Text = "Name"
        Me.ButtonName1.UseVisualStyleBackColor = True
        '
        'TextBoxLCN1
        '
        Me.TextBoxLCN1.BackColor = System.Drawing.Color.White
        Me.TextBoxLCN1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLCN1.Location = New System.Drawing.Point(84, 21)
        Me.TextBoxLCN1.Name = "TextBoxLCN1"
        Me.TextBoxLCN1.Size = New System.Drawing.Size(97, 20)
        Me.TextBoxLCN1.TabIndex = 93
        Me.TextBoxLCN1.TabStop = False
        Me.TextBoxLCN1.Text = "101"
        Me.TextBoxLCN1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonLCN1
        '
        Me.ButtonLCN1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonLCN1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonLCN1.ForeColor = System.Drawing.Color.Black
        Me.ButtonLCN1.Location = New System.Drawing.Point(6, 19)
        Me.ButtonLCN1.Name = "ButtonLCN1"
        Me.ButtonLCN1.Size = New System.Drawing.Size(72, 23)
        Me.ButtonLCN1.TabIndex = 78
        Me.ButtonLCN1.Text = "LCN [0-999]"
        Me.ButtonLCN1.UseVisualStyleBackColor = True
        '
        'GroupBoxA1
        '
        Me.GroupBoxA1.Controls.Add(Me.ButtonAudioBR1)
        Me.GroupBoxA1.Controls.Add(Me.ButtonMode1)
        Me.GroupBoxA1.Controls.Add(Me.ComboBoxAudioBR1)
        Me.GroupBoxA1.Controls.Add(Me.ComboBoxMode1)
        Me.GroupBoxA1.Location = New System.Drawing.Point(4, 192)
        Me.GroupBoxA1.Name = "GroupBoxA1"
        Me.GroupBoxA1.Size = New System.Drawing.Size(190, 77)
        Me.GroupBoxA1.TabIndex = 72
        Me.GroupBoxA1.TabStop = False
        '
        'ButtonAudioBR1
        '
        Me.ButtonAudioBR1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonAudioBR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAudioBR1.ForeColor = System.Drawing.Color.Black
        Me.ButtonAudioBR1.Location = New System.Drawing.Point(6, 47)
        Me.ButtonAudioBR1.Name = "ButtonAudioBR1"
        Me.ButtonAudioBR1.Size = New System.Drawing.Size(70, 23)
        Me.ButtonAudioBR1.TabIndex = 78
        Me.ButtonAudioBR1.Text = "A. Bitrate"
        Me.ButtonAudioBR1.UseVisualStyleBackColor = True
        '
        'ButtonMode1
        '
        Me.ButtonMode1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonMode1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonMode1.ForeColor = System.Drawing.Color.Black
        Me.ButtonMode1.Location = New System.Drawing.Point(6, 18)
        Me.ButtonMode1.Name = "ButtonMode1"
        Me.ButtonMode1.Size = New System.Drawing.Size(72, 23)
        Me.ButtonMode1.TabIndex = 77
        Me.ButtonMode1.Text = "Mode"
        Me.ButtonMode1.UseVisualStyleBackColor = True
        '
        'ComboBoxAudioBR1
        '
        Me.ComboBoxAudioBR1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxAudioBR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxAudioBR1.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxAudioBR1.FormattingEnabled = True
        Me.ComboBoxAudioBR1.Items.AddRange(New Object() {"(03) 64Kbps", "(05) 96Kbps", "(06) 112Kbps", "(07) 128Kbps", "(08) 160Kbps", "(09) 192Kbps", "(10) 224Kbps", "(11) 256Kbps", "(12) 320Kbps", "(13) 384Kbps"})
        Me.ComboBoxAudioBR1.Location = New System.Drawing.Point(82, 49)
        Me.ComboBoxAudioBR1.Name = "ComboBoxAudioBR1"
        Me.ComboBoxAudioBR1.Size = New System.Drawing.Size(97, 21)
        Me.ComboBoxAudioBR1.TabIndex = 18
        Me.ComboBoxAudioBR1.TabStop = False
        Me.ComboBoxAudioBR1.Text = "(09) 192Kbps"
        '
        'ComboBoxMode1
        '
        Me.ComboBoxMode1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxMode1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxMode1.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxMode1.FormattingEnabled = True
        Me.ComboBoxMode1.Items.AddRange(New Object() {"(0) Stereo", "(1) Joint-Stereo", "(2) Dual Ch", "(3) Single Ch"})
        Me.ComboBoxMode1.Location = New System.Drawing.Point(82, 20)
        Me.ComboBoxMode1.Name = "ComboBoxMode1"
        Me.ComboBoxMode1.Size = New System.Drawing.Size(97, 21)
        Me.ComboBoxMode1.TabIndex = 16
        Me.ComboBoxMode1.TabStop = False
        Me.ComboBoxMode1.Text = "(0) Stereo"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(76, 160)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 68
        Me.PictureBox2.TabStop = False
        '
        'GroupBoxV1
        '
        Me.GroupBoxV1.Controls.Add(Me.ButtonFrameRate1)
        Me.GroupBoxV1.Controls.Add(Me.ButtonAspect1)
        Me.GroupBoxV1.Controls.Add(Me.ButtonSource1)
        Me.GroupBoxV1.Controls.Add(Me.ComboBoxSource1)
        Me.GroupBoxV1.Controls.Add(Me.ComboBoxFrameRate1)
        Me.GroupBoxV1.Controls.Add(Me.ComboBoxAspect1)
        Me.GroupBoxV1.Location = New System.Drawing.Point(4, 43)
        Me.GroupBoxV1.Name = "GroupBoxV1"
        Me.GroupBoxV1.Size = New System.Drawing.Size(190, 114)
        Me.GroupBoxV1.TabIndex = 71
        Me.GroupBoxV1.TabStop = False
        '
        'ButtonFrameRate1
        '
        Me.ButtonFrameRate1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonFrameRate1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonFrameRate1.ForeColor = System.Drawing.Color.Black
        Me.ButtonFrameRate1.Location = New System.Drawing.Point(5, 81)
        Me.ButtonFrameRate1.Name = "ButtonFrameRate1"
        Me.ButtonFrameRate1.Size = New System.Drawing.Size(72, 23)
        Me.ButtonFrameRate1.TabIndex = 76
        Me.ButtonFrameRate1.Text = "Frame Rate"
        Me.ButtonFrameRate1.UseVisualStyleBackColor = True
        '
        'ButtonAspect1
        '
        Me.ButtonAspect1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonAspect1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAspect1.ForeColor = System.Drawing.Color.Black
        Me.ButtonAspect1.Location = New System.Drawing.Point(5, 49)
        Me.ButtonAspect1.Name = "ButtonAspect1"
        Me.ButtonAspect1.Size = New System.Drawing.Size(72, 23)
        Me.ButtonAspect1.TabIndex = 75
        Me.ButtonAspect1.Text = "Aspect ratio"
        Me.ButtonAspect1.UseVisualStyleBackColor = True
        '
        'ButtonSource1
        '
        Me.ButtonSource1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonSource1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSource1.ForeColor = System.Drawing.Color.Black
        Me.ButtonSource1.Location = New System.Drawing.Point(5, 19)
        Me.ButtonSource1.Name = "ButtonSource1"
        Me.ButtonSource1.Size = New System.Drawing.Size(72, 23)
        Me.ButtonSource1.TabIndex = 73
        Me.ButtonSource1.Text = "Source"
        Me.ButtonSource1.UseVisualStyleBackColor = True
        '
        'ComboBoxSource1
        '
        Me.ComboBoxSource1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxSource1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxSource1.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxSource1.FormattingEnabled = True
        Me.ComboBoxSource1.Items.AddRange(New Object() {"(0) OFF", "(1) CVBS", "(2) YPbPr", "(3) RGB"})
        Me.ComboBoxSource1.Location = New System.Drawing.Point(83, 21)
        Me.ComboBoxSource1.Name = "ComboBoxSource1"
        Me.ComboBoxSource1.Size = New System.Drawing.Size(97, 21)
        Me.ComboBoxSource1.TabIndex = 72
        Me.ComboBoxSource1.TabStop = False
        Me.ComboBoxSource1.Text = "(1) CVBS"
        '
        'ComboBoxFrameRate1
        '
        Me.ComboBoxFrameRate1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxFrameRate1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxFrameRate1.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxFrameRate1.FormattingEnabled = True
        Me.ComboBoxFrameRate1.Items.AddRange(New Object() {"50Hz", "60Hz"})
        Me.ComboBoxFrameRate1.Location = New System.Drawing.Point(83, 83)
        Me.ComboBoxFrameRate1.Name = "ComboBoxFrameRate1"
        Me.ComboBoxFrameRate1.Size = New System.Drawing.Size(97, 21)
        Me.ComboBoxFrameRate1.TabIndex = 69
        Me.ComboBoxFrameRate1.TabStop = False
        Me.ComboBoxFrameRate1.Text = "50Hz"
        '
        'ComboBoxAspect1
        '
        Me.ComboBoxAspect1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxAspect1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxAspect1.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxAspect1.FormattingEnabled = True
        Me.ComboBoxAspect1.Items.AddRange(New Object() {"(1) 1:1", "(2) 4:3", "(3) 16:9", "(4) 2.21:2"})
        Me.ComboBoxAspect1.Location = New System.Drawing.Point(83, 51)
        Me.ComboBoxAspect1.Name = "ComboBoxAspect1"
        Me.ComboBoxAspect1.Size = New System.Drawing.Size(97, 21)
        Me.ComboBoxAspect1.TabIndex = 20
        Me.ComboBoxAspect1.TabStop = False
        Me.ComboBoxAspect1.Text = "(3) 16:9"
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(76, 273)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 77
        Me.PictureBox7.TabStop = False
        '
        'Label1M
        '
        Me.Label1M.Location = New System.Drawing.Point(116, 9)
        Me.Label1M.Name = "Label1M"
        Me.Label1M.Size = New System.Drawing.Size(71, 40)
        Me.Label1M.TabIndex = 82
        Me.Label1M.Text = "Immagine"
        Me.Label1M.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBoxENC
        '
        Me.GroupBoxENC.BackColor = System.Drawing.Color.White
        Me.GroupBoxENC.Controls.Add(Me.TextBoxNTSC)
        Me.GroupBoxENC.Controls.Add(Me.ButtonEncBR)
        Me.GroupBoxENC.Controls.Add(Me.TextBox14)
        Me.GroupBoxENC.Controls.Add(Me.PictureBox5)
        Me.GroupBoxENC.Controls.Add(Me.ComboBoxVBR)
        Me.GroupBoxENC.Controls.Add(Me.ButtonResolution)
        Me.GroupBoxENC.Controls.Add(Me.TextBoxPAL)
        Me.GroupBoxENC.Controls.Add(Me.TextBoxVBR)
        Me.GroupBoxENC.Controls.Add(Me.ComboBoxResolution)
        Me.GroupBoxENC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxENC.ForeColor = System.Drawing.Color.Blue
        Me.GroupBoxENC.Location = New System.Drawing.Point(3, 530)
        Me.GroupBoxENC.Name = "GroupBoxENC"
        Me.GroupBoxENC.Size = New System.Drawing.Size(782, 108)
        Me.GroupBoxENC.TabIndex = 73
        Me.GroupBoxENC.TabStop = False
        Me.GroupBoxENC.Text = "Encoder"
        '
        'TextBoxNTSC
        '
        Me.TextBoxNTSC.BackColor = System.Drawing.Color.White
        Me.TextBoxNTSC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxNTSC.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNTSC.Location = New System.Drawing.Point(468, 70)
        Me.TextBoxNTSC.Name = "TextBoxNTSC"
        Me.TextBoxNTSC.ReadOnly = True
        Me.TextBoxNTSC.Size = New System.Drawing.Size(107, 11)
        Me.TextBoxNTSC.TabIndex = 80
        Me.TextBoxNTSC.TabStop = False
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
End Class
