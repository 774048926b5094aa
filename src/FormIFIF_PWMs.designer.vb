Partial Class FormIFIF_PWMs
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.NumericUpDownAGC = New System.Windows.Forms.NumericUpDown()
        Me.TextBoxAGC = New System.Windows.Forms.TextBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.TextBoxData = New System.Windows.Forms.TextBox()
        Me.TextBoxVolt = New System.Windows.Forms.TextBox()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.TextBoxNS = New System.Windows.Forms.TextBox()
        Me.ButtonSetNS = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.NumericUpDownUB = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBoxPSW = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBoxPSWG = New System.Windows.Forms.TextBox()
        Me.ButtonReadNS = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.ComboBoxBanda = New System.Windows.Forms.ComboBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.ButtonCFG = New System.Windows.Forms.Button()
        Me.ButtonReboot = New System.Windows.Forms.Button()
        Me.NumericUpDownPilota = New System.Windows.Forms.NumericUpDown()
        Me.Button1pilota = New System.Windows.Forms.Button()
        Me.ButtonPilotaOFF = New System.Windows.Forms.Button()
        Me.ButtonPilotaON = New System.Windows.Forms.Button()
        Me.ButtonTemp = New System.Windows.Forms.Button()
        Me.TextBoxTemp = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.TextBoxLow = New System.Windows.Forms.TextBox()
        Me.TextBoxHigh = New System.Windows.Forms.TextBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.TextBox15lowV = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox15low = New System.Windows.Forms.TextBox()
        Me.TextBox15highV = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox15high = New System.Windows.Forms.TextBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.TextBox30db = New System.Windows.Forms.TextBox()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.TextBox29db = New System.Windows.Forms.TextBox()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.TextBox28db = New System.Windows.Forms.TextBox()
        Me.TextBox33 = New System.Windows.Forms.TextBox()
        Me.TextBox27db = New System.Windows.Forms.TextBox()
        Me.TextBox37 = New System.Windows.Forms.TextBox()
        Me.TextBox26db = New System.Windows.Forms.TextBox()
        Me.TextBox41 = New System.Windows.Forms.TextBox()
        Me.TextBox25db = New System.Windows.Forms.TextBox()
        Me.TextBox45 = New System.Windows.Forms.TextBox()
        Me.TextBox24db = New System.Windows.Forms.TextBox()
        Me.TextBox49 = New System.Windows.Forms.TextBox()
        Me.TextBox23db = New System.Windows.Forms.TextBox()
        Me.TextBox53 = New System.Windows.Forms.TextBox()
        Me.TextBox22db = New System.Windows.Forms.TextBox()
        Me.TextBox57 = New System.Windows.Forms.TextBox()
        Me.TextBox21db = New System.Windows.Forms.TextBox()
        Me.TextBox38 = New System.Windows.Forms.TextBox()
        Me.TextBox20db = New System.Windows.Forms.TextBox()
        Me.TextBox40 = New System.Windows.Forms.TextBox()
        Me.TextBox19db = New System.Windows.Forms.TextBox()
        Me.TextBox42 = New System.Windows.Forms.TextBox()
        Me.TextBox18db = New System.Windows.Forms.TextBox()
        Me.TextBox44 = New System.Windows.Forms.TextBox()
        Me.TextBox17db = New System.Windows.Forms.TextBox()
        Me.TextBox46 = New System.Windows.Forms.TextBox()
        Me.TextBox16db = New System.Windows.Forms.TextBox()
        Me.TextBox48 = New System.Windows.Forms.TextBox()
        Me.TextBox15db = New System.Windows.Forms.TextBox()
        Me.TextBox50 = New System.Windows.Forms.TextBox()
        Me.TextBox14db = New System.Windows.Forms.TextBox()
        Me.TextBox52 = New System.Windows.Forms.TextBox()
        Me.TextBox13db = New System.Windows.Forms.TextBox()
        Me.TextBox54 = New System.Windows.Forms.TextBox()
        Me.TextBox12db = New System.Windows.Forms.TextBox()
        Me.TextBox56 = New System.Windows.Forms.TextBox()
        Me.TextBox11db = New System.Windows.Forms.TextBox()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.TextBox10db = New System.Windows.Forms.TextBox()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.TextBox9db = New System.Windows.Forms.TextBox()
        Me.TextBox32 = New System.Windows.Forms.TextBox()
        Me.TextBox8db = New System.Windows.Forms.TextBox()
        Me.TextBox34 = New System.Windows.Forms.TextBox()
        Me.TextBox7db = New System.Windows.Forms.TextBox()
        Me.TextBox36 = New System.Windows.Forms.TextBox()
        Me.TextBox6db = New System.Windows.Forms.TextBox()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.TextBox5db = New System.Windows.Forms.TextBox()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.TextBox4db = New System.Windows.Forms.TextBox()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.TextBox3db = New System.Windows.Forms.TextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.TextBox2db = New System.Windows.Forms.TextBox()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.TextBox1db = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.TextBox0db = New System.Windows.Forms.TextBox()
        Me.ButtonLeggiSoglie = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.ButtonScriviSoglie = New System.Windows.Forms.Button()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.TextBoxOver = New System.Windows.Forms.TextBox()
        Me.TextBoxOvercurrent = New System.Windows.Forms.TextBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.GroupBoxCOLLAUDO = New System.Windows.Forms.GroupBox()
        Me.CheckBoxNSERIE = New System.Windows.Forms.CheckBox()
        Me.CheckBoxStrum = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAvanti = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAudio = New System.Windows.Forms.CheckBox()
        Me.ButtonRitrasmetti = New System.Windows.Forms.Button()
        Me.ButtonAvanti = New System.Windows.Forms.Button()
        Me.ButtonStop = New System.Windows.Forms.Button()
        Me.ButtonStart = New System.Windows.Forms.Button()
        Me.ButtonFileColl = New System.Windows.Forms.Button()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBoxNH = New System.Windows.Forms.TextBox()
        Me.TextBoxMH = New System.Windows.Forms.TextBox()
        Me.TextBoxLH = New System.Windows.Forms.TextBox()
        Me.TextBoxNL = New System.Windows.Forms.TextBox()
        Me.TextBoxML = New System.Windows.Forms.TextBox()
        Me.TextBoxLL = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxLEV = New System.Windows.Forms.TextBox()
        Me.TextBoxNM = New System.Windows.Forms.TextBox()
        Me.TextBoxMER = New System.Windows.Forms.TextBox()
        Me.TextBoxStep = New System.Windows.Forms.TextBox()
        Me.TextBoxCommenti = New System.Windows.Forms.TextBox()
        Me.TrackBarColl = New System.Windows.Forms.TrackBar()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.TextBoxIP_FIELD = New System.Windows.Forms.TextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.TimerComando = New System.Windows.Forms.Timer(Me.components)
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.TextBoxNtent = New System.Windows.Forms.TextBox()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownAGC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.NumericUpDownUB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.NumericUpDownPilota, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBoxCOLLAUDO.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        CType(Me.TrackBarColl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.SuspendLayout()
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown1.Location = New System.Drawing.Point(10, 19)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(120, 31)
        Me.NumericUpDown1.TabIndex = 0
        Me.NumericUpDown1.TabStop = False
        Me.NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button1
        '
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(136, 19)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(108, 31)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "PWM1(33)"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(250, 28)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(96, 15)
        Me.TextBox1.TabIndex = 2
        Me.TextBox1.Text = "Atten 0-20dB"
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.White
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(250, 65)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(96, 15)
        Me.TextBox2.TabIndex = 5
        Me.TextBox2.Text = "22KHz LNB2"
        '
        'Button2
        '
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(136, 56)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(108, 31)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "PWM2 (59)"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown2.Location = New System.Drawing.Point(10, 56)
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(120, 31)
        Me.NumericUpDown2.TabIndex = 3
        Me.NumericUpDown2.TabStop = False
        Me.NumericUpDown2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.White
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(250, 102)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(96, 15)
        Me.TextBox3.TabIndex = 8
        Me.TextBox3.Text = "22KHz LNB3"
        '
        'Button3
        '
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(136, 93)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(108, 31)
        Me.Button3.TabIndex = 7
        Me.Button3.Text = "PWM3 (3)"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'NumericUpDown3
        '
        Me.NumericUpDown3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown3.Location = New System.Drawing.Point(10, 93)
        Me.NumericUpDown3.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Size = New System.Drawing.Size(120, 31)
        Me.NumericUpDown3.TabIndex = 6
        Me.NumericUpDown3.TabStop = False
        Me.NumericUpDown3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.White
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(250, 139)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(96, 15)
        Me.TextBox4.TabIndex = 11
        Me.TextBox4.Text = "22KHz LNB4"
        '
        'Button4
        '
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(136, 130)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(108, 31)
        Me.Button4.TabIndex = 10
        Me.Button4.Text = "PWM4 (6)"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'NumericUpDown4
        '
        Me.NumericUpDown4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown4.Location = New System.Drawing.Point(10, 130)
        Me.NumericUpDown4.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Size = New System.Drawing.Size(120, 31)
        Me.NumericUpDown4.TabIndex = 9
        Me.NumericUpDown4.TabStop = False
        Me.NumericUpDown4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.Color.White
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.Location = New System.Drawing.Point(250, 176)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.Size = New System.Drawing.Size(96, 15)
        Me.TextBox5.TabIndex = 14
        Me.TextBox5.Text = "22KHz LNB1"
        '
        'Button5
        '
        Me.Button5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(136, 167)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(108, 31)
        Me.Button5.TabIndex = 13
        Me.Button5.Text = "PWM5 (8)"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'NumericUpDown5
        '
        Me.NumericUpDown5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown5.Location = New System.Drawing.Point(10, 167)
        Me.NumericUpDown5.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Size = New System.Drawing.Size(120, 31)
        Me.NumericUpDown5.TabIndex = 12
        Me.NumericUpDown5.TabStop = False
        Me.NumericUpDown5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.Color.White
        Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.Location = New System.Drawing.Point(17, 77)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.Size = New System.Drawing.Size(96, 15)
        Me.TextBox6.TabIndex = 17
        Me.TextBox6.TabStop = False
        Me.TextBox6.Text = "AGC EN5520"
        '
        'Button6
        '
        Me.Button6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(227, 41)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(108, 31)
        Me.Button6.TabIndex = 16
        Me.Button6.Text = "EN5520"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'NumericUpDownAGC
        '
        Me.NumericUpDownAGC.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDownAGC.Location = New System.Drawing.Point(6, 40)
        Me.NumericUpDownAGC.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.NumericUpDownAGC.Minimum = New Decimal(New Integer() {16, 0, 0, -2147483648})
        Me.NumericUpDownAGC.Name = "NumericUpDownAGC"
        Me.NumericUpDownAGC.Size = New System.Drawing.Size(120, 31)
        Me.NumericUpDownAGC.TabIndex = 15
        Me.NumericUpDownAGC.TabStop = False
        Me.NumericUpDownAGC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxAGC
        '
        Me.TextBoxAGC.BackColor = System.Drawing.Color.White
        Me.TextBoxAGC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxAGC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAGC.Location = New System.Drawing.Point(6, 19)
        Me.TextBoxAGC.Name = "TextBoxAGC"
        Me.TextBoxAGC.ReadOnly = True
        Me.TextBoxAGC.Size = New System.Drawing.Size(120, 15)
        Me.TextBoxAGC.TabIndex = 18
        Me.TextBoxAGC.Text = "+0dB (16)"
        Me.TextBoxAGC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(11, 162)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(46, 17)
        Me.CheckBox1.TabIndex = 19
        Me.CheckBox1.Text = "OFF"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(63, 153)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(108, 31)
        Me.Button7.TabIndex = 20
        Me.Button7.Text = "-10dB fissi"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.Color.White
        Me.TextBox7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.Location = New System.Drawing.Point(177, 161)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ReadOnly = True
        Me.TextBox7.Size = New System.Drawing.Size(96, 15)
        Me.TextBox7.TabIndex = 21
        Me.TextBox7.TabStop = False
        Me.TextBox7.Text = "ATTEN FISSO"
        '
        'Button8
        '
        Me.Button8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Location = New System.Drawing.Point(156, 19)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(108, 31)
        Me.Button8.TabIndex = 23
        Me.Button8.Text = "LEGGI ADC"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.RadioButton1.Location = New System.Drawing.Point(10, 24)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(130, 17)
        Me.RadioButton1.TabIndex = 24
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "AN2/RA2 (22) --> 15V"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.ForeColor = System.Drawing.Color.Black
        Me.RadioButton2.Location = New System.Drawing.Point(10, 43)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(130, 17)
        Me.RadioButton2.TabIndex = 25
        Me.RadioButton2.Text = "AN4/RA5 (27) --> 15V"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RadioButton3.Location = New System.Drawing.Point(10, 63)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(139, 17)
        Me.RadioButton3.TabIndex = 26
        Me.RadioButton3.Text = "AN7/RF2 (16) --> I DIFF"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'TextBoxData
        '
        Me.TextBoxData.BackColor = System.Drawing.Color.White
        Me.TextBoxData.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxData.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxData.Location = New System.Drawing.Point(156, 56)
        Me.TextBoxData.Name = "TextBoxData"
        Me.TextBoxData.ReadOnly = True
        Me.TextBoxData.Size = New System.Drawing.Size(108, 31)
        Me.TextBoxData.TabIndex = 27
        Me.TextBoxData.Text = "0"
        Me.TextBoxData.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxVolt
        '
        Me.TextBoxVolt.BackColor = System.Drawing.Color.White
        Me.TextBoxVolt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxVolt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxVolt.Location = New System.Drawing.Point(156, 93)
        Me.TextBoxVolt.Name = "TextBoxVolt"
        Me.TextBoxVolt.ReadOnly = True
        Me.TextBoxVolt.Size = New System.Drawing.Size(108, 15)
        Me.TextBoxVolt.TabIndex = 28
        Me.TextBoxVolt.TabStop = False
        Me.TextBoxVolt.Text = "0V"
        Me.TextBoxVolt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.RadioButton4.Location = New System.Drawing.Point(10, 82)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(135, 17)
        Me.RadioButton4.TabIndex = 29
        Me.RadioButton4.Text = "AN11/RF6 (12) --> 18V"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'TextBoxNS
        '
        Me.TextBoxNS.BackColor = System.Drawing.Color.Yellow
        Me.TextBoxNS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxNS.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNS.Location = New System.Drawing.Point(9, 28)
        Me.TextBoxNS.Name = "TextBoxNS"
        Me.TextBoxNS.Size = New System.Drawing.Size(164, 38)
        Me.TextBoxNS.TabIndex = 30
        Me.TextBoxNS.TabStop = False
        Me.TextBoxNS.Text = "65536"
        Me.TextBoxNS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonSetNS
        '
        Me.ButtonSetNS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonSetNS.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSetNS.Location = New System.Drawing.Point(179, 28)
        Me.ButtonSetNS.Name = "ButtonSetNS"
        Me.ButtonSetNS.Size = New System.Drawing.Size(167, 38)
        Me.ButtonSetNS.TabIndex = 31
        Me.ButtonSetNS.Text = "IMPOSTA"
        Me.ButtonSetNS.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown1)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown2)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown3)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.TextBox3)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown4)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.TextBox4)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown5)
        Me.GroupBox1.Controls.Add(Me.Button5)
        Me.GroupBox1.Controls.Add(Me.TextBox5)
        Me.GroupBox1.Location = New System.Drawing.Point(372, 59)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(350, 206)
        Me.GroupBox1.TabIndex = 32
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "PWMs"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RadioButton6)
        Me.GroupBox2.Controls.Add(Me.RadioButton5)
        Me.GroupBox2.Controls.Add(Me.RadioButton1)
        Me.GroupBox2.Controls.Add(Me.Button8)
        Me.GroupBox2.Controls.Add(Me.RadioButton2)
        Me.GroupBox2.Controls.Add(Me.RadioButton3)
        Me.GroupBox2.Controls.Add(Me.RadioButton4)
        Me.GroupBox2.Controls.Add(Me.TextBoxData)
        Me.GroupBox2.Controls.Add(Me.TextBoxVolt)
        Me.GroupBox2.Location = New System.Drawing.Point(337, 103)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(350, 149)
        Me.GroupBox2.TabIndex = 33
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "ADCs"
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.ForeColor = System.Drawing.Color.Black
        Me.RadioButton6.Location = New System.Drawing.Point(10, 120)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(144, 17)
        Me.RadioButton6.TabIndex = 31
        Me.RadioButton6.Text = "AN3/RA3 (21) --> TRIM2"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.ForeColor = System.Drawing.Color.Black
        Me.RadioButton5.Location = New System.Drawing.Point(10, 102)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(144, 17)
        Me.RadioButton5.TabIndex = 30
        Me.RadioButton5.Text = "AN1/RA1 (23) --> TRIM1"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CheckBox2)
        Me.GroupBox3.Controls.Add(Me.TextBox23)
        Me.GroupBox3.Controls.Add(Me.NumericUpDownUB)
        Me.GroupBox3.Controls.Add(Me.NumericUpDownAGC)
        Me.GroupBox3.Controls.Add(Me.Button6)
        Me.GroupBox3.Controls.Add(Me.TextBox6)
        Me.GroupBox3.Controls.Add(Me.TextBoxAGC)
        Me.GroupBox3.Controls.Add(Me.CheckBox1)
        Me.GroupBox3.Controls.Add(Me.TextBox7)
        Me.GroupBox3.Controls.Add(Me.Button7)
        Me.GroupBox3.Location = New System.Drawing.Point(303, 66)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(351, 190)
        Me.GroupBox3.TabIndex = 34
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "ATTEN"
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(148, 76)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(45, 17)
        Me.CheckBox2.TabIndex = 24
        Me.CheckBox2.Text = "ALL"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'TextBox23
        '
        Me.TextBox23.BackColor = System.Drawing.Color.White
        Me.TextBox23.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox23.Location = New System.Drawing.Point(131, 20)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.ReadOnly = True
        Me.TextBox23.Size = New System.Drawing.Size(76, 15)
        Me.TextBox23.TabIndex = 23
        Me.TextBox23.TabStop = False
        Me.TextBox23.Text = "UB"
        Me.TextBox23.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NumericUpDownUB
        '
        Me.NumericUpDownUB.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDownUB.Location = New System.Drawing.Point(132, 40)
        Me.NumericUpDownUB.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.NumericUpDownUB.Name = "NumericUpDownUB"
        Me.NumericUpDownUB.Size = New System.Drawing.Size(76, 31)
        Me.NumericUpDownUB.TabIndex = 22
        Me.NumericUpDownUB.TabStop = False
        Me.NumericUpDownUB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TextBox9)
        Me.GroupBox4.Controls.Add(Me.TextBoxPSW)
        Me.GroupBox4.Controls.Add(Me.TextBox8)
        Me.GroupBox4.Controls.Add(Me.TextBoxPSWG)
        Me.GroupBox4.Controls.Add(Me.ButtonReadNS)
        Me.GroupBox4.Controls.Add(Me.ButtonSetNS)
        Me.GroupBox4.Controls.Add(Me.TextBoxNS)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(355, 120)
        Me.GroupBox4.TabIndex = 35
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "NUMERO DI SERIE"
        '
        'TextBox9
        '
        Me.TextBox9.BackColor = System.Drawing.Color.White
        Me.TextBox9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox9.Location = New System.Drawing.Point(6, 75)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.ReadOnly = True
        Me.TextBox9.Size = New System.Drawing.Size(106, 15)
        Me.TextBox9.TabIndex = 35
        Me.TextBox9.TabStop = False
        Me.TextBox9.Text = "PASSWORD:"
        '
        'TextBoxPSW
        '
        Me.TextBoxPSW.BackColor = System.Drawing.Color.White
        Me.TextBoxPSW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxPSW.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxPSW.Location = New System.Drawing.Point(118, 75)
        Me.TextBoxPSW.Name = "TextBoxPSW"
        Me.TextBoxPSW.ReadOnly = True
        Me.TextBoxPSW.Size = New System.Drawing.Size(55, 15)
        Me.TextBoxPSW.TabIndex = 34
        Me.TextBoxPSW.TabStop = False
        Me.TextBoxPSW.Text = "0"
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = System.Drawing.Color.White
        Me.TextBox8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox8.Location = New System.Drawing.Point(6, 95)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.ReadOnly = True
        Me.TextBox8.Size = New System.Drawing.Size(106, 15)
        Me.TextBox8.TabIndex = 33
        Me.TextBox8.TabStop = False
        Me.TextBox8.Text = "PSW GLOBALE:"
        '
        'TextBoxPSWG
        '
        Me.TextBoxPSWG.BackColor = System.Drawing.Color.White
        Me.TextBoxPSWG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxPSWG.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxPSWG.Location = New System.Drawing.Point(118, 95)
        Me.TextBoxPSWG.Name = "TextBoxPSWG"
        Me.TextBoxPSWG.ReadOnly = True
        Me.TextBoxPSWG.Size = New System.Drawing.Size(55, 15)
        Me.TextBoxPSWG.TabIndex = 22
        Me.TextBoxPSWG.TabStop = False
        Me.TextBoxPSWG.Text = "555"
        '
        'ButtonReadNS
        '
        Me.ButtonReadNS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonReadNS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonReadNS.Location = New System.Drawing.Point(179, 72)
        Me.ButtonReadNS.Name = "ButtonReadNS"
        Me.ButtonReadNS.Size = New System.Drawing.Size(167, 38)
        Me.ButtonReadNS.TabIndex = 32
        Me.ButtonReadNS.Text = "LEGGI"
        Me.ButtonReadNS.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.ComboBoxBanda)
        Me.GroupBox5.Controls.Add(Me.Button9)
        Me.GroupBox5.Controls.Add(Me.ButtonCFG)
        Me.GroupBox5.Controls.Add(Me.ButtonReboot)
        Me.GroupBox5.Controls.Add(Me.NumericUpDownPilota)
        Me.GroupBox5.Controls.Add(Me.Button1pilota)
        Me.GroupBox5.Controls.Add(Me.ButtonPilotaOFF)
        Me.GroupBox5.Controls.Add(Me.ButtonPilotaON)
        Me.GroupBox5.Location = New System.Drawing.Point(287, 60)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(410, 169)
        Me.GroupBox5.TabIndex = 35
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "COMANDI"
        '
        'ComboBoxBanda
        '
        Me.ComboBoxBanda.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxBanda.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxBanda.FormattingEnabled = True
        Me.ComboBoxBanda.Items.AddRange(New Object() {"VL", "VH", "HL", "HH"})
        Me.ComboBoxBanda.Location = New System.Drawing.Point(324, 16)
        Me.ComboBoxBanda.Name = "ComboBoxBanda"
        Me.ComboBoxBanda.Size = New System.Drawing.Size(68, 33)
        Me.ComboBoxBanda.TabIndex = 26
        Me.ComboBoxBanda.TabStop = False
        Me.ComboBoxBanda.Text = "VL"
        '
        'Button9
        '
        Me.Button9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(214, 13)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(104, 40)
        Me.Button9.TabIndex = 25
        Me.Button9.Text = "SWITCH TO LEGACY"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'ButtonCFG
        '
        Me.ButtonCFG.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonCFG.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonCFG.Location = New System.Drawing.Point(214, 129)
        Me.ButtonCFG.Name = "ButtonCFG"
        Me.ButtonCFG.Size = New System.Drawing.Size(104, 25)
        Me.ButtonCFG.TabIndex = 24
        Me.ButtonCFG.Text = "CFG"
        Me.ButtonCFG.UseVisualStyleBackColor = True
        '
        'ButtonReboot
        '
        Me.ButtonReboot.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonReboot.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonReboot.Location = New System.Drawing.Point(214, 70)
        Me.ButtonReboot.Name = "ButtonReboot"
        Me.ButtonReboot.Size = New System.Drawing.Size(104, 25)
        Me.ButtonReboot.TabIndex = 23
        Me.ButtonReboot.Text = "REBOOT"
        Me.ButtonReboot.UseVisualStyleBackColor = True
        '
        'NumericUpDownPilota
        '
        Me.NumericUpDownPilota.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDownPilota.Location = New System.Drawing.Point(80, 128)
        Me.NumericUpDownPilota.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.NumericUpDownPilota.Name = "NumericUpDownPilota"
        Me.NumericUpDownPilota.Size = New System.Drawing.Size(65, 26)
        Me.NumericUpDownPilota.TabIndex = 22
        Me.NumericUpDownPilota.TabStop = False
        Me.NumericUpDownPilota.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button1pilota
        '
        Me.Button1pilota.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1pilota.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1pilota.Location = New System.Drawing.Point(4, 128)
        Me.Button1pilota.Name = "Button1pilota"
        Me.Button1pilota.Size = New System.Drawing.Size(70, 26)
        Me.Button1pilota.TabIndex = 18
        Me.Button1pilota.Text = "PILOTA"
        Me.Button1pilota.UseVisualStyleBackColor = True
        '
        'ButtonPilotaOFF
        '
        Me.ButtonPilotaOFF.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonPilotaOFF.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonPilotaOFF.Location = New System.Drawing.Point(4, 68)
        Me.ButtonPilotaOFF.Name = "ButtonPilotaOFF"
        Me.ButtonPilotaOFF.Size = New System.Drawing.Size(141, 28)
        Me.ButtonPilotaOFF.TabIndex = 17
        Me.ButtonPilotaOFF.Text = "PILOTA TUTTI OFF"
        Me.ButtonPilotaOFF.UseVisualStyleBackColor = True
        '
        'ButtonPilotaON
        '
        Me.ButtonPilotaON.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonPilotaON.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonPilotaON.Location = New System.Drawing.Point(4, 13)
        Me.ButtonPilotaON.Name = "ButtonPilotaON"
        Me.ButtonPilotaON.Size = New System.Drawing.Size(141, 29)
        Me.ButtonPilotaON.TabIndex = 16
        Me.ButtonPilotaON.Text = "PILOTA TUTTI ON"
        Me.ButtonPilotaON.UseVisualStyleBackColor = True
        '
        'ButtonTemp
        '
        Me.ButtonTemp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonTemp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonTemp.Location = New System.Drawing.Point(10, 16)
        Me.ButtonTemp.Name = "ButtonTemp"
        Me.ButtonTemp.Size = New System.Drawing.Size(90, 25)
        Me.ButtonTemp.TabIndex = 26
        Me.ButtonTemp.Text = "TEMP °C"
        Me.ButtonTemp.UseVisualStyleBackColor = True
        '
        'TextBoxTemp
        '
        Me.TextBoxTemp.BackColor = System.Drawing.Color.White
        Me.TextBoxTemp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxTemp.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTemp.Location = New System.Drawing.Point(109, 15)
        Me.TextBoxTemp.Name = "TextBoxTemp"
        Me.TextBoxTemp.ReadOnly = True
        Me.TextBoxTemp.Size = New System.Drawing.Size(108, 26)
        Me.TextBoxTemp.TabIndex = 30
        Me.TextBoxTemp.Text = "0"
        Me.TextBoxTemp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.TextBoxLow)
        Me.GroupBox6.Controls.Add(Me.TextBoxHigh)
        Me.GroupBox6.Controls.Add(Me.TextBoxTemp)
        Me.GroupBox6.Controls.Add(Me.ButtonTemp)
        Me.GroupBox6.Location = New System.Drawing.Point(368, 122)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(355, 56)
        Me.GroupBox6.TabIndex = 36
        Me.GroupBox6.TabStop = False
        '
        'TextBoxLow
        '
        Me.TextBoxLow.BackColor = System.Drawing.Color.White
        Me.TextBoxLow.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxLow.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLow.Location = New System.Drawing.Point(282, 15)
        Me.TextBoxLow.Name = "TextBoxLow"
        Me.TextBoxLow.ReadOnly = True
        Me.TextBoxLow.Size = New System.Drawing.Size(54, 26)
        Me.TextBoxLow.TabIndex = 32
        Me.TextBoxLow.Text = "0"
        Me.TextBoxLow.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHigh
        '
        Me.TextBoxHigh.BackColor = System.Drawing.Color.White
        Me.TextBoxHigh.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxHigh.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHigh.Location = New System.Drawing.Point(227, 15)
        Me.TextBoxHigh.Name = "TextBoxHigh"
        Me.TextBoxHigh.ReadOnly = True
        Me.TextBoxHigh.Size = New System.Drawing.Size(54, 26)
        Me.TextBoxHigh.TabIndex = 31
        Me.TextBoxHigh.Text = "0"
        Me.TextBoxHigh.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.TextBox15lowV)
        Me.GroupBox7.Controls.Add(Me.TextBox12)
        Me.GroupBox7.Controls.Add(Me.TextBox15low)
        Me.GroupBox7.Controls.Add(Me.TextBox15highV)
        Me.GroupBox7.Controls.Add(Me.TextBox14)
        Me.GroupBox7.Controls.Add(Me.TextBox15high)
        Me.GroupBox7.ForeColor = System.Drawing.Color.Black
        Me.GroupBox7.Location = New System.Drawing.Point(6, 10)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(179, 84)
        Me.GroupBox7.TabIndex = 37
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "SOGLIE ALIMENTATORE 15V"
        '
        'TextBox15lowV
        '
        Me.TextBox15lowV.BackColor = System.Drawing.Color.White
        Me.TextBox15lowV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox15lowV.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox15lowV.ForeColor = System.Drawing.Color.Black
        Me.TextBox15lowV.Location = New System.Drawing.Point(29, 64)
        Me.TextBox15lowV.Name = "TextBox15lowV"
        Me.TextBox15lowV.ReadOnly = True
        Me.TextBox15lowV.Size = New System.Drawing.Size(61, 15)
        Me.TextBox15lowV.TabIndex = 39
        Me.TextBox15lowV.TabStop = False
        Me.TextBox15lowV.Text = "14V"
        Me.TextBox15lowV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox12
        '
        Me.TextBox12.BackColor = System.Drawing.Color.White
        Me.TextBox12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox12.ForeColor = System.Drawing.Color.Black
        Me.TextBox12.Location = New System.Drawing.Point(29, 13)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.ReadOnly = True
        Me.TextBox12.Size = New System.Drawing.Size(61, 15)
        Me.TextBox12.TabIndex = 37
        Me.TextBox12.TabStop = False
        Me.TextBox12.Text = "LOW"
        Me.TextBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox15low
        '
        Me.TextBox15low.BackColor = System.Drawing.Color.White
        Me.TextBox15low.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox15low.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox15low.ForeColor = System.Drawing.Color.Black
        Me.TextBox15low.Location = New System.Drawing.Point(29, 32)
        Me.TextBox15low.Name = "TextBox15low"
        Me.TextBox15low.Size = New System.Drawing.Size(61, 26)
        Me.TextBox15low.TabIndex = 38
        Me.TextBox15low.Text = "560"
        Me.TextBox15low.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox15highV
        '
        Me.TextBox15highV.BackColor = System.Drawing.Color.White
        Me.TextBox15highV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox15highV.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox15highV.ForeColor = System.Drawing.Color.Black
        Me.TextBox15highV.Location = New System.Drawing.Point(96, 64)
        Me.TextBox15highV.Name = "TextBox15highV"
        Me.TextBox15highV.ReadOnly = True
        Me.TextBox15highV.Size = New System.Drawing.Size(61, 15)
        Me.TextBox15highV.TabIndex = 36
        Me.TextBox15highV.TabStop = False
        Me.TextBox15highV.Text = "16V"
        Me.TextBox15highV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox14
        '
        Me.TextBox14.BackColor = System.Drawing.Color.White
        Me.TextBox14.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox14.ForeColor = System.Drawing.Color.Black
        Me.TextBox14.Location = New System.Drawing.Point(96, 13)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.ReadOnly = True
        Me.TextBox14.Size = New System.Drawing.Size(61, 15)
        Me.TextBox14.TabIndex = 34
        Me.TextBox14.TabStop = False
        Me.TextBox14.Text = "HIGH"
        Me.TextBox14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox15high
        '
        Me.TextBox15high.BackColor = System.Drawing.Color.White
        Me.TextBox15high.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox15high.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox15high.ForeColor = System.Drawing.Color.Black
        Me.TextBox15high.Location = New System.Drawing.Point(96, 32)
        Me.TextBox15high.Name = "TextBox15high"
        Me.TextBox15high.Size = New System.Drawing.Size(61, 26)
        Me.TextBox15high.TabIndex = 35
        Me.TextBox15high.Text = "640"
        Me.TextBox15high.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.TextBox21)
        Me.GroupBox8.Controls.Add(Me.TextBox30db)
        Me.GroupBox8.Controls.Add(Me.TextBox25)
        Me.GroupBox8.Controls.Add(Me.TextBox29db)
        Me.GroupBox8.Controls.Add(Me.TextBox29)
        Me.GroupBox8.Controls.Add(Me.TextBox28db)
        Me.GroupBox8.Controls.Add(Me.TextBox33)
        Me.GroupBox8.Controls.Add(Me.TextBox27db)
        Me.GroupBox8.Controls.Add(Me.TextBox37)
        Me.GroupBox8.Controls.Add(Me.TextBox26db)
        Me.GroupBox8.Controls.Add(Me.TextBox41)
        Me.GroupBox8.Controls.Add(Me.TextBox25db)
        Me.GroupBox8.Controls.Add(Me.TextBox45)
        Me.GroupBox8.Controls.Add(Me.TextBox24db)
        Me.GroupBox8.Controls.Add(Me.TextBox49)
        Me.GroupBox8.Controls.Add(Me.TextBox23db)
        Me.GroupBox8.Controls.Add(Me.TextBox53)
        Me.GroupBox8.Controls.Add(Me.TextBox22db)
        Me.GroupBox8.Controls.Add(Me.TextBox57)
        Me.GroupBox8.Controls.Add(Me.TextBox21db)
        Me.GroupBox8.Controls.Add(Me.TextBox38)
        Me.GroupBox8.Controls.Add(Me.TextBox20db)
        Me.GroupBox8.Controls.Add(Me.TextBox40)
        Me.GroupBox8.Controls.Add(Me.TextBox19db)
        Me.GroupBox8.Controls.Add(Me.TextBox42)
        Me.GroupBox8.Controls.Add(Me.TextBox18db)
        Me.GroupBox8.Controls.Add(Me.TextBox44)
        Me.GroupBox8.Controls.Add(Me.TextBox17db)
        Me.GroupBox8.Controls.Add(Me.TextBox46)
        Me.GroupBox8.Controls.Add(Me.TextBox16db)
        Me.GroupBox8.Controls.Add(Me.TextBox48)
        Me.GroupBox8.Controls.Add(Me.TextBox15db)
        Me.GroupBox8.Controls.Add(Me.TextBox50)
        Me.GroupBox8.Controls.Add(Me.TextBox14db)
        Me.GroupBox8.Controls.Add(Me.TextBox52)
        Me.GroupBox8.Controls.Add(Me.TextBox13db)
        Me.GroupBox8.Controls.Add(Me.TextBox54)
        Me.GroupBox8.Controls.Add(Me.TextBox12db)
        Me.GroupBox8.Controls.Add(Me.TextBox56)
        Me.GroupBox8.Controls.Add(Me.TextBox11db)
        Me.GroupBox8.Controls.Add(Me.TextBox28)
        Me.GroupBox8.Controls.Add(Me.TextBox10db)
        Me.GroupBox8.Controls.Add(Me.TextBox30)
        Me.GroupBox8.Controls.Add(Me.TextBox9db)
        Me.GroupBox8.Controls.Add(Me.TextBox32)
        Me.GroupBox8.Controls.Add(Me.TextBox8db)
        Me.GroupBox8.Controls.Add(Me.TextBox34)
        Me.GroupBox8.Controls.Add(Me.TextBox7db)
        Me.GroupBox8.Controls.Add(Me.TextBox36)
        Me.GroupBox8.Controls.Add(Me.TextBox6db)
        Me.GroupBox8.Controls.Add(Me.TextBox26)
        Me.GroupBox8.Controls.Add(Me.TextBox5db)
        Me.GroupBox8.Controls.Add(Me.TextBox24)
        Me.GroupBox8.Controls.Add(Me.TextBox4db)
        Me.GroupBox8.Controls.Add(Me.TextBox22)
        Me.GroupBox8.Controls.Add(Me.TextBox3db)
        Me.GroupBox8.Controls.Add(Me.TextBox20)
        Me.GroupBox8.Controls.Add(Me.TextBox2db)
        Me.GroupBox8.Controls.Add(Me.TextBox17)
        Me.GroupBox8.Controls.Add(Me.TextBox1db)
        Me.GroupBox8.Controls.Add(Me.TextBox16)
        Me.GroupBox8.Controls.Add(Me.TextBox0db)
        Me.GroupBox8.Location = New System.Drawing.Point(191, 10)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(751, 174)
        Me.GroupBox8.TabIndex = 40
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "SOGLIE ATTEN 20dB"
        '
        'TextBox21
        '
        Me.TextBox21.BackColor = System.Drawing.Color.White
        Me.TextBox21.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox21.Location = New System.Drawing.Point(680, 144)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.ReadOnly = True
        Me.TextBox21.Size = New System.Drawing.Size(61, 15)
        Me.TextBox21.TabIndex = 99
        Me.TextBox21.TabStop = False
        Me.TextBox21.Text = "-30dB"
        Me.TextBox21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox30db
        '
        Me.TextBox30db.BackColor = System.Drawing.Color.White
        Me.TextBox30db.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox30db.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox30db.Location = New System.Drawing.Point(680, 116)
        Me.TextBox30db.Name = "TextBox30db"
        Me.TextBox30db.Size = New System.Drawing.Size(61, 26)
        Me.TextBox30db.TabIndex = 98
        Me.TextBox30db.Text = "89"
        Me.TextBox30db.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox25
        '
        Me.TextBox25.BackColor = System.Drawing.Color.White
        Me.TextBox25.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox25.Location = New System.Drawing.Point(613, 144)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.ReadOnly = True
        Me.TextBox25.Size = New System.Drawing.Size(61, 15)
        Me.TextBox25.TabIndex = 97
        Me.TextBox25.TabStop = False
        Me.TextBox25.Text = "-29dB"
        Me.TextBox25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox29db
        '
        Me.TextBox29db.BackColor = System.Drawing.Color.White
        Me.TextBox29db.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox29db.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox29db.Location = New System.Drawing.Point(613, 116)
        Me.TextBox29db.Name = "TextBox29db"
        Me.TextBox29db.Size = New System.Drawing.Size(61, 26)
        Me.TextBox29db.TabIndex = 96
        Me.TextBox29db.Text = "90"
        Me.TextBox29db.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox29
        '
        Me.TextBox29.BackColor = System.Drawing.Color.White
        Me.TextBox29.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox29.Location = New System.Drawing.Point(546, 144)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.ReadOnly = True
        Me.TextBox29.Size = New System.Drawing.Size(61, 15)
        Me.TextBox29.TabIndex = 95
        Me.TextBox29.TabStop = False
        Me.TextBox29.Text = "-28dB"
        Me.TextBox29.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox28db
        '
        Me.TextBox28db.BackColor = System.Drawing.Color.White
        Me.TextBox28db.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox28db.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox28db.Location = New System.Drawing.Point(546, 116)
        Me.TextBox28db.Name = "TextBox28db"
        Me.TextBox28db.Size = New System.Drawing.Size(61, 26)
        Me.TextBox28db.TabIndex = 94
        Me.TextBox28db.Text = "91"
        Me.TextBox28db.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox33
        '
        Me.TextBox33.BackColor = System.Drawing.Color.White
        Me.TextBox33.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox33.Location = New System.Drawing.Point(479, 144)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.ReadOnly = True
        Me.TextBox33.Size = New System.Drawing.Size(61, 15)
        Me.TextBox33.TabIndex = 93
        Me.TextBox33.TabStop = False
        Me.TextBox33.Text = "-27dB"
        Me.TextBox33.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox27db
        '
        Me.TextBox27db.BackColor = System.Drawing.Color.White
        Me.TextBox27db.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox27db.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox27db.Location = New System.Drawing.Point(479, 116)
        Me.TextBox27db.Name = "TextBox27db"
        Me.TextBox27db.Size = New System.Drawing.Size(61, 26)
        Me.TextBox27db.TabIndex = 92
        Me.TextBox27db.Text = "92"
        Me.TextBox27db.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox37
        '
        Me.TextBox37.BackColor = System.Drawing.Color.White
        Me.TextBox37.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox37.Location = New System.Drawing.Point(412, 144)
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.ReadOnly = True
        Me.TextBox37.Size = New System.Drawing.Size(61, 15)
        Me.TextBox37.TabIndex = 91
        Me.TextBox37.TabStop = False
        Me.TextBox37.Text = "-26dB"
        Me.TextBox37.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox26db
        '
        Me.TextBox26db.BackColor = System.Drawing.Color.White
        Me.TextBox26db.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox26db.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox26db.Location = New System.Drawing.Point(412, 116)
        Me.TextBox26db.Name = "TextBox26db"
        Me.TextBox26db.Size = New System.Drawing.Size(61, 26)
        Me.TextBox26db.TabIndex = 90
        Me.TextBox26db.Text = "93"
        Me.TextBox26db.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox41
        '
        Me.TextBox41.BackColor = System.Drawing.Color.White
        Me.TextBox41.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox41.Location = New System.Drawing.Point(345, 144)
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.ReadOnly = True
        Me.TextBox41.Size = New System.Drawing.Size(61, 15)
        Me.TextBox41.TabIndex = 89
        Me.TextBox41.TabStop = False
        Me.TextBox41.Text = "-25dB"
        Me.TextBox41.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox25db
        '
        Me.TextBox25db.BackColor = System.Drawing.Color.White
        Me.TextBox25db.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox25db.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox25db.Location = New System.Drawing.Point(345, 116)
        Me.TextBox25db.Name = "TextBox25db"
        Me.TextBox25db.Size = New System.Drawing.Size(61, 26)
        Me.TextBox25db.TabIndex = 88
        Me.TextBox25db.Text = "94"
        Me.TextBox25db.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox45
        '
        Me.TextBox45.BackColor = System.Drawing.Color.White
        Me.TextBox45.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox45.Location = New System.Drawing.Point(278, 144)
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.ReadOnly = True
        Me.TextBox45.Size = New System.Drawing.Size(61, 15)
        Me.TextBox45.TabIndex = 87
        Me.TextBox45.TabStop = False
        Me.TextBox45.Text = "-24dB"
        Me.TextBox45.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox24db
        '
        Me.TextBox24db.BackColor = System.Drawing.Color.White
        Me.TextBox24db.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox24db.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox24db.Location = New System.Drawing.Point(278, 116)
        Me.TextBox24db.Name = "TextBox24db"
        Me.TextBox24db.Size = New System.Drawing.Size(61, 26)
        Me.TextBox24db.TabIndex = 86
        Me.TextBox24db.Text = "96"
        Me.TextBox24db.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox49
        '
        Me.TextBox49.BackColor = System.Drawing.Color.White
        Me.TextBox49.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox49.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox49.Location = New System.Drawing.Point(211, 144)
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.ReadOnly = True
        Me.TextBox49.Size = New System.Drawing.Size(61, 15)
        Me.TextBox49.TabIndex = 85
        Me.TextBox49.TabStop = False
        Me.TextBox49.Text = "-23dB"
        Me.TextBox49.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox23db
        '
        Me.TextBox23db.BackColor = System.Drawing.Color.White
        Me.TextBox23db.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox23db.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox23db.Location = New System.Drawing.Point(211, 116)
        Me.TextBox23db.Name = "TextBox23db"
        Me.TextBox23db.Size = New System.Drawing.Size(61, 26)
        Me.TextBox23db.TabIndex = 84
        Me.TextBox23db.Text = "98"
        Me.TextBox23db.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox53
        '
        Me.TextBox53.BackColor = System.Drawing.Color.White
        Me.TextBox53.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox53.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox53.Location = New System.Drawing.Point(144, 144)
        Me.TextBox53.Name = "TextBox53"
        Me.TextBox53.ReadOnly = True
        Me.TextBox53.Size = New System.Drawing.Size(61, 15)
        Me.TextBox53.TabIndex = 83
        Me.TextBox53.TabStop = False
        Me.TextBox53.Text = "-22dB"
        Me.TextBox53.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox22db
        '
        Me.TextBox22db.BackColor = System.Drawing.Color.White
        Me.TextBox22db.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox22db.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox22db.Location = New System.Drawing.Point(144, 116)
        Me.TextBox22db.Name = "TextBox22db"
        Me.TextBox22db.Size = New System.Drawing.Size(61, 26)
        Me.TextBox22db.TabIndex = 82
        Me.TextBox22db.Text = "100"
        Me.TextBox22db.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox57
        '
        Me.TextBox57.BackColor = System.Drawing.Color.White
        Me.TextBox57.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox57.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox57.Location = New System.Drawing.Point(77, 144)
        Me.TextBox57.Name = "TextBox57"
        Me.TextBox57.ReadOnly = True
        Me.TextBox57.Size = New System.Drawing.Size(61, 15)
        Me.TextBox57.TabIndex = 81
        Me.TextBox57.TabStop = False
        Me.TextBox57.Text = "-21dB"
        Me.TextBox57.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox21db
        '
        Me.TextBox21db.BackColor = System.Drawing.Color.White
        Me.TextBox21db.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox21db.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox21db.Location = New System.Drawing.Point(77, 116)
        Me.TextBox21db.Name = "TextBox21db"
        Me.TextBox21db.Size = New System.Drawing.Size(61, 26)
        Me.TextBox21db.TabIndex = 80
        Me.TextBox21db.Text = "103"
        Me.TextBox21db.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox38
        '
        Me.TextBox38.BackColor = System.Drawing.Color.White
        Me.TextBox38.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox38.Location = New System.Drawing.Point(680, 96)
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.ReadOnly = True
        Me.TextBox38.Size = New System.Drawing.Size(61, 15)
        Me.TextBox38.TabIndex = 79
        Me.TextBox38.TabStop = False
        Me.TextBox38.Text = "-20dB"
        Me.TextBox38.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox20db
        '
        Me.TextBox20db.BackColor = System.Drawing.Color.White
        Me.TextBox20db.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox20db.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox20db.Location = New System.Drawing.Point(680, 68)
        Me.TextBox20db.Name = "TextBox20db"
        Me.TextBox20db.Size = New System.Drawing.Size(61, 26)
        Me.TextBox20db.TabIndex = 78
        Me.TextBox20db.Text = "89"
        Me.TextBox20db.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox40
        '
        Me.TextBox40.BackColor = System.Drawing.Color.White
        Me.TextBox40.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox40.Location = New System.Drawing.Point(613, 96)
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.ReadOnly = True
        Me.TextBox40.Size = New System.Drawing.Size(61, 15)
        Me.TextBox40.TabIndex = 77
        Me.TextBox40.TabStop = False
        Me.TextBox40.Text = "-19dB"
        Me.TextBox40.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox19db
        '
        Me.TextBox19db.BackColor = System.Drawing.Color.White
        Me.TextBox19db.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox19db.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox19db.Location = New System.Drawing.Point(613, 68)
        Me.TextBox19db.Name = "TextBox19db"
        Me.TextBox19db.Size = New System.Drawing.Size(61, 26)
        Me.TextBox19db.TabIndex = 76
        Me.TextBox19db.Text = "90"
        Me.TextBox19db.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox42
        '
        Me.TextBox42.BackColor = System.Drawing.Color.White
        Me.TextBox42.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox42.Location = New System.Drawing.Point(546, 96)
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.ReadOnly = True
        Me.TextBox42.Size = New System.Drawing.Size(61, 15)
        Me.TextBox42.TabIndex = 75
        Me.TextBox42.TabStop = False
        Me.TextBox42.Text = "-18dB"
        Me.TextBox42.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox18db
        '
        Me.TextBox18db.BackColor = System.Drawing.Color.White
        Me.TextBox18db.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox18db.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox18db.Location = New System.Drawing.Point(546, 68)
        Me.TextBox18db.Name = "TextBox18db"
        Me.TextBox18db.Size = New System.Drawing.Size(61, 26)
        Me.TextBox18db.TabIndex = 74
        Me.TextBox18db.Text = "91"
        Me.TextBox18db.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox44
        '
        Me.TextBox44.BackColor = System.Drawing.Color.White
        Me.TextBox44.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox44.Location = New System.Drawing.Point(479, 96)
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.ReadOnly = True
        Me.TextBox44.Size = New System.Drawing.Size(61, 15)
        Me.TextBox44.TabIndex = 73
        Me.TextBox44.TabStop = False
        Me.TextBox44.Text = "-17dB"
        Me.TextBox44.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox17db
        '
        Me.TextBox17db.BackColor = System.Drawing.Color.White
        Me.TextBox17db.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox17db.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox17db.Location = New System.Drawing.Point(479, 68)
        Me.TextBox17db.Name = "TextBox17db"
        Me.TextBox17db.Size = New System.Drawing.Size(61, 26)
        Me.TextBox17db.TabIndex = 72
        Me.TextBox17db.Text = "92"
        Me.TextBox17db.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox46
        '
        Me.TextBox46.BackColor = System.Drawing.Color.White
        Me.TextBox46.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox46.Location = New System.Drawing.Point(412, 96)
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.ReadOnly = True
        Me.TextBox46.Size = New System.Drawing.Size(61, 15)
        Me.TextBox46.TabIndex = 71
        Me.TextBox46.TabStop = False
        Me.TextBox46.Text = "-16dB"
        Me.TextBox46.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox16db
        '
        Me.TextBox16db.BackColor = System.Drawing.Color.White
        Me.TextBox16db.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox16db.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox16db.Location = New System.Drawing.Point(412, 68)
        Me.TextBox16db.Name = "TextBox16db"
        Me.TextBox16db.Size = New System.Drawing.Size(61, 26)
        Me.TextBox16db.TabIndex = 70
        Me.TextBox16db.Text = "93"
        Me.TextBox16db.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox48
        '
        Me.TextBox48.BackColor = System.Drawing.Color.White
        Me.TextBox48.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox48.Location = New System.Drawing.Point(345, 96)
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.ReadOnly = True
        Me.TextBox48.Size = New System.Drawing.Size(61, 15)
        Me.TextBox48.TabIndex = 69
        Me.TextBox48.TabStop = False
        Me.TextBox48.Text = "-15dB"
        Me.TextBox48.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox15db
        '
        Me.TextBox15db.BackColor = System.Drawing.Color.White
        Me.TextBox15db.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox15db.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox15db.Location = New System.Drawing.Point(345, 68)
        Me.TextBox15db.Name = "TextBox15db"
        Me.TextBox15db.Size = New System.Drawing.Size(61, 26)
        Me.TextBox15db.TabIndex = 68
        Me.TextBox15db.Text = "94"
        Me.TextBox15db.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox50
        '
        Me.TextBox50.BackColor = System.Drawing.Color.White
        Me.TextBox50.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox50.Location = New System.Drawing.Point(278, 96)
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.ReadOnly = True
        Me.TextBox50.Size = New System.Drawing.Size(61, 15)
        Me.TextBox50.TabIndex = 67
        Me.TextBox50.TabStop = False
        Me.TextBox50.Text = "-14dB"
        Me.TextBox50.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox14db
        '
        Me.TextBox14db.BackColor = System.Drawing.Color.White
        Me.TextBox14db.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox14db.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox14db.Location = New System.Drawing.Point(278, 68)
        Me.TextBox14db.Name = "TextBox14db"
        Me.TextBox14db.Size = New System.Drawing.Size(61, 26)
        Me.TextBox14db.TabIndex = 66
        Me.TextBox14db.Text = "96"
        Me.TextBox14db.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox52
        '
        Me.TextBox52.BackColor = System.Drawing.Color.White
        Me.TextBox52.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox52.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox52.Location = New System.Drawing.Point(211, 96)
        Me.TextBox52.Name = "TextBox52"
        Me.TextBox52.ReadOnly = True
        Me.TextBox52.Size = New System.Drawing.Size(61, 15)
        Me.TextBox52.TabIndex = 65
        Me.TextBox52.TabStop = False
        Me.TextBox52.Text = "-13dB"
        Me.TextBox52.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox13db
        '
        Me.TextBox13db.BackColor = System.Drawing.Color.White
        Me.TextBox13db.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox13db.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox13db.Location = New System.Drawing.Point(211, 68)
        Me.TextBox13db.Name = "TextBox13db"
        Me.TextBox13db.Size = New System.Drawing.Size(61, 26)
        Me.TextBox13db.TabIndex = 64
        Me.TextBox13db.Text = "98"
        Me.TextBox13db.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox54
        '
        Me.TextBox54.BackColor = System.Drawing.Color.White
        Me.TextBox54.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox54.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox54.Location = New System.Drawing.Point(144, 96)
        Me.TextBox54.Name = "TextBox54"
        Me.TextBox54.ReadOnly = True
        Me.TextBox54.Size = New System.Drawing.Size(61, 15)
        Me.TextBox54.TabIndex = 63
        Me.TextBox54.TabStop = False
        Me.TextBox54.Text = "-12dB"
        Me.TextBox54.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox12db
        '
        Me.TextBox12db.BackColor = System.Drawing.Color.White
        Me.TextBox12db.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox12db.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox12db.Location = New System.Drawing.Point(144, 68)
        Me.TextBox12db.Name = "TextBox12db"
        Me.TextBox12db.Size = New System.Drawing.Size(61, 26)
        Me.TextBox12db.TabIndex = 62
        Me.TextBox12db.Text = "100"
        Me.TextBox12db.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox56
        '
        Me.TextBox56.BackColor = System.Drawing.Color.White
        Me.TextBox56.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox56.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox56.Location = New System.Drawing.Point(77, 96)
        Me.TextBox56.Name = "TextBox56"
        Me.TextBox56.ReadOnly = True
        Me.TextBox56.Size = New System.Drawing.Size(61, 15)
        Me.TextBox56.TabIndex = 61
        Me.TextBox56.TabStop = False
        Me.TextBox56.Text = "-11dB"
        Me.TextBox56.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox11db
        '
        Me.TextBox11db.BackColor = System.Drawing.Color.White
        Me.TextBox11db.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox11db.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox11db.Location = New System.Drawing.Point(77, 68)
        Me.TextBox11db.Name = "TextBox11db"
        Me.TextBox11db.Size = New System.Drawing.Size(61, 26)
        Me.TextBox11db.TabIndex = 60
        Me.TextBox11db.Text = "103"
        Me.TextBox11db.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox28
        '
        Me.TextBox28.BackColor = System.Drawing.Color.White
        Me.TextBox28.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox28.Location = New System.Drawing.Point(680, 47)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.ReadOnly = True
        Me.TextBox28.Size = New System.Drawing.Size(61, 15)
        Me.TextBox28.TabIndex = 59
        Me.TextBox28.TabStop = False
        Me.TextBox28.Text = "-10dB"
        Me.TextBox28.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox10db
        '
        Me.TextBox10db.BackColor = System.Drawing.Color.White
        Me.TextBox10db.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox10db.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox10db.Location = New System.Drawing.Point(680, 19)
        Me.TextBox10db.Name = "TextBox10db"
        Me.TextBox10db.Size = New System.Drawing.Size(61, 26)
        Me.TextBox10db.TabIndex = 58
        Me.TextBox10db.Text = "106"
        Me.TextBox10db.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox30
        '
        Me.TextBox30.BackColor = System.Drawing.Color.White
        Me.TextBox30.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox30.Location = New System.Drawing.Point(613, 47)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.ReadOnly = True
        Me.TextBox30.Size = New System.Drawing.Size(61, 15)
        Me.TextBox30.TabIndex = 57
        Me.TextBox30.TabStop = False
        Me.TextBox30.Text = "-9dB"
        Me.TextBox30.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox9db
        '
        Me.TextBox9db.BackColor = System.Drawing.Color.White
        Me.TextBox9db.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox9db.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox9db.Location = New System.Drawing.Point(613, 19)
        Me.TextBox9db.Name = "TextBox9db"
        Me.TextBox9db.Size = New System.Drawing.Size(61, 26)
        Me.TextBox9db.TabIndex = 56
        Me.TextBox9db.Text = "110"
        Me.TextBox9db.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox32
        '
        Me.TextBox32.BackColor = System.Drawing.Color.White
        Me.TextBox32.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox32.Location = New System.Drawing.Point(546, 47)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.ReadOnly = True
        Me.TextBox32.Size = New System.Drawing.Size(61, 15)
        Me.TextBox32.TabIndex = 55
        Me.TextBox32.TabStop = False
        Me.TextBox32.Text = "-8dB"
        Me.TextBox32.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox8db
        '
        Me.TextBox8db.BackColor = System.Drawing.Color.White
        Me.TextBox8db.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox8db.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox8db.Location = New System.Drawing.Point(546, 19)
        Me.TextBox8db.Name = "TextBox8db"
        Me.TextBox8db.Size = New System.Drawing.Size(61, 26)
        Me.TextBox8db.TabIndex = 54
        Me.TextBox8db.Text = "116"
        Me.TextBox8db.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox34
        '
        Me.TextBox34.BackColor = System.Drawing.Color.White
        Me.TextBox34.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox34.Location = New System.Drawing.Point(479, 47)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.ReadOnly = True
        Me.TextBox34.Size = New System.Drawing.Size(61, 15)
        Me.TextBox34.TabIndex = 53
        Me.TextBox34.TabStop = False
        Me.TextBox34.Text = "-7dB"
        Me.TextBox34.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox7db
        '
        Me.TextBox7db.BackColor = System.Drawing.Color.White
        Me.TextBox7db.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox7db.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7db.Location = New System.Drawing.Point(479, 19)
        Me.TextBox7db.Name = "TextBox7db"
        Me.TextBox7db.Size = New System.Drawing.Size(61, 26)
        Me.TextBox7db.TabIndex = 52
        Me.TextBox7db.Text = "125"
        Me.TextBox7db.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox36
        '
        Me.TextBox36.BackColor = System.Drawing.Color.White
        Me.TextBox36.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox36.Location = New System.Drawing.Point(412, 47)
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.ReadOnly = True
        Me.TextBox36.Size = New System.Drawing.Size(61, 15)
        Me.TextBox36.TabIndex = 51
        Me.TextBox36.TabStop = False
        Me.TextBox36.Text = "-6dB"
        Me.TextBox36.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox6db
        '
        Me.TextBox6db.BackColor = System.Drawing.Color.White
        Me.TextBox6db.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox6db.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6db.Location = New System.Drawing.Point(412, 19)
        Me.TextBox6db.Name = "TextBox6db"
        Me.TextBox6db.Size = New System.Drawing.Size(61, 26)
        Me.TextBox6db.TabIndex = 50
        Me.TextBox6db.Text = "135"
        Me.TextBox6db.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox26
        '
        Me.TextBox26.BackColor = System.Drawing.Color.White
        Me.TextBox26.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox26.Location = New System.Drawing.Point(345, 47)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.ReadOnly = True
        Me.TextBox26.Size = New System.Drawing.Size(61, 15)
        Me.TextBox26.TabIndex = 49
        Me.TextBox26.TabStop = False
        Me.TextBox26.Text = "-5dB"
        Me.TextBox26.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox5db
        '
        Me.TextBox5db.BackColor = System.Drawing.Color.White
        Me.TextBox5db.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox5db.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5db.Location = New System.Drawing.Point(345, 19)
        Me.TextBox5db.Name = "TextBox5db"
        Me.TextBox5db.Size = New System.Drawing.Size(61, 26)
        Me.TextBox5db.TabIndex = 48
        Me.TextBox5db.Text = "149"
        Me.TextBox5db.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox24
        '
        Me.TextBox24.BackColor = System.Drawing.Color.White
        Me.TextBox24.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox24.Location = New System.Drawing.Point(278, 47)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.ReadOnly = True
        Me.TextBox24.Size = New System.Drawing.Size(61, 15)
        Me.TextBox24.TabIndex = 47
        Me.TextBox24.TabStop = False
        Me.TextBox24.Text = "-4dB"
        Me.TextBox24.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox4db
        '
        Me.TextBox4db.BackColor = System.Drawing.Color.White
        Me.TextBox4db.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox4db.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4db.Location = New System.Drawing.Point(278, 19)
        Me.TextBox4db.Name = "TextBox4db"
        Me.TextBox4db.Size = New System.Drawing.Size(61, 26)
        Me.TextBox4db.TabIndex = 46
        Me.TextBox4db.Text = "161"
        Me.TextBox4db.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox22
        '
        Me.TextBox22.BackColor = System.Drawing.Color.White
        Me.TextBox22.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox22.Location = New System.Drawing.Point(211, 47)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.ReadOnly = True
        Me.TextBox22.Size = New System.Drawing.Size(61, 15)
        Me.TextBox22.TabIndex = 45
        Me.TextBox22.TabStop = False
        Me.TextBox22.Text = "-3dB"
        Me.TextBox22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox3db
        '
        Me.TextBox3db.BackColor = System.Drawing.Color.White
        Me.TextBox3db.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox3db.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3db.Location = New System.Drawing.Point(211, 19)
        Me.TextBox3db.Name = "TextBox3db"
        Me.TextBox3db.Size = New System.Drawing.Size(61, 26)
        Me.TextBox3db.TabIndex = 44
        Me.TextBox3db.Text = "171"
        Me.TextBox3db.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox20
        '
        Me.TextBox20.BackColor = System.Drawing.Color.White
        Me.TextBox20.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox20.Location = New System.Drawing.Point(144, 47)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.ReadOnly = True
        Me.TextBox20.Size = New System.Drawing.Size(61, 15)
        Me.TextBox20.TabIndex = 43
        Me.TextBox20.TabStop = False
        Me.TextBox20.Text = "-2dB"
        Me.TextBox20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox2db
        '
        Me.TextBox2db.BackColor = System.Drawing.Color.White
        Me.TextBox2db.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox2db.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2db.Location = New System.Drawing.Point(144, 19)
        Me.TextBox2db.Name = "TextBox2db"
        Me.TextBox2db.Size = New System.Drawing.Size(61, 26)
        Me.TextBox2db.TabIndex = 42
        Me.TextBox2db.Text = "182"
        Me.TextBox2db.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox17
        '
        Me.TextBox17.BackColor = System.Drawing.Color.White
        Me.TextBox17.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox17.Location = New System.Drawing.Point(77, 47)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.ReadOnly = True
        Me.TextBox17.Size = New System.Drawing.Size(61, 15)
        Me.TextBox17.TabIndex = 41
        Me.TextBox17.TabStop = False
        Me.TextBox17.Text = "-1dB"
        Me.TextBox17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox1db
        '
        Me.TextBox1db.BackColor = System.Drawing.Color.White
        Me.TextBox1db.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1db.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1db.Location = New System.Drawing.Point(77, 19)
        Me.TextBox1db.Name = "TextBox1db"
        Me.TextBox1db.Size = New System.Drawing.Size(61, 26)
        Me.TextBox1db.TabIndex = 40
        Me.TextBox1db.Text = "200"
        Me.TextBox1db.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox16
        '
        Me.TextBox16.BackColor = System.Drawing.Color.White
        Me.TextBox16.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox16.Location = New System.Drawing.Point(10, 47)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.ReadOnly = True
        Me.TextBox16.Size = New System.Drawing.Size(61, 15)
        Me.TextBox16.TabIndex = 39
        Me.TextBox16.TabStop = False
        Me.TextBox16.Text = "0dB"
        Me.TextBox16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox0db
        '
        Me.TextBox0db.BackColor = System.Drawing.Color.White
        Me.TextBox0db.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox0db.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox0db.Location = New System.Drawing.Point(10, 19)
        Me.TextBox0db.Name = "TextBox0db"
        Me.TextBox0db.Size = New System.Drawing.Size(61, 26)
        Me.TextBox0db.TabIndex = 38
        Me.TextBox0db.Text = "255"
        Me.TextBox0db.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonLeggiSoglie
        '
        Me.ButtonLeggiSoglie.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonLeggiSoglie.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonLeggiSoglie.Location = New System.Drawing.Point(191, 208)
        Me.ButtonLeggiSoglie.Name = "ButtonLeggiSoglie"
        Me.ButtonLeggiSoglie.Size = New System.Drawing.Size(751, 25)
        Me.ButtonLeggiSoglie.TabIndex = 26
        Me.ButtonLeggiSoglie.Text = "LEGGI"
        Me.ButtonLeggiSoglie.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.Location = New System.Drawing.Point(191, 270)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(751, 25)
        Me.Button10.TabIndex = 33
        Me.Button10.Text = "SALVA DATI COME DEFAULT"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'ButtonScriviSoglie
        '
        Me.ButtonScriviSoglie.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonScriviSoglie.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonScriviSoglie.Location = New System.Drawing.Point(191, 239)
        Me.ButtonScriviSoglie.Name = "ButtonScriviSoglie"
        Me.ButtonScriviSoglie.Size = New System.Drawing.Size(751, 25)
        Me.ButtonScriviSoglie.TabIndex = 80
        Me.ButtonScriviSoglie.Text = "SCRIVI"
        Me.ButtonScriviSoglie.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.GroupBox12)
        Me.GroupBox9.Controls.Add(Me.GroupBox11)
        Me.GroupBox9.Controls.Add(Me.GroupBox7)
        Me.GroupBox9.Controls.Add(Me.ButtonScriviSoglie)
        Me.GroupBox9.Controls.Add(Me.ButtonLeggiSoglie)
        Me.GroupBox9.Controls.Add(Me.Button10)
        Me.GroupBox9.Controls.Add(Me.GroupBox8)
        Me.GroupBox9.Location = New System.Drawing.Point(35, 6)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(949, 303)
        Me.GroupBox9.TabIndex = 40
        Me.GroupBox9.TabStop = False
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.Button13)
        Me.GroupBox12.Controls.Add(Me.TextBoxOver)
        Me.GroupBox12.Controls.Add(Me.TextBoxOvercurrent)
        Me.GroupBox12.ForeColor = System.Drawing.Color.Black
        Me.GroupBox12.Location = New System.Drawing.Point(6, 208)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(179, 84)
        Me.GroupBox12.TabIndex = 40
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "SOGLIA OVERCURRENT"
        '
        'Button13
        '
        Me.Button13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.Location = New System.Drawing.Point(6, 22)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(94, 31)
        Me.Button13.TabIndex = 40
        Me.Button13.Text = "LEGGI AN7"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'TextBoxOver
        '
        Me.TextBoxOver.BackColor = System.Drawing.Color.White
        Me.TextBoxOver.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxOver.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxOver.ForeColor = System.Drawing.Color.Black
        Me.TextBoxOver.Location = New System.Drawing.Point(106, 56)
        Me.TextBoxOver.Name = "TextBoxOver"
        Me.TextBoxOver.ReadOnly = True
        Me.TextBoxOver.Size = New System.Drawing.Size(61, 15)
        Me.TextBoxOver.TabIndex = 39
        Me.TextBoxOver.TabStop = False
        Me.TextBoxOver.Text = "14V"
        Me.TextBoxOver.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxOvercurrent
        '
        Me.TextBoxOvercurrent.BackColor = System.Drawing.Color.White
        Me.TextBoxOvercurrent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxOvercurrent.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxOvercurrent.ForeColor = System.Drawing.Color.Black
        Me.TextBoxOvercurrent.Location = New System.Drawing.Point(106, 24)
        Me.TextBoxOvercurrent.Name = "TextBoxOvercurrent"
        Me.TextBoxOvercurrent.Size = New System.Drawing.Size(61, 26)
        Me.TextBoxOvercurrent.TabIndex = 38
        Me.TextBoxOvercurrent.Text = "805"
        Me.TextBoxOvercurrent.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.TextBox10)
        Me.GroupBox11.Controls.Add(Me.TextBox11)
        Me.GroupBox11.Controls.Add(Me.TextBox13)
        Me.GroupBox11.Controls.Add(Me.TextBox15)
        Me.GroupBox11.Controls.Add(Me.TextBox18)
        Me.GroupBox11.Controls.Add(Me.TextBox19)
        Me.GroupBox11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GroupBox11.Location = New System.Drawing.Point(6, 100)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(179, 84)
        Me.GroupBox11.TabIndex = 40
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "SOGLIE ALIMENTATORE 15V"
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = System.Drawing.Color.White
        Me.TextBox10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox10.Location = New System.Drawing.Point(29, 64)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.ReadOnly = True
        Me.TextBox10.Size = New System.Drawing.Size(61, 15)
        Me.TextBox10.TabIndex = 39
        Me.TextBox10.TabStop = False
        Me.TextBox10.Text = "14V"
        Me.TextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox11
        '
        Me.TextBox11.BackColor = System.Drawing.Color.White
        Me.TextBox11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox11.Location = New System.Drawing.Point(29, 13)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.ReadOnly = True
        Me.TextBox11.Size = New System.Drawing.Size(61, 15)
        Me.TextBox11.TabIndex = 37
        Me.TextBox11.TabStop = False
        Me.TextBox11.Text = "LOW"
        Me.TextBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox13
        '
        Me.TextBox13.BackColor = System.Drawing.Color.White
        Me.TextBox13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox13.Location = New System.Drawing.Point(29, 32)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(61, 26)
        Me.TextBox13.TabIndex = 38
        Me.TextBox13.Text = "560"
        Me.TextBox13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox15
        '
        Me.TextBox15.BackColor = System.Drawing.Color.White
        Me.TextBox15.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox15.Location = New System.Drawing.Point(96, 64)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.ReadOnly = True
        Me.TextBox15.Size = New System.Drawing.Size(61, 15)
        Me.TextBox15.TabIndex = 36
        Me.TextBox15.TabStop = False
        Me.TextBox15.Text = "16V"
        Me.TextBox15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox18
        '
        Me.TextBox18.BackColor = System.Drawing.Color.White
        Me.TextBox18.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox18.Location = New System.Drawing.Point(96, 13)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.ReadOnly = True
        Me.TextBox18.Size = New System.Drawing.Size(61, 15)
        Me.TextBox18.TabIndex = 34
        Me.TextBox18.TabStop = False
        Me.TextBox18.Text = "HIGH"
        Me.TextBox18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox19
        '
        Me.TextBox19.BackColor = System.Drawing.Color.White
        Me.TextBox19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox19.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox19.Location = New System.Drawing.Point(96, 32)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(61, 26)
        Me.TextBox19.TabIndex = 35
        Me.TextBox19.Text = "640"
        Me.TextBox19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBoxCOLLAUDO
        '
        Me.GroupBoxCOLLAUDO.Controls.Add(Me.CheckBoxNSERIE)
        Me.GroupBoxCOLLAUDO.Controls.Add(Me.CheckBoxStrum)
        Me.GroupBoxCOLLAUDO.Controls.Add(Me.CheckBoxAvanti)
        Me.GroupBoxCOLLAUDO.Controls.Add(Me.CheckBoxAudio)
        Me.GroupBoxCOLLAUDO.Controls.Add(Me.ButtonRitrasmetti)
        Me.GroupBoxCOLLAUDO.Controls.Add(Me.ButtonAvanti)
        Me.GroupBoxCOLLAUDO.Controls.Add(Me.ButtonStop)
        Me.GroupBoxCOLLAUDO.Controls.Add(Me.ButtonStart)
        Me.GroupBoxCOLLAUDO.Controls.Add(Me.ButtonFileColl)
        Me.GroupBoxCOLLAUDO.Location = New System.Drawing.Point(386, 19)
        Me.GroupBoxCOLLAUDO.Name = "GroupBoxCOLLAUDO"
        Me.GroupBoxCOLLAUDO.Size = New System.Drawing.Size(645, 120)
        Me.GroupBoxCOLLAUDO.TabIndex = 41
        Me.GroupBoxCOLLAUDO.TabStop = False
        Me.GroupBoxCOLLAUDO.Text = "COLLAUDO"
        '
        'CheckBoxNSERIE
        '
        Me.CheckBoxNSERIE.AutoSize = True
        Me.CheckBoxNSERIE.Location = New System.Drawing.Point(484, 19)
        Me.CheckBoxNSERIE.Name = "CheckBoxNSERIE"
        Me.CheckBoxNSERIE.Size = New System.Drawing.Size(66, 17)
        Me.CheckBoxNSERIE.TabIndex = 44
        Me.CheckBoxNSERIE.Text = "NSERIE"
        Me.CheckBoxNSERIE.UseVisualStyleBackColor = True
        '
        'CheckBoxStrum
        '
        Me.CheckBoxStrum.AutoSize = True
        Me.CheckBoxStrum.Location = New System.Drawing.Point(311, 19)
        Me.CheckBoxStrum.Name = "CheckBoxStrum"
        Me.CheckBoxStrum.Size = New System.Drawing.Size(65, 17)
        Me.CheckBoxStrum.TabIndex = 43
        Me.CheckBoxStrum.Text = "STRUM"
        Me.CheckBoxStrum.UseVisualStyleBackColor = True
        '
        'CheckBoxAvanti
        '
        Me.CheckBoxAvanti.AutoSize = True
        Me.CheckBoxAvanti.Location = New System.Drawing.Point(185, 19)
        Me.CheckBoxAvanti.Name = "CheckBoxAvanti"
        Me.CheckBoxAvanti.Size = New System.Drawing.Size(98, 17)
        Me.CheckBoxAvanti.TabIndex = 42
        Me.CheckBoxAvanti.Text = "AVANTI AUTO"
        Me.CheckBoxAvanti.UseVisualStyleBackColor = True
        '
        'CheckBoxAudio
        '
        Me.CheckBoxAudio.AutoSize = True
        Me.CheckBoxAudio.Location = New System.Drawing.Point(402, 19)
        Me.CheckBoxAudio.Name = "CheckBoxAudio"
        Me.CheckBoxAudio.Size = New System.Drawing.Size(60, 17)
        Me.CheckBoxAudio.TabIndex = 41
        Me.CheckBoxAudio.Text = "AUDIO"
        Me.CheckBoxAudio.UseVisualStyleBackColor = True
        '
        'ButtonRitrasmetti
        '
        Me.ButtonRitrasmetti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonRitrasmetti.Enabled = False
        Me.ButtonRitrasmetti.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonRitrasmetti.Location = New System.Drawing.Point(289, 52)
        Me.ButtonRitrasmetti.Name = "ButtonRitrasmetti"
        Me.ButtonRitrasmetti.Size = New System.Drawing.Size(134, 38)
        Me.ButtonRitrasmetti.TabIndex = 39
        Me.ButtonRitrasmetti.Text = "RITRASMETTI"
        Me.ButtonRitrasmetti.UseVisualStyleBackColor = True
        '
        'ButtonAvanti
        '
        Me.ButtonAvanti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonAvanti.Enabled = False
        Me.ButtonAvanti.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAvanti.Location = New System.Drawing.Point(146, 52)
        Me.ButtonAvanti.Name = "ButtonAvanti"
        Me.ButtonAvanti.Size = New System.Drawing.Size(137, 58)
        Me.ButtonAvanti.TabIndex = 38
        Me.ButtonAvanti.Text = "AVANTI"
        Me.ButtonAvanti.UseVisualStyleBackColor = True
        '
        'ButtonStop
        '
        Me.ButtonStop.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonStop.Enabled = False
        Me.ButtonStop.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonStop.Location = New System.Drawing.Point(429, 52)
        Me.ButtonStop.Name = "ButtonStop"
        Me.ButtonStop.Size = New System.Drawing.Size(134, 38)
        Me.ButtonStop.TabIndex = 37
        Me.ButtonStop.Text = "STOP"
        Me.ButtonStop.UseVisualStyleBackColor = True
        '
        'ButtonStart
        '
        Me.ButtonStart.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonStart.Location = New System.Drawing.Point(6, 52)
        Me.ButtonStart.Name = "ButtonStart"
        Me.ButtonStart.Size = New System.Drawing.Size(134, 58)
        Me.ButtonStart.TabIndex = 36
        Me.ButtonStart.Text = "START"
        Me.ButtonStart.UseVisualStyleBackColor = True
        '
        'ButtonFileColl
        '
        Me.ButtonFileColl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonFileColl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonFileColl.Location = New System.Drawing.Point(6, 19)
        Me.ButtonFileColl.Name = "ButtonFileColl"
        Me.ButtonFileColl.Size = New System.Drawing.Size(134, 26)
        Me.ButtonFileColl.TabIndex = 27
        Me.ButtonFileColl.Text = "FILE COLL"
        Me.ButtonFileColl.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label9)
        Me.GroupBox10.Controls.Add(Me.Label8)
        Me.GroupBox10.Controls.Add(Me.Label7)
        Me.GroupBox10.Controls.Add(Me.TextBoxNH)
        Me.GroupBox10.Controls.Add(Me.TextBoxMH)
        Me.GroupBox10.Controls.Add(Me.TextBoxLH)
        Me.GroupBox10.Controls.Add(Me.TextBoxNL)
        Me.GroupBox10.Controls.Add(Me.TextBoxML)
        Me.GroupBox10.Controls.Add(Me.TextBoxLL)
        Me.GroupBox10.Controls.Add(Me.Label6)
        Me.GroupBox10.Controls.Add(Me.Label5)
        Me.GroupBox10.Controls.Add(Me.Label4)
        Me.GroupBox10.Controls.Add(Me.Label3)
        Me.GroupBox10.Controls.Add(Me.Label2)
        Me.GroupBox10.Controls.Add(Me.Label1)
        Me.GroupBox10.Controls.Add(Me.TextBoxLEV)
        Me.GroupBox10.Controls.Add(Me.TextBoxNM)
        Me.GroupBox10.Controls.Add(Me.TextBoxMER)
        Me.GroupBox10.Controls.Add(Me.TextBoxStep)
        Me.GroupBox10.Controls.Add(Me.TextBoxCommenti)
        Me.GroupBox10.Controls.Add(Me.TrackBarColl)
        Me.GroupBox10.Location = New System.Drawing.Point(6, 144)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(1025, 165)
        Me.GroupBox10.TabIndex = 42
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "COLLAUDO"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(870, 141)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(27, 15)
        Me.Label9.TabIndex = 61
        Me.Label9.Text = "NM"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(865, 92)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 15)
        Me.Label8.TabIndex = 60
        Me.Label8.Text = "MER"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(867, 42)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 15)
        Me.Label7.TabIndex = 59
        Me.Label7.Text = "LEV"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBoxNH
        '
        Me.TextBoxNH.Location = New System.Drawing.Point(960, 115)
        Me.TextBoxNH.Name = "TextBoxNH"
        Me.TextBoxNH.Size = New System.Drawing.Size(60, 20)
        Me.TextBoxNH.TabIndex = 58
        Me.TextBoxNH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxNH.Visible = False
        '
        'TextBoxMH
        '
        Me.TextBoxMH.Location = New System.Drawing.Point(960, 62)
        Me.TextBoxMH.Name = "TextBoxMH"
        Me.TextBoxMH.Size = New System.Drawing.Size(60, 20)
        Me.TextBoxMH.TabIndex = 57
        Me.TextBoxMH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxMH.Visible = False
        '
        'TextBoxLH
        '
        Me.TextBoxLH.Location = New System.Drawing.Point(960, 15)
        Me.TextBoxLH.Name = "TextBoxLH"
        Me.TextBoxLH.Size = New System.Drawing.Size(60, 20)
        Me.TextBoxLH.TabIndex = 56
        Me.TextBoxLH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxLH.Visible = False
        '
        'TextBoxNL
        '
        Me.TextBoxNL.Location = New System.Drawing.Point(743, 116)
        Me.TextBoxNL.Name = "TextBoxNL"
        Me.TextBoxNL.Size = New System.Drawing.Size(60, 20)
        Me.TextBoxNL.TabIndex = 55
        Me.TextBoxNL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxNL.Visible = False
        '
        'TextBoxML
        '
        Me.TextBoxML.Location = New System.Drawing.Point(743, 63)
        Me.TextBoxML.Name = "TextBoxML"
        Me.TextBoxML.Size = New System.Drawing.Size(60, 20)
        Me.TextBoxML.TabIndex = 54
        Me.TextBoxML.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxML.Visible = False
        '
        'TextBoxLL
        '
        Me.TextBoxLL.Location = New System.Drawing.Point(743, 16)
        Me.TextBoxLL.Name = "TextBoxLL"
        Me.TextBoxLL.Size = New System.Drawing.Size(60, 20)
        Me.TextBoxLL.TabIndex = 53
        Me.TextBoxLL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxLL.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(935, 113)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 25)
        Me.Label6.TabIndex = 52
        Me.Label6.Text = "<"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(935, 60)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(24, 25)
        Me.Label5.TabIndex = 51
        Me.Label5.Text = "<"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(935, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(24, 25)
        Me.Label4.TabIndex = 50
        Me.Label4.Text = "<"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(804, 113)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 25)
        Me.Label3.TabIndex = 49
        Me.Label3.Text = "<"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(804, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(24, 25)
        Me.Label2.TabIndex = 48
        Me.Label2.Text = "<"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(804, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(24, 25)
        Me.Label1.TabIndex = 47
        Me.Label1.Text = "<"
        '
        'TextBoxLEV
        '
        Me.TextBoxLEV.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLEV.Location = New System.Drawing.Point(830, 10)
        Me.TextBoxLEV.Multiline = True
        Me.TextBoxLEV.Name = "TextBoxLEV"
        Me.TextBoxLEV.Size = New System.Drawing.Size(103, 30)
        Me.TextBoxLEV.TabIndex = 46
        Me.TextBoxLEV.Text = "LEV"
        Me.TextBoxLEV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxNM
        '
        Me.TextBoxNM.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNM.Location = New System.Drawing.Point(830, 110)
        Me.TextBoxNM.Multiline = True
        Me.TextBoxNM.Name = "TextBoxNM"
        Me.TextBoxNM.Size = New System.Drawing.Size(103, 30)
        Me.TextBoxNM.TabIndex = 45
        Me.TextBoxNM.Text = "NM"
        Me.TextBoxNM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxMER
        '
        Me.TextBoxMER.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxMER.Location = New System.Drawing.Point(830, 60)
        Me.TextBoxMER.Multiline = True
        Me.TextBoxMER.Name = "TextBoxMER"
        Me.TextBoxMER.Size = New System.Drawing.Size(103, 30)
        Me.TextBoxMER.TabIndex = 44
        Me.TextBoxMER.Text = "MER"
        Me.TextBoxMER.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxStep
        '
        Me.TextBoxStep.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxStep.Location = New System.Drawing.Point(12, 120)
        Me.TextBoxStep.Name = "TextBoxStep"
        Me.TextBoxStep.Size = New System.Drawing.Size(725, 13)
        Me.TextBoxStep.TabIndex = 43
        Me.TextBoxStep.Text = "0/0"
        Me.TextBoxStep.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxCommenti
        '
        Me.TextBoxCommenti.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCommenti.Location = New System.Drawing.Point(10, 20)
        Me.TextBoxCommenti.Multiline = True
        Me.TextBoxCommenti.Name = "TextBoxCommenti"
        Me.TextBoxCommenti.Size = New System.Drawing.Size(727, 41)
        Me.TextBoxCommenti.TabIndex = 0
        Me.TextBoxCommenti.Text = "RENNEREX ELETTRONICA - Ing.Bianchi - Novembre 2015"
        '
        'TrackBarColl
        '
        Me.TrackBarColl.BackColor = System.Drawing.Color.White
        Me.TrackBarColl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TrackBarColl.Enabled = False
        Me.TrackBarColl.Location = New System.Drawing.Point(10, 67)
        Me.TrackBarColl.Name = "TrackBarColl"
        Me.TrackBarColl.Size = New System.Drawing.Size(727, 45)
        Me.TrackBarColl.TabIndex = 1
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1045, 341)
        Me.TabControl1.TabIndex = 43
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.GroupBoxCOLLAUDO)
        Me.TabPage1.Controls.Add(Me.GroupBox10)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1037, 315)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "COLLAUDO"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox9)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1037, 315)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "SOGLIE"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox2)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1037, 315)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "ADCs"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(1037, 315)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "PWMs"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox3)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(1037, 315)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "ATTEN"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.GroupBox5)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(1037, 315)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "COMANDI"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.GroupBox6)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(1037, 315)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "TEMP °C"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.TextBoxNtent)
        Me.TabPage8.Controls.Add(Me.TextBox31)
        Me.TabPage8.Controls.Add(Me.Button12)
        Me.TabPage8.Controls.Add(Me.Button11)
        Me.TabPage8.Controls.Add(Me.TextBox27)
        Me.TabPage8.Controls.Add(Me.TextBoxIP_FIELD)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(1037, 315)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "Impostaz STRUM"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(187, 205)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(75, 45)
        Me.Button12.TabIndex = 38
        Me.Button12.Text = "LEGGI"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(327, 205)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(75, 45)
        Me.Button11.TabIndex = 37
        Me.Button11.Text = "SALVA"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'TextBox27
        '
        Me.TextBox27.BackColor = System.Drawing.Color.White
        Me.TextBox27.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox27.Location = New System.Drawing.Point(6, 73)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.ReadOnly = True
        Me.TextBox27.Size = New System.Drawing.Size(175, 15)
        Me.TextBox27.TabIndex = 36
        Me.TextBox27.TabStop = False
        Me.TextBox27.Text = "IP ANALIZZATORE CAMPO"
        '
        'TextBoxIP_FIELD
        '
        Me.TextBoxIP_FIELD.BackColor = System.Drawing.Color.Yellow
        Me.TextBoxIP_FIELD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxIP_FIELD.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxIP_FIELD.Location = New System.Drawing.Point(187, 58)
        Me.TextBoxIP_FIELD.Name = "TextBoxIP_FIELD"
        Me.TextBoxIP_FIELD.Size = New System.Drawing.Size(215, 38)
        Me.TextBoxIP_FIELD.TabIndex = 31
        Me.TextBoxIP_FIELD.TabStop = False
        Me.TextBoxIP_FIELD.Text = "192.168.1.255"
        Me.TextBoxIP_FIELD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'TextBox31
        '
        Me.TextBox31.BackColor = System.Drawing.Color.White
        Me.TextBox31.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox31.Location = New System.Drawing.Point(6, 143)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.ReadOnly = True
        Me.TextBox31.Size = New System.Drawing.Size(175, 15)
        Me.TextBox31.TabIndex = 39
        Me.TextBox31.TabStop = False
        Me.TextBox31.Text = "n TENTATIVI MISURA"
        '
        'TextBoxNtent
        '
        Me.TextBoxNtent.BackColor = System.Drawing.Color.Yellow
        Me.TextBoxNtent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxNtent.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNtent.Location = New System.Drawing.Point(187, 128)
        Me.TextBoxNtent.Name = "TextBoxNtent"
        Me.TextBoxNtent.Size = New System.Drawing.Size(215, 38)
        Me.TextBoxNtent.TabIndex = 40
        Me.TextBoxNtent.TabStop = False
        Me.TextBoxNtent.Text = "3"
        Me.TextBoxNtent.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FormIFIF_PWMs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1065, 365)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "FormIFIF_PWMs"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownAGC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.NumericUpDownUB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        CType(Me.NumericUpDownPilota, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBoxCOLLAUDO.ResumeLayout(False)
        Me.GroupBoxCOLLAUDO.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        CType(Me.TrackBarColl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
