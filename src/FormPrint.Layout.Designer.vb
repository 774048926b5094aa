Partial Class FormPrint
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormPrint))
        Me.TextBoxMSG = New System.Windows.Forms.TextBox()
        Me.ButtonBACK = New System.Windows.Forms.Button()
        Me.ButtonPRINT = New System.Windows.Forms.Button()
        Me.GroupBoxDati = New System.Windows.Forms.GroupBox()
        Me.TextBoxNOTE = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBoxLUOGO = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBoxINSTALL = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBoxCLIENTE = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.GroupBoxConfig = New System.Windows.Forms.GroupBox()
        Me.TextBoxLS = New System.Windows.Forms.TextBox()
        Me.PictureBoxSAT = New System.Windows.Forms.PictureBox()
        Me.TextBoxHAUX = New System.Windows.Forms.TextBox()
        Me.TextBoxAUX = New System.Windows.Forms.TextBox()
        Me.TextBoxINTERS = New System.Windows.Forms.TextBox()
        Me.TextBoxATTINT = New System.Windows.Forms.TextBox()
        Me.TextBoxB3 = New System.Windows.Forms.TextBox()
        Me.TextBoxATTB3 = New System.Windows.Forms.TextBox()
        Me.TextBoxB1 = New System.Windows.Forms.TextBox()
        Me.TextBoxATTB1 = New System.Windows.Forms.TextBox()
        Me.TextBoxHSAT = New System.Windows.Forms.TextBox()
        Me.TextBoxATTSAT = New System.Windows.Forms.TextBox()
        Me.TextBoxU4 = New System.Windows.Forms.TextBox()
        Me.TextBoxATTU4 = New System.Windows.Forms.TextBox()
        Me.TextBoxU3 = New System.Windows.Forms.TextBox()
        Me.TextBoxATTU3 = New System.Windows.Forms.TextBox()
        Me.TextBoxU2 = New System.Windows.Forms.TextBox()
        Me.TextBoxATTU2 = New System.Windows.Forms.TextBox()
        Me.TextBoxU1 = New System.Windows.Forms.TextBox()
        Me.TextBoxATTU1 = New System.Windows.Forms.TextBox()
        Me.TextBoxLEDb3 = New System.Windows.Forms.TextBox()
        Me.PictureBoxB3 = New System.Windows.Forms.PictureBox()
        Me.TextBoxLEDb1 = New System.Windows.Forms.TextBox()
        Me.PictureBoxB1 = New System.Windows.Forms.PictureBox()
        Me.TextBoxLED4 = New System.Windows.Forms.TextBox()
        Me.PictureBoxU4 = New System.Windows.Forms.PictureBox()
        Me.TextBoxLED3 = New System.Windows.Forms.TextBox()
        Me.PictureBoxU3 = New System.Windows.Forms.PictureBox()
        Me.TextBoxLED2 = New System.Windows.Forms.TextBox()
        Me.PictureBoxU2 = New System.Windows.Forms.PictureBox()
        Me.TextBoxLED1 = New System.Windows.Forms.TextBox()
        Me.PictureBoxU1 = New System.Windows.Forms.PictureBox()
        Me.TextBoxHSATcfg = New System.Windows.Forms.TextBox()
        Me.TextBoxSATcfg = New System.Windows.Forms.TextBox()
        Me.TextBoxHS = New System.Windows.Forms.TextBox()
        Me.TextBoxAlim = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBoxCFG = New System.Windows.Forms.TextBox()
        Me.GroupBoxCelle = New System.Windows.Forms.GroupBox()
        Me.TextBoxF10 = New System.Windows.Forms.TextBox()
        Me.TextBoxF9 = New System.Windows.Forms.TextBox()
        Me.TextBoxF8 = New System.Windows.Forms.TextBox()
        Me.TextBoxF7 = New System.Windows.Forms.TextBox()
        Me.TextBoxF5 = New System.Windows.Forms.TextBox()
        Me.TextBoxF4 = New System.Windows.Forms.TextBox()
        Me.TextBoxF3 = New System.Windows.Forms.TextBox()
        Me.TextBoxF2 = New System.Windows.Forms.TextBox()
        Me.TextBoxF1 = New System.Windows.Forms.TextBox()
        Me.TextBoxF6 = New System.Windows.Forms.TextBox()
        Me.TextBox10A = New System.Windows.Forms.TextBox()
        Me.TextBoxL10 = New System.Windows.Forms.TextBox()
        Me.TextBox10C = New System.Windows.Forms.TextBox()
        Me.TextBox9A = New System.Windows.Forms.TextBox()
        Me.TextBoxL9 = New System.Windows.Forms.TextBox()
        Me.TextBox9C = New System.Windows.Forms.TextBox()
        Me.TextBox8A = New System.Windows.Forms.TextBox()
        Me.TextBoxL8 = New System.Windows.Forms.TextBox()
        Me.TextBox8C = New System.Windows.Forms.TextBox()
        Me.TextBox7A = New System.Windows.Forms.TextBox()
        Me.TextBoxL7 = New System.Windows.Forms.TextBox()
        Me.TextBox7C = New System.Windows.Forms.TextBox()
        Me.TextBox6A = New System.Windows.Forms.TextBox()
        Me.TextBoxL6 = New System.Windows.Forms.TextBox()
        Me.TextBox6C = New System.Windows.Forms.TextBox()
        Me.TextBox5A = New System.Windows.Forms.TextBox()
        Me.TextBoxL5 = New System.Windows.Forms.TextBox()
        Me.TextBox5C = New System.Windows.Forms.TextBox()
        Me.TextBox4A = New System.Windows.Forms.TextBox()
        Me.TextBoxL4 = New System.Windows.Forms.TextBox()
        Me.TextBox4C = New System.Windows.Forms.TextBox()
        Me.TextBox3A = New System.Windows.Forms.TextBox()
        Me.TextBoxL3 = New System.Windows.Forms.TextBox()
        Me.TextBox3C = New System.Windows.Forms.TextBox()
        Me.TextBox2A = New System.Windows.Forms.TextBox()
        Me.TextBoxL2 = New System.Windows.Forms.TextBox()
        Me.TextBox2C = New System.Windows.Forms.TextBox()
        Me.TextBox1A = New System.Windows.Forms.TextBox()
        Me.TextBoxL1 = New System.Windows.Forms.TextBox()
        Me.TextBox1C = New System.Windows.Forms.TextBox()
        Me.TextBoxDATA = New System.Windows.Forms.TextBox()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PictureBoxLogo = New System.Windows.Forms.PictureBox()
        Me.TextBoxHAL = New System.Windows.Forms.TextBox()
        Me.TextBoxAL = New System.Windows.Forms.TextBox()
        Me.GroupBoxDati.SuspendLayout()
        Me.GroupBoxConfig.SuspendLayout()
        CType(Me.PictureBoxSAT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxB3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxB1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxU4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxU3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxU2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxU1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxCelle.SuspendLayout()
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextBoxMSG
        '
        Me.TextBoxMSG.BackColor = System.Drawing.Color.White
        Me.TextBoxMSG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxMSG.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxMSG.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxMSG.Location = New System.Drawing.Point(630, 539)
        Me.TextBoxMSG.Name = "TextBoxMSG"
        Me.TextBoxMSG.ReadOnly = True
        Me.TextBoxMSG.Size = New System.Drawing.Size(146, 28)
        Me.TextBoxMSG.TabIndex = 24
        Me.TextBoxMSG.TabStop = False
        Me.TextBoxMSG.Text = "ITALIANO"
        Me.TextBoxMSG.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ButtonBACK
        '
        Me.ButtonBACK.FlatAppearance.BorderSize = 0
        Me.ButtonBACK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonBACK.Image = CType(resources.GetObject("ButtonBACK.Image"), System.Drawing.Image)
        Me.ButtonBACK.Location = New System.Drawing.Point(782, 528)
        Me.ButtonBACK.Name = "ButtonBACK"
        Me.ButtonBACK.Size = New System.Drawing.Size(46, 46)
        Me.ButtonBACK.TabIndex = 26
        Me.ButtonBACK.TabStop = False
        Me.ButtonBACK.UseVisualStyleBackColor = True
        '
        'ButtonPRINT
        '
        Me.ButtonPRINT.FlatAppearance.BorderSize = 0
        Me.ButtonPRINT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonPRINT.Image = CType(resources.GetObject("ButtonPRINT.Image"), System.Drawing.Image)
        Me.ButtonPRINT.Location = New System.Drawing.Point(831, 528)
        Me.ButtonPRINT.Name = "ButtonPRINT"
        Me.ButtonPRINT.Size = New System.Drawing.Size(46, 46)
        Me.ButtonPRINT.TabIndex = 30
        Me.ButtonPRINT.TabStop = False
        Me.ButtonPRINT.UseVisualStyleBackColor = True
        '
        'GroupBoxDati
        '
        Me.GroupBoxDati.Controls.Add(Me.TextBoxNOTE)
        Me.GroupBoxDati.Controls.Add(Me.TextBox7)
        Me.GroupBoxDati.Controls.Add(Me.TextBoxLUOGO)
        Me.GroupBoxDati.Controls.Add(Me.TextBox6)
        Me.GroupBoxDati.Controls.Add(Me.TextBoxINSTALL)
        Me.GroupBoxDati.Controls.Add(Me.TextBox4)
        Me.GroupBoxDati.Controls.Add(Me.TextBoxCLIENTE)
        Me.GroupBoxDati.Controls.Add(Me.TextBox1)
        Me.GroupBoxDati.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxDati.Location = New System.Drawing.Point(12, 12)
        Me.GroupBoxDati.Name = "GroupBoxDati"
        Me.GroupBoxDati.Size = New System.Drawing.Size(863, 156)
        Me.GroupBoxDati.TabIndex = 31
        Me.GroupBoxDati.TabStop = False
        Me.GroupBoxDati.Text = "DATI INSTALLAZIONE"
        '
        'TextBoxNOTE
        '
        Me.TextBoxNOTE.BackColor = System.Drawing.Color.White
        Me.TextBoxNOTE.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxNOTE.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNOTE.Location = New System.Drawing.Point(498, 18)
        Me.TextBoxNOTE.Name = "TextBoxNOTE"
        Me.TextBoxNOTE.ReadOnly = True
        Me.TextBoxNOTE.Size = New System.Drawing.Size(359, 22)
        Me.TextBoxNOTE.TabIndex = 7
        Me.TextBoxNOTE.TabStop = False
        Me.TextBoxNOTE.Text = "NOTE"
        Me.TextBoxNOTE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox7
        '
        Me.TextBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.Location = New System.Drawing.Point(498, 45)
        Me.TextBox7.Multiline = True
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(359, 99)
        Me.TextBox7.TabIndex = 3
        '
        'TextBoxLUOGO
        '
        Me.TextBoxLUOGO.BackColor = System.Drawing.Color.White
        Me.TextBoxLUOGO.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxLUOGO.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLUOGO.Location = New System.Drawing.Point(6, 118)
        Me.TextBoxLUOGO.Name = "TextBoxLUOGO"
        Me.TextBoxLUOGO.ReadOnly = True
        Me.TextBoxLUOGO.Size = New System.Drawing.Size(149, 22)
        Me.TextBoxLUOGO.TabIndex = 5
        Me.TextBoxLUOGO.TabStop = False
        Me.TextBoxLUOGO.Text = "LUOGO"
        Me.TextBoxLUOGO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox6
        '
        Me.TextBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.Location = New System.Drawing.Point(161, 115)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(331, 29)
        Me.TextBox6.TabIndex = 2
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxINSTALL
        '
        Me.TextBoxINSTALL.BackColor = System.Drawing.Color.White
        Me.TextBoxINSTALL.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxINSTALL.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxINSTALL.Location = New System.Drawing.Point(6, 83)
        Me.TextBoxINSTALL.Name = "TextBoxINSTALL"
        Me.TextBoxINSTALL.ReadOnly = True
        Me.TextBoxINSTALL.Size = New System.Drawing.Size(149, 22)
        Me.TextBoxINSTALL.TabIndex = 3
        Me.TextBoxINSTALL.TabStop = False
        Me.TextBoxINSTALL.Text = "INSTALLATORE"
        Me.TextBoxINSTALL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(161, 80)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(331, 29)
        Me.TextBox4.TabIndex = 1
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxCLIENTE
        '
        Me.TextBoxCLIENTE.BackColor = System.Drawing.Color.White
        Me.TextBoxCLIENTE.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCLIENTE.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCLIENTE.Location = New System.Drawing.Point(6, 48)
        Me.TextBoxCLIENTE.Name = "TextBoxCLIENTE"
        Me.TextBoxCLIENTE.ReadOnly = True
        Me.TextBoxCLIENTE.Size = New System.Drawing.Size(149, 22)
        Me.TextBoxCLIENTE.TabIndex = 1
        Me.TextBoxCLIENTE.TabStop = False
        Me.TextBoxCLIENTE.Text = "CLIENTE"
        Me.TextBoxCLIENTE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(161, 45)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(331, 29)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBoxConfig
        '
        Me.GroupBoxConfig.Controls.Add(Me.TextBoxHAL)
        Me.GroupBoxConfig.Controls.Add(Me.TextBoxAL)
        Me.GroupBoxConfig.Controls.Add(Me.TextBoxLS)
        Me.GroupBoxConfig.Controls.Add(Me.PictureBoxSAT)
        Me.GroupBoxConfig.Controls.Add(Me.TextBoxHAUX)
        Me.GroupBoxConfig.Controls.Add(Me.TextBoxAUX)
        Me.GroupBoxConfig.Controls.Add(Me.TextBoxINTERS)
        Me.GroupBoxConfig.Controls.Add(Me.TextBoxATTINT)
        Me.GroupBoxConfig.Controls.Add(Me.TextBoxB3)
        Me.GroupBoxConfig.Controls.Add(Me.TextBoxATTB3)
        Me.GroupBoxConfig.Controls.Add(Me.TextBoxB1)
        Me.GroupBoxConfig.Controls.Add(Me.TextBoxATTB1)
        Me.GroupBoxConfig.Controls.Add(Me.TextBoxHSAT)
        Me.GroupBoxConfig.Controls.Add(Me.TextBoxATTSAT)
        Me.GroupBoxConfig.Controls.Add(Me.TextBoxU4)
        Me.GroupBoxConfig.Controls.Add(Me.TextBoxATTU4)
        Me.GroupBoxConfig.Controls.Add(Me.TextBoxU3)
        Me.GroupBoxConfig.Controls.Add(Me.TextBoxATTU3)
        Me.GroupBoxConfig.Controls.Add(Me.TextBoxU2)
        Me.GroupBoxConfig.Controls.Add(Me.TextBoxATTU2)
        Me.GroupBoxConfig.Controls.Add(Me.TextBoxU1)
        Me.GroupBoxConfig.Controls.Add(Me.TextBoxATTU1)
        Me.GroupBoxConfig.Controls.Add(Me.TextBoxLEDb3)
        Me.GroupBoxConfig.Controls.Add(Me.PictureBoxB3)
        Me.GroupBoxConfig.Controls.Add(Me.TextBoxLEDb1)
        Me.GroupBoxConfig.Controls.Add(Me.PictureBoxB1)
        Me.GroupBoxConfig.Controls.Add(Me.TextBoxLED4)
        Me.GroupBoxConfig.Controls.Add(Me.PictureBoxU4)
        Me.GroupBoxConfig.Controls.Add(Me.TextBoxLED3)
        Me.GroupBoxConfig.Controls.Add(Me.PictureBoxU3)
        Me.GroupBoxConfig.Controls.Add(Me.TextBoxLED2)
        Me.GroupBoxConfig.Controls.Add(Me.PictureBoxU2)
        Me.GroupBoxConfig.Controls.Add(Me.TextBoxLED1)
        Me.GroupBoxConfig.Controls.Add(Me.PictureBoxU1)
        Me.GroupBoxConfig.Controls.Add(Me.TextBoxHSATcfg)
        Me.GroupBoxConfig.Controls.Add(Me.TextBoxSATcfg)
        Me.GroupBoxConfig.Controls.Add(Me.TextBoxHS)
        Me.GroupBoxConfig.Controls.Add(Me.TextBoxAlim)
        Me.GroupBoxConfig.Controls.Add(Me.TextBox15)
        Me.GroupBoxConfig.Controls.Add(Me.TextBoxCFG)
        Me.GroupBoxConfig.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxConfig.Location = New System.Drawing.Point(12, 174)
        Me.GroupBoxConfig.Name = "GroupBoxConfig"
        Me.GroupBoxConfig.Size = New System.Drawing.Size(863, 136)
        Me.GroupBoxConfig.TabIndex = 32
        Me.GroupBoxConfig.TabStop = False
        Me.GroupBoxConfig.Text = "CONFIG"
        '
        'TextBoxLS
        '
        Me.TextBoxLS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxLS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLS.Location = New System.Drawing.Point(581, 15)
        Me.TextBoxLS.Name = "TextBoxLS"
        Me.TextBoxLS.Size = New System.Drawing.Size(40, 15)
        Me.TextBoxLS.TabIndex = 64
        Me.TextBoxLS.TabStop = False
        Me.TextBoxLS.Text = "SAT"
        Me.TextBoxLS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxLS.Visible = False
        '
        'PictureBoxSAT
        '
        Me.PictureBoxSAT.Image = My.Resources.Resource1._1_ledgrey
        Me.PictureBoxSAT.Location = New System.Drawing.Point(591, 31)
        Me.PictureBoxSAT.Name = "PictureBoxSAT"
        Me.PictureBoxSAT.Size = New System.Drawing.Size(22, 22)
        Me.PictureBoxSAT.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxSAT.TabIndex = 63
        Me.PictureBoxSAT.TabStop = False
        Me.PictureBoxSAT.Visible = False
        '
        'TextBoxHAUX
        '
        Me.TextBoxHAUX.BackColor = System.Drawing.Color.White
        Me.TextBoxHAUX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxHAUX.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHAUX.Location = New System.Drawing.Point(516, 101)
        Me.TextBoxHAUX.Name = "TextBoxHAUX"
        Me.TextBoxHAUX.ReadOnly = True
        Me.TextBoxHAUX.Size = New System.Drawing.Size(76, 19)
        Me.TextBoxHAUX.TabIndex = 62
        Me.TextBoxHAUX.TabStop = False
        Me.TextBoxHAUX.Text = "AUX"
        Me.TextBoxHAUX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBoxHAUX.Visible = False
        '
        'TextBoxAUX
        '
        Me.TextBoxAUX.BackColor = System.Drawing.Color.White
        Me.TextBoxAUX.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAUX.Location = New System.Drawing.Point(598, 95)
        Me.TextBoxAUX.Name = "TextBoxAUX"
        Me.TextBoxAUX.ReadOnly = True
        Me.TextBoxAUX.Size = New System.Drawing.Size(82, 29)
        Me.TextBoxAUX.TabIndex = 61
        Me.TextBoxAUX.TabStop = False
        Me.TextBoxAUX.Text = "0dB"
        Me.TextBoxAUX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxAUX.Visible = False
        '
        'TextBoxINTERS
        '
        Me.TextBoxINTERS.BackColor = System.Drawing.Color.White
        Me.TextBoxINTERS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxINTERS.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxINTERS.Location = New System.Drawing.Point(348, 91)
        Me.TextBoxINTERS.Multiline = True
        Me.TextBoxINTERS.Name = "TextBoxINTERS"
        Me.TextBoxINTERS.ReadOnly = True
        Me.TextBoxINTERS.Size = New System.Drawing.Size(72, 42)
        Me.TextBoxINTERS.TabIndex = 60
        Me.TextBoxINTERS.TabStop = False
        Me.TextBoxINTERS.Text = "ATT INTERST"
        Me.TextBoxINTERS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxATTINT
        '
        Me.TextBoxATTINT.BackColor = System.Drawing.Color.White
        Me.TextBoxATTINT.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxATTINT.Location = New System.Drawing.Point(421, 98)
        Me.TextBoxATTINT.Name = "TextBoxATTINT"
        Me.TextBoxATTINT.ReadOnly = True
        Me.TextBoxATTINT.Size = New System.Drawing.Size(82, 29)
        Me.TextBoxATTINT.TabIndex = 59
        Me.TextBoxATTINT.TabStop = False
        Me.TextBoxATTINT.Text = "0dB"
        Me.TextBoxATTINT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxB3
        '
        Me.TextBoxB3.BackColor = System.Drawing.Color.White
        Me.TextBoxB3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxB3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxB3.Location = New System.Drawing.Point(176, 101)
        Me.TextBoxB3.Name = "TextBoxB3"
        Me.TextBoxB3.ReadOnly = True
        Me.TextBoxB3.Size = New System.Drawing.Size(72, 19)
        Me.TextBoxB3.TabIndex = 58
        Me.TextBoxB3.TabStop = False
        Me.TextBoxB3.Text = "ATT B3"
        Me.TextBoxB3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxATTB3
        '
        Me.TextBoxATTB3.BackColor = System.Drawing.Color.White
        Me.TextBoxATTB3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxATTB3.Location = New System.Drawing.Point(254, 98)
        Me.TextBoxATTB3.Name = "TextBoxATTB3"
        Me.TextBoxATTB3.ReadOnly = True
        Me.TextBoxATTB3.Size = New System.Drawing.Size(82, 29)
        Me.TextBoxATTB3.TabIndex = 57
        Me.TextBoxATTB3.TabStop = False
        Me.TextBoxATTB3.Text = "0dB"
        Me.TextBoxATTB3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxB1
        '
        Me.TextBoxB1.BackColor = System.Drawing.Color.White
        Me.TextBoxB1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxB1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxB1.Location = New System.Drawing.Point(10, 101)
        Me.TextBoxB1.Name = "TextBoxB1"
        Me.TextBoxB1.ReadOnly = True
        Me.TextBoxB1.Size = New System.Drawing.Size(72, 19)
        Me.TextBoxB1.TabIndex = 56
        Me.TextBoxB1.TabStop = False
        Me.TextBoxB1.Text = "ATT B1"
        Me.TextBoxB1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxATTB1
        '
        Me.TextBoxATTB1.BackColor = System.Drawing.Color.White
        Me.TextBoxATTB1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxATTB1.Location = New System.Drawing.Point(88, 98)
        Me.TextBoxATTB1.Name = "TextBoxATTB1"
        Me.TextBoxATTB1.ReadOnly = True
        Me.TextBoxATTB1.Size = New System.Drawing.Size(82, 29)
        Me.TextBoxATTB1.TabIndex = 55
        Me.TextBoxATTB1.TabStop = False
        Me.TextBoxATTB1.Text = "0dB"
        Me.TextBoxATTB1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHSAT
        '
        Me.TextBoxHSAT.BackColor = System.Drawing.Color.White
        Me.TextBoxHSAT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxHSAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHSAT.Location = New System.Drawing.Point(697, 66)
        Me.TextBoxHSAT.Name = "TextBoxHSAT"
        Me.TextBoxHSAT.ReadOnly = True
        Me.TextBoxHSAT.Size = New System.Drawing.Size(72, 19)
        Me.TextBoxHSAT.TabIndex = 54
        Me.TextBoxHSAT.TabStop = False
        Me.TextBoxHSAT.Text = "ATT SAT"
        Me.TextBoxHSAT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBoxHSAT.Visible = False
        '
        'TextBoxATTSAT
        '
        Me.TextBoxATTSAT.BackColor = System.Drawing.Color.White
        Me.TextBoxATTSAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxATTSAT.Location = New System.Drawing.Point(775, 60)
        Me.TextBoxATTSAT.Name = "TextBoxATTSAT"
        Me.TextBoxATTSAT.ReadOnly = True
        Me.TextBoxATTSAT.Size = New System.Drawing.Size(82, 29)
        Me.TextBoxATTSAT.TabIndex = 53
        Me.TextBoxATTSAT.TabStop = False
        Me.TextBoxATTSAT.Text = "0dB"
        Me.TextBoxATTSAT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxATTSAT.Visible = False
        '
        'TextBoxU4
        '
        Me.TextBoxU4.BackColor = System.Drawing.Color.White
        Me.TextBoxU4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxU4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxU4.Location = New System.Drawing.Point(520, 66)
        Me.TextBoxU4.Name = "TextBoxU4"
        Me.TextBoxU4.ReadOnly = True
        Me.TextBoxU4.Size = New System.Drawing.Size(72, 19)
        Me.TextBoxU4.TabIndex = 52
        Me.TextBoxU4.TabStop = False
        Me.TextBoxU4.Text = "ATT U4"
        Me.TextBoxU4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxATTU4
        '
        Me.TextBoxATTU4.BackColor = System.Drawing.Color.White
        Me.TextBoxATTU4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxATTU4.Location = New System.Drawing.Point(598, 63)
        Me.TextBoxATTU4.Name = "TextBoxATTU4"
        Me.TextBoxATTU4.ReadOnly = True
        Me.TextBoxATTU4.Size = New System.Drawing.Size(82, 29)
        Me.TextBoxATTU4.TabIndex = 51
        Me.TextBoxATTU4.TabStop = False
        Me.TextBoxATTU4.Text = "0dB"
        Me.TextBoxATTU4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxU3
        '
        Me.TextBoxU3.BackColor = System.Drawing.Color.White
        Me.TextBoxU3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxU3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxU3.Location = New System.Drawing.Point(343, 66)
        Me.TextBoxU3.Name = "TextBoxU3"
        Me.TextBoxU3.ReadOnly = True
        Me.TextBoxU3.Size = New System.Drawing.Size(72, 19)
        Me.TextBoxU3.TabIndex = 50
        Me.TextBoxU3.TabStop = False
        Me.TextBoxU3.Text = "ATT U3"
        Me.TextBoxU3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxATTU3
        '
        Me.TextBoxATTU3.BackColor = System.Drawing.Color.White
        Me.TextBoxATTU3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxATTU3.Location = New System.Drawing.Point(421, 63)
        Me.TextBoxATTU3.Name = "TextBoxATTU3"
        Me.TextBoxATTU3.ReadOnly = True
        Me.TextBoxATTU3.Size = New System.Drawing.Size(82, 29)
        Me.TextBoxATTU3.TabIndex = 49
        Me.TextBoxATTU3.TabStop = False
        Me.TextBoxATTU3.Text = "0dB"
        Me.TextBoxATTU3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxU2
        '
        Me.TextBoxU2.BackColor = System.Drawing.Color.White
        Me.TextBoxU2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxU2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxU2.Location = New System.Drawing.Point(176, 66)
        Me.TextBoxU2.Name = "TextBoxU2"
        Me.TextBoxU2.ReadOnly = True
        Me.TextBoxU2.Size = New System.Drawing.Size(72, 19)
        Me.TextBoxU2.TabIndex = 48
        Me.TextBoxU2.TabStop = False
        Me.TextBoxU2.Text = "ATT U2"
        Me.TextBoxU2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxATTU2
        '
        Me.TextBoxATTU2.BackColor = System.Drawing.Color.White
        Me.TextBoxATTU2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxATTU2.Location = New System.Drawing.Point(254, 63)
        Me.TextBoxATTU2.Name = "TextBoxATTU2"
        Me.TextBoxATTU2.ReadOnly = True
        Me.TextBoxATTU2.Size = New System.Drawing.Size(82, 29)
        Me.TextBoxATTU2.TabIndex = 47
        Me.TextBoxATTU2.TabStop = False
        Me.TextBoxATTU2.Text = "0dB"
        Me.TextBoxATTU2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxU1
        '
        Me.TextBoxU1.BackColor = System.Drawing.Color.White
        Me.TextBoxU1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxU1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxU1.Location = New System.Drawing.Point(10, 66)
        Me.TextBoxU1.Name = "TextBoxU1"
        Me.TextBoxU1.ReadOnly = True
        Me.TextBoxU1.Size = New System.Drawing.Size(72, 19)
        Me.TextBoxU1.TabIndex = 46
        Me.TextBoxU1.TabStop = False
        Me.TextBoxU1.Text = "ATT U1"
        Me.TextBoxU1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxATTU1
        '
        Me.TextBoxATTU1.BackColor = System.Drawing.Color.White
        Me.TextBoxATTU1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxATTU1.Location = New System.Drawing.Point(88, 63)
        Me.TextBoxATTU1.Name = "TextBoxATTU1"
        Me.TextBoxATTU1.ReadOnly = True
        Me.TextBoxATTU1.Size = New System.Drawing.Size(82, 29)
        Me.TextBoxATTU1.TabIndex = 45
        Me.TextBoxATTU1.TabStop = False
        Me.TextBoxATTU1.Text = "0dB"
        Me.TextBoxATTU1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxLEDb3
        '
        Me.TextBoxLEDb3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxLEDb3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLEDb3.Location = New System.Drawing.Point(544, 15)
        Me.TextBoxLEDb3.Name = "TextBoxLEDb3"
        Me.TextBoxLEDb3.Size = New System.Drawing.Size(40, 15)
        Me.TextBoxLEDb3.TabIndex = 44
        Me.TextBoxLEDb3.TabStop = False
        Me.TextBoxLEDb3.Text = "B3"
        Me.TextBoxLEDb3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBoxB3
        '
        Me.PictureBoxB3.Image = My.Resources.Resource1._1_ledgrey
        Me.PictureBoxB3.Location = New System.Drawing.Point(554, 31)
        Me.PictureBoxB3.Name = "PictureBoxB3"
        Me.PictureBoxB3.Size = New System.Drawing.Size(22, 22)
        Me.PictureBoxB3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxB3.TabIndex = 43
        Me.PictureBoxB3.TabStop = False
        '
        'TextBoxLEDb1
        '
        Me.TextBoxLEDb1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxLEDb1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLEDb1.Location = New System.Drawing.Point(511, 15)
        Me.TextBoxLEDb1.Name = "TextBoxLEDb1"
        Me.TextBoxLEDb1.Size = New System.Drawing.Size(40, 15)
        Me.TextBoxLEDb1.TabIndex = 42
        Me.TextBoxLEDb1.TabStop = False
        Me.TextBoxLEDb1.Text = "B1"
        Me.TextBoxLEDb1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBoxB1
        '
        Me.PictureBoxB1.Image = My.Resources.Resource1._1_ledgrey
        Me.PictureBoxB1.Location = New System.Drawing.Point(517, 31)
        Me.PictureBoxB1.Name = "PictureBoxB1"
        Me.PictureBoxB1.Size = New System.Drawing.Size(22, 22)
        Me.PictureBoxB1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxB1.TabIndex = 41
        Me.PictureBoxB1.TabStop = False
        '
        'TextBoxLED4
        '
        Me.TextBoxLED4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxLED4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLED4.Location = New System.Drawing.Point(472, 15)
        Me.TextBoxLED4.Name = "TextBoxLED4"
        Me.TextBoxLED4.Size = New System.Drawing.Size(40, 15)
        Me.TextBoxLED4.TabIndex = 40
        Me.TextBoxLED4.TabStop = False
        Me.TextBoxLED4.Text = "U4"
        Me.TextBoxLED4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBoxU4
        '
        Me.PictureBoxU4.Image = My.Resources.Resource1._1_ledgrey
        Me.PictureBoxU4.Location = New System.Drawing.Point(480, 31)
        Me.PictureBoxU4.Name = "PictureBoxU4"
        Me.PictureBoxU4.Size = New System.Drawing.Size(22, 22)
        Me.PictureBoxU4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxU4.TabIndex = 39
        Me.PictureBoxU4.TabStop = False
        '
        'TextBoxLED3
        '
        Me.TextBoxLED3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxLED3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLED3.Location = New System.Drawing.Point(435, 15)
        Me.TextBoxLED3.Name = "TextBoxLED3"
        Me.TextBoxLED3.Size = New System.Drawing.Size(40, 15)
        Me.TextBoxLED3.TabIndex = 38
        Me.TextBoxLED3.TabStop = False
        Me.TextBoxLED3.Text = "U3"
        Me.TextBoxLED3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBoxU3
        '
        Me.PictureBoxU3.Image = My.Resources.Resource1._1_ledgrey
        Me.PictureBoxU3.Location = New System.Drawing.Point(444, 31)
        Me.PictureBoxU3.Name = "PictureBoxU3"
        Me.PictureBoxU3.Size = New System.Drawing.Size(22, 22)
        Me.PictureBoxU3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxU3.TabIndex = 37
        Me.PictureBoxU3.TabStop = False
        '
        'TextBoxLED2
        '
        Me.TextBoxLED2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxLED2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLED2.Location = New System.Drawing.Point(398, 15)
        Me.TextBoxLED2.Name = "TextBoxLED2"
        Me.TextBoxLED2.Size = New System.Drawing.Size(40, 15)
        Me.TextBoxLED2.TabIndex = 36
        Me.TextBoxLED2.TabStop = False
        Me.TextBoxLED2.Text = "U2"
        Me.TextBoxLED2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBoxU2
        '
        Me.PictureBoxU2.Image = My.Resources.Resource1._1_ledgrey
        Me.PictureBoxU2.Location = New System.Drawing.Point(406, 31)
        Me.PictureBoxU2.Name = "PictureBoxU2"
        Me.PictureBoxU2.Size = New System.Drawing.Size(22, 22)
        Me.PictureBoxU2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxU2.TabIndex = 35
        Me.PictureBoxU2.TabStop = False
        '
        'TextBoxLED1
        '
        Me.TextBoxLED1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxLED1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLED1.Location = New System.Drawing.Point(358, 15)
        Me.TextBoxLED1.Name = "TextBoxLED1"
        Me.TextBoxLED1.Size = New System.Drawing.Size(40, 15)
        Me.TextBoxLED1.TabIndex = 34
        Me.TextBoxLED1.TabStop = False
        Me.TextBoxLED1.Text = "U1"
        Me.TextBoxLED1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBoxU1
        '
        Me.PictureBoxU1.Image = My.Resources.Resource1._1_ledgrey
        Me.PictureBoxU1.Location = New System.Drawing.Point(366, 31)
        Me.PictureBoxU1.Name = "PictureBoxU1"
        Me.PictureBoxU1.Size = New System.Drawing.Size(22, 22)
        Me.PictureBoxU1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxU1.TabIndex = 33
        Me.PictureBoxU1.TabStop = False
        '
        'TextBoxHSATcfg
        '
        Me.TextBoxHSATcfg.BackColor = System.Drawing.Color.White
        Me.TextBoxHSATcfg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxHSATcfg.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHSATcfg.Location = New System.Drawing.Point(693, 98)
        Me.TextBoxHSATcfg.Name = "TextBoxHSATcfg"
        Me.TextBoxHSATcfg.ReadOnly = True
        Me.TextBoxHSATcfg.Size = New System.Drawing.Size(76, 19)
        Me.TextBoxHSATcfg.TabIndex = 5
        Me.TextBoxHSATcfg.TabStop = False
        Me.TextBoxHSATcfg.Text = "CFG SAT"
        Me.TextBoxHSATcfg.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBoxHSATcfg.Visible = False
        '
        'TextBoxSATcfg
        '
        Me.TextBoxSATcfg.BackColor = System.Drawing.Color.White
        Me.TextBoxSATcfg.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSATcfg.Location = New System.Drawing.Point(775, 95)
        Me.TextBoxSATcfg.Name = "TextBoxSATcfg"
        Me.TextBoxSATcfg.ReadOnly = True
        Me.TextBoxSATcfg.Size = New System.Drawing.Size(82, 29)
        Me.TextBoxSATcfg.TabIndex = 4
        Me.TextBoxSATcfg.TabStop = False
        Me.TextBoxSATcfg.Text = "VL"
        Me.TextBoxSATcfg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxSATcfg.Visible = False
        '
        'TextBoxHS
        '
        Me.TextBoxHS.BackColor = System.Drawing.Color.White
        Me.TextBoxHS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxHS.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHS.Location = New System.Drawing.Point(182, 31)
        Me.TextBoxHS.Name = "TextBoxHS"
        Me.TextBoxHS.ReadOnly = True
        Me.TextBoxHS.Size = New System.Drawing.Size(67, 19)
        Me.TextBoxHS.TabIndex = 3
        Me.TextBoxHS.TabStop = False
        Me.TextBoxHS.Text = "ALIM"
        Me.TextBoxHS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxAlim
        '
        Me.TextBoxAlim.BackColor = System.Drawing.Color.White
        Me.TextBoxAlim.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAlim.Location = New System.Drawing.Point(255, 28)
        Me.TextBoxAlim.Name = "TextBoxAlim"
        Me.TextBoxAlim.ReadOnly = True
        Me.TextBoxAlim.Size = New System.Drawing.Size(82, 29)
        Me.TextBoxAlim.TabIndex = 2
        Me.TextBoxAlim.TabStop = False
        Me.TextBoxAlim.Text = "12V"
        Me.TextBoxAlim.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox15
        '
        Me.TextBox15.BackColor = System.Drawing.Color.White
        Me.TextBox15.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox15.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox15.Location = New System.Drawing.Point(10, 31)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.ReadOnly = True
        Me.TextBox15.Size = New System.Drawing.Size(72, 19)
        Me.TextBox15.TabIndex = 1
        Me.TextBox15.TabStop = False
        Me.TextBox15.Text = "CONFIG"
        Me.TextBox15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCFG
        '
        Me.TextBoxCFG.BackColor = System.Drawing.Color.White
        Me.TextBoxCFG.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCFG.Location = New System.Drawing.Point(88, 28)
        Me.TextBoxCFG.Name = "TextBoxCFG"
        Me.TextBoxCFG.ReadOnly = True
        Me.TextBoxCFG.Size = New System.Drawing.Size(82, 29)
        Me.TextBoxCFG.TabIndex = 0
        Me.TextBoxCFG.TabStop = False
        Me.TextBoxCFG.Text = "2531"
        Me.TextBoxCFG.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBoxCelle
        '
        Me.GroupBoxCelle.Controls.Add(Me.TextBoxF10)
        Me.GroupBoxCelle.Controls.Add(Me.TextBoxF9)
        Me.GroupBoxCelle.Controls.Add(Me.TextBoxF8)
        Me.GroupBoxCelle.Controls.Add(Me.TextBoxF7)
        Me.GroupBoxCelle.Controls.Add(Me.TextBoxF5)
        Me.GroupBoxCelle.Controls.Add(Me.TextBoxF4)
        Me.GroupBoxCelle.Controls.Add(Me.TextBoxF3)
        Me.GroupBoxCelle.Controls.Add(Me.TextBoxF2)
        Me.GroupBoxCelle.Controls.Add(Me.TextBoxF1)
        Me.GroupBoxCelle.Controls.Add(Me.TextBoxF6)
        Me.GroupBoxCelle.Controls.Add(Me.TextBox10A)
        Me.GroupBoxCelle.Controls.Add(Me.TextBoxL10)
        Me.GroupBoxCelle.Controls.Add(Me.TextBox10C)
        Me.GroupBoxCelle.Controls.Add(Me.TextBox9A)
        Me.GroupBoxCelle.Controls.Add(Me.TextBoxL9)
        Me.GroupBoxCelle.Controls.Add(Me.TextBox9C)
        Me.GroupBoxCelle.Controls.Add(Me.TextBox8A)
        Me.GroupBoxCelle.Controls.Add(Me.TextBoxL8)
        Me.GroupBoxCelle.Controls.Add(Me.TextBox8C)
        Me.GroupBoxCelle.Controls.Add(Me.TextBox7A)
        Me.GroupBoxCelle.Controls.Add(Me.TextBoxL7)
        Me.GroupBoxCelle.Controls.Add(Me.TextBox7C)
        Me.GroupBoxCelle.Controls.Add(Me.TextBox6A)
        Me.GroupBoxCelle.Controls.Add(Me.TextBoxL6)
        Me.GroupBoxCelle.Controls.Add(Me.TextBox6C)
        Me.GroupBoxCelle.Controls.Add(Me.TextBox5A)
        Me.GroupBoxCelle.Controls.Add(Me.TextBoxL5)
        Me.GroupBoxCelle.Controls.Add(Me.TextBox5C)
        Me.GroupBoxCelle.Controls.Add(Me.TextBox4A)
        Me.GroupBoxCelle.Controls.Add(Me.TextBoxL4)
        Me.GroupBoxCelle.Controls.Add(Me.TextBox4C)
        Me.GroupBoxCelle.Controls.Add(Me.TextBox3A)
        Me.GroupBoxCelle.Controls.Add(Me.TextBoxL3)
        Me.GroupBoxCelle.Controls.Add(Me.TextBox3C)
        Me.GroupBoxCelle.Controls.Add(Me.TextBox2A)
        Me.GroupBoxCelle.Controls.Add(Me.TextBoxL2)
        Me.GroupBoxCelle.Controls.Add(Me.TextBox2C)
        Me.GroupBoxCelle.Controls.Add(Me.TextBox1A)
        Me.GroupBoxCelle.Controls.Add(Me.TextBoxL1)
        Me.GroupBoxCelle.Controls.Add(Me.TextBox1C)
        Me.GroupBoxCelle.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxCelle.Location = New System.Drawing.Point(12, 316)
        Me.GroupBoxCelle.Name = "GroupBoxCelle"
        Me.GroupBoxCelle.Size = New System.Drawing.Size(863, 206)
        Me.GroupBoxCelle.TabIndex = 33
        Me.GroupBoxCelle.TabStop = False
        Me.GroupBoxCelle.Text = "CELLE"
        '
        'TextBoxF10
        '
        Me.TextBoxF10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxF10.Location = New System.Drawing.Point(690, 162)
        Me.TextBoxF10.Name = "TextBoxF10"
        Me.TextBoxF10.Size = New System.Drawing.Size(162, 29)
        Me.TextBoxF10.TabIndex = 13
        Me.TextBoxF10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxF9
        '
        Me.TextBoxF9.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxF9.Location = New System.Drawing.Point(690, 127)
        Me.TextBoxF9.Name = "TextBoxF9"
        Me.TextBoxF9.Size = New System.Drawing.Size(162, 29)
        Me.TextBoxF9.TabIndex = 12
        Me.TextBoxF9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxF8
        '
        Me.TextBoxF8.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxF8.Location = New System.Drawing.Point(690, 92)
        Me.TextBoxF8.Name = "TextBoxF8"
        Me.TextBoxF8.Size = New System.Drawing.Size(162, 29)
        Me.TextBoxF8.TabIndex = 11
        Me.TextBoxF8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxF7
        '
        Me.TextBoxF7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxF7.Location = New System.Drawing.Point(690, 57)
        Me.TextBoxF7.Name = "TextBoxF7"
        Me.TextBoxF7.Size = New System.Drawing.Size(162, 29)
        Me.TextBoxF7.TabIndex = 10
        Me.TextBoxF7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxF5
        '
        Me.TextBoxF5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxF5.Location = New System.Drawing.Point(269, 166)
        Me.TextBoxF5.Name = "TextBoxF5"
        Me.TextBoxF5.Size = New System.Drawing.Size(162, 29)
        Me.TextBoxF5.TabIndex = 8
        Me.TextBoxF5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxF4
        '
        Me.TextBoxF4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxF4.Location = New System.Drawing.Point(269, 133)
        Me.TextBoxF4.Name = "TextBoxF4"
        Me.TextBoxF4.Size = New System.Drawing.Size(162, 29)
        Me.TextBoxF4.TabIndex = 7
        Me.TextBoxF4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxF3
        '
        Me.TextBoxF3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxF3.Location = New System.Drawing.Point(269, 96)
        Me.TextBoxF3.Name = "TextBoxF3"
        Me.TextBoxF3.Size = New System.Drawing.Size(162, 29)
        Me.TextBoxF3.TabIndex = 6
        Me.TextBoxF3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxF2
        '
        Me.TextBoxF2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxF2.Location = New System.Drawing.Point(269, 61)
        Me.TextBoxF2.Name = "TextBoxF2"
        Me.TextBoxF2.Size = New System.Drawing.Size(162, 29)
        Me.TextBoxF2.TabIndex = 5
        Me.TextBoxF2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxF1
        '
        Me.TextBoxF1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxF1.Location = New System.Drawing.Point(269, 26)
        Me.TextBoxF1.Name = "TextBoxF1"
        Me.TextBoxF1.Size = New System.Drawing.Size(162, 29)
        Me.TextBoxF1.TabIndex = 4
        Me.TextBoxF1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxF6
        '
        Me.TextBoxF6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxF6.Location = New System.Drawing.Point(690, 22)
        Me.TextBoxF6.Name = "TextBoxF6"
        Me.TextBoxF6.Size = New System.Drawing.Size(162, 29)
        Me.TextBoxF6.TabIndex = 9
        Me.TextBoxF6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox10A
        '
        Me.TextBox10A.BackColor = System.Drawing.Color.White
        Me.TextBox10A.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox10A.Location = New System.Drawing.Point(603, 162)
        Me.TextBox10A.Name = "TextBox10A"
        Me.TextBox10A.ReadOnly = True
        Me.TextBox10A.Size = New System.Drawing.Size(82, 29)
        Me.TextBox10A.TabIndex = 118
        Me.TextBox10A.TabStop = False
        Me.TextBox10A.Text = "-30dB"
        Me.TextBox10A.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxL10
        '
        Me.TextBoxL10.BackColor = System.Drawing.Color.White
        Me.TextBoxL10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxL10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxL10.Location = New System.Drawing.Point(439, 168)
        Me.TextBoxL10.Name = "TextBoxL10"
        Me.TextBoxL10.ReadOnly = True
        Me.TextBoxL10.Size = New System.Drawing.Size(36, 19)
        Me.TextBoxL10.TabIndex = 117
        Me.TextBoxL10.TabStop = False
        Me.TextBoxL10.Text = "F10"
        Me.TextBoxL10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox10C
        '
        Me.TextBox10C.BackColor = System.Drawing.Color.White
        Me.TextBox10C.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox10C.Location = New System.Drawing.Point(481, 162)
        Me.TextBox10C.Name = "TextBox10C"
        Me.TextBox10C.ReadOnly = True
        Me.TextBox10C.Size = New System.Drawing.Size(111, 29)
        Me.TextBox10C.TabIndex = 116
        Me.TextBox10C.TabStop = False
        Me.TextBox10C.Text = "E21-E26"
        Me.TextBox10C.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox9A
        '
        Me.TextBox9A.BackColor = System.Drawing.Color.White
        Me.TextBox9A.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox9A.Location = New System.Drawing.Point(603, 127)
        Me.TextBox9A.Name = "TextBox9A"
        Me.TextBox9A.ReadOnly = True
        Me.TextBox9A.Size = New System.Drawing.Size(82, 29)
        Me.TextBox9A.TabIndex = 115
        Me.TextBox9A.TabStop = False
        Me.TextBox9A.Text = "-30dB"
        Me.TextBox9A.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxL9
        '
        Me.TextBoxL9.BackColor = System.Drawing.Color.White
        Me.TextBoxL9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxL9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxL9.Location = New System.Drawing.Point(448, 133)
        Me.TextBoxL9.Name = "TextBoxL9"
        Me.TextBoxL9.ReadOnly = True
        Me.TextBoxL9.Size = New System.Drawing.Size(27, 19)
        Me.TextBoxL9.TabIndex = 114
        Me.TextBoxL9.TabStop = False
        Me.TextBoxL9.Text = "F9"
        Me.TextBoxL9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox9C
        '
        Me.TextBox9C.BackColor = System.Drawing.Color.White
        Me.TextBox9C.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox9C.Location = New System.Drawing.Point(481, 127)
        Me.TextBox9C.Name = "TextBox9C"
        Me.TextBox9C.ReadOnly = True
        Me.TextBox9C.Size = New System.Drawing.Size(111, 29)
        Me.TextBox9C.TabIndex = 113
        Me.TextBox9C.TabStop = False
        Me.TextBox9C.Text = "E21-E26"
        Me.TextBox9C.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox8A
        '
        Me.TextBox8A.BackColor = System.Drawing.Color.White
        Me.TextBox8A.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox8A.Location = New System.Drawing.Point(603, 92)
        Me.TextBox8A.Name = "TextBox8A"
        Me.TextBox8A.ReadOnly = True
        Me.TextBox8A.Size = New System.Drawing.Size(82, 29)
        Me.TextBox8A.TabIndex = 112
        Me.TextBox8A.TabStop = False
        Me.TextBox8A.Text = "-30dB"
        Me.TextBox8A.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxL8
        '
        Me.TextBoxL8.BackColor = System.Drawing.Color.White
        Me.TextBoxL8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxL8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxL8.Location = New System.Drawing.Point(448, 98)
        Me.TextBoxL8.Name = "TextBoxL8"
        Me.TextBoxL8.ReadOnly = True
        Me.TextBoxL8.Size = New System.Drawing.Size(27, 19)
        Me.TextBoxL8.TabIndex = 111
        Me.TextBoxL8.TabStop = False
        Me.TextBoxL8.Text = "F8"
        Me.TextBoxL8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox8C
        '
        Me.TextBox8C.BackColor = System.Drawing.Color.White
        Me.TextBox8C.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox8C.Location = New System.Drawing.Point(481, 92)
        Me.TextBox8C.Name = "TextBox8C"
        Me.TextBox8C.ReadOnly = True
        Me.TextBox8C.Size = New System.Drawing.Size(111, 29)
        Me.TextBox8C.TabIndex = 110
        Me.TextBox8C.TabStop = False
        Me.TextBox8C.Text = "E21-E26"
        Me.TextBox8C.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox7A
        '
        Me.TextBox7A.BackColor = System.Drawing.Color.White
        Me.TextBox7A.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7A.Location = New System.Drawing.Point(603, 57)
        Me.TextBox7A.Name = "TextBox7A"
        Me.TextBox7A.ReadOnly = True
        Me.TextBox7A.Size = New System.Drawing.Size(82, 29)
        Me.TextBox7A.TabIndex = 109
        Me.TextBox7A.TabStop = False
        Me.TextBox7A.Text = "-30dB"
        Me.TextBox7A.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxL7
        '
        Me.TextBoxL7.BackColor = System.Drawing.Color.White
        Me.TextBoxL7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxL7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxL7.Location = New System.Drawing.Point(448, 63)
        Me.TextBoxL7.Name = "TextBoxL7"
        Me.TextBoxL7.ReadOnly = True
        Me.TextBoxL7.Size = New System.Drawing.Size(27, 19)
        Me.TextBoxL7.TabIndex = 108
        Me.TextBoxL7.TabStop = False
        Me.TextBoxL7.Text = "F7"
        Me.TextBoxL7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox7C
        '
        Me.TextBox7C.BackColor = System.Drawing.Color.White
        Me.TextBox7C.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7C.Location = New System.Drawing.Point(481, 57)
        Me.TextBox7C.Name = "TextBox7C"
        Me.TextBox7C.ReadOnly = True
        Me.TextBox7C.Size = New System.Drawing.Size(111, 29)
        Me.TextBox7C.TabIndex = 107
        Me.TextBox7C.TabStop = False
        Me.TextBox7C.Text = "E21-E26"
        Me.TextBox7C.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox6A
        '
        Me.TextBox6A.BackColor = System.Drawing.Color.White
        Me.TextBox6A.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6A.Location = New System.Drawing.Point(603, 22)
        Me.TextBox6A.Name = "TextBox6A"
        Me.TextBox6A.ReadOnly = True
        Me.TextBox6A.Size = New System.Drawing.Size(82, 29)
        Me.TextBox6A.TabIndex = 106
        Me.TextBox6A.TabStop = False
        Me.TextBox6A.Text = "-30dB"
        Me.TextBox6A.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxL6
        '
        Me.TextBoxL6.BackColor = System.Drawing.Color.White
        Me.TextBoxL6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxL6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxL6.Location = New System.Drawing.Point(448, 28)
        Me.TextBoxL6.Name = "TextBoxL6"
        Me.TextBoxL6.ReadOnly = True
        Me.TextBoxL6.Size = New System.Drawing.Size(27, 19)
        Me.TextBoxL6.TabIndex = 105
        Me.TextBoxL6.TabStop = False
        Me.TextBoxL6.Text = "F6"
        Me.TextBoxL6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox6C
        '
        Me.TextBox6C.BackColor = System.Drawing.Color.White
        Me.TextBox6C.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6C.Location = New System.Drawing.Point(481, 22)
        Me.TextBox6C.Name = "TextBox6C"
        Me.TextBox6C.ReadOnly = True
        Me.TextBox6C.Size = New System.Drawing.Size(111, 29)
        Me.TextBox6C.TabIndex = 104
        Me.TextBox6C.TabStop = False
        Me.TextBox6C.Text = "E21-E26"
        Me.TextBox6C.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox5A
        '
        Me.TextBox5A.BackColor = System.Drawing.Color.White
        Me.TextBox5A.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5A.Location = New System.Drawing.Point(181, 166)
        Me.TextBox5A.Name = "TextBox5A"
        Me.TextBox5A.ReadOnly = True
        Me.TextBox5A.Size = New System.Drawing.Size(82, 29)
        Me.TextBox5A.TabIndex = 103
        Me.TextBox5A.TabStop = False
        Me.TextBox5A.Text = "-30dB"
        Me.TextBox5A.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxL5
        '
        Me.TextBoxL5.BackColor = System.Drawing.Color.White
        Me.TextBoxL5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxL5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxL5.Location = New System.Drawing.Point(26, 172)
        Me.TextBoxL5.Name = "TextBoxL5"
        Me.TextBoxL5.ReadOnly = True
        Me.TextBoxL5.Size = New System.Drawing.Size(27, 19)
        Me.TextBoxL5.TabIndex = 102
        Me.TextBoxL5.TabStop = False
        Me.TextBoxL5.Text = "F5"
        Me.TextBoxL5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox5C
        '
        Me.TextBox5C.BackColor = System.Drawing.Color.White
        Me.TextBox5C.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5C.Location = New System.Drawing.Point(59, 166)
        Me.TextBox5C.Name = "TextBox5C"
        Me.TextBox5C.ReadOnly = True
        Me.TextBox5C.Size = New System.Drawing.Size(111, 29)
        Me.TextBox5C.TabIndex = 101
        Me.TextBox5C.TabStop = False
        Me.TextBox5C.Text = "E21-E26"
        Me.TextBox5C.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox4A
        '
        Me.TextBox4A.BackColor = System.Drawing.Color.White
        Me.TextBox4A.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4A.Location = New System.Drawing.Point(181, 131)
        Me.TextBox4A.Name = "TextBox4A"
        Me.TextBox4A.ReadOnly = True
        Me.TextBox4A.Size = New System.Drawing.Size(82, 29)
        Me.TextBox4A.TabIndex = 100
        Me.TextBox4A.TabStop = False
        Me.TextBox4A.Text = "-30dB"
        Me.TextBox4A.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxL4
        '
        Me.TextBoxL4.BackColor = System.Drawing.Color.White
        Me.TextBoxL4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxL4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxL4.Location = New System.Drawing.Point(26, 137)
        Me.TextBoxL4.Name = "TextBoxL4"
        Me.TextBoxL4.ReadOnly = True
        Me.TextBoxL4.Size = New System.Drawing.Size(27, 19)
        Me.TextBoxL4.TabIndex = 99
        Me.TextBoxL4.TabStop = False
        Me.TextBoxL4.Text = "F4"
        Me.TextBoxL4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox4C
        '
        Me.TextBox4C.BackColor = System.Drawing.Color.White
        Me.TextBox4C.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4C.Location = New System.Drawing.Point(59, 131)
        Me.TextBox4C.Name = "TextBox4C"
        Me.TextBox4C.ReadOnly = True
        Me.TextBox4C.Size = New System.Drawing.Size(111, 29)
        Me.TextBox4C.TabIndex = 98
        Me.TextBox4C.TabStop = False
        Me.TextBox4C.Text = "E21-E26"
        Me.TextBox4C.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox3A
        '
        Me.TextBox3A.BackColor = System.Drawing.Color.White
        Me.TextBox3A.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3A.Location = New System.Drawing.Point(181, 96)
        Me.TextBox3A.Name = "TextBox3A"
        Me.TextBox3A.ReadOnly = True
        Me.TextBox3A.Size = New System.Drawing.Size(82, 29)
        Me.TextBox3A.TabIndex = 97
        Me.TextBox3A.TabStop = False
        Me.TextBox3A.Text = "-30dB"
        Me.TextBox3A.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxL3
        '
        Me.TextBoxL3.BackColor = System.Drawing.Color.White
        Me.TextBoxL3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxL3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxL3.Location = New System.Drawing.Point(26, 102)
        Me.TextBoxL3.Name = "TextBoxL3"
        Me.TextBoxL3.ReadOnly = True
        Me.TextBoxL3.Size = New System.Drawing.Size(27, 19)
        Me.TextBoxL3.TabIndex = 96
        Me.TextBoxL3.TabStop = False
        Me.TextBoxL3.Text = "F3"
        Me.TextBoxL3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox3C
        '
        Me.TextBox3C.BackColor = System.Drawing.Color.White
        Me.TextBox3C.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3C.Location = New System.Drawing.Point(59, 96)
        Me.TextBox3C.Name = "TextBox3C"
        Me.TextBox3C.ReadOnly = True
        Me.TextBox3C.Size = New System.Drawing.Size(111, 29)
        Me.TextBox3C.TabIndex = 95
        Me.TextBox3C.TabStop = False
        Me.TextBox3C.Text = "E21-E26"
        Me.TextBox3C.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox2A
        '
        Me.TextBox2A.BackColor = System.Drawing.Color.White
        Me.TextBox2A.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2A.Location = New System.Drawing.Point(181, 61)
        Me.TextBox2A.Name = "TextBox2A"
        Me.TextBox2A.ReadOnly = True
        Me.TextBox2A.Size = New System.Drawing.Size(82, 29)
        Me.TextBox2A.TabIndex = 94
        Me.TextBox2A.TabStop = False
        Me.TextBox2A.Text = "-30dB"
        Me.TextBox2A.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxL2
        '
        Me.TextBoxL2.BackColor = System.Drawing.Color.White
        Me.TextBoxL2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxL2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxL2.Location = New System.Drawing.Point(26, 67)
        Me.TextBoxL2.Name = "TextBoxL2"
        Me.TextBoxL2.ReadOnly = True
        Me.TextBoxL2.Size = New System.Drawing.Size(27, 19)
        Me.TextBoxL2.TabIndex = 93
        Me.TextBoxL2.TabStop = False
        Me.TextBoxL2.Text = "F2"
        Me.TextBoxL2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox2C
        '
        Me.TextBox2C.BackColor = System.Drawing.Color.White
        Me.TextBox2C.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2C.Location = New System.Drawing.Point(59, 61)
        Me.TextBox2C.Name = "TextBox2C"
        Me.TextBox2C.ReadOnly = True
        Me.TextBox2C.Size = New System.Drawing.Size(111, 29)
        Me.TextBox2C.TabIndex = 92
        Me.TextBox2C.TabStop = False
        Me.TextBox2C.Text = "E21-E26"
        Me.TextBox2C.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox1A
        '
        Me.TextBox1A.BackColor = System.Drawing.Color.White
        Me.TextBox1A.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1A.Location = New System.Drawing.Point(181, 26)
        Me.TextBox1A.Name = "TextBox1A"
        Me.TextBox1A.ReadOnly = True
        Me.TextBox1A.Size = New System.Drawing.Size(82, 29)
        Me.TextBox1A.TabIndex = 91
        Me.TextBox1A.TabStop = False
        Me.TextBox1A.Text = "-30dB"
        Me.TextBox1A.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxL1
        '
        Me.TextBoxL1.BackColor = System.Drawing.Color.White
        Me.TextBoxL1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxL1.Location = New System.Drawing.Point(26, 32)
        Me.TextBoxL1.Name = "TextBoxL1"
        Me.TextBoxL1.ReadOnly = True
        Me.TextBoxL1.Size = New System.Drawing.Size(27, 19)
        Me.TextBoxL1.TabIndex = 90
        Me.TextBoxL1.TabStop = False
        Me.TextBoxL1.Text = "F1"
        Me.TextBoxL1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox1C
        '
        Me.TextBox1C.BackColor = System.Drawing.Color.White
        Me.TextBox1C.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1C.Location = New System.Drawing.Point(59, 26)
        Me.TextBox1C.Name = "TextBox1C"
        Me.TextBox1C.ReadOnly = True
        Me.TextBox1C.Size = New System.Drawing.Size(111, 29)
        Me.TextBox1C.TabIndex = 89
        Me.TextBox1C.TabStop = False
        Me.TextBox1C.Text = "E21-E26"
        Me.TextBox1C.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxDATA
        '
        Me.TextBoxDATA.BackColor = System.Drawing.Color.White
        Me.TextBoxDATA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxDATA.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxDATA.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDATA.Location = New System.Drawing.Point(12, 539)
        Me.TextBoxDATA.Name = "TextBoxDATA"
        Me.TextBoxDATA.ReadOnly = True
        Me.TextBoxDATA.Size = New System.Drawing.Size(632, 28)
        Me.TextBoxDATA.TabIndex = 34
        Me.TextBoxDATA.TabStop = False
        Me.TextBoxDATA.Text = "ITALIANO"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        Me.PrintDialog1.UseEXDialog = True
        '
        'PictureBoxLogo
        '
        Me.PictureBoxLogo.BackgroundImage = My.Resources.Resources._70x70_print
        Me.PictureBoxLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxLogo.Location = New System.Drawing.Point(308, 534)
        Me.PictureBoxLogo.Name = "PictureBoxLogo"
        Me.PictureBoxLogo.Size = New System.Drawing.Size(243, 39)
        Me.PictureBoxLogo.TabIndex = 35
        Me.PictureBoxLogo.TabStop = False
        '
        'TextBoxHAL
        '
        Me.TextBoxHAL.BackColor = System.Drawing.Color.White
        Me.TextBoxHAL.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxHAL.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHAL.Location = New System.Drawing.Point(690, 34)
        Me.TextBoxHAL.Name = "TextBoxHAL"
        Me.TextBoxHAL.ReadOnly = True
        Me.TextBoxHAL.Size = New System.Drawing.Size(79, 19)
        Me.TextBoxHAL.TabIndex = 66
        Me.TextBoxHAL.TabStop = False
        Me.TextBoxHAL.Text = "AUTOLEV"
        Me.TextBoxHAL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBoxHAL.Visible = False
        '
        'TextBoxAL
        '
        Me.TextBoxAL.BackColor = System.Drawing.Color.White
        Me.TextBoxAL.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAL.Location = New System.Drawing.Point(775, 28)
        Me.TextBoxAL.Name = "TextBoxAL"
        Me.TextBoxAL.ReadOnly = True
        Me.TextBoxAL.Size = New System.Drawing.Size(82, 26)
        Me.TextBoxAL.TabIndex = 65
        Me.TextBoxAL.TabStop = False
        Me.TextBoxAL.Text = "105dBuV"
        Me.TextBoxAL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxAL.Visible = False
        '
        'FormPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(887, 586)
        Me.Controls.Add(Me.PictureBoxLogo)
        Me.Controls.Add(Me.TextBoxDATA)
        Me.Controls.Add(Me.GroupBoxCelle)
        Me.Controls.Add(Me.GroupBoxConfig)
        Me.Controls.Add(Me.GroupBoxDati)
        Me.Controls.Add(Me.ButtonPRINT)
        Me.Controls.Add(Me.ButtonBACK)
        Me.Controls.Add(Me.TextBoxMSG)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FormPrint"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GroupBoxDati.ResumeLayout(False)
        Me.GroupBoxDati.PerformLayout()
        Me.GroupBoxConfig.ResumeLayout(False)
        Me.GroupBoxConfig.PerformLayout()
        CType(Me.PictureBoxSAT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxB3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxB1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxU4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxU3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxU2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxU1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxCelle.ResumeLayout(False)
        Me.GroupBoxCelle.PerformLayout()
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
