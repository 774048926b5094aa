<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormDM200_MainOLD
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDM200_MainOLD))
        Me.TextBoxFOOT = New System.Windows.Forms.TextBox()
        Me.TextBoxMSG = New System.Windows.Forms.TextBox()
        Me.ButtonBACK = New System.Windows.Forms.Button()
        Me.ButtonEXIT = New System.Windows.Forms.Button()
        Me.PictureBoxLogo = New System.Windows.Forms.PictureBox()
        Me.TextBoxIFin = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBoxIF1 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBoxRFout = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBoxOSC1 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBoxOSC2 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.GroupBoxComtech = New System.Windows.Forms.GroupBox()
        Me.TextBoxLed2 = New System.Windows.Forms.TextBox()
        Me.TextBoxLed1 = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TextBoxUSB = New System.Windows.Forms.TextBox()
        Me.GroupBoxStatus = New System.Windows.Forms.GroupBox()
        Me.ButtonResetMask = New System.Windows.Forms.Button()
        Me.ButtonREAD = New System.Windows.Forms.Button()
        Me.ButtonWRITE = New System.Windows.Forms.Button()
        Me.ButtonLOAD = New System.Windows.Forms.Button()
        Me.ButtonSAVE = New System.Windows.Forms.Button()
        Me.ButtonINFO = New System.Windows.Forms.Button()
        Me.TextBoxBusy = New System.Windows.Forms.TextBox()
        Me.PictureBoxBusy = New System.Windows.Forms.PictureBox()
        Me.TextBoxLED = New System.Windows.Forms.TextBox()
        Me.PictureBoxLED = New System.Windows.Forms.PictureBox()
        Me.GroupBoxModulator = New System.Windows.Forms.GroupBox()
        Me.ComboBoxCHout = New System.Windows.Forms.ComboBox()
        Me.TextBoxCHout = New System.Windows.Forms.TextBox()
        Me.ComboBoxConst = New System.Windows.Forms.ComboBox()
        Me.TextBoxPower = New System.Windows.Forms.TextBox()
        Me.TextBoxConst = New System.Windows.Forms.TextBox()
        Me.ComboBoxPower = New System.Windows.Forms.ComboBox()
        Me.ComboBoxCarr = New System.Windows.Forms.ComboBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBoxCarr = New System.Windows.Forms.TextBox()
        Me.ComboBoxBW = New System.Windows.Forms.ComboBox()
        Me.ComboBoxFEC = New System.Windows.Forms.ComboBox()
        Me.TextBoxTg = New System.Windows.Forms.TextBox()
        Me.TextBoxFEC = New System.Windows.Forms.TextBox()
        Me.ComboBoxTg = New System.Windows.Forms.ComboBox()
        Me.GroupBoxEnc1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ComboBoxABR1 = New System.Windows.Forms.ComboBox()
        Me.TextBoxABR1 = New System.Windows.Forms.TextBox()
        Me.ComboBoxAM1 = New System.Windows.Forms.ComboBox()
        Me.TextBoxAM1 = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ComboBoxVAR1 = New System.Windows.Forms.ComboBox()
        Me.TextBoxVAR1 = New System.Windows.Forms.TextBox()
        Me.ComboBoxVR1 = New System.Windows.Forms.ComboBox()
        Me.TextBoxVR1 = New System.Windows.Forms.TextBox()
        Me.ComboBoxVBR1 = New System.Windows.Forms.ComboBox()
        Me.TextBoxVBR1 = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.ComboBoxABR2 = New System.Windows.Forms.ComboBox()
        Me.TextBoxABR2 = New System.Windows.Forms.TextBox()
        Me.ComboBoxAM2 = New System.Windows.Forms.ComboBox()
        Me.TextBoxAM2 = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.ComboBoxVAR2 = New System.Windows.Forms.ComboBox()
        Me.TextBoxVAR2 = New System.Windows.Forms.TextBox()
        Me.ComboBoxVR2 = New System.Windows.Forms.ComboBox()
        Me.TextBoxVR2 = New System.Windows.Forms.TextBox()
        Me.ComboBoxVBR2 = New System.Windows.Forms.ComboBox()
        Me.TextBoxVBR2 = New System.Windows.Forms.TextBox()
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxComtech.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBoxStatus.SuspendLayout()
        CType(Me.PictureBoxBusy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxLED, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxModulator.SuspendLayout()
        Me.GroupBoxEnc1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBoxFOOT
        '
        Me.TextBoxFOOT.BackColor = System.Drawing.Color.White
        Me.TextBoxFOOT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFOOT.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxFOOT.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFOOT.Location = New System.Drawing.Point(8, 629)
        Me.TextBoxFOOT.Name = "TextBoxFOOT"
        Me.TextBoxFOOT.ReadOnly = True
        Me.TextBoxFOOT.Size = New System.Drawing.Size(624, 28)
        Me.TextBoxFOOT.TabIndex = 28
        Me.TextBoxFOOT.TabStop = False
        Me.TextBoxFOOT.Text = "<>"
        Me.TextBoxFOOT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxMSG
        '
        Me.TextBoxMSG.BackColor = System.Drawing.Color.White
        Me.TextBoxMSG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxMSG.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxMSG.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxMSG.Location = New System.Drawing.Point(638, 629)
        Me.TextBoxMSG.Name = "TextBoxMSG"
        Me.TextBoxMSG.ReadOnly = True
        Me.TextBoxMSG.Size = New System.Drawing.Size(146, 28)
        Me.TextBoxMSG.TabIndex = 25
        Me.TextBoxMSG.TabStop = False
        Me.TextBoxMSG.Text = "ITALIANO"
        Me.TextBoxMSG.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ButtonBACK
        '
        Me.ButtonBACK.FlatAppearance.BorderSize = 0
        Me.ButtonBACK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonBACK.Image = CType(resources.GetObject("ButtonBACK.Image"), System.Drawing.Image)
        Me.ButtonBACK.Location = New System.Drawing.Point(790, 618)
        Me.ButtonBACK.Name = "ButtonBACK"
        Me.ButtonBACK.Size = New System.Drawing.Size(46, 46)
        Me.ButtonBACK.TabIndex = 27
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
        Me.ButtonEXIT.TabIndex = 26
        Me.ButtonEXIT.TabStop = False
        Me.ButtonEXIT.UseVisualStyleBackColor = True
        '
        'PictureBoxLogo
        '
        Me.PictureBoxLogo.Image = CType(resources.GetObject("PictureBoxLogo.Image"), System.Drawing.Image)
        Me.PictureBoxLogo.Location = New System.Drawing.Point(12, 10)
        Me.PictureBoxLogo.Name = "PictureBoxLogo"
        Me.PictureBoxLogo.Size = New System.Drawing.Size(295, 37)
        Me.PictureBoxLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxLogo.TabIndex = 29
        Me.PictureBoxLogo.TabStop = False
        '
        'TextBoxIFin
        '
        Me.TextBoxIFin.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBoxIFin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxIFin.Location = New System.Drawing.Point(6, 67)
        Me.TextBoxIFin.Name = "TextBoxIFin"
        Me.TextBoxIFin.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxIFin.TabIndex = 30
        Me.TextBoxIFin.TabStop = False
        Me.TextBoxIFin.Text = "100"
        Me.TextBoxIFin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox2
        '
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Location = New System.Drawing.Point(6, 48)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(100, 13)
        Me.TextBox2.TabIndex = 31
        Me.TextBox2.TabStop = False
        Me.TextBox2.Text = "IFin"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox3
        '
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Location = New System.Drawing.Point(185, 48)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(100, 13)
        Me.TextBox3.TabIndex = 33
        Me.TextBox3.TabStop = False
        Me.TextBox3.Text = "IF1"
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxIF1
        '
        Me.TextBoxIF1.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxIF1.Location = New System.Drawing.Point(185, 67)
        Me.TextBoxIF1.Name = "TextBoxIF1"
        Me.TextBoxIF1.ReadOnly = True
        Me.TextBoxIF1.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxIF1.TabIndex = 32
        Me.TextBoxIF1.TabStop = False
        Me.TextBoxIF1.Text = "1219"
        Me.TextBoxIF1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox5
        '
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox5.Location = New System.Drawing.Point(373, 48)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(100, 13)
        Me.TextBox5.TabIndex = 35
        Me.TextBox5.TabStop = False
        Me.TextBox5.Text = "RF"
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxRFout
        '
        Me.TextBoxRFout.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBoxRFout.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRFout.Location = New System.Drawing.Point(373, 67)
        Me.TextBoxRFout.Name = "TextBoxRFout"
        Me.TextBoxRFout.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxRFout.TabIndex = 34
        Me.TextBoxRFout.TabStop = False
        Me.TextBoxRFout.Text = "858"
        Me.TextBoxRFout.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox7
        '
        Me.TextBox7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox7.Location = New System.Drawing.Point(121, 70)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(47, 13)
        Me.TextBox7.TabIndex = 36
        Me.TextBox7.TabStop = False
        Me.TextBox7.Text = "---------->"
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox8
        '
        Me.TextBox8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox8.Location = New System.Drawing.Point(305, 70)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(47, 13)
        Me.TextBox8.TabIndex = 37
        Me.TextBox8.TabStop = False
        Me.TextBox8.Text = "---------->"
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox9
        '
        Me.TextBox9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox9.Location = New System.Drawing.Point(96, 135)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(100, 13)
        Me.TextBox9.TabIndex = 39
        Me.TextBox9.TabStop = False
        Me.TextBox9.Text = "OSC1"
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxOSC1
        '
        Me.TextBoxOSC1.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxOSC1.Location = New System.Drawing.Point(96, 153)
        Me.TextBoxOSC1.Name = "TextBoxOSC1"
        Me.TextBoxOSC1.ReadOnly = True
        Me.TextBoxOSC1.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxOSC1.TabIndex = 38
        Me.TextBoxOSC1.TabStop = False
        Me.TextBoxOSC1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox11
        '
        Me.TextBox11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox11.Location = New System.Drawing.Point(282, 135)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(100, 13)
        Me.TextBox11.TabIndex = 41
        Me.TextBox11.TabStop = False
        Me.TextBox11.Text = "OSC2"
        Me.TextBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxOSC2
        '
        Me.TextBoxOSC2.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxOSC2.Location = New System.Drawing.Point(282, 153)
        Me.TextBoxOSC2.Name = "TextBoxOSC2"
        Me.TextBoxOSC2.ReadOnly = True
        Me.TextBoxOSC2.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxOSC2.TabIndex = 40
        Me.TextBoxOSC2.TabStop = False
        Me.TextBoxOSC2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Location = New System.Drawing.Point(96, 179)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 13)
        Me.TextBox1.TabIndex = 42
        Me.TextBox1.TabStop = False
        Me.TextBox1.Text = "IF1 - RFin (HI)"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox4
        '
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.Location = New System.Drawing.Point(282, 179)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(100, 13)
        Me.TextBox4.TabIndex = 43
        Me.TextBox4.TabStop = False
        Me.TextBox4.Text = "RFout + IF1 (LO)"
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(6, 19)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(467, 23)
        Me.Button1.TabIndex = 44
        Me.Button1.TabStop = False
        Me.Button1.Text = "UPDATE OSC VALUES"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(3, 211)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(467, 23)
        Me.Button2.TabIndex = 45
        Me.Button2.TabStop = False
        Me.Button2.Text = "INITIALIZE PCA9554A"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(3, 240)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(467, 23)
        Me.Button3.TabIndex = 46
        Me.Button3.TabStop = False
        Me.Button3.Text = "INITIALIZE RF2052"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(3, 269)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(467, 23)
        Me.Button4.TabIndex = 47
        Me.Button4.TabStop = False
        Me.Button4.Text = "SEND CONFIG"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'GroupBoxComtech
        '
        Me.GroupBoxComtech.Controls.Add(Me.TextBoxLed2)
        Me.GroupBoxComtech.Controls.Add(Me.TextBoxLed1)
        Me.GroupBoxComtech.Controls.Add(Me.Button1)
        Me.GroupBoxComtech.Controls.Add(Me.Button4)
        Me.GroupBoxComtech.Controls.Add(Me.TextBoxIFin)
        Me.GroupBoxComtech.Controls.Add(Me.Button3)
        Me.GroupBoxComtech.Controls.Add(Me.TextBox2)
        Me.GroupBoxComtech.Controls.Add(Me.Button2)
        Me.GroupBoxComtech.Controls.Add(Me.TextBoxIF1)
        Me.GroupBoxComtech.Controls.Add(Me.TextBox3)
        Me.GroupBoxComtech.Controls.Add(Me.TextBox4)
        Me.GroupBoxComtech.Controls.Add(Me.TextBoxRFout)
        Me.GroupBoxComtech.Controls.Add(Me.TextBox1)
        Me.GroupBoxComtech.Controls.Add(Me.TextBox5)
        Me.GroupBoxComtech.Controls.Add(Me.TextBox11)
        Me.GroupBoxComtech.Controls.Add(Me.TextBox7)
        Me.GroupBoxComtech.Controls.Add(Me.TextBoxOSC2)
        Me.GroupBoxComtech.Controls.Add(Me.TextBox8)
        Me.GroupBoxComtech.Controls.Add(Me.TextBox9)
        Me.GroupBoxComtech.Controls.Add(Me.TextBoxOSC1)
        Me.GroupBoxComtech.Location = New System.Drawing.Point(857, 12)
        Me.GroupBoxComtech.Name = "GroupBoxComtech"
        Me.GroupBoxComtech.Size = New System.Drawing.Size(481, 324)
        Me.GroupBoxComtech.TabIndex = 48
        Me.GroupBoxComtech.TabStop = False
        Me.GroupBoxComtech.Text = "COMTECH"
        Me.GroupBoxComtech.Visible = False
        '
        'TextBoxLed2
        '
        Me.TextBoxLed2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TextBoxLed2.Location = New System.Drawing.Point(435, 168)
        Me.TextBoxLed2.Name = "TextBoxLed2"
        Me.TextBoxLed2.ReadOnly = True
        Me.TextBoxLed2.Size = New System.Drawing.Size(20, 20)
        Me.TextBoxLed2.TabIndex = 49
        Me.TextBoxLed2.TabStop = False
        Me.TextBoxLed2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxLed1
        '
        Me.TextBoxLed1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TextBoxLed1.Location = New System.Drawing.Point(435, 142)
        Me.TextBoxLed1.Name = "TextBoxLed1"
        Me.TextBoxLed1.ReadOnly = True
        Me.TextBoxLed1.Size = New System.Drawing.Size(20, 20)
        Me.TextBoxLed1.TabIndex = 48
        Me.TextBoxLed1.TabStop = False
        Me.TextBoxLed1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TextBoxUSB)
        Me.GroupBox2.Location = New System.Drawing.Point(277, 394)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(383, 254)
        Me.GroupBox2.TabIndex = 49
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "GroupBox2"
        '
        'TextBoxUSB
        '
        Me.TextBoxUSB.Location = New System.Drawing.Point(7, 20)
        Me.TextBoxUSB.Multiline = True
        Me.TextBoxUSB.Name = "TextBoxUSB"
        Me.TextBoxUSB.Size = New System.Drawing.Size(370, 228)
        Me.TextBoxUSB.TabIndex = 0
        '
        'GroupBoxStatus
        '
        Me.GroupBoxStatus.Controls.Add(Me.ButtonResetMask)
        Me.GroupBoxStatus.Controls.Add(Me.ButtonREAD)
        Me.GroupBoxStatus.Controls.Add(Me.ButtonWRITE)
        Me.GroupBoxStatus.Controls.Add(Me.ButtonLOAD)
        Me.GroupBoxStatus.Controls.Add(Me.ButtonSAVE)
        Me.GroupBoxStatus.Controls.Add(Me.ButtonINFO)
        Me.GroupBoxStatus.Controls.Add(Me.TextBoxBusy)
        Me.GroupBoxStatus.Controls.Add(Me.PictureBoxBusy)
        Me.GroupBoxStatus.Controls.Add(Me.TextBoxLED)
        Me.GroupBoxStatus.Controls.Add(Me.PictureBoxLED)
        Me.GroupBoxStatus.Location = New System.Drawing.Point(12, 60)
        Me.GroupBoxStatus.Name = "GroupBoxStatus"
        Me.GroupBoxStatus.Size = New System.Drawing.Size(870, 70)
        Me.GroupBoxStatus.TabIndex = 50
        Me.GroupBoxStatus.TabStop = False
        Me.GroupBoxStatus.Text = "STATUS"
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
        Me.ButtonLOAD.Location = New System.Drawing.Point(213, 14)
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
        Me.ButtonSAVE.Location = New System.Drawing.Point(265, 14)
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
        Me.ButtonINFO.Location = New System.Drawing.Point(800, 14)
        Me.ButtonINFO.Name = "ButtonINFO"
        Me.ButtonINFO.Size = New System.Drawing.Size(46, 46)
        Me.ButtonINFO.TabIndex = 43
        Me.ButtonINFO.TabStop = False
        Me.ButtonINFO.UseVisualStyleBackColor = True
        '
        'TextBoxBusy
        '
        Me.TextBoxBusy.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxBusy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxBusy.Location = New System.Drawing.Point(359, 46)
        Me.TextBoxBusy.Name = "TextBoxBusy"
        Me.TextBoxBusy.Size = New System.Drawing.Size(115, 15)
        Me.TextBoxBusy.TabIndex = 38
        Me.TextBoxBusy.TabStop = False
        Me.TextBoxBusy.Text = "OCCUPATO"
        Me.TextBoxBusy.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBoxBusy
        '
        Me.PictureBoxBusy.Image = My.Resources.Resource1._1_ledgrey
        Me.PictureBoxBusy.Location = New System.Drawing.Point(480, 43)
        Me.PictureBoxBusy.Name = "PictureBoxBusy"
        Me.PictureBoxBusy.Size = New System.Drawing.Size(22, 22)
        Me.PictureBoxBusy.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxBusy.TabIndex = 37
        Me.PictureBoxBusy.TabStop = False
        '
        'TextBoxLED
        '
        Me.TextBoxLED.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxLED.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLED.Location = New System.Drawing.Point(359, 14)
        Me.TextBoxLED.Name = "TextBoxLED"
        Me.TextBoxLED.Size = New System.Drawing.Size(115, 15)
        Me.TextBoxLED.TabIndex = 32
        Me.TextBoxLED.TabStop = False
        Me.TextBoxLED.Text = "NON CONNESSO"
        Me.TextBoxLED.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBoxLED
        '
        Me.PictureBoxLED.Image = My.Resources.Resource1._1_ledgrey
        Me.PictureBoxLED.Location = New System.Drawing.Point(480, 10)
        Me.PictureBoxLED.Name = "PictureBoxLED"
        Me.PictureBoxLED.Size = New System.Drawing.Size(22, 22)
        Me.PictureBoxLED.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxLED.TabIndex = 31
        Me.PictureBoxLED.TabStop = False
        '
        'GroupBoxModulator
        '
        Me.GroupBoxModulator.Controls.Add(Me.ComboBoxCHout)
        Me.GroupBoxModulator.Controls.Add(Me.TextBoxCHout)
        Me.GroupBoxModulator.Controls.Add(Me.ComboBoxConst)
        Me.GroupBoxModulator.Controls.Add(Me.TextBoxPower)
        Me.GroupBoxModulator.Controls.Add(Me.TextBoxConst)
        Me.GroupBoxModulator.Controls.Add(Me.ComboBoxPower)
        Me.GroupBoxModulator.Controls.Add(Me.ComboBoxCarr)
        Me.GroupBoxModulator.Controls.Add(Me.TextBox6)
        Me.GroupBoxModulator.Controls.Add(Me.TextBoxCarr)
        Me.GroupBoxModulator.Controls.Add(Me.ComboBoxBW)
        Me.GroupBoxModulator.Controls.Add(Me.ComboBoxFEC)
        Me.GroupBoxModulator.Controls.Add(Me.TextBoxTg)
        Me.GroupBoxModulator.Controls.Add(Me.TextBoxFEC)
        Me.GroupBoxModulator.Controls.Add(Me.ComboBoxTg)
        Me.GroupBoxModulator.Location = New System.Drawing.Point(601, 136)
        Me.GroupBoxModulator.Name = "GroupBoxModulator"
        Me.GroupBoxModulator.Size = New System.Drawing.Size(281, 252)
        Me.GroupBoxModulator.TabIndex = 51
        Me.GroupBoxModulator.TabStop = False
        Me.GroupBoxModulator.Text = "MODULATOR"
        '
        'ComboBoxCHout
        '
        Me.ComboBoxCHout.FormattingEnabled = True
        Me.ComboBoxCHout.Items.AddRange(New Object() {"E5 (177.5MHz)", "E6 ()", "E7", "E8", "E9", "E10", "E11", "E12", "E21", "E22", "E23", "E24", "E25", "E26", "E27", "E28", "E29", "E30", "E31", "E32", "E33", "E34", "E35", "E36", "E37", "E38", "E39", "E40", "E41", "E42", "E43", "E44", "E45", "E46", "E47", "E48", "E49", "E50", "E51", "E52", "E53", "E54", "E55", "E56", "E57", "E58", "E59", "E60", "E61", "E62", "E63", "E64", "E65", "E66", "E67", "E68", "E69"})
        Me.ComboBoxCHout.Location = New System.Drawing.Point(136, 35)
        Me.ComboBoxCHout.Name = "ComboBoxCHout"
        Me.ComboBoxCHout.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxCHout.TabIndex = 14
        Me.ComboBoxCHout.TabStop = False
        Me.ComboBoxCHout.Text = "E21"
        Me.ComboBoxCHout.UseWaitCursor = True
        '
        'TextBoxCHout
        '
        Me.TextBoxCHout.BackColor = System.Drawing.Color.White
        Me.TextBoxCHout.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCHout.Location = New System.Drawing.Point(14, 38)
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
        Me.ComboBoxConst.FormattingEnabled = True
        Me.ComboBoxConst.Items.AddRange(New Object() {"QPSK", "16QAM", "64QAM"})
        Me.ComboBoxConst.Location = New System.Drawing.Point(136, 61)
        Me.ComboBoxConst.Name = "ComboBoxConst"
        Me.ComboBoxConst.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxConst.TabIndex = 0
        Me.ComboBoxConst.TabStop = False
        Me.ComboBoxConst.Text = "64QAM"
        '
        'TextBoxPower
        '
        Me.TextBoxPower.BackColor = System.Drawing.Color.White
        Me.TextBoxPower.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxPower.Location = New System.Drawing.Point(14, 200)
        Me.TextBoxPower.Name = "TextBoxPower"
        Me.TextBoxPower.ReadOnly = True
        Me.TextBoxPower.Size = New System.Drawing.Size(100, 13)
        Me.TextBoxPower.TabIndex = 11
        Me.TextBoxPower.TabStop = False
        Me.TextBoxPower.Text = "Output Attenuation"
        Me.TextBoxPower.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxConst
        '
        Me.TextBoxConst.BackColor = System.Drawing.Color.White
        Me.TextBoxConst.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxConst.Location = New System.Drawing.Point(14, 65)
        Me.TextBoxConst.Name = "TextBoxConst"
        Me.TextBoxConst.ReadOnly = True
        Me.TextBoxConst.Size = New System.Drawing.Size(100, 13)
        Me.TextBoxConst.TabIndex = 1
        Me.TextBoxConst.TabStop = False
        Me.TextBoxConst.Text = "Constellation"
        Me.TextBoxConst.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ComboBoxPower
        '
        Me.ComboBoxPower.FormattingEnabled = True
        Me.ComboBoxPower.Items.AddRange(New Object() {"0dB", "-1dB", "-2dB", "-3dB", "-4dB", "-5dB", "-6dB", "-7dB", "-8dB", "-9dB", "-10dB", "-11dB", "-12dB", "-13dB", "-14dB", "-15dB", "-16dB", "-17dB", "-18dB", "-19dB", "-20dB"})
        Me.ComboBoxPower.Location = New System.Drawing.Point(136, 196)
        Me.ComboBoxPower.Name = "ComboBoxPower"
        Me.ComboBoxPower.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxPower.TabIndex = 10
        Me.ComboBoxPower.TabStop = False
        Me.ComboBoxPower.Text = "0dB"
        '
        'ComboBoxCarr
        '
        Me.ComboBoxCarr.FormattingEnabled = True
        Me.ComboBoxCarr.Items.AddRange(New Object() {"2K", "8K"})
        Me.ComboBoxCarr.Location = New System.Drawing.Point(136, 88)
        Me.ComboBoxCarr.Name = "ComboBoxCarr"
        Me.ComboBoxCarr.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxCarr.TabIndex = 2
        Me.ComboBoxCarr.TabStop = False
        Me.ComboBoxCarr.Text = "8K"
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.Color.White
        Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox6.Location = New System.Drawing.Point(14, 173)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.Size = New System.Drawing.Size(100, 13)
        Me.TextBox6.TabIndex = 9
        Me.TextBox6.TabStop = False
        Me.TextBox6.Text = "BandWidth"
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxCarr
        '
        Me.TextBoxCarr.BackColor = System.Drawing.Color.White
        Me.TextBoxCarr.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCarr.Location = New System.Drawing.Point(14, 92)
        Me.TextBoxCarr.Name = "TextBoxCarr"
        Me.TextBoxCarr.ReadOnly = True
        Me.TextBoxCarr.Size = New System.Drawing.Size(100, 13)
        Me.TextBoxCarr.TabIndex = 3
        Me.TextBoxCarr.TabStop = False
        Me.TextBoxCarr.Text = "Carriers"
        Me.TextBoxCarr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ComboBoxBW
        '
        Me.ComboBoxBW.FormattingEnabled = True
        Me.ComboBoxBW.Items.AddRange(New Object() {"6 MHz", "7 MHz", "8 MHz"})
        Me.ComboBoxBW.Location = New System.Drawing.Point(136, 169)
        Me.ComboBoxBW.Name = "ComboBoxBW"
        Me.ComboBoxBW.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxBW.TabIndex = 8
        Me.ComboBoxBW.TabStop = False
        Me.ComboBoxBW.Text = "8 MHz"
        '
        'ComboBoxFEC
        '
        Me.ComboBoxFEC.FormattingEnabled = True
        Me.ComboBoxFEC.Items.AddRange(New Object() {"1/2", "2/3", "3/4", "5/6", "7/8"})
        Me.ComboBoxFEC.Location = New System.Drawing.Point(136, 115)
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
        Me.TextBoxTg.Location = New System.Drawing.Point(14, 146)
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
        Me.TextBoxFEC.Location = New System.Drawing.Point(14, 119)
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
        Me.ComboBoxTg.FormattingEnabled = True
        Me.ComboBoxTg.Items.AddRange(New Object() {"1/4", "1/8", "1/16", "1/32"})
        Me.ComboBoxTg.Location = New System.Drawing.Point(136, 142)
        Me.ComboBoxTg.Name = "ComboBoxTg"
        Me.ComboBoxTg.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxTg.TabIndex = 6
        Me.ComboBoxTg.TabStop = False
        Me.ComboBoxTg.Text = "1/32"
        '
        'GroupBoxEnc1
        '
        Me.GroupBoxEnc1.Controls.Add(Me.GroupBox3)
        Me.GroupBoxEnc1.Controls.Add(Me.GroupBox1)
        Me.GroupBoxEnc1.Location = New System.Drawing.Point(12, 136)
        Me.GroupBoxEnc1.Name = "GroupBoxEnc1"
        Me.GroupBoxEnc1.Size = New System.Drawing.Size(583, 125)
        Me.GroupBoxEnc1.TabIndex = 52
        Me.GroupBoxEnc1.TabStop = False
        Me.GroupBoxEnc1.Text = "ENCODER 1"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ComboBoxABR1)
        Me.GroupBox3.Controls.Add(Me.TextBoxABR1)
        Me.GroupBox3.Controls.Add(Me.ComboBoxAM1)
        Me.GroupBox3.Controls.Add(Me.TextBoxAM1)
        Me.GroupBox3.Location = New System.Drawing.Point(291, 15)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(282, 106)
        Me.GroupBox3.TabIndex = 18
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Audio"
        '
        'ComboBoxABR1
        '
        Me.ComboBoxABR1.FormattingEnabled = True
        Me.ComboBoxABR1.Items.AddRange(New Object() {"32kps", "48kps", "56kps", "64kps", "80kps", "96kps", "112kps", "128kps", "160kps", "192kps", "224kps", "256kps", "320kps", "384kps"})
        Me.ComboBoxABR1.Location = New System.Drawing.Point(130, 46)
        Me.ComboBoxABR1.Name = "ComboBoxABR1"
        Me.ComboBoxABR1.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxABR1.TabIndex = 18
        Me.ComboBoxABR1.TabStop = False
        Me.ComboBoxABR1.Text = "256kps"
        Me.ComboBoxABR1.UseWaitCursor = True
        '
        'TextBoxABR1
        '
        Me.TextBoxABR1.BackColor = System.Drawing.Color.White
        Me.TextBoxABR1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxABR1.Location = New System.Drawing.Point(8, 49)
        Me.TextBoxABR1.Name = "TextBoxABR1"
        Me.TextBoxABR1.ReadOnly = True
        Me.TextBoxABR1.Size = New System.Drawing.Size(100, 13)
        Me.TextBoxABR1.TabIndex = 17
        Me.TextBoxABR1.TabStop = False
        Me.TextBoxABR1.Text = "Bitrate"
        Me.TextBoxABR1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ComboBoxAM1
        '
        Me.ComboBoxAM1.FormattingEnabled = True
        Me.ComboBoxAM1.Items.AddRange(New Object() {"Stereo", "Joint-Stereo", "Dual Ch", "Single Ch"})
        Me.ComboBoxAM1.Location = New System.Drawing.Point(130, 19)
        Me.ComboBoxAM1.Name = "ComboBoxAM1"
        Me.ComboBoxAM1.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxAM1.TabIndex = 16
        Me.ComboBoxAM1.TabStop = False
        Me.ComboBoxAM1.Text = "Stereo"
        Me.ComboBoxAM1.UseWaitCursor = True
        '
        'TextBoxAM1
        '
        Me.TextBoxAM1.BackColor = System.Drawing.Color.White
        Me.TextBoxAM1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxAM1.Location = New System.Drawing.Point(8, 22)
        Me.TextBoxAM1.Name = "TextBoxAM1"
        Me.TextBoxAM1.ReadOnly = True
        Me.TextBoxAM1.Size = New System.Drawing.Size(100, 13)
        Me.TextBoxAM1.TabIndex = 15
        Me.TextBoxAM1.TabStop = False
        Me.TextBoxAM1.Text = "Mode"
        Me.TextBoxAM1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ComboBoxVAR1)
        Me.GroupBox1.Controls.Add(Me.TextBoxVAR1)
        Me.GroupBox1.Controls.Add(Me.ComboBoxVR1)
        Me.GroupBox1.Controls.Add(Me.TextBoxVR1)
        Me.GroupBox1.Controls.Add(Me.ComboBoxVBR1)
        Me.GroupBox1.Controls.Add(Me.TextBoxVBR1)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 15)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(282, 106)
        Me.GroupBox1.TabIndex = 17
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Video"
        '
        'ComboBoxVAR1
        '
        Me.ComboBoxVAR1.FormattingEnabled = True
        Me.ComboBoxVAR1.Items.AddRange(New Object() {"Auto", "4:3", "16:9", "2.21:1"})
        Me.ComboBoxVAR1.Location = New System.Drawing.Point(130, 73)
        Me.ComboBoxVAR1.Name = "ComboBoxVAR1"
        Me.ComboBoxVAR1.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxVAR1.TabIndex = 20
        Me.ComboBoxVAR1.TabStop = False
        Me.ComboBoxVAR1.Text = "Auto"
        Me.ComboBoxVAR1.UseWaitCursor = True
        '
        'TextBoxVAR1
        '
        Me.TextBoxVAR1.BackColor = System.Drawing.Color.White
        Me.TextBoxVAR1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxVAR1.Location = New System.Drawing.Point(8, 76)
        Me.TextBoxVAR1.Name = "TextBoxVAR1"
        Me.TextBoxVAR1.ReadOnly = True
        Me.TextBoxVAR1.Size = New System.Drawing.Size(100, 13)
        Me.TextBoxVAR1.TabIndex = 19
        Me.TextBoxVAR1.TabStop = False
        Me.TextBoxVAR1.Text = "Aspect Ratio"
        Me.TextBoxVAR1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ComboBoxVR1
        '
        Me.ComboBoxVR1.FormattingEnabled = True
        Me.ComboBoxVR1.Items.AddRange(New Object() {"720x576", "360x576", "352x288", "176x144", "480x576", "544x576"})
        Me.ComboBoxVR1.Location = New System.Drawing.Point(130, 46)
        Me.ComboBoxVR1.Name = "ComboBoxVR1"
        Me.ComboBoxVR1.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxVR1.TabIndex = 18
        Me.ComboBoxVR1.TabStop = False
        Me.ComboBoxVR1.Text = "720x576"
        Me.ComboBoxVR1.UseWaitCursor = True
        '
        'TextBoxVR1
        '
        Me.TextBoxVR1.BackColor = System.Drawing.Color.White
        Me.TextBoxVR1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxVR1.Location = New System.Drawing.Point(8, 49)
        Me.TextBoxVR1.Name = "TextBoxVR1"
        Me.TextBoxVR1.ReadOnly = True
        Me.TextBoxVR1.Size = New System.Drawing.Size(100, 13)
        Me.TextBoxVR1.TabIndex = 17
        Me.TextBoxVR1.TabStop = False
        Me.TextBoxVR1.Text = "Resolution"
        Me.TextBoxVR1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ComboBoxVBR1
        '
        Me.ComboBoxVBR1.FormattingEnabled = True
        Me.ComboBoxVBR1.Items.AddRange(New Object() {"Auto", "500", "1000", "1500", "2000", "2500", "3000", "3500", "4000", "4500", "5000", "5500", "6000", "6500", "7000", "7500", "8000", "8500", "9000", "9500", "10000", "10500", "11000", "11500", "12000", "12500", "13000", "13500"})
        Me.ComboBoxVBR1.Location = New System.Drawing.Point(130, 19)
        Me.ComboBoxVBR1.Name = "ComboBoxVBR1"
        Me.ComboBoxVBR1.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxVBR1.TabIndex = 16
        Me.ComboBoxVBR1.TabStop = False
        Me.ComboBoxVBR1.Text = "Auto"
        Me.ComboBoxVBR1.UseWaitCursor = True
        '
        'TextBoxVBR1
        '
        Me.TextBoxVBR1.BackColor = System.Drawing.Color.White
        Me.TextBoxVBR1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxVBR1.Location = New System.Drawing.Point(8, 22)
        Me.TextBoxVBR1.Name = "TextBoxVBR1"
        Me.TextBoxVBR1.ReadOnly = True
        Me.TextBoxVBR1.Size = New System.Drawing.Size(100, 13)
        Me.TextBoxVBR1.TabIndex = 15
        Me.TextBoxVBR1.TabStop = False
        Me.TextBoxVBR1.Text = "Bitrate"
        Me.TextBoxVBR1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.GroupBox5)
        Me.GroupBox4.Controls.Add(Me.GroupBox6)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 263)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(583, 125)
        Me.GroupBox4.TabIndex = 53
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "ENCODER 2"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.ComboBoxABR2)
        Me.GroupBox5.Controls.Add(Me.TextBoxABR2)
        Me.GroupBox5.Controls.Add(Me.ComboBoxAM2)
        Me.GroupBox5.Controls.Add(Me.TextBoxAM2)
        Me.GroupBox5.Location = New System.Drawing.Point(291, 15)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(282, 106)
        Me.GroupBox5.TabIndex = 18
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Audio"
        '
        'ComboBoxABR2
        '
        Me.ComboBoxABR2.FormattingEnabled = True
        Me.ComboBoxABR2.Items.AddRange(New Object() {"32kps", "48kps", "56kps", "64kps", "80kps", "96kps", "112kps", "128kps", "160kps", "192kps", "224kps", "256kps", "320kps", "384kps"})
        Me.ComboBoxABR2.Location = New System.Drawing.Point(130, 46)
        Me.ComboBoxABR2.Name = "ComboBoxABR2"
        Me.ComboBoxABR2.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxABR2.TabIndex = 18
        Me.ComboBoxABR2.TabStop = False
        Me.ComboBoxABR2.Text = "256kps"
        Me.ComboBoxABR2.UseWaitCursor = True
        '
        'TextBoxABR2
        '
        Me.TextBoxABR2.BackColor = System.Drawing.Color.White
        Me.TextBoxABR2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxABR2.Location = New System.Drawing.Point(8, 49)
        Me.TextBoxABR2.Name = "TextBoxABR2"
        Me.TextBoxABR2.ReadOnly = True
        Me.TextBoxABR2.Size = New System.Drawing.Size(100, 13)
        Me.TextBoxABR2.TabIndex = 17
        Me.TextBoxABR2.TabStop = False
        Me.TextBoxABR2.Text = "Bitrate"
        Me.TextBoxABR2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ComboBoxAM2
        '
        Me.ComboBoxAM2.FormattingEnabled = True
        Me.ComboBoxAM2.Items.AddRange(New Object() {"Stereo", "Joint-Stereo", "Dual Ch", "Single Ch"})
        Me.ComboBoxAM2.Location = New System.Drawing.Point(130, 19)
        Me.ComboBoxAM2.Name = "ComboBoxAM2"
        Me.ComboBoxAM2.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxAM2.TabIndex = 16
        Me.ComboBoxAM2.TabStop = False
        Me.ComboBoxAM2.Text = "Stereo"
        Me.ComboBoxAM2.UseWaitCursor = True
        '
        'TextBoxAM2
        '
        Me.TextBoxAM2.BackColor = System.Drawing.Color.White
        Me.TextBoxAM2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxAM2.Location = New System.Drawing.Point(8, 22)
        Me.TextBoxAM2.Name = "TextBoxAM2"
        Me.TextBoxAM2.ReadOnly = True
        Me.TextBoxAM2.Size = New System.Drawing.Size(100, 13)
        Me.TextBoxAM2.TabIndex = 15
        Me.TextBoxAM2.TabStop = False
        Me.TextBoxAM2.Text = "Mode"
        Me.TextBoxAM2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.ComboBoxVAR2)
        Me.GroupBox6.Controls.Add(Me.TextBoxVAR2)
        Me.GroupBox6.Controls.Add(Me.ComboBoxVR2)
        Me.GroupBox6.Controls.Add(Me.TextBoxVR2)
        Me.GroupBox6.Controls.Add(Me.ComboBoxVBR2)
        Me.GroupBox6.Controls.Add(Me.TextBoxVBR2)
        Me.GroupBox6.Location = New System.Drawing.Point(3, 15)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(282, 106)
        Me.GroupBox6.TabIndex = 17
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Video"
        '
        'ComboBoxVAR2
        '
        Me.ComboBoxVAR2.FormattingEnabled = True
        Me.ComboBoxVAR2.Items.AddRange(New Object() {"Auto", "4:3", "16:9", "2.21:1"})
        Me.ComboBoxVAR2.Location = New System.Drawing.Point(130, 73)
        Me.ComboBoxVAR2.Name = "ComboBoxVAR2"
        Me.ComboBoxVAR2.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxVAR2.TabIndex = 20
        Me.ComboBoxVAR2.TabStop = False
        Me.ComboBoxVAR2.Text = "Auto"
        Me.ComboBoxVAR2.UseWaitCursor = True
        '
        'TextBoxVAR2
        '
        Me.TextBoxVAR2.BackColor = System.Drawing.Color.White
        Me.TextBoxVAR2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxVAR2.Location = New System.Drawing.Point(8, 76)
        Me.TextBoxVAR2.Name = "TextBoxVAR2"
        Me.TextBoxVAR2.ReadOnly = True
        Me.TextBoxVAR2.Size = New System.Drawing.Size(100, 13)
        Me.TextBoxVAR2.TabIndex = 19
        Me.TextBoxVAR2.TabStop = False
        Me.TextBoxVAR2.Text = "Aspect Ratio"
        Me.TextBoxVAR2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ComboBoxVR2
        '
        Me.ComboBoxVR2.FormattingEnabled = True
        Me.ComboBoxVR2.Items.AddRange(New Object() {"720x576", "360x576", "352x288", "176x144", "480x576", "544x576"})
        Me.ComboBoxVR2.Location = New System.Drawing.Point(130, 46)
        Me.ComboBoxVR2.Name = "ComboBoxVR2"
        Me.ComboBoxVR2.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxVR2.TabIndex = 18
        Me.ComboBoxVR2.TabStop = False
        Me.ComboBoxVR2.Text = "720x576"
        Me.ComboBoxVR2.UseWaitCursor = True
        '
        'TextBoxVR2
        '
        Me.TextBoxVR2.BackColor = System.Drawing.Color.White
        Me.TextBoxVR2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxVR2.Location = New System.Drawing.Point(8, 49)
        Me.TextBoxVR2.Name = "TextBoxVR2"
        Me.TextBoxVR2.ReadOnly = True
        Me.TextBoxVR2.Size = New System.Drawing.Size(100, 13)
        Me.TextBoxVR2.TabIndex = 17
        Me.TextBoxVR2.TabStop = False
        Me.TextBoxVR2.Text = "Resolution"
        Me.TextBoxVR2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ComboBoxVBR2
        '
        Me.ComboBoxVBR2.FormattingEnabled = True
        Me.ComboBoxVBR2.Items.AddRange(New Object() {"Auto", "500", "1000", "1500", "2000", "2500", "3000", "3500", "4000", "4500", "5000", "5500", "6000", "6500", "7000", "7500", "8000", "8500", "9000", "9500", "10000", "10500", "11000", "11500", "12000", "12500", "13000", "13500"})
        Me.ComboBoxVBR2.Location = New System.Drawing.Point(130, 19)
        Me.ComboBoxVBR2.Name = "ComboBoxVBR2"
        Me.ComboBoxVBR2.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxVBR2.TabIndex = 16
        Me.ComboBoxVBR2.TabStop = False
        Me.ComboBoxVBR2.Text = "Auto"
        Me.ComboBoxVBR2.UseWaitCursor = True
        '
        'TextBoxVBR2
        '
        Me.TextBoxVBR2.BackColor = System.Drawing.Color.White
        Me.TextBoxVBR2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxVBR2.Location = New System.Drawing.Point(8, 22)
        Me.TextBoxVBR2.Name = "TextBoxVBR2"
        Me.TextBoxVBR2.ReadOnly = True
        Me.TextBoxVBR2.Size = New System.Drawing.Size(100, 13)
        Me.TextBoxVBR2.TabIndex = 15
        Me.TextBoxVBR2.TabStop = False
        Me.TextBoxVBR2.Text = "Bitrate"
        Me.TextBoxVBR2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FormDM200_MainOLD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(894, 676)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBoxModulator)
        Me.Controls.Add(Me.GroupBoxEnc1)
        Me.Controls.Add(Me.GroupBoxStatus)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBoxComtech)
        Me.Controls.Add(Me.TextBoxFOOT)
        Me.Controls.Add(Me.ButtonBACK)
        Me.Controls.Add(Me.ButtonEXIT)
        Me.Controls.Add(Me.TextBoxMSG)
        Me.Controls.Add(Me.PictureBoxLogo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FormDM200_MainOLD"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Digital Modulator"
        Me.TopMost = True
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxComtech.ResumeLayout(False)
        Me.GroupBoxComtech.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBoxStatus.ResumeLayout(False)
        Me.GroupBoxStatus.PerformLayout()
        CType(Me.PictureBoxBusy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxLED, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxModulator.ResumeLayout(False)
        Me.GroupBoxModulator.PerformLayout()
        Me.GroupBoxEnc1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBoxFOOT As System.Windows.Forms.TextBox
    Friend WithEvents ButtonBACK As System.Windows.Forms.Button
    Friend WithEvents ButtonEXIT As System.Windows.Forms.Button
    Friend WithEvents TextBoxMSG As System.Windows.Forms.TextBox
    Friend WithEvents PictureBoxLogo As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxIFin As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxIF1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxRFout As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxOSC1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxOSC2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents GroupBoxComtech As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxLed2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLed1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxStatus As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxBusy As System.Windows.Forms.TextBox
    Friend WithEvents PictureBoxBusy As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxLED As System.Windows.Forms.TextBox
    Friend WithEvents PictureBoxLED As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxUSB As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxModulator As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxEnc1 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxConst As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxTg As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxTg As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxFEC As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxFEC As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxCarr As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxCarr As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxConst As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxCHout As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxCHout As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPower As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxPower As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxBW As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxAM1 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxAM1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxVR1 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxVR1 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxVBR1 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxVBR1 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxABR1 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxABR1 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxVAR1 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxVAR1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxABR2 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxABR2 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxAM2 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxAM2 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxVAR2 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxVAR2 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxVR2 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxVR2 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxVBR2 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxVBR2 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonResetMask As System.Windows.Forms.Button
    Friend WithEvents ButtonREAD As System.Windows.Forms.Button
    Friend WithEvents ButtonWRITE As System.Windows.Forms.Button
    Friend WithEvents ButtonLOAD As System.Windows.Forms.Button
    Friend WithEvents ButtonSAVE As System.Windows.Forms.Button
    Friend WithEvents ButtonINFO As System.Windows.Forms.Button
End Class
