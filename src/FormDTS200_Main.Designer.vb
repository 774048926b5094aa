Partial Class FormDTS200_Main
    Inherits System.Windows.Forms.Form

    'NOTE: required by the Windows Form Designer. The view is written in its plainest form: the
    'controls the code uses, in groups for input, services and output, a toolbar and a footer.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PulsanteCOM = New LEM_Controls.Pulsante()
        Me.PulsanteLOAD = New LEM_Controls.Pulsante()
        Me.PulsanteSAVE = New LEM_Controls.Pulsante()
        Me.PulsanteMANCFG = New LEM_Controls.Pulsante()
        Me.PulsanteAdvanced = New LEM_Controls.Pulsante()
        Me.PulsanteTabCH = New LEM_Controls.Pulsante()
        Me.PulsantePrint = New LEM_Controls.Pulsante()
        Me.PulsanteUpdateFW = New LEM_Controls.Pulsante()
        Me.PulsanteAbout = New LEM_Controls.Pulsante()
        Me.PulsanteBack = New LEM_Controls.Pulsante()
        Me.PulsanteExit = New LEM_Controls.Pulsante()
        Me.GroupBoxINPUT = New System.Windows.Forms.GroupBox()
        Me.TextBoxIN = New System.Windows.Forms.TextBox()
        Me.GroupBoxFreqIN = New System.Windows.Forms.GroupBox()
        Me.TextBox1IF = New System.Windows.Forms.TextBox()
        Me.ButtonFreqIN = New System.Windows.Forms.Button()
        Me.GroupBoxSRIN = New System.Windows.Forms.GroupBox()
        Me.ComboBoxSRIN = New System.Windows.Forms.ComboBox()
        Me.GroupBoxStandardIN = New System.Windows.Forms.GroupBox()
        Me.ComboBoxStandardIN = New System.Windows.Forms.ComboBox()
        Me.GroupBoxFECIN = New System.Windows.Forms.GroupBox()
        Me.ComboBoxFECIN = New System.Windows.Forms.ComboBox()
        Me.GroupBoxPolIN = New System.Windows.Forms.GroupBox()
        Me.ComboBoxPolIN = New System.Windows.Forms.ComboBox()
        Me.GroupBox22KHZ = New System.Windows.Forms.GroupBox()
        Me.ComboBox22KHZ = New System.Windows.Forms.ComboBox()
        Me.GroupBoxTelealimIN = New System.Windows.Forms.GroupBox()
        Me.ComboBoxTelealimIN = New System.Windows.Forms.ComboBox()
        Me.GroupBoxDataIN = New System.Windows.Forms.GroupBox()
        Me.TextBoxLockIN = New System.Windows.Forms.TextBox()
        Me.PictureBoxLockIN = New System.Windows.Forms.PictureBox()
        Me.TextBoxPowerIN = New System.Windows.Forms.TextBox()
        Me.PictureBoxPowerIN = New System.Windows.Forms.PictureBox()
        Me.TextBoxCNIN = New System.Windows.Forms.TextBox()
        Me.PictureBoxCNIN = New System.Windows.Forms.PictureBox()
        Me.PulsanteReadIN = New LEM_Controls.Pulsante()
        Me.PulsanteRefreshIN = New LEM_Controls.Pulsante()
        Me.PulsanteScan = New LEM_Controls.Pulsante()
        Me.GroupBoxServizi = New System.Windows.Forms.GroupBox()
        Me.TextBoxServ = New System.Windows.Forms.TextBox()
        Me.TreeViewInput = New System.Windows.Forms.TreeView()
        Me.GroupBoxComServ = New System.Windows.Forms.GroupBox()
        Me.PulsanteLCN = New LEM_Controls.Pulsante()
        Me.PictureBoxLCN = New System.Windows.Forms.PictureBox()
        Me.PulsanteClear = New LEM_Controls.Pulsante()
        Me.PulsanteRemux = New LEM_Controls.Pulsante()
        Me.PulsanteSaveFLEX = New LEM_Controls.Pulsante()
        Me.PulsanteReadInput = New LEM_Controls.Pulsante()
        Me.PulsanteReadOutput = New LEM_Controls.Pulsante()
        Me.GroupBoxOUTPUT = New System.Windows.Forms.GroupBox()
        Me.TextBoxOUT = New System.Windows.Forms.TextBox()
        Me.GroupBoxCHout = New System.Windows.Forms.GroupBox()
        Me.TextBoxCHOUT = New System.Windows.Forms.TextBox()
        Me.GroupBoxCarrierOUT = New System.Windows.Forms.GroupBox()
        Me.ComboBoxCarrierOUT = New System.Windows.Forms.ComboBox()
        Me.GroupBoxConstOUT = New System.Windows.Forms.GroupBox()
        Me.ComboBoxConstOUT = New System.Windows.Forms.ComboBox()
        Me.GroupBoxFECOUT = New System.Windows.Forms.GroupBox()
        Me.ComboBoxFECOUT = New System.Windows.Forms.ComboBox()
        Me.GroupBoxTgOUT = New System.Windows.Forms.GroupBox()
        Me.ComboBoxTgOUT = New System.Windows.Forms.ComboBox()
        Me.GroupBoxDataOUT = New System.Windows.Forms.GroupBox()
        Me.TextBoxLockOUT = New System.Windows.Forms.TextBox()
        Me.PictureBoxLockOUT = New System.Windows.Forms.PictureBox()
        Me.TextBoxBandOUT = New System.Windows.Forms.TextBox()
        Me.PictureBoxBandOUT = New System.Windows.Forms.PictureBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBoxBitrateOUT = New System.Windows.Forms.TextBox()
        Me.PulsanteReadOUT = New LEM_Controls.Pulsante()
        Me.PulsanteRefreshOUT = New LEM_Controls.Pulsante()
        Me.PulsanteWizard = New LEM_Controls.Pulsante()
        Me.ButtonWizard = New System.Windows.Forms.Button()
        Me.GroupBoxEasy = New System.Windows.Forms.GroupBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TrackBarCOFDM = New System.Windows.Forms.TrackBar()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBoxEasy = New System.Windows.Forms.TextBox()
        Me.TextBoxFOOT = New System.Windows.Forms.TextBox()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.SerialPortDTS = New PortaSeriale()
        Me.TimerTimeout = New System.Windows.Forms.Timer(Me.components)
        Me.TimerBlink = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.SuspendLayout()
        '
        'ImageList1: 0-3 the service categories, 4 a service off, 5 a service on
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.Images.Add(New System.Drawing.Bitmap(16, 16))
        Me.ImageList1.Images.Add(New System.Drawing.Bitmap(16, 16))
        Me.ImageList1.Images.Add(New System.Drawing.Bitmap(16, 16))
        Me.ImageList1.Images.Add(New System.Drawing.Bitmap(16, 16))
        Me.ImageList1.Images.Add(My.Resources.Resource1._1_ledgrey)
        Me.ImageList1.Images.Add(My.Resources.Resource1._1_Ledgreen)
        Me.TimerTimeout.Interval = 30000
        Me.TimerBlink.Interval = 500
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(6, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(998, 70)
        Me.GroupBox1.TabIndex = 0
        Me.Controls.Add(Me.GroupBox1)
        '
        'PulsanteCOM
        '
        Me.PulsanteCOM.BackColor = System.Drawing.Color.White
        Me.PulsanteCOM.Margin = New System.Windows.Forms.Padding(0)
        Me.PulsanteCOM.SFONDO = Immagini.IMG_SWITCH
        Me.PulsanteCOM.Location = New System.Drawing.Point(10, 16)
        Me.PulsanteCOM.Name = "PulsanteCOM"
        Me.PulsanteCOM.Size = New System.Drawing.Size(48, 48)
        Me.PulsanteCOM.TabIndex = 1
        Me.GroupBox1.Controls.Add(Me.PulsanteCOM)
        '
        'PulsanteLOAD
        '
        Me.PulsanteLOAD.BackColor = System.Drawing.Color.White
        Me.PulsanteLOAD.Margin = New System.Windows.Forms.Padding(0)
        Me.PulsanteLOAD.SFONDO = Immagini.IMG_LOAD
        Me.PulsanteLOAD.Location = New System.Drawing.Point(66, 16)
        Me.PulsanteLOAD.Name = "PulsanteLOAD"
        Me.PulsanteLOAD.Size = New System.Drawing.Size(48, 48)
        Me.PulsanteLOAD.TabIndex = 2
        Me.GroupBox1.Controls.Add(Me.PulsanteLOAD)
        '
        'PulsanteSAVE
        '
        Me.PulsanteSAVE.BackColor = System.Drawing.Color.White
        Me.PulsanteSAVE.Margin = New System.Windows.Forms.Padding(0)
        Me.PulsanteSAVE.SFONDO = Immagini.IMG_SAVE
        Me.PulsanteSAVE.Location = New System.Drawing.Point(122, 16)
        Me.PulsanteSAVE.Name = "PulsanteSAVE"
        Me.PulsanteSAVE.Size = New System.Drawing.Size(48, 48)
        Me.PulsanteSAVE.TabIndex = 3
        Me.GroupBox1.Controls.Add(Me.PulsanteSAVE)
        '
        'PulsanteMANCFG
        '
        Me.PulsanteMANCFG.BackColor = System.Drawing.Color.White
        Me.PulsanteMANCFG.Margin = New System.Windows.Forms.Padding(0)
        Me.PulsanteMANCFG.SFONDO = Immagini.IMG_OFFLINE
        Me.PulsanteMANCFG.Location = New System.Drawing.Point(178, 16)
        Me.PulsanteMANCFG.Name = "PulsanteMANCFG"
        Me.PulsanteMANCFG.Size = New System.Drawing.Size(48, 48)
        Me.PulsanteMANCFG.TabIndex = 4
        Me.GroupBox1.Controls.Add(Me.PulsanteMANCFG)
        '
        'PulsanteAdvanced
        '
        Me.PulsanteAdvanced.BackColor = System.Drawing.Color.White
        Me.PulsanteAdvanced.Margin = New System.Windows.Forms.Padding(0)
        Me.PulsanteAdvanced.SFONDO = Immagini.IMG_WRITE
        Me.PulsanteAdvanced.Location = New System.Drawing.Point(234, 16)
        Me.PulsanteAdvanced.Name = "PulsanteAdvanced"
        Me.PulsanteAdvanced.Size = New System.Drawing.Size(48, 48)
        Me.PulsanteAdvanced.TabIndex = 5
        Me.GroupBox1.Controls.Add(Me.PulsanteAdvanced)
        '
        'PulsanteTabCH
        '
        Me.PulsanteTabCH.BackColor = System.Drawing.Color.White
        Me.PulsanteTabCH.Margin = New System.Windows.Forms.Padding(0)
        Me.PulsanteTabCH.SFONDO = Immagini.IMG_TV
        Me.PulsanteTabCH.Location = New System.Drawing.Point(290, 16)
        Me.PulsanteTabCH.Name = "PulsanteTabCH"
        Me.PulsanteTabCH.Size = New System.Drawing.Size(48, 48)
        Me.PulsanteTabCH.TabIndex = 6
        Me.GroupBox1.Controls.Add(Me.PulsanteTabCH)
        '
        'PulsantePrint
        '
        Me.PulsantePrint.BackColor = System.Drawing.Color.White
        Me.PulsantePrint.Margin = New System.Windows.Forms.Padding(0)
        Me.PulsantePrint.SFONDO = Immagini.IMG_PRINT
        Me.PulsantePrint.Location = New System.Drawing.Point(346, 16)
        Me.PulsantePrint.Name = "PulsantePrint"
        Me.PulsantePrint.Size = New System.Drawing.Size(48, 48)
        Me.PulsantePrint.TabIndex = 7
        Me.GroupBox1.Controls.Add(Me.PulsantePrint)
        '
        'PulsanteUpdateFW
        '
        Me.PulsanteUpdateFW.BackColor = System.Drawing.Color.White
        Me.PulsanteUpdateFW.Margin = New System.Windows.Forms.Padding(0)
        Me.PulsanteUpdateFW.SFONDO = Immagini.IMG_UPDATE
        Me.PulsanteUpdateFW.Location = New System.Drawing.Point(402, 16)
        Me.PulsanteUpdateFW.Name = "PulsanteUpdateFW"
        Me.PulsanteUpdateFW.Size = New System.Drawing.Size(48, 48)
        Me.PulsanteUpdateFW.TabIndex = 8
        Me.GroupBox1.Controls.Add(Me.PulsanteUpdateFW)
        '
        'PulsanteAbout
        '
        Me.PulsanteAbout.BackColor = System.Drawing.Color.White
        Me.PulsanteAbout.Margin = New System.Windows.Forms.Padding(0)
        Me.PulsanteAbout.SFONDO = Immagini.IMG_INFO
        Me.PulsanteAbout.Location = New System.Drawing.Point(458, 16)
        Me.PulsanteAbout.Name = "PulsanteAbout"
        Me.PulsanteAbout.Size = New System.Drawing.Size(48, 48)
        Me.PulsanteAbout.TabIndex = 9
        Me.GroupBox1.Controls.Add(Me.PulsanteAbout)
        '
        'PulsanteBack
        '
        Me.PulsanteBack.BackColor = System.Drawing.Color.White
        Me.PulsanteBack.Margin = New System.Windows.Forms.Padding(0)
        Me.PulsanteBack.SFONDO = Immagini.IMG_BACK
        Me.PulsanteBack.Location = New System.Drawing.Point(514, 16)
        Me.PulsanteBack.Name = "PulsanteBack"
        Me.PulsanteBack.Size = New System.Drawing.Size(48, 48)
        Me.PulsanteBack.TabIndex = 10
        Me.GroupBox1.Controls.Add(Me.PulsanteBack)
        '
        'PulsanteExit
        '
        Me.PulsanteExit.BackColor = System.Drawing.Color.White
        Me.PulsanteExit.Margin = New System.Windows.Forms.Padding(0)
        Me.PulsanteExit.SFONDO = Immagini.IMG_EXIT
        Me.PulsanteExit.Location = New System.Drawing.Point(570, 16)
        Me.PulsanteExit.Name = "PulsanteExit"
        Me.PulsanteExit.Size = New System.Drawing.Size(48, 48)
        Me.PulsanteExit.TabIndex = 11
        Me.GroupBox1.Controls.Add(Me.PulsanteExit)
        '
        'GroupBoxINPUT
        '
        Me.GroupBoxINPUT.Location = New System.Drawing.Point(6, 76)
        Me.GroupBoxINPUT.Name = "GroupBoxINPUT"
        Me.GroupBoxINPUT.Size = New System.Drawing.Size(330, 520)
        Me.GroupBoxINPUT.TabIndex = 12
        Me.Controls.Add(Me.GroupBoxINPUT)
        '
        'TextBoxIN
        '
        Me.TextBoxIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TextBoxIN.ReadOnly = True
        Me.TextBoxIN.TabStop = False
        Me.TextBoxIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxIN.Location = New System.Drawing.Point(10, 14)
        Me.TextBoxIN.Name = "TextBoxIN"
        Me.TextBoxIN.Size = New System.Drawing.Size(310, 22)
        Me.TextBoxIN.TabIndex = 13
        Me.GroupBoxINPUT.Controls.Add(Me.TextBoxIN)
        '
        'GroupBoxFreqIN
        '
        Me.GroupBoxFreqIN.Location = New System.Drawing.Point(10, 42)
        Me.GroupBoxFreqIN.Name = "GroupBoxFreqIN"
        Me.GroupBoxFreqIN.Size = New System.Drawing.Size(150, 50)
        Me.GroupBoxFreqIN.TabIndex = 14
        Me.GroupBoxINPUT.Controls.Add(Me.GroupBoxFreqIN)
        '
        'TextBox1IF
        '
        Me.TextBox1IF.ReadOnly = True
        Me.TextBox1IF.Location = New System.Drawing.Point(6, 20)
        Me.TextBox1IF.Name = "TextBox1IF"
        Me.TextBox1IF.Size = New System.Drawing.Size(80, 20)
        Me.TextBox1IF.TabIndex = 15
        Me.GroupBoxFreqIN.Controls.Add(Me.TextBox1IF)
        '
        'ButtonFreqIN
        '
        Me.ButtonFreqIN.Text = "SET"
        Me.ButtonFreqIN.Location = New System.Drawing.Point(90, 18)
        Me.ButtonFreqIN.Name = "ButtonFreqIN"
        Me.ButtonFreqIN.Size = New System.Drawing.Size(54, 24)
        Me.ButtonFreqIN.TabIndex = 16
        Me.GroupBoxFreqIN.Controls.Add(Me.ButtonFreqIN)
        '
        'GroupBoxSRIN
        '
        Me.GroupBoxSRIN.Location = New System.Drawing.Point(170, 42)
        Me.GroupBoxSRIN.Name = "GroupBoxSRIN"
        Me.GroupBoxSRIN.Size = New System.Drawing.Size(150, 50)
        Me.GroupBoxSRIN.TabIndex = 17
        Me.GroupBoxINPUT.Controls.Add(Me.GroupBoxSRIN)
        '
        'ComboBoxSRIN
        '
        Me.ComboBoxSRIN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSRIN.Items.AddRange(New Object() {"27500", "22000", "MAN"})
        Me.ComboBoxSRIN.Location = New System.Drawing.Point(6, 20)
        Me.ComboBoxSRIN.Name = "ComboBoxSRIN"
        Me.ComboBoxSRIN.Size = New System.Drawing.Size(138, 21)
        Me.ComboBoxSRIN.TabIndex = 18
        Me.GroupBoxSRIN.Controls.Add(Me.ComboBoxSRIN)
        '
        'GroupBoxStandardIN
        '
        Me.GroupBoxStandardIN.Location = New System.Drawing.Point(10, 96)
        Me.GroupBoxStandardIN.Name = "GroupBoxStandardIN"
        Me.GroupBoxStandardIN.Size = New System.Drawing.Size(150, 50)
        Me.GroupBoxStandardIN.TabIndex = 19
        Me.GroupBoxINPUT.Controls.Add(Me.GroupBoxStandardIN)
        '
        'ComboBoxStandardIN
        '
        Me.ComboBoxStandardIN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxStandardIN.Items.AddRange(New Object() {"DVB-S", "DVB-S2 (QPSK)", "DVB-S2 (8PSK)"})
        Me.ComboBoxStandardIN.Location = New System.Drawing.Point(6, 20)
        Me.ComboBoxStandardIN.Name = "ComboBoxStandardIN"
        Me.ComboBoxStandardIN.Size = New System.Drawing.Size(138, 21)
        Me.ComboBoxStandardIN.TabIndex = 20
        Me.GroupBoxStandardIN.Controls.Add(Me.ComboBoxStandardIN)
        '
        'GroupBoxFECIN
        '
        Me.GroupBoxFECIN.Location = New System.Drawing.Point(170, 96)
        Me.GroupBoxFECIN.Name = "GroupBoxFECIN"
        Me.GroupBoxFECIN.Size = New System.Drawing.Size(150, 50)
        Me.GroupBoxFECIN.TabIndex = 21
        Me.GroupBoxINPUT.Controls.Add(Me.GroupBoxFECIN)
        '
        'ComboBoxFECIN
        '
        Me.ComboBoxFECIN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxFECIN.Items.AddRange(New Object() {"1/2", "2/3", "3/4", "5/6", "7/8"})
        Me.ComboBoxFECIN.SelectedIndex = 0
        Me.ComboBoxFECIN.Location = New System.Drawing.Point(6, 20)
        Me.ComboBoxFECIN.Name = "ComboBoxFECIN"
        Me.ComboBoxFECIN.Size = New System.Drawing.Size(138, 21)
        Me.ComboBoxFECIN.TabIndex = 22
        Me.GroupBoxFECIN.Controls.Add(Me.ComboBoxFECIN)
        '
        'GroupBoxPolIN
        '
        Me.GroupBoxPolIN.Location = New System.Drawing.Point(10, 150)
        Me.GroupBoxPolIN.Name = "GroupBoxPolIN"
        Me.GroupBoxPolIN.Size = New System.Drawing.Size(150, 50)
        Me.GroupBoxPolIN.TabIndex = 23
        Me.GroupBoxINPUT.Controls.Add(Me.GroupBoxPolIN)
        '
        'ComboBoxPolIN
        '
        Me.ComboBoxPolIN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPolIN.Location = New System.Drawing.Point(6, 20)
        Me.ComboBoxPolIN.Name = "ComboBoxPolIN"
        Me.ComboBoxPolIN.Size = New System.Drawing.Size(138, 21)
        Me.ComboBoxPolIN.TabIndex = 24
        Me.GroupBoxPolIN.Controls.Add(Me.ComboBoxPolIN)
        '
        'GroupBox22KHZ
        '
        Me.GroupBox22KHZ.Text = "22 kHz"
        Me.GroupBox22KHZ.Location = New System.Drawing.Point(170, 150)
        Me.GroupBox22KHZ.Name = "GroupBox22KHZ"
        Me.GroupBox22KHZ.Size = New System.Drawing.Size(150, 50)
        Me.GroupBox22KHZ.TabIndex = 25
        Me.GroupBoxINPUT.Controls.Add(Me.GroupBox22KHZ)
        '
        'ComboBox22KHZ
        '
        Me.ComboBox22KHZ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox22KHZ.Items.AddRange(New Object() {"OFF", "ON"})
        Me.ComboBox22KHZ.SelectedIndex = 0
        Me.ComboBox22KHZ.Location = New System.Drawing.Point(6, 20)
        Me.ComboBox22KHZ.Name = "ComboBox22KHZ"
        Me.ComboBox22KHZ.Size = New System.Drawing.Size(138, 21)
        Me.ComboBox22KHZ.TabIndex = 26
        Me.GroupBox22KHZ.Controls.Add(Me.ComboBox22KHZ)
        '
        'GroupBoxTelealimIN
        '
        Me.GroupBoxTelealimIN.Location = New System.Drawing.Point(10, 204)
        Me.GroupBoxTelealimIN.Name = "GroupBoxTelealimIN"
        Me.GroupBoxTelealimIN.Size = New System.Drawing.Size(150, 50)
        Me.GroupBoxTelealimIN.TabIndex = 27
        Me.GroupBoxINPUT.Controls.Add(Me.GroupBoxTelealimIN)
        '
        'ComboBoxTelealimIN
        '
        Me.ComboBoxTelealimIN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTelealimIN.Items.AddRange(New Object() {"ON", "OFF"})
        Me.ComboBoxTelealimIN.Location = New System.Drawing.Point(6, 20)
        Me.ComboBoxTelealimIN.Name = "ComboBoxTelealimIN"
        Me.ComboBoxTelealimIN.Size = New System.Drawing.Size(138, 21)
        Me.ComboBoxTelealimIN.TabIndex = 28
        Me.GroupBoxTelealimIN.Controls.Add(Me.ComboBoxTelealimIN)
        '
        'GroupBoxDataIN
        '
        Me.GroupBoxDataIN.Location = New System.Drawing.Point(10, 260)
        Me.GroupBoxDataIN.Name = "GroupBoxDataIN"
        Me.GroupBoxDataIN.Size = New System.Drawing.Size(310, 110)
        Me.GroupBoxDataIN.TabIndex = 29
        Me.GroupBoxINPUT.Controls.Add(Me.GroupBoxDataIN)
        '
        'TextBoxLockIN
        '
        Me.TextBoxLockIN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxLockIN.ReadOnly = True
        Me.TextBoxLockIN.TabStop = False
        Me.TextBoxLockIN.Text = "LOCK"
        Me.TextBoxLockIN.Location = New System.Drawing.Point(8, 22)
        Me.TextBoxLockIN.Name = "TextBoxLockIN"
        Me.TextBoxLockIN.Size = New System.Drawing.Size(78, 20)
        Me.TextBoxLockIN.TabIndex = 30
        Me.GroupBoxDataIN.Controls.Add(Me.TextBoxLockIN)
        '
        'PictureBoxLockIN
        '
        Me.PictureBoxLockIN.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBoxLockIN.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxLockIN.Location = New System.Drawing.Point(90, 18)
        Me.PictureBoxLockIN.Name = "PictureBoxLockIN"
        Me.PictureBoxLockIN.Size = New System.Drawing.Size(24, 24)
        Me.PictureBoxLockIN.TabIndex = 31
        Me.GroupBoxDataIN.Controls.Add(Me.PictureBoxLockIN)
        '
        'TextBoxPowerIN
        '
        Me.TextBoxPowerIN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxPowerIN.ReadOnly = True
        Me.TextBoxPowerIN.TabStop = False
        Me.TextBoxPowerIN.Text = "POWER"
        Me.TextBoxPowerIN.Location = New System.Drawing.Point(8, 52)
        Me.TextBoxPowerIN.Name = "TextBoxPowerIN"
        Me.TextBoxPowerIN.Size = New System.Drawing.Size(78, 20)
        Me.TextBoxPowerIN.TabIndex = 32
        Me.GroupBoxDataIN.Controls.Add(Me.TextBoxPowerIN)
        '
        'PictureBoxPowerIN
        '
        Me.PictureBoxPowerIN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxPowerIN.Location = New System.Drawing.Point(90, 50)
        Me.PictureBoxPowerIN.Name = "PictureBoxPowerIN"
        Me.PictureBoxPowerIN.Size = New System.Drawing.Size(90, 21)
        Me.PictureBoxPowerIN.TabIndex = 33
        Me.GroupBoxDataIN.Controls.Add(Me.PictureBoxPowerIN)
        '
        'TextBoxCNIN
        '
        Me.TextBoxCNIN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCNIN.ReadOnly = True
        Me.TextBoxCNIN.TabStop = False
        Me.TextBoxCNIN.Text = "C/N"
        Me.TextBoxCNIN.Location = New System.Drawing.Point(8, 82)
        Me.TextBoxCNIN.Name = "TextBoxCNIN"
        Me.TextBoxCNIN.Size = New System.Drawing.Size(78, 20)
        Me.TextBoxCNIN.TabIndex = 34
        Me.GroupBoxDataIN.Controls.Add(Me.TextBoxCNIN)
        '
        'PictureBoxCNIN
        '
        Me.PictureBoxCNIN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxCNIN.Location = New System.Drawing.Point(90, 80)
        Me.PictureBoxCNIN.Name = "PictureBoxCNIN"
        Me.PictureBoxCNIN.Size = New System.Drawing.Size(90, 21)
        Me.PictureBoxCNIN.TabIndex = 35
        Me.GroupBoxDataIN.Controls.Add(Me.PictureBoxCNIN)
        '
        'PulsanteReadIN
        '
        Me.PulsanteReadIN.BackColor = System.Drawing.Color.White
        Me.PulsanteReadIN.Margin = New System.Windows.Forms.Padding(0)
        Me.PulsanteReadIN.SFONDO = Immagini.IMG_READ
        Me.PulsanteReadIN.Location = New System.Drawing.Point(10, 380)
        Me.PulsanteReadIN.Name = "PulsanteReadIN"
        Me.PulsanteReadIN.Size = New System.Drawing.Size(48, 48)
        Me.PulsanteReadIN.TabIndex = 36
        Me.GroupBoxINPUT.Controls.Add(Me.PulsanteReadIN)
        '
        'PulsanteRefreshIN
        '
        Me.PulsanteRefreshIN.BackColor = System.Drawing.Color.White
        Me.PulsanteRefreshIN.Margin = New System.Windows.Forms.Padding(0)
        Me.PulsanteRefreshIN.SFONDO = Immagini.IMG_READ_G
        Me.PulsanteRefreshIN.Location = New System.Drawing.Point(66, 380)
        Me.PulsanteRefreshIN.Name = "PulsanteRefreshIN"
        Me.PulsanteRefreshIN.Size = New System.Drawing.Size(48, 48)
        Me.PulsanteRefreshIN.TabIndex = 37
        Me.GroupBoxINPUT.Controls.Add(Me.PulsanteRefreshIN)
        '
        'PulsanteScan
        '
        Me.PulsanteScan.BackColor = System.Drawing.Color.White
        Me.PulsanteScan.Margin = New System.Windows.Forms.Padding(0)
        Me.PulsanteScan.SFONDO = Immagini.IMG_SCAN
        Me.PulsanteScan.Location = New System.Drawing.Point(122, 380)
        Me.PulsanteScan.Name = "PulsanteScan"
        Me.PulsanteScan.Size = New System.Drawing.Size(48, 48)
        Me.PulsanteScan.TabIndex = 38
        Me.GroupBoxINPUT.Controls.Add(Me.PulsanteScan)
        '
        'GroupBoxServizi
        '
        Me.GroupBoxServizi.Location = New System.Drawing.Point(342, 76)
        Me.GroupBoxServizi.Name = "GroupBoxServizi"
        Me.GroupBoxServizi.Size = New System.Drawing.Size(330, 520)
        Me.GroupBoxServizi.TabIndex = 39
        Me.Controls.Add(Me.GroupBoxServizi)
        '
        'TextBoxServ
        '
        Me.TextBoxServ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TextBoxServ.ReadOnly = True
        Me.TextBoxServ.TabStop = False
        Me.TextBoxServ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxServ.Location = New System.Drawing.Point(10, 14)
        Me.TextBoxServ.Name = "TextBoxServ"
        Me.TextBoxServ.Size = New System.Drawing.Size(310, 22)
        Me.TextBoxServ.TabIndex = 40
        Me.GroupBoxServizi.Controls.Add(Me.TextBoxServ)
        '
        'TreeViewInput
        '
        Me.TreeViewInput.ImageList = Me.ImageList1
        Me.TreeViewInput.Location = New System.Drawing.Point(10, 42)
        Me.TreeViewInput.Name = "TreeViewInput"
        Me.TreeViewInput.Size = New System.Drawing.Size(310, 330)
        Me.TreeViewInput.TabIndex = 41
        Me.GroupBoxServizi.Controls.Add(Me.TreeViewInput)
        '
        'GroupBoxComServ
        '
        Me.GroupBoxComServ.Location = New System.Drawing.Point(10, 380)
        Me.GroupBoxComServ.Name = "GroupBoxComServ"
        Me.GroupBoxComServ.Size = New System.Drawing.Size(310, 130)
        Me.GroupBoxComServ.TabIndex = 42
        Me.GroupBoxServizi.Controls.Add(Me.GroupBoxComServ)
        '
        'PulsanteLCN
        '
        Me.PulsanteLCN.BackColor = System.Drawing.Color.White
        Me.PulsanteLCN.Margin = New System.Windows.Forms.Padding(0)
        Me.PulsanteLCN.SFONDO = Immagini.IMG_LCN
        Me.PulsanteLCN.Location = New System.Drawing.Point(10, 20)
        Me.PulsanteLCN.Name = "PulsanteLCN"
        Me.PulsanteLCN.Size = New System.Drawing.Size(48, 48)
        Me.PulsanteLCN.TabIndex = 43
        Me.GroupBoxComServ.Controls.Add(Me.PulsanteLCN)
        '
        'PictureBoxLCN
        '
        Me.PictureBoxLCN.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBoxLCN.Location = New System.Drawing.Point(62, 32)
        Me.PictureBoxLCN.Name = "PictureBoxLCN"
        Me.PictureBoxLCN.Size = New System.Drawing.Size(24, 24)
        Me.PictureBoxLCN.TabIndex = 44
        Me.GroupBoxComServ.Controls.Add(Me.PictureBoxLCN)
        '
        'PulsanteClear
        '
        Me.PulsanteClear.BackColor = System.Drawing.Color.White
        Me.PulsanteClear.Margin = New System.Windows.Forms.Padding(0)
        Me.PulsanteClear.SFONDO = Immagini.IMG_CLEARSERV
        Me.PulsanteClear.Location = New System.Drawing.Point(96, 20)
        Me.PulsanteClear.Name = "PulsanteClear"
        Me.PulsanteClear.Size = New System.Drawing.Size(48, 48)
        Me.PulsanteClear.TabIndex = 45
        Me.GroupBoxComServ.Controls.Add(Me.PulsanteClear)
        '
        'PulsanteRemux
        '
        Me.PulsanteRemux.BackColor = System.Drawing.Color.White
        Me.PulsanteRemux.Margin = New System.Windows.Forms.Padding(0)
        Me.PulsanteRemux.SFONDO = Immagini.IMG_REMUX
        Me.PulsanteRemux.Location = New System.Drawing.Point(152, 20)
        Me.PulsanteRemux.Name = "PulsanteRemux"
        Me.PulsanteRemux.Size = New System.Drawing.Size(48, 48)
        Me.PulsanteRemux.TabIndex = 46
        Me.GroupBoxComServ.Controls.Add(Me.PulsanteRemux)
        '
        'PulsanteSaveFLEX
        '
        Me.PulsanteSaveFLEX.BackColor = System.Drawing.Color.White
        Me.PulsanteSaveFLEX.Margin = New System.Windows.Forms.Padding(0)
        Me.PulsanteSaveFLEX.SFONDO = Immagini.IMG_WRITE_G
        Me.PulsanteSaveFLEX.Location = New System.Drawing.Point(208, 20)
        Me.PulsanteSaveFLEX.Name = "PulsanteSaveFLEX"
        Me.PulsanteSaveFLEX.Size = New System.Drawing.Size(48, 48)
        Me.PulsanteSaveFLEX.TabIndex = 47
        Me.GroupBoxComServ.Controls.Add(Me.PulsanteSaveFLEX)
        '
        'PulsanteReadInput
        '
        Me.PulsanteReadInput.BackColor = System.Drawing.Color.White
        Me.PulsanteReadInput.Margin = New System.Windows.Forms.Padding(0)
        Me.PulsanteReadInput.Visible = False
        Me.PulsanteReadInput.SFONDO = Immagini.IMG_READ
        Me.PulsanteReadInput.Location = New System.Drawing.Point(10, 72)
        Me.PulsanteReadInput.Name = "PulsanteReadInput"
        Me.PulsanteReadInput.Size = New System.Drawing.Size(48, 48)
        Me.PulsanteReadInput.TabIndex = 48
        Me.GroupBoxComServ.Controls.Add(Me.PulsanteReadInput)
        '
        'PulsanteReadOutput
        '
        Me.PulsanteReadOutput.BackColor = System.Drawing.Color.White
        Me.PulsanteReadOutput.Margin = New System.Windows.Forms.Padding(0)
        Me.PulsanteReadOutput.Visible = False
        Me.PulsanteReadOutput.SFONDO = Immagini.IMG_READ
        Me.PulsanteReadOutput.Location = New System.Drawing.Point(66, 72)
        Me.PulsanteReadOutput.Name = "PulsanteReadOutput"
        Me.PulsanteReadOutput.Size = New System.Drawing.Size(48, 48)
        Me.PulsanteReadOutput.TabIndex = 49
        Me.GroupBoxComServ.Controls.Add(Me.PulsanteReadOutput)
        '
        'GroupBoxOUTPUT
        '
        Me.GroupBoxOUTPUT.Location = New System.Drawing.Point(678, 76)
        Me.GroupBoxOUTPUT.Name = "GroupBoxOUTPUT"
        Me.GroupBoxOUTPUT.Size = New System.Drawing.Size(326, 520)
        Me.GroupBoxOUTPUT.TabIndex = 50
        Me.Controls.Add(Me.GroupBoxOUTPUT)
        '
        'TextBoxOUT
        '
        Me.TextBoxOUT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TextBoxOUT.ReadOnly = True
        Me.TextBoxOUT.TabStop = False
        Me.TextBoxOUT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxOUT.Location = New System.Drawing.Point(10, 14)
        Me.TextBoxOUT.Name = "TextBoxOUT"
        Me.TextBoxOUT.Size = New System.Drawing.Size(306, 22)
        Me.TextBoxOUT.TabIndex = 51
        Me.GroupBoxOUTPUT.Controls.Add(Me.TextBoxOUT)
        '
        'GroupBoxCHout
        '
        Me.GroupBoxCHout.Location = New System.Drawing.Point(10, 42)
        Me.GroupBoxCHout.Name = "GroupBoxCHout"
        Me.GroupBoxCHout.Size = New System.Drawing.Size(306, 50)
        Me.GroupBoxCHout.TabIndex = 52
        Me.GroupBoxOUTPUT.Controls.Add(Me.GroupBoxCHout)
        '
        'TextBoxCHOUT
        '
        Me.TextBoxCHOUT.ReadOnly = True
        Me.TextBoxCHOUT.Location = New System.Drawing.Point(6, 20)
        Me.TextBoxCHOUT.Name = "TextBoxCHOUT"
        Me.TextBoxCHOUT.Size = New System.Drawing.Size(290, 20)
        Me.TextBoxCHOUT.TabIndex = 53
        Me.GroupBoxCHout.Controls.Add(Me.TextBoxCHOUT)
        '
        'GroupBoxCarrierOUT
        '
        Me.GroupBoxCarrierOUT.Location = New System.Drawing.Point(10, 96)
        Me.GroupBoxCarrierOUT.Name = "GroupBoxCarrierOUT"
        Me.GroupBoxCarrierOUT.Size = New System.Drawing.Size(150, 50)
        Me.GroupBoxCarrierOUT.TabIndex = 54
        Me.GroupBoxOUTPUT.Controls.Add(Me.GroupBoxCarrierOUT)
        '
        'ComboBoxCarrierOUT
        '
        Me.ComboBoxCarrierOUT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxCarrierOUT.Items.AddRange(New Object() {"2K", "8K"})
        Me.ComboBoxCarrierOUT.Location = New System.Drawing.Point(6, 20)
        Me.ComboBoxCarrierOUT.Name = "ComboBoxCarrierOUT"
        Me.ComboBoxCarrierOUT.Size = New System.Drawing.Size(138, 21)
        Me.ComboBoxCarrierOUT.TabIndex = 55
        Me.GroupBoxCarrierOUT.Controls.Add(Me.ComboBoxCarrierOUT)
        '
        'GroupBoxConstOUT
        '
        Me.GroupBoxConstOUT.Location = New System.Drawing.Point(166, 96)
        Me.GroupBoxConstOUT.Name = "GroupBoxConstOUT"
        Me.GroupBoxConstOUT.Size = New System.Drawing.Size(150, 50)
        Me.GroupBoxConstOUT.TabIndex = 56
        Me.GroupBoxOUTPUT.Controls.Add(Me.GroupBoxConstOUT)
        '
        'ComboBoxConstOUT
        '
        Me.ComboBoxConstOUT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxConstOUT.Items.AddRange(New Object() {"QPSK", "16QAM", "64QAM"})
        Me.ComboBoxConstOUT.Location = New System.Drawing.Point(6, 20)
        Me.ComboBoxConstOUT.Name = "ComboBoxConstOUT"
        Me.ComboBoxConstOUT.Size = New System.Drawing.Size(138, 21)
        Me.ComboBoxConstOUT.TabIndex = 57
        Me.GroupBoxConstOUT.Controls.Add(Me.ComboBoxConstOUT)
        '
        'GroupBoxFECOUT
        '
        Me.GroupBoxFECOUT.Location = New System.Drawing.Point(10, 150)
        Me.GroupBoxFECOUT.Name = "GroupBoxFECOUT"
        Me.GroupBoxFECOUT.Size = New System.Drawing.Size(150, 50)
        Me.GroupBoxFECOUT.TabIndex = 58
        Me.GroupBoxOUTPUT.Controls.Add(Me.GroupBoxFECOUT)
        '
        'ComboBoxFECOUT
        '
        Me.ComboBoxFECOUT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxFECOUT.Items.AddRange(New Object() {"1/2", "2/3", "3/4", "5/6", "7/8"})
        Me.ComboBoxFECOUT.Location = New System.Drawing.Point(6, 20)
        Me.ComboBoxFECOUT.Name = "ComboBoxFECOUT"
        Me.ComboBoxFECOUT.Size = New System.Drawing.Size(138, 21)
        Me.ComboBoxFECOUT.TabIndex = 59
        Me.GroupBoxFECOUT.Controls.Add(Me.ComboBoxFECOUT)
        '
        'GroupBoxTgOUT
        '
        Me.GroupBoxTgOUT.Location = New System.Drawing.Point(166, 150)
        Me.GroupBoxTgOUT.Name = "GroupBoxTgOUT"
        Me.GroupBoxTgOUT.Size = New System.Drawing.Size(150, 50)
        Me.GroupBoxTgOUT.TabIndex = 60
        Me.GroupBoxOUTPUT.Controls.Add(Me.GroupBoxTgOUT)
        '
        'ComboBoxTgOUT
        '
        Me.ComboBoxTgOUT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTgOUT.Items.AddRange(New Object() {"1/4", "1/8", "1/16", "1/32"})
        Me.ComboBoxTgOUT.Location = New System.Drawing.Point(6, 20)
        Me.ComboBoxTgOUT.Name = "ComboBoxTgOUT"
        Me.ComboBoxTgOUT.Size = New System.Drawing.Size(138, 21)
        Me.ComboBoxTgOUT.TabIndex = 61
        Me.GroupBoxTgOUT.Controls.Add(Me.ComboBoxTgOUT)
        '
        'GroupBoxDataOUT
        '
        Me.GroupBoxDataOUT.Location = New System.Drawing.Point(10, 206)
        Me.GroupBoxDataOUT.Name = "GroupBoxDataOUT"
        Me.GroupBoxDataOUT.Size = New System.Drawing.Size(306, 140)
        Me.GroupBoxDataOUT.TabIndex = 62
        Me.GroupBoxOUTPUT.Controls.Add(Me.GroupBoxDataOUT)
        '
        'TextBoxLockOUT
        '
        Me.TextBoxLockOUT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxLockOUT.ReadOnly = True
        Me.TextBoxLockOUT.TabStop = False
        Me.TextBoxLockOUT.Text = "LOCK"
        Me.TextBoxLockOUT.Location = New System.Drawing.Point(8, 22)
        Me.TextBoxLockOUT.Name = "TextBoxLockOUT"
        Me.TextBoxLockOUT.Size = New System.Drawing.Size(78, 20)
        Me.TextBoxLockOUT.TabIndex = 63
        Me.GroupBoxDataOUT.Controls.Add(Me.TextBoxLockOUT)
        '
        'PictureBoxLockOUT
        '
        Me.PictureBoxLockOUT.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxLockOUT.Location = New System.Drawing.Point(90, 18)
        Me.PictureBoxLockOUT.Name = "PictureBoxLockOUT"
        Me.PictureBoxLockOUT.Size = New System.Drawing.Size(24, 24)
        Me.PictureBoxLockOUT.TabIndex = 64
        Me.GroupBoxDataOUT.Controls.Add(Me.PictureBoxLockOUT)
        '
        'TextBoxBandOUT
        '
        Me.TextBoxBandOUT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxBandOUT.ReadOnly = True
        Me.TextBoxBandOUT.TabStop = False
        Me.TextBoxBandOUT.Text = "BAND"
        Me.TextBoxBandOUT.Location = New System.Drawing.Point(8, 52)
        Me.TextBoxBandOUT.Name = "TextBoxBandOUT"
        Me.TextBoxBandOUT.Size = New System.Drawing.Size(78, 20)
        Me.TextBoxBandOUT.TabIndex = 65
        Me.GroupBoxDataOUT.Controls.Add(Me.TextBoxBandOUT)
        '
        'PictureBoxBandOUT
        '
        Me.PictureBoxBandOUT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxBandOUT.Location = New System.Drawing.Point(90, 50)
        Me.PictureBoxBandOUT.Name = "PictureBoxBandOUT"
        Me.PictureBoxBandOUT.Size = New System.Drawing.Size(90, 21)
        Me.PictureBoxBandOUT.TabIndex = 66
        Me.GroupBoxDataOUT.Controls.Add(Me.PictureBoxBandOUT)
        '
        'TextBox7
        '
        Me.TextBox7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox7.ReadOnly = True
        Me.TextBox7.TabStop = False
        Me.TextBox7.Text = "BITRATE"
        Me.TextBox7.Location = New System.Drawing.Point(8, 82)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(78, 20)
        Me.TextBox7.TabIndex = 67
        Me.GroupBoxDataOUT.Controls.Add(Me.TextBox7)
        '
        'TextBoxBitrateOUT
        '
        Me.TextBoxBitrateOUT.Multiline = True
        Me.TextBoxBitrateOUT.ReadOnly = True
        Me.TextBoxBitrateOUT.Location = New System.Drawing.Point(90, 80)
        Me.TextBoxBitrateOUT.Name = "TextBoxBitrateOUT"
        Me.TextBoxBitrateOUT.Size = New System.Drawing.Size(206, 40)
        Me.TextBoxBitrateOUT.TabIndex = 68
        Me.GroupBoxDataOUT.Controls.Add(Me.TextBoxBitrateOUT)
        '
        'PulsanteReadOUT
        '
        Me.PulsanteReadOUT.BackColor = System.Drawing.Color.White
        Me.PulsanteReadOUT.Margin = New System.Windows.Forms.Padding(0)
        Me.PulsanteReadOUT.SFONDO = Immagini.IMG_READ
        Me.PulsanteReadOUT.Location = New System.Drawing.Point(10, 352)
        Me.PulsanteReadOUT.Name = "PulsanteReadOUT"
        Me.PulsanteReadOUT.Size = New System.Drawing.Size(48, 48)
        Me.PulsanteReadOUT.TabIndex = 69
        Me.GroupBoxOUTPUT.Controls.Add(Me.PulsanteReadOUT)
        '
        'PulsanteRefreshOUT
        '
        Me.PulsanteRefreshOUT.BackColor = System.Drawing.Color.White
        Me.PulsanteRefreshOUT.Margin = New System.Windows.Forms.Padding(0)
        Me.PulsanteRefreshOUT.SFONDO = Immagini.IMG_READ_G
        Me.PulsanteRefreshOUT.Location = New System.Drawing.Point(66, 352)
        Me.PulsanteRefreshOUT.Name = "PulsanteRefreshOUT"
        Me.PulsanteRefreshOUT.Size = New System.Drawing.Size(48, 48)
        Me.PulsanteRefreshOUT.TabIndex = 70
        Me.GroupBoxOUTPUT.Controls.Add(Me.PulsanteRefreshOUT)
        '
        'PulsanteWizard
        '
        Me.PulsanteWizard.BackColor = System.Drawing.Color.White
        Me.PulsanteWizard.Margin = New System.Windows.Forms.Padding(0)
        Me.PulsanteWizard.SFONDO = Immagini.IMG_WIZARD
        Me.PulsanteWizard.Location = New System.Drawing.Point(122, 352)
        Me.PulsanteWizard.Name = "PulsanteWizard"
        Me.PulsanteWizard.Size = New System.Drawing.Size(48, 48)
        Me.PulsanteWizard.TabIndex = 71
        Me.GroupBoxOUTPUT.Controls.Add(Me.PulsanteWizard)
        '
        'ButtonWizard
        '
        Me.ButtonWizard.Text = "EASY"
        Me.ButtonWizard.Location = New System.Drawing.Point(180, 364)
        Me.ButtonWizard.Name = "ButtonWizard"
        Me.ButtonWizard.Size = New System.Drawing.Size(100, 24)
        Me.ButtonWizard.TabIndex = 72
        Me.GroupBoxOUTPUT.Controls.Add(Me.ButtonWizard)
        '
        'GroupBoxEasy
        '
        Me.GroupBoxEasy.Visible = False
        Me.GroupBoxEasy.Location = New System.Drawing.Point(10, 410)
        Me.GroupBoxEasy.Name = "GroupBoxEasy"
        Me.GroupBoxEasy.Size = New System.Drawing.Size(306, 100)
        Me.GroupBoxEasy.TabIndex = 73
        Me.GroupBoxOUTPUT.Controls.Add(Me.GroupBoxEasy)
        '
        'TextBox11
        '
        Me.TextBox11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox11.ReadOnly = True
        Me.TextBox11.TabStop = False
        Me.TextBox11.Text = "ROBUST"
        Me.TextBox11.Location = New System.Drawing.Point(8, 24)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(60, 20)
        Me.TextBox11.TabIndex = 74
        Me.GroupBoxEasy.Controls.Add(Me.TextBox11)
        '
        'TrackBarCOFDM
        '
        Me.TrackBarCOFDM.Minimum = 1
        Me.TrackBarCOFDM.Maximum = 6
        Me.TrackBarCOFDM.Value = 1
        Me.TrackBarCOFDM.Location = New System.Drawing.Point(70, 16)
        Me.TrackBarCOFDM.Name = "TrackBarCOFDM"
        Me.TrackBarCOFDM.Size = New System.Drawing.Size(170, 45)
        Me.TrackBarCOFDM.TabIndex = 75
        Me.GroupBoxEasy.Controls.Add(Me.TrackBarCOFDM)
        '
        'TextBox12
        '
        Me.TextBox12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox12.ReadOnly = True
        Me.TextBox12.TabStop = False
        Me.TextBox12.Text = "CAPACITY"
        Me.TextBox12.Location = New System.Drawing.Point(244, 24)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(58, 20)
        Me.TextBox12.TabIndex = 76
        Me.GroupBoxEasy.Controls.Add(Me.TextBox12)
        '
        'TextBoxEasy
        '
        Me.TextBoxEasy.ReadOnly = True
        Me.TextBoxEasy.Location = New System.Drawing.Point(8, 66)
        Me.TextBoxEasy.Name = "TextBoxEasy"
        Me.TextBoxEasy.Size = New System.Drawing.Size(290, 20)
        Me.TextBoxEasy.TabIndex = 77
        Me.GroupBoxEasy.Controls.Add(Me.TextBoxEasy)
        '
        'TextBoxFOOT
        '
        Me.TextBoxFOOT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TextBoxFOOT.ReadOnly = True
        Me.TextBoxFOOT.TabStop = False
        Me.TextBoxFOOT.Location = New System.Drawing.Point(6, 602)
        Me.TextBoxFOOT.Name = "TextBoxFOOT"
        Me.TextBoxFOOT.Size = New System.Drawing.Size(998, 26)
        Me.TextBoxFOOT.TabIndex = 78
        Me.Controls.Add(Me.TextBoxFOOT)
        '
        'FormDTS200_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1010, 634)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FormDTS200_Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DTS200 GUI"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub


    Friend WithEvents GroupBoxINPUT As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxOUTPUT As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxFOOT As System.Windows.Forms.TextBox
    Friend WithEvents PulsanteSAVE As LEM_Controls.Pulsante
    Friend WithEvents PulsanteLOAD As LEM_Controls.Pulsante
    Friend WithEvents PulsanteClear As LEM_Controls.Pulsante
    Friend WithEvents PulsanteReadInput As LEM_Controls.Pulsante
    Friend WithEvents PulsanteReadOutput As LEM_Controls.Pulsante
    Friend WithEvents PulsanteUpdateFW As LEM_Controls.Pulsante
    Friend WithEvents PulsanteLCN As LEM_Controls.Pulsante
    Friend WithEvents PulsanteBack As LEM_Controls.Pulsante
    Friend WithEvents PulsanteExit As LEM_Controls.Pulsante
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PulsanteAbout As LEM_Controls.Pulsante
    Friend WithEvents PulsanteTabCH As LEM_Controls.Pulsante
    Friend WithEvents PulsanteAdvanced As LEM_Controls.Pulsante
    Friend WithEvents PulsanteCOM As LEM_Controls.Pulsante
    Friend WithEvents PulsantePrint As LEM_Controls.Pulsante
    Friend WithEvents PictureBoxLockIN As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxLockOUT As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxLCN As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBoxStandardIN As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxStandardIN As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBoxTelealimIN As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxTelealimIN As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBoxPolIN As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxPolIN As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBoxFreqIN As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxFECIN As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxFECIN As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBoxSRIN As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxSRIN As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonFreqIN As System.Windows.Forms.Button
    Friend WithEvents GroupBoxFECOUT As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxFECOUT As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBoxConstOUT As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxConstOUT As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBoxCarrierOUT As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxCarrierOUT As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBoxTgOUT As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxTgOUT As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBoxComServ As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBoxCNIN As System.Windows.Forms.PictureBox
End Class
