Partial Class FormAT50SAW_Main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormAT50SAW_Main))
        Me.GroupBoxCommand = New System.Windows.Forms.GroupBox()
        Me.ButtonPSW = New System.Windows.Forms.Button()
        Me.ButtonLVL = New System.Windows.Forms.Button()
        Me.TextBoxRepeat = New System.Windows.Forms.TextBox()
        Me.ButtonUpdateFW = New System.Windows.Forms.Button()
        Me.ButtonResetMask = New System.Windows.Forms.Button()
        Me.ButtonREAD = New System.Windows.Forms.Button()
        Me.ButtonWRITE = New System.Windows.Forms.Button()
        Me.ButtonLOAD = New System.Windows.Forms.Button()
        Me.ButtonSAVE = New System.Windows.Forms.Button()
        Me.ButtonINFO = New System.Windows.Forms.Button()
        Me.ButtonPRINT = New System.Windows.Forms.Button()
        Me.GroupBoxStatus = New System.Windows.Forms.GroupBox()
        Me.TextBoxTelealim = New System.Windows.Forms.TextBox()
        Me.ComboBoxTeleAlim = New System.Windows.Forms.ComboBox()
        Me.TextBoxConfig = New System.Windows.Forms.TextBox()
        Me.ComboBoxCONFIG = New System.Windows.Forms.ComboBox()
        Me.TextBoxCONN = New System.Windows.Forms.TextBox()
        Me.PictureBoxLED = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox3G4G = New System.Windows.Forms.GroupBox()
        Me.ComboBox3G4G = New System.Windows.Forms.ComboBox()
        Me.GroupBoxOUTLEV = New System.Windows.Forms.GroupBox()
        Me.NumericUpDownAUTOLEV = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LabelInterstAtt = New System.Windows.Forms.Label()
        Me.ButtonInterst = New System.Windows.Forms.Button()
        Me.LabelInterst = New System.Windows.Forms.Label()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LabelAUXatt = New System.Windows.Forms.Label()
        Me.ButtonAUX = New System.Windows.Forms.Button()
        Me.LabelAUX = New System.Windows.Forms.Label()
        Me.LabelName = New System.Windows.Forms.Label()
        Me.GroupBoxRel = New System.Windows.Forms.GroupBox()
        Me.TextBoxFW = New System.Windows.Forms.TextBox()
        Me.TextBoxHW = New System.Windows.Forms.TextBox()
        Me.TextBoxSW = New System.Windows.Forms.TextBox()
        Me.Label0 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PanelSAT2 = New System.Windows.Forms.Panel()
        Me.ComboBoxSATpol = New System.Windows.Forms.ComboBox()
        Me.LabelSATatt = New System.Windows.Forms.Label()
        Me.LabelSATpol = New System.Windows.Forms.Label()
        Me.ButtonSAT = New System.Windows.Forms.Button()
        Me.LabelSATb = New System.Windows.Forms.Label()
        Me.LabelSATa = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.LabelB3ATT = New System.Windows.Forms.Label()
        Me.LabelB3A = New System.Windows.Forms.Label()
        Me.ButtonB3 = New System.Windows.Forms.Button()
        Me.PanelF6 = New System.Windows.Forms.Panel()
        Me.LabelATT6 = New System.Windows.Forms.Label()
        Me.LabelCH6 = New System.Windows.Forms.Label()
        Me.ButtonF6 = New System.Windows.Forms.Button()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.PictureBoxX6 = New System.Windows.Forms.PictureBox()
        Me.PanelF9 = New System.Windows.Forms.Panel()
        Me.LabelATT9 = New System.Windows.Forms.Label()
        Me.LabelCH9 = New System.Windows.Forms.Label()
        Me.ButtonF9 = New System.Windows.Forms.Button()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.PictureBoxX9 = New System.Windows.Forms.PictureBox()
        Me.PanelF3 = New System.Windows.Forms.Panel()
        Me.LabelATT3 = New System.Windows.Forms.Label()
        Me.LabelCH3 = New System.Windows.Forms.Label()
        Me.ButtonF3 = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.PictureBoxX3 = New System.Windows.Forms.PictureBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.LabelB1ATT = New System.Windows.Forms.Label()
        Me.LabelB1A = New System.Windows.Forms.Label()
        Me.ButtonB1 = New System.Windows.Forms.Button()
        Me.PanelF5 = New System.Windows.Forms.Panel()
        Me.LabelATT5 = New System.Windows.Forms.Label()
        Me.LabelCH5 = New System.Windows.Forms.Label()
        Me.ButtonF5 = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.PictureBoxX5 = New System.Windows.Forms.PictureBox()
        Me.PanelF8 = New System.Windows.Forms.Panel()
        Me.LabelATT8 = New System.Windows.Forms.Label()
        Me.LabelCH8 = New System.Windows.Forms.Label()
        Me.ButtonF8 = New System.Windows.Forms.Button()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.PictureBoxX8 = New System.Windows.Forms.PictureBox()
        Me.PanelF2 = New System.Windows.Forms.Panel()
        Me.LabelATT2 = New System.Windows.Forms.Label()
        Me.LabelCH2 = New System.Windows.Forms.Label()
        Me.ButtonF2 = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.PictureBoxX2 = New System.Windows.Forms.PictureBox()
        Me.PanelF0 = New System.Windows.Forms.Panel()
        Me.LabelATT0 = New System.Windows.Forms.Label()
        Me.LabelCH0 = New System.Windows.Forms.Label()
        Me.ButtonF0 = New System.Windows.Forms.Button()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.PictureBoxX10 = New System.Windows.Forms.PictureBox()
        Me.PanelF4 = New System.Windows.Forms.Panel()
        Me.LabelATT4 = New System.Windows.Forms.Label()
        Me.LabelCH4 = New System.Windows.Forms.Label()
        Me.ButtonF4 = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.PictureBoxX4 = New System.Windows.Forms.PictureBox()
        Me.PanelF7 = New System.Windows.Forms.Panel()
        Me.LabelATT7 = New System.Windows.Forms.Label()
        Me.LabelCH7 = New System.Windows.Forms.Label()
        Me.ButtonF7 = New System.Windows.Forms.Button()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.PictureBoxX7 = New System.Windows.Forms.PictureBox()
        Me.PanelF1 = New System.Windows.Forms.Panel()
        Me.LabelATT1 = New System.Windows.Forms.Label()
        Me.LabelCH1 = New System.Windows.Forms.Label()
        Me.ButtonF1 = New System.Windows.Forms.Button()
        Me.Label1B = New System.Windows.Forms.Label()
        Me.Label1A = New System.Windows.Forms.Label()
        Me.PictureBoxX1 = New System.Windows.Forms.PictureBox()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShapeS1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape13 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape12 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape11 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape10 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape9 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape8 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape7 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape6 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape5 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape4 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShapeS2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.TextBoxFOOT = New System.Windows.Forms.TextBox()
        Me.ButtonBACK = New System.Windows.Forms.Button()
        Me.ButtonEXIT = New System.Windows.Forms.Button()
        Me.TextBoxMSG = New System.Windows.Forms.TextBox()
        Me.PanelU1 = New System.Windows.Forms.Panel()
        Me.TextBoxU1 = New System.Windows.Forms.TextBox()
        Me.ButtonTA1 = New System.Windows.Forms.Button()
        Me.PanelU2 = New System.Windows.Forms.Panel()
        Me.TextBoxU2 = New System.Windows.Forms.TextBox()
        Me.ButtonTA2 = New System.Windows.Forms.Button()
        Me.PanelU3 = New System.Windows.Forms.Panel()
        Me.TextBoxU3 = New System.Windows.Forms.TextBox()
        Me.ButtonTA3 = New System.Windows.Forms.Button()
        Me.PanelU4 = New System.Windows.Forms.Panel()
        Me.TextBoxU4 = New System.Windows.Forms.TextBox()
        Me.ButtonTA4 = New System.Windows.Forms.Button()
        Me.PanelB1 = New System.Windows.Forms.Panel()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBoxB1 = New System.Windows.Forms.TextBox()
        Me.ButtonTAB1 = New System.Windows.Forms.Button()
        Me.PanelB3 = New System.Windows.Forms.Panel()
        Me.TextBoxB3 = New System.Windows.Forms.TextBox()
        Me.ButtonTAB3 = New System.Windows.Forms.Button()
        Me.PanelSAT = New System.Windows.Forms.Panel()
        Me.ButtonTAsat = New System.Windows.Forms.Button()
        Me.TextBoxSAT = New System.Windows.Forms.TextBox()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.GroupBoxU1 = New System.Windows.Forms.GroupBox()
        Me.DomainUpDownU1 = New System.Windows.Forms.DomainUpDown()
        Me.GroupBoxU2 = New System.Windows.Forms.GroupBox()
        Me.DomainUpDownU2 = New System.Windows.Forms.DomainUpDown()
        Me.GroupBoxU3 = New System.Windows.Forms.GroupBox()
        Me.DomainUpDownU3 = New System.Windows.Forms.DomainUpDown()
        Me.GroupBoxU4 = New System.Windows.Forms.GroupBox()
        Me.DomainUpDownU4 = New System.Windows.Forms.DomainUpDown()
        Me.PictureBoxLogo = New System.Windows.Forms.PictureBox()
        Me.Labelx1 = New System.Windows.Forms.Label()
        Me.Labelx2 = New System.Windows.Forms.Label()
        Me.Labelx3 = New System.Windows.Forms.Label()
        Me.Labelx4 = New System.Windows.Forms.Label()
        Me.Labelxb1 = New System.Windows.Forms.Label()
        Me.Labelxb3 = New System.Windows.Forms.Label()
        Me.Labelxsat = New System.Windows.Forms.Label()
        Me.TimerBlink = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.TimerTimeout = New System.Windows.Forms.Timer(Me.components)
        Me.LabelSerial = New System.Windows.Forms.Label()
        Me.TextBoxDIV = New System.Windows.Forms.TextBox()
        Me.ButtonSetDIV = New System.Windows.Forms.Button()
        Me.TextBoxV = New System.Windows.Forms.TextBox()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.ButtonRDdiv = New System.Windows.Forms.Button()
        Me.DomainUpDownAdjust = New System.Windows.Forms.DomainUpDown()
        Me.GroupBoxCommand.SuspendLayout()
        Me.GroupBoxStatus.SuspendLayout()
        CType(Me.PictureBoxLED, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox3G4G.SuspendLayout()
        Me.GroupBoxOUTLEV.SuspendLayout()
        CType(Me.NumericUpDownAUTOLEV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBoxRel.SuspendLayout()
        Me.PanelSAT2.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.PanelF6.SuspendLayout()
        CType(Me.PictureBoxX6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelF9.SuspendLayout()
        CType(Me.PictureBoxX9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelF3.SuspendLayout()
        CType(Me.PictureBoxX3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        Me.PanelF5.SuspendLayout()
        CType(Me.PictureBoxX5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelF8.SuspendLayout()
        CType(Me.PictureBoxX8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelF2.SuspendLayout()
        CType(Me.PictureBoxX2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelF0.SuspendLayout()
        CType(Me.PictureBoxX10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelF4.SuspendLayout()
        CType(Me.PictureBoxX4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelF7.SuspendLayout()
        CType(Me.PictureBoxX7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelF1.SuspendLayout()
        CType(Me.PictureBoxX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelU1.SuspendLayout()
        Me.PanelU2.SuspendLayout()
        Me.PanelU3.SuspendLayout()
        Me.PanelU4.SuspendLayout()
        Me.PanelB1.SuspendLayout()
        Me.PanelB3.SuspendLayout()
        Me.PanelSAT.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.GroupBoxU1.SuspendLayout()
        Me.GroupBoxU2.SuspendLayout()
        Me.GroupBoxU3.SuspendLayout()
        Me.GroupBoxU4.SuspendLayout()
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBoxCommand
        '
        Me.GroupBoxCommand.Controls.Add(Me.ButtonPSW)
        Me.GroupBoxCommand.Controls.Add(Me.ButtonLVL)
        Me.GroupBoxCommand.Controls.Add(Me.TextBoxRepeat)
        Me.GroupBoxCommand.Controls.Add(Me.ButtonUpdateFW)
        Me.GroupBoxCommand.Controls.Add(Me.ButtonResetMask)
        Me.GroupBoxCommand.Controls.Add(Me.ButtonREAD)
        Me.GroupBoxCommand.Controls.Add(Me.ButtonWRITE)
        Me.GroupBoxCommand.Controls.Add(Me.ButtonLOAD)
        Me.GroupBoxCommand.Controls.Add(Me.ButtonSAVE)
        Me.GroupBoxCommand.Controls.Add(Me.ButtonINFO)
        Me.GroupBoxCommand.Controls.Add(Me.ButtonPRINT)
        Me.GroupBoxCommand.Location = New System.Drawing.Point(337, 5)
        Me.GroupBoxCommand.Name = "GroupBoxCommand"
        Me.GroupBoxCommand.Size = New System.Drawing.Size(651, 94)
        Me.GroupBoxCommand.TabIndex = 37
        Me.GroupBoxCommand.TabStop = False
        Me.GroupBoxCommand.Text = "COMMAND"
        '
        'ButtonPSW
        '
        Me.ButtonPSW.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonPSW.FlatAppearance.BorderSize = 0
        Me.ButtonPSW.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonPSW.Image = CType(resources.GetObject("ButtonPSW.Image"), System.Drawing.Image)
        Me.ButtonPSW.Location = New System.Drawing.Point(395, 14)
        Me.ButtonPSW.Name = "ButtonPSW"
        Me.ButtonPSW.Size = New System.Drawing.Size(46, 46)
        Me.ButtonPSW.TabIndex = 86
        Me.ButtonPSW.TabStop = False
        Me.ButtonPSW.UseVisualStyleBackColor = True
        '
        'ButtonLVL
        '
        Me.ButtonLVL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonLVL.FlatAppearance.BorderSize = 0
        Me.ButtonLVL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonLVL.Image = CType(resources.GetObject("ButtonLVL.Image"), System.Drawing.Image)
        Me.ButtonLVL.Location = New System.Drawing.Point(343, 14)
        Me.ButtonLVL.Name = "ButtonLVL"
        Me.ButtonLVL.Size = New System.Drawing.Size(46, 46)
        Me.ButtonLVL.TabIndex = 87
        Me.ButtonLVL.TabStop = False
        Me.ButtonLVL.UseVisualStyleBackColor = True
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
        Me.TextBoxRepeat.Size = New System.Drawing.Size(639, 25)
        Me.TextBoxRepeat.TabIndex = 85
        Me.TextBoxRepeat.TabStop = False
        Me.TextBoxRepeat.Text = "ITALIANO"
        Me.TextBoxRepeat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonUpdateFW
        '
        Me.ButtonUpdateFW.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonUpdateFW.FlatAppearance.BorderSize = 0
        Me.ButtonUpdateFW.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonUpdateFW.Image = CType(resources.GetObject("ButtonUpdateFW.Image"), System.Drawing.Image)
        Me.ButtonUpdateFW.Location = New System.Drawing.Point(450, 14)
        Me.ButtonUpdateFW.Name = "ButtonUpdateFW"
        Me.ButtonUpdateFW.Size = New System.Drawing.Size(46, 46)
        Me.ButtonUpdateFW.TabIndex = 32
        Me.ButtonUpdateFW.TabStop = False
        Me.ButtonUpdateFW.UseVisualStyleBackColor = True
        '
        'ButtonResetMask
        '
        Me.ButtonResetMask.Cursor = System.Windows.Forms.Cursors.Hand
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
        Me.ButtonREAD.Cursor = System.Windows.Forms.Cursors.Hand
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
        Me.ButtonWRITE.Cursor = System.Windows.Forms.Cursors.Hand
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
        Me.ButtonLOAD.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonLOAD.FlatAppearance.BorderSize = 0
        Me.ButtonLOAD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonLOAD.Image = CType(resources.GetObject("ButtonLOAD.Image"), System.Drawing.Image)
        Me.ButtonLOAD.Location = New System.Drawing.Point(198, 14)
        Me.ButtonLOAD.Name = "ButtonLOAD"
        Me.ButtonLOAD.Size = New System.Drawing.Size(46, 46)
        Me.ButtonLOAD.TabIndex = 27
        Me.ButtonLOAD.TabStop = False
        Me.ButtonLOAD.UseVisualStyleBackColor = True
        '
        'ButtonSAVE
        '
        Me.ButtonSAVE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonSAVE.FlatAppearance.BorderSize = 0
        Me.ButtonSAVE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSAVE.Image = CType(resources.GetObject("ButtonSAVE.Image"), System.Drawing.Image)
        Me.ButtonSAVE.Location = New System.Drawing.Point(250, 14)
        Me.ButtonSAVE.Name = "ButtonSAVE"
        Me.ButtonSAVE.Size = New System.Drawing.Size(46, 46)
        Me.ButtonSAVE.TabIndex = 28
        Me.ButtonSAVE.TabStop = False
        Me.ButtonSAVE.UseVisualStyleBackColor = True
        '
        'ButtonINFO
        '
        Me.ButtonINFO.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonINFO.FlatAppearance.BorderSize = 0
        Me.ButtonINFO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonINFO.Image = CType(resources.GetObject("ButtonINFO.Image"), System.Drawing.Image)
        Me.ButtonINFO.Location = New System.Drawing.Point(594, 14)
        Me.ButtonINFO.Name = "ButtonINFO"
        Me.ButtonINFO.Size = New System.Drawing.Size(46, 46)
        Me.ButtonINFO.TabIndex = 30
        Me.ButtonINFO.TabStop = False
        Me.ButtonINFO.UseVisualStyleBackColor = True
        '
        'ButtonPRINT
        '
        Me.ButtonPRINT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonPRINT.FlatAppearance.BorderSize = 0
        Me.ButtonPRINT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonPRINT.Image = CType(resources.GetObject("ButtonPRINT.Image"), System.Drawing.Image)
        Me.ButtonPRINT.Location = New System.Drawing.Point(542, 14)
        Me.ButtonPRINT.Name = "ButtonPRINT"
        Me.ButtonPRINT.Size = New System.Drawing.Size(46, 46)
        Me.ButtonPRINT.TabIndex = 29
        Me.ButtonPRINT.TabStop = False
        Me.ButtonPRINT.UseVisualStyleBackColor = True
        '
        'GroupBoxStatus
        '
        Me.GroupBoxStatus.Controls.Add(Me.TextBoxTelealim)
        Me.GroupBoxStatus.Controls.Add(Me.ComboBoxTeleAlim)
        Me.GroupBoxStatus.Controls.Add(Me.TextBoxConfig)
        Me.GroupBoxStatus.Controls.Add(Me.ComboBoxCONFIG)
        Me.GroupBoxStatus.Controls.Add(Me.TextBoxCONN)
        Me.GroupBoxStatus.Controls.Add(Me.PictureBoxLED)
        Me.GroupBoxStatus.Location = New System.Drawing.Point(5, 5)
        Me.GroupBoxStatus.Name = "GroupBoxStatus"
        Me.GroupBoxStatus.Size = New System.Drawing.Size(325, 94)
        Me.GroupBoxStatus.TabIndex = 36
        Me.GroupBoxStatus.TabStop = False
        Me.GroupBoxStatus.Text = "STATUS"
        '
        'TextBoxTelealim
        '
        Me.TextBoxTelealim.BackColor = System.Drawing.Color.White
        Me.TextBoxTelealim.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxTelealim.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTelealim.Location = New System.Drawing.Point(92, 49)
        Me.TextBoxTelealim.Multiline = True
        Me.TextBoxTelealim.Name = "TextBoxTelealim"
        Me.TextBoxTelealim.ReadOnly = True
        Me.TextBoxTelealim.Size = New System.Drawing.Size(135, 38)
        Me.TextBoxTelealim.TabIndex = 36
        Me.TextBoxTelealim.TabStop = False
        Me.TextBoxTelealim.Text = "TELEALIM"
        '
        'ComboBoxTeleAlim
        '
        Me.ComboBoxTeleAlim.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxTeleAlim.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxTeleAlim.FormattingEnabled = True
        Me.ComboBoxTeleAlim.Items.AddRange(New Object() {"12V", "24V"})
        Me.ComboBoxTeleAlim.Location = New System.Drawing.Point(87, 18)
        Me.ComboBoxTeleAlim.Name = "ComboBoxTeleAlim"
        Me.ComboBoxTeleAlim.Size = New System.Drawing.Size(69, 28)
        Me.ComboBoxTeleAlim.TabIndex = 35
        Me.ComboBoxTeleAlim.TabStop = False
        Me.ComboBoxTeleAlim.Text = "12V"
        '
        'TextBoxConfig
        '
        Me.TextBoxConfig.BackColor = System.Drawing.Color.White
        Me.TextBoxConfig.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxConfig.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxConfig.Location = New System.Drawing.Point(2, 49)
        Me.TextBoxConfig.Multiline = True
        Me.TextBoxConfig.Name = "TextBoxConfig"
        Me.TextBoxConfig.ReadOnly = True
        Me.TextBoxConfig.Size = New System.Drawing.Size(89, 38)
        Me.TextBoxConfig.TabIndex = 34
        Me.TextBoxConfig.TabStop = False
        Me.TextBoxConfig.Text = "CONFIG"
        Me.TextBoxConfig.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ComboBoxCONFIG
        '
        Me.ComboBoxCONFIG.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxCONFIG.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxCONFIG.FormattingEnabled = True
        Me.ComboBoxCONFIG.Items.AddRange(New Object() {"10U1", "9001", "8002", "7030", "6040", "5050", "7021", "6031", "5041", "6022", "5032", "2521", "2431", "2422", "2332"})
        Me.ComboBoxCONFIG.Location = New System.Drawing.Point(6, 18)
        Me.ComboBoxCONFIG.Name = "ComboBoxCONFIG"
        Me.ComboBoxCONFIG.Size = New System.Drawing.Size(75, 28)
        Me.ComboBoxCONFIG.TabIndex = 33
        Me.ComboBoxCONFIG.TabStop = False
        Me.ComboBoxCONFIG.Text = "10U1"
        '
        'TextBoxCONN
        '
        Me.TextBoxCONN.BackColor = System.Drawing.Color.White
        Me.TextBoxCONN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCONN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCONN.Location = New System.Drawing.Point(167, 23)
        Me.TextBoxCONN.Name = "TextBoxCONN"
        Me.TextBoxCONN.ReadOnly = True
        Me.TextBoxCONN.Size = New System.Drawing.Size(124, 15)
        Me.TextBoxCONN.TabIndex = 32
        Me.TextBoxCONN.TabStop = False
        Me.TextBoxCONN.Text = "NON CONNESSO"
        Me.TextBoxCONN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBoxLED
        '
        Me.PictureBoxLED.Image = My.Resources.Resources._1_ledgrey
        Me.PictureBoxLED.Location = New System.Drawing.Point(294, 19)
        Me.PictureBoxLED.Name = "PictureBoxLED"
        Me.PictureBoxLED.Size = New System.Drawing.Size(22, 22)
        Me.PictureBoxLED.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxLED.TabIndex = 31
        Me.PictureBoxLED.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.GroupBox3G4G)
        Me.Panel1.Controls.Add(Me.GroupBoxOUTLEV)
        Me.Panel1.Controls.Add(Me.TextBox18)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.TextBox15)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.LabelName)
        Me.Panel1.Controls.Add(Me.GroupBoxRel)
        Me.Panel1.Controls.Add(Me.Label0)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.PanelSAT2)
        Me.Panel1.Controls.Add(Me.Panel8)
        Me.Panel1.Controls.Add(Me.PanelF6)
        Me.Panel1.Controls.Add(Me.PanelF9)
        Me.Panel1.Controls.Add(Me.PanelF3)
        Me.Panel1.Controls.Add(Me.Panel10)
        Me.Panel1.Controls.Add(Me.PanelF5)
        Me.Panel1.Controls.Add(Me.PanelF8)
        Me.Panel1.Controls.Add(Me.PanelF2)
        Me.Panel1.Controls.Add(Me.PanelF0)
        Me.Panel1.Controls.Add(Me.PanelF4)
        Me.Panel1.Controls.Add(Me.PanelF7)
        Me.Panel1.Controls.Add(Me.PanelF1)
        Me.Panel1.Controls.Add(Me.ShapeContainer1)
        Me.Panel1.Location = New System.Drawing.Point(1, 173)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(991, 395)
        Me.Panel1.TabIndex = 38
        '
        'GroupBox3G4G
        '
        Me.GroupBox3G4G.Controls.Add(Me.ComboBox3G4G)
        Me.GroupBox3G4G.Location = New System.Drawing.Point(502, 277)
        Me.GroupBox3G4G.Name = "GroupBox3G4G"
        Me.GroupBox3G4G.Size = New System.Drawing.Size(145, 62)
        Me.GroupBox3G4G.TabIndex = 52
        Me.GroupBox3G4G.TabStop = False
        Me.GroupBox3G4G.Text = "LTE FILTER"
        Me.GroupBox3G4G.Visible = False
        '
        'ComboBox3G4G
        '
        Me.ComboBox3G4G.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox3G4G.FormattingEnabled = True
        Me.ComboBox3G4G.Items.AddRange(New Object() {"21... 69", "21... 60 (4G)", "21... 48 (5G)"})
        Me.ComboBox3G4G.Location = New System.Drawing.Point(10, 19)
        Me.ComboBox3G4G.Name = "ComboBox3G4G"
        Me.ComboBox3G4G.Size = New System.Drawing.Size(125, 32)
        Me.ComboBox3G4G.TabIndex = 0
        Me.ComboBox3G4G.TabStop = False
        Me.ComboBox3G4G.Text = "21... 69"
        '
        'GroupBoxOUTLEV
        '
        Me.GroupBoxOUTLEV.Controls.Add(Me.NumericUpDownAUTOLEV)
        Me.GroupBoxOUTLEV.Controls.Add(Me.Label10)
        Me.GroupBoxOUTLEV.Location = New System.Drawing.Point(335, 277)
        Me.GroupBoxOUTLEV.Name = "GroupBoxOUTLEV"
        Me.GroupBoxOUTLEV.Size = New System.Drawing.Size(161, 62)
        Me.GroupBoxOUTLEV.TabIndex = 51
        Me.GroupBoxOUTLEV.TabStop = False
        Me.GroupBoxOUTLEV.Text = "AUTOLEVELING LEVEL"
        '
        'NumericUpDownAUTOLEV
        '
        Me.NumericUpDownAUTOLEV.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDownAUTOLEV.Location = New System.Drawing.Point(10, 19)
        Me.NumericUpDownAUTOLEV.Maximum = New Decimal(New Integer() {115, 0, 0, 0})
        Me.NumericUpDownAUTOLEV.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDownAUTOLEV.Name = "NumericUpDownAUTOLEV"
        Me.NumericUpDownAUTOLEV.Size = New System.Drawing.Size(80, 29)
        Me.NumericUpDownAUTOLEV.TabIndex = 2
        Me.NumericUpDownAUTOLEV.TabStop = False
        Me.NumericUpDownAUTOLEV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDownAUTOLEV.Value = New Decimal(New Integer() {115, 0, 0, 0})
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(95, 23)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(48, 20)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "dBµV"
        '
        'TextBox18
        '
        Me.TextBox18.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox18.Location = New System.Drawing.Point(676, 365)
        Me.TextBox18.Multiline = True
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(75, 22)
        Me.TextBox18.TabIndex = 129
        Me.TextBox18.TabStop = False
        Me.TextBox18.Text = "AUX"
        Me.TextBox18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.LabelInterstAtt)
        Me.Panel3.Controls.Add(Me.ButtonInterst)
        Me.Panel3.Controls.Add(Me.LabelInterst)
        Me.Panel3.Location = New System.Drawing.Point(796, 259)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(75, 104)
        Me.Panel3.TabIndex = 54
        '
        'LabelInterstAtt
        '
        Me.LabelInterstAtt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelInterstAtt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelInterstAtt.Location = New System.Drawing.Point(3, 31)
        Me.LabelInterstAtt.Name = "LabelInterstAtt"
        Me.LabelInterstAtt.Size = New System.Drawing.Size(65, 29)
        Me.LabelInterstAtt.TabIndex = 53
        Me.LabelInterstAtt.Text = "0dB"
        Me.LabelInterstAtt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonInterst
        '
        Me.ButtonInterst.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonInterst.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInterst.Location = New System.Drawing.Point(1, 63)
        Me.ButtonInterst.Name = "ButtonInterst"
        Me.ButtonInterst.Size = New System.Drawing.Size(69, 35)
        Me.ButtonInterst.TabIndex = 52
        Me.ButtonInterst.TabStop = False
        Me.ButtonInterst.Text = "SET"
        Me.ButtonInterst.UseVisualStyleBackColor = True
        '
        'LabelInterst
        '
        Me.LabelInterst.AutoSize = True
        Me.LabelInterst.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelInterst.Location = New System.Drawing.Point(5, 2)
        Me.LabelInterst.Name = "LabelInterst"
        Me.LabelInterst.Size = New System.Drawing.Size(60, 29)
        Me.LabelInterst.TabIndex = 51
        Me.LabelInterst.Text = "ATT"
        Me.LabelInterst.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox15
        '
        Me.TextBox15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox15.Location = New System.Drawing.Point(796, 237)
        Me.TextBox15.Multiline = True
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(75, 22)
        Me.TextBox15.TabIndex = 125
        Me.TextBox15.TabStop = False
        Me.TextBox15.Text = "INTERST"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.LabelAUXatt)
        Me.Panel2.Controls.Add(Me.ButtonAUX)
        Me.Panel2.Controls.Add(Me.LabelAUX)
        Me.Panel2.Location = New System.Drawing.Point(676, 259)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(75, 104)
        Me.Panel2.TabIndex = 12
        '
        'LabelAUXatt
        '
        Me.LabelAUXatt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelAUXatt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAUXatt.Location = New System.Drawing.Point(3, 31)
        Me.LabelAUXatt.Name = "LabelAUXatt"
        Me.LabelAUXatt.Size = New System.Drawing.Size(65, 29)
        Me.LabelAUXatt.TabIndex = 53
        Me.LabelAUXatt.Text = "0dB"
        Me.LabelAUXatt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonAUX
        '
        Me.ButtonAUX.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonAUX.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAUX.Location = New System.Drawing.Point(1, 63)
        Me.ButtonAUX.Name = "ButtonAUX"
        Me.ButtonAUX.Size = New System.Drawing.Size(69, 35)
        Me.ButtonAUX.TabIndex = 52
        Me.ButtonAUX.TabStop = False
        Me.ButtonAUX.Text = "SET"
        Me.ButtonAUX.UseVisualStyleBackColor = True
        '
        'LabelAUX
        '
        Me.LabelAUX.AutoSize = True
        Me.LabelAUX.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAUX.Location = New System.Drawing.Point(5, 2)
        Me.LabelAUX.Name = "LabelAUX"
        Me.LabelAUX.Size = New System.Drawing.Size(60, 29)
        Me.LabelAUX.TabIndex = 51
        Me.LabelAUX.Text = "ATT"
        Me.LabelAUX.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelName
        '
        Me.LabelName.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelName.Location = New System.Drawing.Point(3, 243)
        Me.LabelName.Name = "LabelName"
        Me.LabelName.Size = New System.Drawing.Size(298, 29)
        Me.LabelName.TabIndex = 90
        Me.LabelName.Text = "ATS50SAW"
        Me.LabelName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBoxRel
        '
        Me.GroupBoxRel.Controls.Add(Me.TextBoxFW)
        Me.GroupBoxRel.Controls.Add(Me.TextBoxHW)
        Me.GroupBoxRel.Controls.Add(Me.TextBoxSW)
        Me.GroupBoxRel.Location = New System.Drawing.Point(6, 275)
        Me.GroupBoxRel.Name = "GroupBoxRel"
        Me.GroupBoxRel.Size = New System.Drawing.Size(295, 64)
        Me.GroupBoxRel.TabIndex = 89
        Me.GroupBoxRel.TabStop = False
        Me.GroupBoxRel.Text = "Release"
        '
        'TextBoxFW
        '
        Me.TextBoxFW.BackColor = System.Drawing.Color.White
        Me.TextBoxFW.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFW.Location = New System.Drawing.Point(42, 21)
        Me.TextBoxFW.Name = "TextBoxFW"
        Me.TextBoxFW.ReadOnly = True
        Me.TextBoxFW.Size = New System.Drawing.Size(101, 26)
        Me.TextBoxFW.TabIndex = 75
        Me.TextBoxFW.TabStop = False
        Me.TextBoxFW.Text = "FW v-.-"
        Me.TextBoxFW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHW
        '
        Me.TextBoxHW.BackColor = System.Drawing.Color.White
        Me.TextBoxHW.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHW.Location = New System.Drawing.Point(153, 21)
        Me.TextBoxHW.Name = "TextBoxHW"
        Me.TextBoxHW.ReadOnly = True
        Me.TextBoxHW.Size = New System.Drawing.Size(101, 26)
        Me.TextBoxHW.TabIndex = 73
        Me.TextBoxHW.TabStop = False
        Me.TextBoxHW.Text = "HW v-.-"
        Me.TextBoxHW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxSW
        '
        Me.TextBoxSW.BackColor = System.Drawing.Color.White
        Me.TextBoxSW.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSW.Location = New System.Drawing.Point(7, 21)
        Me.TextBoxSW.Name = "TextBoxSW"
        Me.TextBoxSW.ReadOnly = True
        Me.TextBoxSW.Size = New System.Drawing.Size(101, 26)
        Me.TextBoxSW.TabIndex = 71
        Me.TextBoxSW.TabStop = False
        Me.TextBoxSW.Text = "SW v1.0"
        Me.TextBoxSW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxSW.Visible = False
        '
        'Label0
        '
        Me.Label0.AutoSize = True
        Me.Label0.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label0.Location = New System.Drawing.Point(691, 5)
        Me.Label0.Name = "Label0"
        Me.Label0.Size = New System.Drawing.Size(43, 29)
        Me.Label0.TabIndex = 54
        Me.Label0.Text = "F0"
        Me.Label0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(620, 5)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(43, 29)
        Me.Label9.TabIndex = 53
        Me.Label9.Text = "F9"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(545, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(43, 29)
        Me.Label8.TabIndex = 52
        Me.Label8.Text = "F8"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(468, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(43, 29)
        Me.Label7.TabIndex = 51
        Me.Label7.Text = "F7"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(395, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(43, 29)
        Me.Label6.TabIndex = 50
        Me.Label6.Text = "F6"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(320, 5)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(43, 29)
        Me.Label5.TabIndex = 49
        Me.Label5.Text = "F5"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(243, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(43, 29)
        Me.Label4.TabIndex = 48
        Me.Label4.Text = "F4"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(170, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 29)
        Me.Label3.TabIndex = 47
        Me.Label3.Text = "F3"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(95, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 29)
        Me.Label2.TabIndex = 46
        Me.Label2.Text = "F2"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(18, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 29)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "F1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelSAT2
        '
        Me.PanelSAT2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelSAT2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelSAT2.Controls.Add(Me.ComboBoxSATpol)
        Me.PanelSAT2.Controls.Add(Me.LabelSATatt)
        Me.PanelSAT2.Controls.Add(Me.LabelSATpol)
        Me.PanelSAT2.Controls.Add(Me.ButtonSAT)
        Me.PanelSAT2.Controls.Add(Me.LabelSATb)
        Me.PanelSAT2.Controls.Add(Me.LabelSATa)
        Me.PanelSAT2.Location = New System.Drawing.Point(911, 34)
        Me.PanelSAT2.Name = "PanelSAT2"
        Me.PanelSAT2.Size = New System.Drawing.Size(75, 200)
        Me.PanelSAT2.TabIndex = 12
        '
        'ComboBoxSATpol
        '
        Me.ComboBoxSATpol.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBoxSATpol.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxSATpol.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxSATpol.FormattingEnabled = True
        Me.ComboBoxSATpol.Items.AddRange(New Object() {"VL", "HL", "VH", "HH"})
        Me.ComboBoxSATpol.Location = New System.Drawing.Point(3, 36)
        Me.ComboBoxSATpol.Name = "ComboBoxSATpol"
        Me.ComboBoxSATpol.Size = New System.Drawing.Size(65, 32)
        Me.ComboBoxSATpol.TabIndex = 37
        Me.ComboBoxSATpol.TabStop = False
        Me.ComboBoxSATpol.Text = "VL"
        '
        'LabelSATatt
        '
        Me.LabelSATatt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelSATatt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSATatt.Location = New System.Drawing.Point(3, 101)
        Me.LabelSATatt.Name = "LabelSATatt"
        Me.LabelSATatt.Size = New System.Drawing.Size(65, 29)
        Me.LabelSATatt.TabIndex = 55
        Me.LabelSATatt.Text = "0dB"
        Me.LabelSATatt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelSATpol
        '
        Me.LabelSATpol.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelSATpol.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSATpol.Location = New System.Drawing.Point(3, 37)
        Me.LabelSATpol.Name = "LabelSATpol"
        Me.LabelSATpol.Size = New System.Drawing.Size(65, 29)
        Me.LabelSATpol.TabIndex = 54
        Me.LabelSATpol.Text = "VL"
        Me.LabelSATpol.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelSATpol.Visible = False
        '
        'ButtonSAT
        '
        Me.ButtonSAT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonSAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSAT.Location = New System.Drawing.Point(1, 156)
        Me.ButtonSAT.Name = "ButtonSAT"
        Me.ButtonSAT.Size = New System.Drawing.Size(69, 35)
        Me.ButtonSAT.TabIndex = 53
        Me.ButtonSAT.TabStop = False
        Me.ButtonSAT.Text = "SET"
        Me.ButtonSAT.UseVisualStyleBackColor = True
        '
        'LabelSATb
        '
        Me.LabelSATb.AutoSize = True
        Me.LabelSATb.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSATb.Location = New System.Drawing.Point(7, 73)
        Me.LabelSATb.Name = "LabelSATb"
        Me.LabelSATb.Size = New System.Drawing.Size(60, 29)
        Me.LabelSATb.TabIndex = 52
        Me.LabelSATb.Text = "ATT"
        Me.LabelSATb.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelSATa
        '
        Me.LabelSATa.AutoSize = True
        Me.LabelSATa.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSATa.Location = New System.Drawing.Point(5, 5)
        Me.LabelSATa.Name = "LabelSATa"
        Me.LabelSATa.Size = New System.Drawing.Size(61, 29)
        Me.LabelSATa.TabIndex = 51
        Me.LabelSATa.Text = "POL"
        Me.LabelSATa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel8.Controls.Add(Me.LabelB3ATT)
        Me.Panel8.Controls.Add(Me.LabelB3A)
        Me.Panel8.Controls.Add(Me.ButtonB3)
        Me.Panel8.Location = New System.Drawing.Point(831, 34)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(75, 116)
        Me.Panel8.TabIndex = 11
        '
        'LabelB3ATT
        '
        Me.LabelB3ATT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelB3ATT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelB3ATT.Location = New System.Drawing.Point(3, 37)
        Me.LabelB3ATT.Name = "LabelB3ATT"
        Me.LabelB3ATT.Size = New System.Drawing.Size(65, 29)
        Me.LabelB3ATT.TabIndex = 59
        Me.LabelB3ATT.Text = "0dB"
        Me.LabelB3ATT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelB3A
        '
        Me.LabelB3A.AutoSize = True
        Me.LabelB3A.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelB3A.Location = New System.Drawing.Point(5, 6)
        Me.LabelB3A.Name = "LabelB3A"
        Me.LabelB3A.Size = New System.Drawing.Size(60, 29)
        Me.LabelB3A.TabIndex = 57
        Me.LabelB3A.Text = "ATT"
        Me.LabelB3A.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonB3
        '
        Me.ButtonB3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonB3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonB3.Location = New System.Drawing.Point(1, 72)
        Me.ButtonB3.Name = "ButtonB3"
        Me.ButtonB3.Size = New System.Drawing.Size(69, 35)
        Me.ButtonB3.TabIndex = 58
        Me.ButtonB3.TabStop = False
        Me.ButtonB3.Text = "SET"
        Me.ButtonB3.UseVisualStyleBackColor = True
        '
        'PanelF6
        '
        Me.PanelF6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PanelF6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelF6.Controls.Add(Me.LabelATT6)
        Me.PanelF6.Controls.Add(Me.LabelCH6)
        Me.PanelF6.Controls.Add(Me.ButtonF6)
        Me.PanelF6.Controls.Add(Me.Label28)
        Me.PanelF6.Controls.Add(Me.Label29)
        Me.PanelF6.Controls.Add(Me.PictureBoxX6)
        Me.PanelF6.Location = New System.Drawing.Point(376, 34)
        Me.PanelF6.Name = "PanelF6"
        Me.PanelF6.Size = New System.Drawing.Size(75, 200)
        Me.PanelF6.TabIndex = 5
        '
        'LabelATT6
        '
        Me.LabelATT6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelATT6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelATT6.Location = New System.Drawing.Point(3, 101)
        Me.LabelATT6.Name = "LabelATT6"
        Me.LabelATT6.Size = New System.Drawing.Size(65, 29)
        Me.LabelATT6.TabIndex = 55
        Me.LabelATT6.Text = "0dB"
        Me.LabelATT6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelCH6
        '
        Me.LabelCH6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelCH6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCH6.Location = New System.Drawing.Point(3, 37)
        Me.LabelCH6.Name = "LabelCH6"
        Me.LabelCH6.Size = New System.Drawing.Size(65, 29)
        Me.LabelCH6.TabIndex = 54
        Me.LabelCH6.Text = "OFF"
        Me.LabelCH6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonF6
        '
        Me.ButtonF6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonF6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonF6.Location = New System.Drawing.Point(1, 156)
        Me.ButtonF6.Name = "ButtonF6"
        Me.ButtonF6.Size = New System.Drawing.Size(69, 35)
        Me.ButtonF6.TabIndex = 53
        Me.ButtonF6.TabStop = False
        Me.ButtonF6.Text = "SET"
        Me.ButtonF6.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(5, 72)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(60, 29)
        Me.Label28.TabIndex = 52
        Me.Label28.Text = "ATT"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(11, 5)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(47, 29)
        Me.Label29.TabIndex = 51
        Me.Label29.Text = "CH"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBoxX6
        '
        Me.PictureBoxX6.Image = CType(resources.GetObject("PictureBoxX6.Image"), System.Drawing.Image)
        Me.PictureBoxX6.Location = New System.Drawing.Point(24, 131)
        Me.PictureBoxX6.Name = "PictureBoxX6"
        Me.PictureBoxX6.Size = New System.Drawing.Size(22, 24)
        Me.PictureBoxX6.TabIndex = 96
        Me.PictureBoxX6.TabStop = False
        Me.PictureBoxX6.Visible = False
        '
        'PanelF9
        '
        Me.PanelF9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PanelF9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelF9.Controls.Add(Me.LabelATT9)
        Me.PanelF9.Controls.Add(Me.LabelCH9)
        Me.PanelF9.Controls.Add(Me.ButtonF9)
        Me.PanelF9.Controls.Add(Me.Label40)
        Me.PanelF9.Controls.Add(Me.Label41)
        Me.PanelF9.Controls.Add(Me.PictureBoxX9)
        Me.PanelF9.Location = New System.Drawing.Point(601, 34)
        Me.PanelF9.Name = "PanelF9"
        Me.PanelF9.Size = New System.Drawing.Size(75, 200)
        Me.PanelF9.TabIndex = 8
        '
        'LabelATT9
        '
        Me.LabelATT9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelATT9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelATT9.Location = New System.Drawing.Point(3, 101)
        Me.LabelATT9.Name = "LabelATT9"
        Me.LabelATT9.Size = New System.Drawing.Size(65, 29)
        Me.LabelATT9.TabIndex = 55
        Me.LabelATT9.Text = "0dB"
        Me.LabelATT9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelCH9
        '
        Me.LabelCH9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelCH9.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCH9.Location = New System.Drawing.Point(3, 37)
        Me.LabelCH9.Name = "LabelCH9"
        Me.LabelCH9.Size = New System.Drawing.Size(65, 29)
        Me.LabelCH9.TabIndex = 54
        Me.LabelCH9.Text = "OFF"
        Me.LabelCH9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonF9
        '
        Me.ButtonF9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonF9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonF9.Location = New System.Drawing.Point(1, 156)
        Me.ButtonF9.Name = "ButtonF9"
        Me.ButtonF9.Size = New System.Drawing.Size(69, 35)
        Me.ButtonF9.TabIndex = 53
        Me.ButtonF9.TabStop = False
        Me.ButtonF9.Text = "SET"
        Me.ButtonF9.UseVisualStyleBackColor = True
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(5, 72)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(60, 29)
        Me.Label40.TabIndex = 52
        Me.Label40.Text = "ATT"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(11, 5)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(47, 29)
        Me.Label41.TabIndex = 51
        Me.Label41.Text = "CH"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBoxX9
        '
        Me.PictureBoxX9.Image = CType(resources.GetObject("PictureBoxX9.Image"), System.Drawing.Image)
        Me.PictureBoxX9.Location = New System.Drawing.Point(22, 131)
        Me.PictureBoxX9.Name = "PictureBoxX9"
        Me.PictureBoxX9.Size = New System.Drawing.Size(22, 24)
        Me.PictureBoxX9.TabIndex = 99
        Me.PictureBoxX9.TabStop = False
        Me.PictureBoxX9.Visible = False
        '
        'PanelF3
        '
        Me.PanelF3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PanelF3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelF3.Controls.Add(Me.LabelATT3)
        Me.PanelF3.Controls.Add(Me.LabelCH3)
        Me.PanelF3.Controls.Add(Me.ButtonF3)
        Me.PanelF3.Controls.Add(Me.Label16)
        Me.PanelF3.Controls.Add(Me.Label17)
        Me.PanelF3.Controls.Add(Me.PictureBoxX3)
        Me.PanelF3.Location = New System.Drawing.Point(151, 34)
        Me.PanelF3.Name = "PanelF3"
        Me.PanelF3.Size = New System.Drawing.Size(75, 200)
        Me.PanelF3.TabIndex = 2
        '
        'LabelATT3
        '
        Me.LabelATT3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelATT3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelATT3.Location = New System.Drawing.Point(3, 101)
        Me.LabelATT3.Name = "LabelATT3"
        Me.LabelATT3.Size = New System.Drawing.Size(65, 29)
        Me.LabelATT3.TabIndex = 55
        Me.LabelATT3.Text = "0dB"
        Me.LabelATT3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelCH3
        '
        Me.LabelCH3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelCH3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCH3.Location = New System.Drawing.Point(3, 37)
        Me.LabelCH3.Name = "LabelCH3"
        Me.LabelCH3.Size = New System.Drawing.Size(65, 29)
        Me.LabelCH3.TabIndex = 54
        Me.LabelCH3.Text = "OFF"
        Me.LabelCH3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonF3
        '
        Me.ButtonF3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonF3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonF3.Location = New System.Drawing.Point(1, 156)
        Me.ButtonF3.Name = "ButtonF3"
        Me.ButtonF3.Size = New System.Drawing.Size(69, 35)
        Me.ButtonF3.TabIndex = 53
        Me.ButtonF3.TabStop = False
        Me.ButtonF3.Text = "SET"
        Me.ButtonF3.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(5, 72)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(60, 29)
        Me.Label16.TabIndex = 52
        Me.Label16.Text = "ATT"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(11, 5)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(47, 29)
        Me.Label17.TabIndex = 51
        Me.Label17.Text = "CH"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBoxX3
        '
        Me.PictureBoxX3.Image = CType(resources.GetObject("PictureBoxX3.Image"), System.Drawing.Image)
        Me.PictureBoxX3.Location = New System.Drawing.Point(22, 131)
        Me.PictureBoxX3.Name = "PictureBoxX3"
        Me.PictureBoxX3.Size = New System.Drawing.Size(22, 24)
        Me.PictureBoxX3.TabIndex = 93
        Me.PictureBoxX3.TabStop = False
        Me.PictureBoxX3.Visible = False
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel10.Controls.Add(Me.LabelB1ATT)
        Me.Panel10.Controls.Add(Me.LabelB1A)
        Me.Panel10.Controls.Add(Me.ButtonB1)
        Me.Panel10.Location = New System.Drawing.Point(756, 34)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(75, 116)
        Me.Panel10.TabIndex = 10
        '
        'LabelB1ATT
        '
        Me.LabelB1ATT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelB1ATT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelB1ATT.Location = New System.Drawing.Point(4, 37)
        Me.LabelB1ATT.Name = "LabelB1ATT"
        Me.LabelB1ATT.Size = New System.Drawing.Size(65, 29)
        Me.LabelB1ATT.TabIndex = 56
        Me.LabelB1ATT.Text = "0dB"
        Me.LabelB1ATT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelB1A
        '
        Me.LabelB1A.AutoSize = True
        Me.LabelB1A.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelB1A.Location = New System.Drawing.Point(6, 6)
        Me.LabelB1A.Name = "LabelB1A"
        Me.LabelB1A.Size = New System.Drawing.Size(60, 29)
        Me.LabelB1A.TabIndex = 54
        Me.LabelB1A.Text = "ATT"
        Me.LabelB1A.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonB1
        '
        Me.ButtonB1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonB1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonB1.Location = New System.Drawing.Point(2, 72)
        Me.ButtonB1.Name = "ButtonB1"
        Me.ButtonB1.Size = New System.Drawing.Size(69, 35)
        Me.ButtonB1.TabIndex = 55
        Me.ButtonB1.TabStop = False
        Me.ButtonB1.Text = "SET"
        Me.ButtonB1.UseVisualStyleBackColor = True
        '
        'PanelF5
        '
        Me.PanelF5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PanelF5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelF5.Controls.Add(Me.LabelATT5)
        Me.PanelF5.Controls.Add(Me.LabelCH5)
        Me.PanelF5.Controls.Add(Me.ButtonF5)
        Me.PanelF5.Controls.Add(Me.Label24)
        Me.PanelF5.Controls.Add(Me.Label25)
        Me.PanelF5.Controls.Add(Me.PictureBoxX5)
        Me.PanelF5.Location = New System.Drawing.Point(301, 34)
        Me.PanelF5.Name = "PanelF5"
        Me.PanelF5.Size = New System.Drawing.Size(75, 200)
        Me.PanelF5.TabIndex = 4
        '
        'LabelATT5
        '
        Me.LabelATT5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelATT5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelATT5.Location = New System.Drawing.Point(3, 101)
        Me.LabelATT5.Name = "LabelATT5"
        Me.LabelATT5.Size = New System.Drawing.Size(65, 29)
        Me.LabelATT5.TabIndex = 55
        Me.LabelATT5.Text = "0dB"
        Me.LabelATT5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelCH5
        '
        Me.LabelCH5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelCH5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCH5.Location = New System.Drawing.Point(3, 37)
        Me.LabelCH5.Name = "LabelCH5"
        Me.LabelCH5.Size = New System.Drawing.Size(65, 29)
        Me.LabelCH5.TabIndex = 54
        Me.LabelCH5.Text = "OFF"
        Me.LabelCH5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonF5
        '
        Me.ButtonF5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonF5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonF5.Location = New System.Drawing.Point(1, 156)
        Me.ButtonF5.Name = "ButtonF5"
        Me.ButtonF5.Size = New System.Drawing.Size(69, 35)
        Me.ButtonF5.TabIndex = 53
        Me.ButtonF5.TabStop = False
        Me.ButtonF5.Text = "SET"
        Me.ButtonF5.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(5, 72)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(60, 29)
        Me.Label24.TabIndex = 52
        Me.Label24.Text = "ATT"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(11, 5)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(47, 29)
        Me.Label25.TabIndex = 51
        Me.Label25.Text = "CH"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBoxX5
        '
        Me.PictureBoxX5.Image = CType(resources.GetObject("PictureBoxX5.Image"), System.Drawing.Image)
        Me.PictureBoxX5.Location = New System.Drawing.Point(24, 131)
        Me.PictureBoxX5.Name = "PictureBoxX5"
        Me.PictureBoxX5.Size = New System.Drawing.Size(22, 24)
        Me.PictureBoxX5.TabIndex = 95
        Me.PictureBoxX5.TabStop = False
        Me.PictureBoxX5.Visible = False
        '
        'PanelF8
        '
        Me.PanelF8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PanelF8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelF8.Controls.Add(Me.LabelATT8)
        Me.PanelF8.Controls.Add(Me.LabelCH8)
        Me.PanelF8.Controls.Add(Me.ButtonF8)
        Me.PanelF8.Controls.Add(Me.Label36)
        Me.PanelF8.Controls.Add(Me.Label37)
        Me.PanelF8.Controls.Add(Me.PictureBoxX8)
        Me.PanelF8.Location = New System.Drawing.Point(526, 34)
        Me.PanelF8.Name = "PanelF8"
        Me.PanelF8.Size = New System.Drawing.Size(75, 200)
        Me.PanelF8.TabIndex = 7
        '
        'LabelATT8
        '
        Me.LabelATT8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelATT8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelATT8.Location = New System.Drawing.Point(3, 101)
        Me.LabelATT8.Name = "LabelATT8"
        Me.LabelATT8.Size = New System.Drawing.Size(65, 29)
        Me.LabelATT8.TabIndex = 55
        Me.LabelATT8.Text = "0dB"
        Me.LabelATT8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelCH8
        '
        Me.LabelCH8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelCH8.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCH8.Location = New System.Drawing.Point(3, 37)
        Me.LabelCH8.Name = "LabelCH8"
        Me.LabelCH8.Size = New System.Drawing.Size(65, 29)
        Me.LabelCH8.TabIndex = 54
        Me.LabelCH8.Text = "OFF"
        Me.LabelCH8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonF8
        '
        Me.ButtonF8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonF8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonF8.Location = New System.Drawing.Point(1, 156)
        Me.ButtonF8.Name = "ButtonF8"
        Me.ButtonF8.Size = New System.Drawing.Size(69, 35)
        Me.ButtonF8.TabIndex = 53
        Me.ButtonF8.TabStop = False
        Me.ButtonF8.Text = "SET"
        Me.ButtonF8.UseVisualStyleBackColor = True
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(5, 72)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(60, 29)
        Me.Label36.TabIndex = 52
        Me.Label36.Text = "ATT"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(11, 5)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(47, 29)
        Me.Label37.TabIndex = 51
        Me.Label37.Text = "CH"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBoxX8
        '
        Me.PictureBoxX8.Image = CType(resources.GetObject("PictureBoxX8.Image"), System.Drawing.Image)
        Me.PictureBoxX8.Location = New System.Drawing.Point(24, 131)
        Me.PictureBoxX8.Name = "PictureBoxX8"
        Me.PictureBoxX8.Size = New System.Drawing.Size(22, 24)
        Me.PictureBoxX8.TabIndex = 98
        Me.PictureBoxX8.TabStop = False
        Me.PictureBoxX8.Visible = False
        '
        'PanelF2
        '
        Me.PanelF2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PanelF2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelF2.Controls.Add(Me.LabelATT2)
        Me.PanelF2.Controls.Add(Me.LabelCH2)
        Me.PanelF2.Controls.Add(Me.ButtonF2)
        Me.PanelF2.Controls.Add(Me.Label12)
        Me.PanelF2.Controls.Add(Me.Label13)
        Me.PanelF2.Controls.Add(Me.PictureBoxX2)
        Me.PanelF2.Location = New System.Drawing.Point(76, 34)
        Me.PanelF2.Name = "PanelF2"
        Me.PanelF2.Size = New System.Drawing.Size(75, 200)
        Me.PanelF2.TabIndex = 1
        '
        'LabelATT2
        '
        Me.LabelATT2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelATT2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelATT2.Location = New System.Drawing.Point(3, 101)
        Me.LabelATT2.Name = "LabelATT2"
        Me.LabelATT2.Size = New System.Drawing.Size(65, 29)
        Me.LabelATT2.TabIndex = 55
        Me.LabelATT2.Text = "0dB"
        Me.LabelATT2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelCH2
        '
        Me.LabelCH2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelCH2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCH2.Location = New System.Drawing.Point(3, 37)
        Me.LabelCH2.Name = "LabelCH2"
        Me.LabelCH2.Size = New System.Drawing.Size(65, 29)
        Me.LabelCH2.TabIndex = 54
        Me.LabelCH2.Text = "OFF"
        Me.LabelCH2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonF2
        '
        Me.ButtonF2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonF2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonF2.Location = New System.Drawing.Point(1, 156)
        Me.ButtonF2.Name = "ButtonF2"
        Me.ButtonF2.Size = New System.Drawing.Size(69, 35)
        Me.ButtonF2.TabIndex = 53
        Me.ButtonF2.TabStop = False
        Me.ButtonF2.Text = "SET"
        Me.ButtonF2.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(5, 72)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(60, 29)
        Me.Label12.TabIndex = 52
        Me.Label12.Text = "ATT"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(11, 5)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(47, 29)
        Me.Label13.TabIndex = 51
        Me.Label13.Text = "CH"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBoxX2
        '
        Me.PictureBoxX2.Image = CType(resources.GetObject("PictureBoxX2.Image"), System.Drawing.Image)
        Me.PictureBoxX2.Location = New System.Drawing.Point(22, 131)
        Me.PictureBoxX2.Name = "PictureBoxX2"
        Me.PictureBoxX2.Size = New System.Drawing.Size(22, 24)
        Me.PictureBoxX2.TabIndex = 92
        Me.PictureBoxX2.TabStop = False
        Me.PictureBoxX2.Visible = False
        '
        'PanelF0
        '
        Me.PanelF0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PanelF0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelF0.Controls.Add(Me.LabelATT0)
        Me.PanelF0.Controls.Add(Me.LabelCH0)
        Me.PanelF0.Controls.Add(Me.ButtonF0)
        Me.PanelF0.Controls.Add(Me.Label44)
        Me.PanelF0.Controls.Add(Me.Label45)
        Me.PanelF0.Controls.Add(Me.PictureBoxX10)
        Me.PanelF0.Location = New System.Drawing.Point(676, 34)
        Me.PanelF0.Name = "PanelF0"
        Me.PanelF0.Size = New System.Drawing.Size(75, 200)
        Me.PanelF0.TabIndex = 9
        '
        'LabelATT0
        '
        Me.LabelATT0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelATT0.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelATT0.Location = New System.Drawing.Point(3, 101)
        Me.LabelATT0.Name = "LabelATT0"
        Me.LabelATT0.Size = New System.Drawing.Size(65, 29)
        Me.LabelATT0.TabIndex = 55
        Me.LabelATT0.Text = "0dB"
        Me.LabelATT0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelCH0
        '
        Me.LabelCH0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelCH0.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCH0.Location = New System.Drawing.Point(3, 37)
        Me.LabelCH0.Name = "LabelCH0"
        Me.LabelCH0.Size = New System.Drawing.Size(65, 29)
        Me.LabelCH0.TabIndex = 54
        Me.LabelCH0.Text = "OFF"
        Me.LabelCH0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonF0
        '
        Me.ButtonF0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonF0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonF0.Location = New System.Drawing.Point(1, 156)
        Me.ButtonF0.Name = "ButtonF0"
        Me.ButtonF0.Size = New System.Drawing.Size(69, 35)
        Me.ButtonF0.TabIndex = 53
        Me.ButtonF0.TabStop = False
        Me.ButtonF0.Text = "SET"
        Me.ButtonF0.UseVisualStyleBackColor = True
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(5, 72)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(60, 29)
        Me.Label44.TabIndex = 52
        Me.Label44.Text = "ATT"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(11, 5)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(47, 29)
        Me.Label45.TabIndex = 51
        Me.Label45.Text = "CH"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBoxX10
        '
        Me.PictureBoxX10.Image = CType(resources.GetObject("PictureBoxX10.Image"), System.Drawing.Image)
        Me.PictureBoxX10.Location = New System.Drawing.Point(24, 131)
        Me.PictureBoxX10.Name = "PictureBoxX10"
        Me.PictureBoxX10.Size = New System.Drawing.Size(22, 24)
        Me.PictureBoxX10.TabIndex = 100
        Me.PictureBoxX10.TabStop = False
        Me.PictureBoxX10.Visible = False
        '
        'PanelF4
        '
        Me.PanelF4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PanelF4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelF4.Controls.Add(Me.LabelATT4)
        Me.PanelF4.Controls.Add(Me.LabelCH4)
        Me.PanelF4.Controls.Add(Me.ButtonF4)
        Me.PanelF4.Controls.Add(Me.Label20)
        Me.PanelF4.Controls.Add(Me.Label21)
        Me.PanelF4.Controls.Add(Me.PictureBoxX4)
        Me.PanelF4.Location = New System.Drawing.Point(226, 34)
        Me.PanelF4.Name = "PanelF4"
        Me.PanelF4.Size = New System.Drawing.Size(75, 200)
        Me.PanelF4.TabIndex = 3
        '
        'LabelATT4
        '
        Me.LabelATT4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelATT4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelATT4.Location = New System.Drawing.Point(3, 101)
        Me.LabelATT4.Name = "LabelATT4"
        Me.LabelATT4.Size = New System.Drawing.Size(65, 29)
        Me.LabelATT4.TabIndex = 55
        Me.LabelATT4.Text = "0dB"
        Me.LabelATT4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelCH4
        '
        Me.LabelCH4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelCH4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCH4.Location = New System.Drawing.Point(3, 37)
        Me.LabelCH4.Name = "LabelCH4"
        Me.LabelCH4.Size = New System.Drawing.Size(65, 29)
        Me.LabelCH4.TabIndex = 54
        Me.LabelCH4.Text = "OFF"
        Me.LabelCH4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonF4
        '
        Me.ButtonF4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonF4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonF4.Location = New System.Drawing.Point(1, 156)
        Me.ButtonF4.Name = "ButtonF4"
        Me.ButtonF4.Size = New System.Drawing.Size(69, 35)
        Me.ButtonF4.TabIndex = 53
        Me.ButtonF4.TabStop = False
        Me.ButtonF4.Text = "SET"
        Me.ButtonF4.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(5, 72)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(60, 29)
        Me.Label20.TabIndex = 52
        Me.Label20.Text = "ATT"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(11, 5)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(47, 29)
        Me.Label21.TabIndex = 51
        Me.Label21.Text = "CH"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBoxX4
        '
        Me.PictureBoxX4.Image = CType(resources.GetObject("PictureBoxX4.Image"), System.Drawing.Image)
        Me.PictureBoxX4.Location = New System.Drawing.Point(24, 132)
        Me.PictureBoxX4.Name = "PictureBoxX4"
        Me.PictureBoxX4.Size = New System.Drawing.Size(22, 24)
        Me.PictureBoxX4.TabIndex = 94
        Me.PictureBoxX4.TabStop = False
        Me.PictureBoxX4.Visible = False
        '
        'PanelF7
        '
        Me.PanelF7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PanelF7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelF7.Controls.Add(Me.LabelATT7)
        Me.PanelF7.Controls.Add(Me.LabelCH7)
        Me.PanelF7.Controls.Add(Me.ButtonF7)
        Me.PanelF7.Controls.Add(Me.Label32)
        Me.PanelF7.Controls.Add(Me.Label33)
        Me.PanelF7.Controls.Add(Me.PictureBoxX7)
        Me.PanelF7.Location = New System.Drawing.Point(451, 34)
        Me.PanelF7.Name = "PanelF7"
        Me.PanelF7.Size = New System.Drawing.Size(75, 200)
        Me.PanelF7.TabIndex = 6
        '
        'LabelATT7
        '
        Me.LabelATT7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelATT7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelATT7.Location = New System.Drawing.Point(3, 101)
        Me.LabelATT7.Name = "LabelATT7"
        Me.LabelATT7.Size = New System.Drawing.Size(65, 29)
        Me.LabelATT7.TabIndex = 55
        Me.LabelATT7.Text = "0dB"
        Me.LabelATT7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelCH7
        '
        Me.LabelCH7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelCH7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCH7.Location = New System.Drawing.Point(3, 37)
        Me.LabelCH7.Name = "LabelCH7"
        Me.LabelCH7.Size = New System.Drawing.Size(65, 29)
        Me.LabelCH7.TabIndex = 54
        Me.LabelCH7.Text = "OFF"
        Me.LabelCH7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonF7
        '
        Me.ButtonF7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonF7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonF7.Location = New System.Drawing.Point(1, 156)
        Me.ButtonF7.Name = "ButtonF7"
        Me.ButtonF7.Size = New System.Drawing.Size(69, 35)
        Me.ButtonF7.TabIndex = 53
        Me.ButtonF7.TabStop = False
        Me.ButtonF7.Text = "SET"
        Me.ButtonF7.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(5, 72)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(60, 29)
        Me.Label32.TabIndex = 52
        Me.Label32.Text = "ATT"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(11, 5)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(47, 29)
        Me.Label33.TabIndex = 51
        Me.Label33.Text = "CH"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBoxX7
        '
        Me.PictureBoxX7.Image = CType(resources.GetObject("PictureBoxX7.Image"), System.Drawing.Image)
        Me.PictureBoxX7.Location = New System.Drawing.Point(22, 131)
        Me.PictureBoxX7.Name = "PictureBoxX7"
        Me.PictureBoxX7.Size = New System.Drawing.Size(22, 24)
        Me.PictureBoxX7.TabIndex = 97
        Me.PictureBoxX7.TabStop = False
        Me.PictureBoxX7.Visible = False
        '
        'PanelF1
        '
        Me.PanelF1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PanelF1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelF1.Controls.Add(Me.LabelATT1)
        Me.PanelF1.Controls.Add(Me.LabelCH1)
        Me.PanelF1.Controls.Add(Me.ButtonF1)
        Me.PanelF1.Controls.Add(Me.Label1B)
        Me.PanelF1.Controls.Add(Me.Label1A)
        Me.PanelF1.Controls.Add(Me.PictureBoxX1)
        Me.PanelF1.Location = New System.Drawing.Point(1, 34)
        Me.PanelF1.Name = "PanelF1"
        Me.PanelF1.Size = New System.Drawing.Size(75, 200)
        Me.PanelF1.TabIndex = 0
        '
        'LabelATT1
        '
        Me.LabelATT1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelATT1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelATT1.Location = New System.Drawing.Point(3, 101)
        Me.LabelATT1.Name = "LabelATT1"
        Me.LabelATT1.Size = New System.Drawing.Size(65, 29)
        Me.LabelATT1.TabIndex = 50
        Me.LabelATT1.Text = "0dB"
        Me.LabelATT1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelCH1
        '
        Me.LabelCH1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelCH1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCH1.Location = New System.Drawing.Point(3, 37)
        Me.LabelCH1.Name = "LabelCH1"
        Me.LabelCH1.Size = New System.Drawing.Size(65, 29)
        Me.LabelCH1.TabIndex = 49
        Me.LabelCH1.Text = "OFF"
        Me.LabelCH1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonF1
        '
        Me.ButtonF1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonF1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonF1.Location = New System.Drawing.Point(1, 156)
        Me.ButtonF1.Name = "ButtonF1"
        Me.ButtonF1.Size = New System.Drawing.Size(69, 35)
        Me.ButtonF1.TabIndex = 48
        Me.ButtonF1.TabStop = False
        Me.ButtonF1.Text = "SET"
        Me.ButtonF1.UseVisualStyleBackColor = True
        '
        'Label1B
        '
        Me.Label1B.AutoSize = True
        Me.Label1B.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B.Location = New System.Drawing.Point(5, 73)
        Me.Label1B.Name = "Label1B"
        Me.Label1B.Size = New System.Drawing.Size(60, 29)
        Me.Label1B.TabIndex = 47
        Me.Label1B.Text = "ATT"
        Me.Label1B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1A
        '
        Me.Label1A.AutoSize = True
        Me.Label1A.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1A.Location = New System.Drawing.Point(11, 6)
        Me.Label1A.Name = "Label1A"
        Me.Label1A.Size = New System.Drawing.Size(47, 29)
        Me.Label1A.TabIndex = 46
        Me.Label1A.Text = "CH"
        Me.Label1A.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBoxX1
        '
        Me.PictureBoxX1.Image = CType(resources.GetObject("PictureBoxX1.Image"), System.Drawing.Image)
        Me.PictureBoxX1.Location = New System.Drawing.Point(26, 132)
        Me.PictureBoxX1.Name = "PictureBoxX1"
        Me.PictureBoxX1.Size = New System.Drawing.Size(22, 24)
        Me.PictureBoxX1.TabIndex = 91
        Me.PictureBoxX1.TabStop = False
        Me.PictureBoxX1.Visible = False
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShapeS1, Me.LineShape13, Me.LineShape12, Me.LineShape11, Me.LineShape10, Me.LineShape9, Me.LineShape8, Me.LineShape7, Me.LineShape6, Me.LineShape5, Me.LineShape4, Me.LineShape3, Me.LineShape2, Me.LineShapeS2})
        Me.ShapeContainer1.Size = New System.Drawing.Size(989, 393)
        Me.ShapeContainer1.TabIndex = 130
        Me.ShapeContainer1.TabStop = False
        '
        'LineShapeS1
        '
        Me.LineShapeS1.BorderWidth = 3
        Me.LineShapeS1.Name = "LineShapeS1"
        Me.LineShapeS1.X1 = 949
        Me.LineShapeS1.X2 = 915
        Me.LineShapeS1.Y1 = 375
        Me.LineShapeS1.Y2 = 375
        '
        'LineShape13
        '
        Me.LineShape13.BorderWidth = 3
        Me.LineShape13.Name = "LineShape13"
        Me.LineShape13.X1 = 832
        Me.LineShape13.X2 = 832
        Me.LineShape13.Y1 = 209
        Me.LineShape13.Y2 = 231
        '
        'LineShape12
        '
        Me.LineShape12.BorderWidth = 3
        Me.LineShape12.Name = "LineShape12"
        Me.LineShape12.X1 = 759
        Me.LineShape12.X2 = 832
        Me.LineShape12.Y1 = 209
        Me.LineShape12.Y2 = 209
        '
        'LineShape11
        '
        Me.LineShape11.BorderWidth = 3
        Me.LineShape11.Name = "LineShape11"
        Me.LineShape11.X1 = 711
        Me.LineShape11.X2 = 711
        Me.LineShape11.Y1 = 257
        Me.LineShape11.Y2 = 246
        '
        'LineShape10
        '
        Me.LineShape10.BorderWidth = 3
        Me.LineShape10.Name = "LineShape10"
        Me.LineShape10.X1 = 710
        Me.LineShape10.X2 = 771
        Me.LineShape10.Y1 = 246
        Me.LineShape10.Y2 = 246
        '
        'LineShape9
        '
        Me.LineShape9.BorderWidth = 3
        Me.LineShape9.Name = "LineShape9"
        Me.LineShape9.X1 = 773
        Me.LineShape9.X2 = 773
        Me.LineShape9.Y1 = 245
        Me.LineShape9.Y2 = 375
        '
        'LineShape8
        '
        Me.LineShape8.BorderWidth = 3
        Me.LineShape8.Name = "LineShape8"
        Me.LineShape8.X1 = 867
        Me.LineShape8.X2 = 867
        Me.LineShape8.Y1 = 152
        Me.LineShape8.Y2 = 165
        '
        'LineShape7
        '
        Me.LineShape7.BorderWidth = 3
        Me.LineShape7.Name = "LineShape7"
        Me.LineShape7.X1 = 794
        Me.LineShape7.X2 = 794
        Me.LineShape7.Y1 = 153
        Me.LineShape7.Y2 = 166
        '
        'LineShape6
        '
        Me.LineShape6.BorderWidth = 3
        Me.LineShape6.Name = "LineShape6"
        Me.LineShape6.X1 = 794
        Me.LineShape6.X2 = 891
        Me.LineShape6.Y1 = 166
        Me.LineShape6.Y2 = 166
        '
        'LineShape5
        '
        Me.LineShape5.BorderWidth = 3
        Me.LineShape5.Name = "LineShape5"
        Me.LineShape5.X1 = 890
        Me.LineShape5.X2 = 890
        Me.LineShape5.Y1 = 165
        Me.LineShape5.Y2 = 374
        '
        'LineShape4
        '
        Me.LineShape4.BorderWidth = 3
        Me.LineShape4.Name = "LineShape4"
        Me.LineShape4.X1 = 917
        Me.LineShape4.X2 = 917
        Me.LineShape4.Y1 = 374
        Me.LineShape4.Y2 = 388
        '
        'LineShape3
        '
        Me.LineShape3.BorderWidth = 3
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 833
        Me.LineShape3.X2 = 833
        Me.LineShape3.Y1 = 366
        Me.LineShape3.Y2 = 373
        '
        'LineShape2
        '
        Me.LineShape2.BorderWidth = 3
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 773
        Me.LineShape2.X2 = 918
        Me.LineShape2.Y1 = 375
        Me.LineShape2.Y2 = 375
        '
        'LineShapeS2
        '
        Me.LineShapeS2.BorderWidth = 3
        Me.LineShapeS2.Name = "LineShapeS2"
        Me.LineShapeS2.X1 = 949
        Me.LineShapeS2.X2 = 949
        Me.LineShapeS2.Y1 = 241
        Me.LineShapeS2.Y2 = 375
        '
        'TextBoxFOOT
        '
        Me.TextBoxFOOT.BackColor = System.Drawing.Color.White
        Me.TextBoxFOOT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFOOT.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxFOOT.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFOOT.Location = New System.Drawing.Point(6, 633)
        Me.TextBoxFOOT.Name = "TextBoxFOOT"
        Me.TextBoxFOOT.ReadOnly = True
        Me.TextBoxFOOT.Size = New System.Drawing.Size(727, 28)
        Me.TextBoxFOOT.TabIndex = 42
        Me.TextBoxFOOT.TabStop = False
        Me.TextBoxFOOT.Text = "ITALIANO"
        '
        'ButtonBACK
        '
        Me.ButtonBACK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonBACK.FlatAppearance.BorderSize = 0
        Me.ButtonBACK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonBACK.Image = CType(resources.GetObject("ButtonBACK.Image"), System.Drawing.Image)
        Me.ButtonBACK.Location = New System.Drawing.Point(890, 622)
        Me.ButtonBACK.Name = "ButtonBACK"
        Me.ButtonBACK.Size = New System.Drawing.Size(46, 46)
        Me.ButtonBACK.TabIndex = 41
        Me.ButtonBACK.TabStop = False
        Me.ButtonBACK.UseVisualStyleBackColor = True
        '
        'ButtonEXIT
        '
        Me.ButtonEXIT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonEXIT.FlatAppearance.BorderSize = 0
        Me.ButtonEXIT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonEXIT.Image = CType(resources.GetObject("ButtonEXIT.Image"), System.Drawing.Image)
        Me.ButtonEXIT.Location = New System.Drawing.Point(936, 622)
        Me.ButtonEXIT.Name = "ButtonEXIT"
        Me.ButtonEXIT.Size = New System.Drawing.Size(46, 46)
        Me.ButtonEXIT.TabIndex = 40
        Me.ButtonEXIT.TabStop = False
        Me.ButtonEXIT.UseVisualStyleBackColor = True
        '
        'TextBoxMSG
        '
        Me.TextBoxMSG.BackColor = System.Drawing.Color.White
        Me.TextBoxMSG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxMSG.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxMSG.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxMSG.Location = New System.Drawing.Point(738, 633)
        Me.TextBoxMSG.Name = "TextBoxMSG"
        Me.TextBoxMSG.ReadOnly = True
        Me.TextBoxMSG.Size = New System.Drawing.Size(146, 28)
        Me.TextBoxMSG.TabIndex = 39
        Me.TextBoxMSG.TabStop = False
        Me.TextBoxMSG.Text = "ITALIANO"
        Me.TextBoxMSG.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PanelU1
        '
        Me.PanelU1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PanelU1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelU1.Controls.Add(Me.TextBoxU1)
        Me.PanelU1.Controls.Add(Me.ButtonTA1)
        Me.PanelU1.Location = New System.Drawing.Point(96, 118)
        Me.PanelU1.Name = "PanelU1"
        Me.PanelU1.Size = New System.Drawing.Size(44, 56)
        Me.PanelU1.TabIndex = 43
        '
        'TextBoxU1
        '
        Me.TextBoxU1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TextBoxU1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxU1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxU1.Location = New System.Drawing.Point(2, 3)
        Me.TextBoxU1.Name = "TextBoxU1"
        Me.TextBoxU1.ReadOnly = True
        Me.TextBoxU1.Size = New System.Drawing.Size(37, 22)
        Me.TextBoxU1.TabIndex = 50
        Me.TextBoxU1.TabStop = False
        Me.TextBoxU1.Text = "U1"
        Me.TextBoxU1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonTA1
        '
        Me.ButtonTA1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonTA1.FlatAppearance.BorderSize = 0
        Me.ButtonTA1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonTA1.Image = My.Resources.Resources._1_ledgrey
        Me.ButtonTA1.Location = New System.Drawing.Point(5, 23)
        Me.ButtonTA1.Name = "ButtonTA1"
        Me.ButtonTA1.Size = New System.Drawing.Size(30, 30)
        Me.ButtonTA1.TabIndex = 49
        Me.ButtonTA1.TabStop = False
        Me.ButtonTA1.UseVisualStyleBackColor = True
        '
        'PanelU2
        '
        Me.PanelU2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PanelU2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelU2.Controls.Add(Me.TextBoxU2)
        Me.PanelU2.Controls.Add(Me.ButtonTA2)
        Me.PanelU2.Location = New System.Drawing.Point(243, 118)
        Me.PanelU2.Name = "PanelU2"
        Me.PanelU2.Size = New System.Drawing.Size(44, 56)
        Me.PanelU2.TabIndex = 44
        '
        'TextBoxU2
        '
        Me.TextBoxU2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TextBoxU2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxU2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxU2.Location = New System.Drawing.Point(3, 3)
        Me.TextBoxU2.Name = "TextBoxU2"
        Me.TextBoxU2.ReadOnly = True
        Me.TextBoxU2.Size = New System.Drawing.Size(37, 22)
        Me.TextBoxU2.TabIndex = 50
        Me.TextBoxU2.TabStop = False
        Me.TextBoxU2.Text = "X"
        Me.TextBoxU2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonTA2
        '
        Me.ButtonTA2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonTA2.FlatAppearance.BorderSize = 0
        Me.ButtonTA2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonTA2.Image = My.Resources.Resources._1_ledgrey
        Me.ButtonTA2.Location = New System.Drawing.Point(6, 23)
        Me.ButtonTA2.Name = "ButtonTA2"
        Me.ButtonTA2.Size = New System.Drawing.Size(30, 30)
        Me.ButtonTA2.TabIndex = 49
        Me.ButtonTA2.TabStop = False
        Me.ButtonTA2.UseVisualStyleBackColor = True
        '
        'PanelU3
        '
        Me.PanelU3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PanelU3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelU3.Controls.Add(Me.TextBoxU3)
        Me.PanelU3.Controls.Add(Me.ButtonTA3)
        Me.PanelU3.Location = New System.Drawing.Point(395, 118)
        Me.PanelU3.Name = "PanelU3"
        Me.PanelU3.Size = New System.Drawing.Size(44, 56)
        Me.PanelU3.TabIndex = 44
        '
        'TextBoxU3
        '
        Me.TextBoxU3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBoxU3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxU3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxU3.Location = New System.Drawing.Point(3, 2)
        Me.TextBoxU3.Name = "TextBoxU3"
        Me.TextBoxU3.ReadOnly = True
        Me.TextBoxU3.Size = New System.Drawing.Size(37, 22)
        Me.TextBoxU3.TabIndex = 36
        Me.TextBoxU3.TabStop = False
        Me.TextBoxU3.Text = "X"
        Me.TextBoxU3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonTA3
        '
        Me.ButtonTA3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonTA3.FlatAppearance.BorderSize = 0
        Me.ButtonTA3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonTA3.Image = My.Resources.Resources._1_ledgrey
        Me.ButtonTA3.Location = New System.Drawing.Point(6, 22)
        Me.ButtonTA3.Name = "ButtonTA3"
        Me.ButtonTA3.Size = New System.Drawing.Size(30, 30)
        Me.ButtonTA3.TabIndex = 35
        Me.ButtonTA3.TabStop = False
        Me.ButtonTA3.UseVisualStyleBackColor = True
        '
        'PanelU4
        '
        Me.PanelU4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelU4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelU4.Controls.Add(Me.TextBoxU4)
        Me.PanelU4.Controls.Add(Me.ButtonTA4)
        Me.PanelU4.Location = New System.Drawing.Point(543, 118)
        Me.PanelU4.Name = "PanelU4"
        Me.PanelU4.Size = New System.Drawing.Size(44, 56)
        Me.PanelU4.TabIndex = 44
        '
        'TextBoxU4
        '
        Me.TextBoxU4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxU4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxU4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxU4.Location = New System.Drawing.Point(3, 2)
        Me.TextBoxU4.Name = "TextBoxU4"
        Me.TextBoxU4.ReadOnly = True
        Me.TextBoxU4.Size = New System.Drawing.Size(37, 22)
        Me.TextBoxU4.TabIndex = 36
        Me.TextBoxU4.TabStop = False
        Me.TextBoxU4.Text = "X"
        Me.TextBoxU4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonTA4
        '
        Me.ButtonTA4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonTA4.FlatAppearance.BorderSize = 0
        Me.ButtonTA4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonTA4.Image = My.Resources.Resources._1_ledgrey
        Me.ButtonTA4.Location = New System.Drawing.Point(6, 22)
        Me.ButtonTA4.Name = "ButtonTA4"
        Me.ButtonTA4.Size = New System.Drawing.Size(30, 30)
        Me.ButtonTA4.TabIndex = 35
        Me.ButtonTA4.TabStop = False
        Me.ButtonTA4.UseVisualStyleBackColor = True
        '
        'PanelB1
        '
        Me.PanelB1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelB1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelB1.Controls.Add(Me.TextBox4)
        Me.PanelB1.Controls.Add(Me.TextBoxB1)
        Me.PanelB1.Controls.Add(Me.ButtonTAB1)
        Me.PanelB1.Location = New System.Drawing.Point(773, 118)
        Me.PanelB1.Name = "PanelB1"
        Me.PanelB1.Size = New System.Drawing.Size(44, 56)
        Me.PanelB1.TabIndex = 45
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(2, 14)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(37, 13)
        Me.TextBox4.TabIndex = 37
        Me.TextBox4.TabStop = False
        Me.TextBox4.Text = "FM"
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxB1
        '
        Me.TextBoxB1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxB1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxB1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxB1.Location = New System.Drawing.Point(3, -2)
        Me.TextBoxB1.Name = "TextBoxB1"
        Me.TextBoxB1.ReadOnly = True
        Me.TextBoxB1.Size = New System.Drawing.Size(37, 15)
        Me.TextBoxB1.TabIndex = 36
        Me.TextBoxB1.TabStop = False
        Me.TextBoxB1.Text = "B1"
        Me.TextBoxB1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonTAB1
        '
        Me.ButtonTAB1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonTAB1.FlatAppearance.BorderSize = 0
        Me.ButtonTAB1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonTAB1.Image = My.Resources.Resources._1_ledgrey
        Me.ButtonTAB1.Location = New System.Drawing.Point(5, 23)
        Me.ButtonTAB1.Name = "ButtonTAB1"
        Me.ButtonTAB1.Size = New System.Drawing.Size(30, 30)
        Me.ButtonTAB1.TabIndex = 35
        Me.ButtonTAB1.TabStop = False
        Me.ButtonTAB1.UseVisualStyleBackColor = True
        '
        'PanelB3
        '
        Me.PanelB3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PanelB3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelB3.Controls.Add(Me.TextBoxB3)
        Me.PanelB3.Controls.Add(Me.ButtonTAB3)
        Me.PanelB3.Location = New System.Drawing.Point(848, 118)
        Me.PanelB3.Name = "PanelB3"
        Me.PanelB3.Size = New System.Drawing.Size(44, 56)
        Me.PanelB3.TabIndex = 44
        '
        'TextBoxB3
        '
        Me.TextBoxB3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBoxB3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxB3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxB3.Location = New System.Drawing.Point(3, 2)
        Me.TextBoxB3.Name = "TextBoxB3"
        Me.TextBoxB3.ReadOnly = True
        Me.TextBoxB3.Size = New System.Drawing.Size(37, 22)
        Me.TextBoxB3.TabIndex = 36
        Me.TextBoxB3.TabStop = False
        Me.TextBoxB3.Text = "B3"
        Me.TextBoxB3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonTAB3
        '
        Me.ButtonTAB3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonTAB3.FlatAppearance.BorderSize = 0
        Me.ButtonTAB3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonTAB3.Image = My.Resources.Resources._1_ledgrey
        Me.ButtonTAB3.Location = New System.Drawing.Point(4, 22)
        Me.ButtonTAB3.Name = "ButtonTAB3"
        Me.ButtonTAB3.Size = New System.Drawing.Size(30, 30)
        Me.ButtonTAB3.TabIndex = 35
        Me.ButtonTAB3.TabStop = False
        Me.ButtonTAB3.UseVisualStyleBackColor = True
        '
        'PanelSAT
        '
        Me.PanelSAT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelSAT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelSAT.Controls.Add(Me.ButtonTAsat)
        Me.PanelSAT.Controls.Add(Me.TextBoxSAT)
        Me.PanelSAT.Location = New System.Drawing.Point(928, 118)
        Me.PanelSAT.Name = "PanelSAT"
        Me.PanelSAT.Size = New System.Drawing.Size(44, 56)
        Me.PanelSAT.TabIndex = 44
        '
        'ButtonTAsat
        '
        Me.ButtonTAsat.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonTAsat.FlatAppearance.BorderSize = 0
        Me.ButtonTAsat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonTAsat.Image = My.Resources.Resources._1_ledgrey
        Me.ButtonTAsat.Location = New System.Drawing.Point(5, 23)
        Me.ButtonTAsat.Name = "ButtonTAsat"
        Me.ButtonTAsat.Size = New System.Drawing.Size(30, 30)
        Me.ButtonTAsat.TabIndex = 37
        Me.ButtonTAsat.TabStop = False
        Me.ButtonTAsat.UseVisualStyleBackColor = True
        '
        'TextBoxSAT
        '
        Me.TextBoxSAT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxSAT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxSAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSAT.Location = New System.Drawing.Point(0, 2)
        Me.TextBoxSAT.Name = "TextBoxSAT"
        Me.TextBoxSAT.ReadOnly = True
        Me.TextBoxSAT.Size = New System.Drawing.Size(42, 22)
        Me.TextBoxSAT.TabIndex = 37
        Me.TextBoxSAT.TabStop = False
        Me.TextBoxSAT.Text = "SAT"
        Me.TextBoxSAT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel22
        '
        Me.Panel22.BackColor = System.Drawing.Color.White
        Me.Panel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel22.Controls.Add(Me.TextBox1)
        Me.Panel22.Location = New System.Drawing.Point(897, 562)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(44, 56)
        Me.Panel22.TabIndex = 46
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(0, 29)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(42, 19)
        Me.TextBox1.TabIndex = 38
        Me.TextBox1.TabStop = False
        Me.TextBox1.Text = "OUT"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel24
        '
        Me.Panel24.BackColor = System.Drawing.Color.White
        Me.Panel24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel24.Controls.Add(Me.TextBox2)
        Me.Panel24.Location = New System.Drawing.Point(845, 562)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(44, 56)
        Me.Panel24.TabIndex = 47
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.White
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(-8, 29)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(55, 19)
        Me.TextBox2.TabIndex = 39
        Me.TextBox2.TabStop = False
        Me.TextBox2.Text = "Test"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel25
        '
        Me.Panel25.BackColor = System.Drawing.Color.White
        Me.Panel25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel25.Controls.Add(Me.TextBox3)
        Me.Panel25.Location = New System.Drawing.Point(696, 562)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(44, 56)
        Me.Panel25.TabIndex = 48
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.White
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(-1, 29)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(42, 19)
        Me.TextBox3.TabIndex = 40
        Me.TextBox3.TabStop = False
        Me.TextBox3.Text = "AUX"
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBoxU1
        '
        Me.GroupBoxU1.Controls.Add(Me.DomainUpDownU1)
        Me.GroupBoxU1.Location = New System.Drawing.Point(24, 122)
        Me.GroupBoxU1.Name = "GroupBoxU1"
        Me.GroupBoxU1.Size = New System.Drawing.Size(62, 45)
        Me.GroupBoxU1.TabIndex = 50
        Me.GroupBoxU1.TabStop = False
        Me.GroupBoxU1.Text = "ATT U1"
        '
        'DomainUpDownU1
        '
        Me.DomainUpDownU1.BackColor = System.Drawing.Color.White
        Me.DomainUpDownU1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DomainUpDownU1.Items.Add("-0dB")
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
        Me.DomainUpDownU1.Text = "-0dB"
        Me.DomainUpDownU1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBoxU2
        '
        Me.GroupBoxU2.Controls.Add(Me.DomainUpDownU2)
        Me.GroupBoxU2.Location = New System.Drawing.Point(172, 122)
        Me.GroupBoxU2.Name = "GroupBoxU2"
        Me.GroupBoxU2.Size = New System.Drawing.Size(62, 45)
        Me.GroupBoxU2.TabIndex = 51
        Me.GroupBoxU2.TabStop = False
        Me.GroupBoxU2.Text = "ATT U2"
        Me.GroupBoxU2.Visible = False
        '
        'DomainUpDownU2
        '
        Me.DomainUpDownU2.BackColor = System.Drawing.Color.White
        Me.DomainUpDownU2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DomainUpDownU2.Items.Add("-0dB")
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
        Me.DomainUpDownU2.Text = "-0dB"
        Me.DomainUpDownU2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBoxU3
        '
        Me.GroupBoxU3.Controls.Add(Me.DomainUpDownU3)
        Me.GroupBoxU3.Location = New System.Drawing.Point(327, 122)
        Me.GroupBoxU3.Name = "GroupBoxU3"
        Me.GroupBoxU3.Size = New System.Drawing.Size(62, 45)
        Me.GroupBoxU3.TabIndex = 52
        Me.GroupBoxU3.TabStop = False
        Me.GroupBoxU3.Text = "ATT U3"
        Me.GroupBoxU3.Visible = False
        '
        'DomainUpDownU3
        '
        Me.DomainUpDownU3.BackColor = System.Drawing.Color.White
        Me.DomainUpDownU3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DomainUpDownU3.Items.Add("-0dB")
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
        Me.DomainUpDownU3.Text = "-0dB"
        Me.DomainUpDownU3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBoxU4
        '
        Me.GroupBoxU4.Controls.Add(Me.DomainUpDownU4)
        Me.GroupBoxU4.Location = New System.Drawing.Point(475, 122)
        Me.GroupBoxU4.Name = "GroupBoxU4"
        Me.GroupBoxU4.Size = New System.Drawing.Size(62, 45)
        Me.GroupBoxU4.TabIndex = 53
        Me.GroupBoxU4.TabStop = False
        Me.GroupBoxU4.Text = "ATT U4"
        Me.GroupBoxU4.Visible = False
        '
        'DomainUpDownU4
        '
        Me.DomainUpDownU4.BackColor = System.Drawing.Color.White
        Me.DomainUpDownU4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DomainUpDownU4.Items.Add("-0dB")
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
        Me.DomainUpDownU4.Location = New System.Drawing.Point(2, 19)
        Me.DomainUpDownU4.Name = "DomainUpDownU4"
        Me.DomainUpDownU4.ReadOnly = True
        Me.DomainUpDownU4.Size = New System.Drawing.Size(57, 20)
        Me.DomainUpDownU4.TabIndex = 0
        Me.DomainUpDownU4.TabStop = False
        Me.DomainUpDownU4.Text = "-0dB"
        Me.DomainUpDownU4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBoxLogo
        '
        Me.PictureBoxLogo.Image = CType(resources.GetObject("PictureBoxLogo.Image"), System.Drawing.Image)
        Me.PictureBoxLogo.Location = New System.Drawing.Point(8, 581)
        Me.PictureBoxLogo.Name = "PictureBoxLogo"
        Me.PictureBoxLogo.Size = New System.Drawing.Size(295, 38)
        Me.PictureBoxLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxLogo.TabIndex = 54
        Me.PictureBoxLogo.TabStop = False
        '
        'Labelx1
        '
        Me.Labelx1.AutoSize = True
        Me.Labelx1.Location = New System.Drawing.Point(140, 151)
        Me.Labelx1.Name = "Labelx1"
        Me.Labelx1.Size = New System.Drawing.Size(13, 13)
        Me.Labelx1.TabIndex = 55
        Me.Labelx1.Text = "0"
        Me.Labelx1.Visible = False
        '
        'Labelx2
        '
        Me.Labelx2.AutoSize = True
        Me.Labelx2.Location = New System.Drawing.Point(290, 151)
        Me.Labelx2.Name = "Labelx2"
        Me.Labelx2.Size = New System.Drawing.Size(13, 13)
        Me.Labelx2.TabIndex = 56
        Me.Labelx2.Text = "0"
        Me.Labelx2.Visible = False
        '
        'Labelx3
        '
        Me.Labelx3.AutoSize = True
        Me.Labelx3.Location = New System.Drawing.Point(440, 151)
        Me.Labelx3.Name = "Labelx3"
        Me.Labelx3.Size = New System.Drawing.Size(13, 13)
        Me.Labelx3.TabIndex = 57
        Me.Labelx3.Text = "0"
        Me.Labelx3.Visible = False
        '
        'Labelx4
        '
        Me.Labelx4.AutoSize = True
        Me.Labelx4.Location = New System.Drawing.Point(590, 151)
        Me.Labelx4.Name = "Labelx4"
        Me.Labelx4.Size = New System.Drawing.Size(13, 13)
        Me.Labelx4.TabIndex = 58
        Me.Labelx4.Text = "0"
        Me.Labelx4.Visible = False
        '
        'Labelxb1
        '
        Me.Labelxb1.AutoSize = True
        Me.Labelxb1.Location = New System.Drawing.Point(818, 150)
        Me.Labelxb1.Name = "Labelxb1"
        Me.Labelxb1.Size = New System.Drawing.Size(13, 13)
        Me.Labelxb1.TabIndex = 59
        Me.Labelxb1.Text = "0"
        Me.Labelxb1.Visible = False
        '
        'Labelxb3
        '
        Me.Labelxb3.AutoSize = True
        Me.Labelxb3.Location = New System.Drawing.Point(895, 150)
        Me.Labelxb3.Name = "Labelxb3"
        Me.Labelxb3.Size = New System.Drawing.Size(13, 13)
        Me.Labelxb3.TabIndex = 60
        Me.Labelxb3.Text = "0"
        Me.Labelxb3.Visible = False
        '
        'Labelxsat
        '
        Me.Labelxsat.AutoSize = True
        Me.Labelxsat.Location = New System.Drawing.Point(975, 150)
        Me.Labelxsat.Name = "Labelxsat"
        Me.Labelxsat.Size = New System.Drawing.Size(13, 13)
        Me.Labelxsat.TabIndex = 61
        Me.Labelxsat.Text = "0"
        Me.Labelxsat.Visible = False
        '
        'TimerBlink
        '
        Me.TimerBlink.Interval = 500
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'TimerTimeout
        '
        Me.TimerTimeout.Interval = 2000
        '
        'LabelSerial
        '
        Me.LabelSerial.BackColor = System.Drawing.Color.Transparent
        Me.LabelSerial.Location = New System.Drawing.Point(315, 580)
        Me.LabelSerial.Name = "LabelSerial"
        Me.LabelSerial.Size = New System.Drawing.Size(165, 38)
        Me.LabelSerial.TabIndex = 62
        Me.LabelSerial.Text = "SERIAL"
        Me.LabelSerial.Visible = False
        '
        'TextBoxDIV
        '
        Me.TextBoxDIV.BackColor = System.Drawing.Color.White
        Me.TextBoxDIV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxDIV.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDIV.Location = New System.Drawing.Point(554, 576)
        Me.TextBoxDIV.Name = "TextBoxDIV"
        Me.TextBoxDIV.Size = New System.Drawing.Size(58, 22)
        Me.TextBoxDIV.TabIndex = 37
        Me.TextBoxDIV.TabStop = False
        Me.TextBoxDIV.Text = "400"
        Me.TextBoxDIV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxDIV.Visible = False
        '
        'ButtonSetDIV
        '
        Me.ButtonSetDIV.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonSetDIV.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSetDIV.Location = New System.Drawing.Point(554, 599)
        Me.ButtonSetDIV.Name = "ButtonSetDIV"
        Me.ButtonSetDIV.Size = New System.Drawing.Size(60, 19)
        Me.ButtonSetDIV.TabIndex = 54
        Me.ButtonSetDIV.TabStop = False
        Me.ButtonSetDIV.Text = "WR"
        Me.ButtonSetDIV.UseVisualStyleBackColor = True
        Me.ButtonSetDIV.Visible = False
        '
        'TextBoxV
        '
        Me.TextBoxV.BackColor = System.Drawing.Color.White
        Me.TextBoxV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxV.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxV.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBoxV.Location = New System.Drawing.Point(618, 576)
        Me.TextBoxV.Name = "TextBoxV"
        Me.TextBoxV.Size = New System.Drawing.Size(60, 22)
        Me.TextBoxV.TabIndex = 63
        Me.TextBoxV.TabStop = False
        Me.TextBoxV.Text = "1.174"
        Me.TextBoxV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxV.Visible = False
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(554, 620)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {95, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(124, 20)
        Me.NumericUpDown1.TabIndex = 64
        Me.NumericUpDown1.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        Me.NumericUpDown1.Value = New Decimal(New Integer() {115, 0, 0, 0})
        Me.NumericUpDown1.Visible = False
        '
        'ButtonRDdiv
        '
        Me.ButtonRDdiv.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonRDdiv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonRDdiv.Location = New System.Drawing.Point(618, 599)
        Me.ButtonRDdiv.Name = "ButtonRDdiv"
        Me.ButtonRDdiv.Size = New System.Drawing.Size(60, 19)
        Me.ButtonRDdiv.TabIndex = 65
        Me.ButtonRDdiv.TabStop = False
        Me.ButtonRDdiv.Text = "RD"
        Me.ButtonRDdiv.UseVisualStyleBackColor = True
        Me.ButtonRDdiv.Visible = False
        '
        'DomainUpDownAdjust
        '
        Me.DomainUpDownAdjust.Items.Add("+10dB")
        Me.DomainUpDownAdjust.Items.Add("+9dB")
        Me.DomainUpDownAdjust.Items.Add("+8dB")
        Me.DomainUpDownAdjust.Items.Add("+7dB")
        Me.DomainUpDownAdjust.Items.Add("+6dB")
        Me.DomainUpDownAdjust.Items.Add("+5dB")
        Me.DomainUpDownAdjust.Items.Add("+4dB")
        Me.DomainUpDownAdjust.Items.Add("+3dB")
        Me.DomainUpDownAdjust.Items.Add("+2dB")
        Me.DomainUpDownAdjust.Items.Add("+1dB")
        Me.DomainUpDownAdjust.Items.Add("0dB")
        Me.DomainUpDownAdjust.Items.Add("-1dB")
        Me.DomainUpDownAdjust.Items.Add("-2dB")
        Me.DomainUpDownAdjust.Items.Add("-3dB")
        Me.DomainUpDownAdjust.Items.Add("-4dB")
        Me.DomainUpDownAdjust.Items.Add("-5dB")
        Me.DomainUpDownAdjust.Items.Add("-6dB")
        Me.DomainUpDownAdjust.Items.Add("-7dB")
        Me.DomainUpDownAdjust.Items.Add("-8dB")
        Me.DomainUpDownAdjust.Items.Add("-9dB")
        Me.DomainUpDownAdjust.Items.Add("-10dB")
        Me.DomainUpDownAdjust.Location = New System.Drawing.Point(486, 599)
        Me.DomainUpDownAdjust.Name = "DomainUpDownAdjust"
        Me.DomainUpDownAdjust.Size = New System.Drawing.Size(62, 20)
        Me.DomainUpDownAdjust.TabIndex = 66
        Me.DomainUpDownAdjust.Text = "0dB"
        Me.DomainUpDownAdjust.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DomainUpDownAdjust.Visible = False
        '
        'FormAT50SAW_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(994, 672)
        Me.Controls.Add(Me.DomainUpDownAdjust)
        Me.Controls.Add(Me.ButtonRDdiv)
        Me.Controls.Add(Me.NumericUpDown1)
        Me.Controls.Add(Me.TextBoxV)
        Me.Controls.Add(Me.ButtonSetDIV)
        Me.Controls.Add(Me.TextBoxDIV)
        Me.Controls.Add(Me.LabelSerial)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Labelxsat)
        Me.Controls.Add(Me.Labelxb3)
        Me.Controls.Add(Me.Labelxb1)
        Me.Controls.Add(Me.Labelx1)
        Me.Controls.Add(Me.Labelx4)
        Me.Controls.Add(Me.Labelx3)
        Me.Controls.Add(Me.Labelx2)
        Me.Controls.Add(Me.PictureBoxLogo)
        Me.Controls.Add(Me.GroupBoxU4)
        Me.Controls.Add(Me.GroupBoxU3)
        Me.Controls.Add(Me.GroupBoxU2)
        Me.Controls.Add(Me.GroupBoxU1)
        Me.Controls.Add(Me.Panel25)
        Me.Controls.Add(Me.Panel24)
        Me.Controls.Add(Me.Panel22)
        Me.Controls.Add(Me.PanelSAT)
        Me.Controls.Add(Me.PanelB3)
        Me.Controls.Add(Me.PanelB1)
        Me.Controls.Add(Me.PanelU4)
        Me.Controls.Add(Me.PanelU3)
        Me.Controls.Add(Me.PanelU2)
        Me.Controls.Add(Me.PanelU1)
        Me.Controls.Add(Me.TextBoxFOOT)
        Me.Controls.Add(Me.ButtonBACK)
        Me.Controls.Add(Me.ButtonEXIT)
        Me.Controls.Add(Me.TextBoxMSG)
        Me.Controls.Add(Me.GroupBoxCommand)
        Me.Controls.Add(Me.GroupBoxStatus)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FormAT50SAW_Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GroupBoxCommand.ResumeLayout(False)
        Me.GroupBoxCommand.PerformLayout()
        Me.GroupBoxStatus.ResumeLayout(False)
        Me.GroupBoxStatus.PerformLayout()
        CType(Me.PictureBoxLED, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox3G4G.ResumeLayout(False)
        Me.GroupBoxOUTLEV.ResumeLayout(False)
        Me.GroupBoxOUTLEV.PerformLayout()
        CType(Me.NumericUpDownAUTOLEV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBoxRel.ResumeLayout(False)
        Me.GroupBoxRel.PerformLayout()
        Me.PanelSAT2.ResumeLayout(False)
        Me.PanelSAT2.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.PanelF6.ResumeLayout(False)
        Me.PanelF6.PerformLayout()
        CType(Me.PictureBoxX6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelF9.ResumeLayout(False)
        Me.PanelF9.PerformLayout()
        CType(Me.PictureBoxX9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelF3.ResumeLayout(False)
        Me.PanelF3.PerformLayout()
        CType(Me.PictureBoxX3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.PanelF5.ResumeLayout(False)
        Me.PanelF5.PerformLayout()
        CType(Me.PictureBoxX5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelF8.ResumeLayout(False)
        Me.PanelF8.PerformLayout()
        CType(Me.PictureBoxX8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelF2.ResumeLayout(False)
        Me.PanelF2.PerformLayout()
        CType(Me.PictureBoxX2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelF0.ResumeLayout(False)
        Me.PanelF0.PerformLayout()
        CType(Me.PictureBoxX10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelF4.ResumeLayout(False)
        Me.PanelF4.PerformLayout()
        CType(Me.PictureBoxX4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelF7.ResumeLayout(False)
        Me.PanelF7.PerformLayout()
        CType(Me.PictureBoxX7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelF1.ResumeLayout(False)
        Me.PanelF1.PerformLayout()
        CType(Me.PictureBoxX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelU1.ResumeLayout(False)
        Me.PanelU1.PerformLayout()
        Me.PanelU2.ResumeLayout(False)
        Me.PanelU2.PerformLayout()
        Me.PanelU3.ResumeLayout(False)
        Me.PanelU3.PerformLayout()
        Me.PanelU4.ResumeLayout(False)
        Me.PanelU4.PerformLayout()
        Me.PanelB1.ResumeLayout(False)
        Me.PanelB1.PerformLayout()
        Me.PanelB3.ResumeLayout(False)
        Me.PanelB3.PerformLayout()
        Me.PanelSAT.ResumeLayout(False)
        Me.PanelSAT.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        Me.GroupBoxU1.ResumeLayout(False)
        Me.GroupBoxU2.ResumeLayout(False)
        Me.GroupBoxU3.ResumeLayout(False)
        Me.GroupBoxU4.ResumeLayout(False)
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
