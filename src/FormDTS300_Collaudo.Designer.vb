<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDTS300_Collaudo
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ButtonNSERIE = New System.Windows.Forms.Button()
        Me.TextBoxNSERIE = New System.Windows.Forms.TextBox()
        Me.CheckBoxTest = New System.Windows.Forms.CheckBox()
        Me.ButtonSingle69 = New System.Windows.Forms.Button()
        Me.TextBoxDACend = New System.Windows.Forms.TextBox()
        Me.TextBoxDACmiddle = New System.Windows.Forms.TextBox()
        Me.TextBoxDACstart = New System.Windows.Forms.TextBox()
        Me.ButtonDAC = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.ButtonSingle45 = New System.Windows.Forms.Button()
        Me.ButtonSingle21 = New System.Windows.Forms.Button()
        Me.TextBoxOK = New System.Windows.Forms.TextBox()
        Me.TextBoxCorrez = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.RadioButtonP = New System.Windows.Forms.RadioButton()
        Me.RadioButtonM = New System.Windows.Forms.RadioButton()
        Me.TextBoxSend = New System.Windows.Forms.TextBox()
        Me.ButtonSend = New System.Windows.Forms.Button()
        Me.TextBoxFile = New System.Windows.Forms.TextBox()
        Me.ButtonFILE = New System.Windows.Forms.Button()
        Me.ButtonSendFile = New System.Windows.Forms.Button()
        Me.SerialPortDTS300 = New PortaSeriale(Me.components)
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TimerRXX = New System.Windows.Forms.Timer(Me.components)
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.CheckBox2052 = New System.Windows.Forms.CheckBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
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
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBoxFileColl = New System.Windows.Forms.TextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.TextBoxCommenti = New System.Windows.Forms.TextBox()
        Me.GroupBoxAUTO.SuspendLayout()
        Me.GroupBoxComandi.SuspendLayout()
        Me.GroupBoxWindows.SuspendLayout()
        Me.GroupBoxMODE.SuspendLayout()
        CType(Me.TrackBarCollaudo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonNSERIE
        '
        Me.ButtonNSERIE.Location = New System.Drawing.Point(8, 177)
        Me.ButtonNSERIE.Name = "ButtonNSERIE"
        Me.ButtonNSERIE.Size = New System.Drawing.Size(75, 40)
        Me.ButtonNSERIE.TabIndex = 0
        Me.ButtonNSERIE.Text = "NSERIE"
        Me.ButtonNSERIE.UseVisualStyleBackColor = True
        '
        'TextBoxNSERIE
        '
        Me.TextBoxNSERIE.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNSERIE.Location = New System.Drawing.Point(90, 179)
        Me.TextBoxNSERIE.Name = "TextBoxNSERIE"
        Me.TextBoxNSERIE.Size = New System.Drawing.Size(181, 38)
        Me.TextBoxNSERIE.TabIndex = 1
        Me.TextBoxNSERIE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CheckBoxTest
        '
        Me.CheckBoxTest.AutoSize = True
        Me.CheckBoxTest.Checked = True
        Me.CheckBoxTest.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTest.Location = New System.Drawing.Point(8, 143)
        Me.CheckBoxTest.Name = "CheckBoxTest"
        Me.CheckBoxTest.Size = New System.Drawing.Size(131, 28)
        Me.CheckBoxTest.TabIndex = 2
        Me.CheckBoxTest.Text = "COLLAUDO"
        Me.CheckBoxTest.UseVisualStyleBackColor = True
        '
        'ButtonSingle69
        '
        Me.ButtonSingle69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSingle69.ForeColor = System.Drawing.Color.Black
        Me.ButtonSingle69.Location = New System.Drawing.Point(214, 235)
        Me.ButtonSingle69.Name = "ButtonSingle69"
        Me.ButtonSingle69.Size = New System.Drawing.Size(56, 21)
        Me.ButtonSingle69.TabIndex = 97
        Me.ButtonSingle69.TabStop = False
        Me.ButtonSingle69.Text = "Single"
        Me.ButtonSingle69.UseVisualStyleBackColor = True
        '
        'TextBoxDACend
        '
        Me.TextBoxDACend.BackColor = System.Drawing.Color.White
        Me.TextBoxDACend.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDACend.Location = New System.Drawing.Point(214, 262)
        Me.TextBoxDACend.Name = "TextBoxDACend"
        Me.TextBoxDACend.Size = New System.Drawing.Size(56, 31)
        Me.TextBoxDACend.TabIndex = 96
        Me.TextBoxDACend.TabStop = False
        Me.TextBoxDACend.Text = "750"
        Me.TextBoxDACend.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxDACmiddle
        '
        Me.TextBoxDACmiddle.BackColor = System.Drawing.Color.White
        Me.TextBoxDACmiddle.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDACmiddle.Location = New System.Drawing.Point(152, 262)
        Me.TextBoxDACmiddle.Name = "TextBoxDACmiddle"
        Me.TextBoxDACmiddle.Size = New System.Drawing.Size(56, 31)
        Me.TextBoxDACmiddle.TabIndex = 95
        Me.TextBoxDACmiddle.TabStop = False
        Me.TextBoxDACmiddle.Text = "360"
        Me.TextBoxDACmiddle.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxDACstart
        '
        Me.TextBoxDACstart.BackColor = System.Drawing.Color.White
        Me.TextBoxDACstart.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDACstart.Location = New System.Drawing.Point(90, 261)
        Me.TextBoxDACstart.Name = "TextBoxDACstart"
        Me.TextBoxDACstart.Size = New System.Drawing.Size(56, 31)
        Me.TextBoxDACstart.TabIndex = 93
        Me.TextBoxDACstart.TabStop = False
        Me.TextBoxDACstart.Text = "50"
        Me.TextBoxDACstart.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonDAC
        '
        Me.ButtonDAC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDAC.ForeColor = System.Drawing.Color.Black
        Me.ButtonDAC.Location = New System.Drawing.Point(8, 261)
        Me.ButtonDAC.Name = "ButtonDAC"
        Me.ButtonDAC.Size = New System.Drawing.Size(75, 38)
        Me.ButtonDAC.TabIndex = 94
        Me.ButtonDAC.TabStop = False
        Me.ButtonDAC.Text = "DAC"
        Me.ButtonDAC.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(90, 298)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(56, 19)
        Me.TextBox1.TabIndex = 98
        Me.TextBox1.TabStop = False
        Me.TextBox1.Text = "21"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.White
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(152, 299)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(56, 19)
        Me.TextBox2.TabIndex = 99
        Me.TextBox2.TabStop = False
        Me.TextBox2.Text = "45"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.White
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(214, 298)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(56, 19)
        Me.TextBox3.TabIndex = 100
        Me.TextBox3.TabStop = False
        Me.TextBox3.Text = "69"
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonSingle45
        '
        Me.ButtonSingle45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSingle45.ForeColor = System.Drawing.Color.Black
        Me.ButtonSingle45.Location = New System.Drawing.Point(152, 235)
        Me.ButtonSingle45.Name = "ButtonSingle45"
        Me.ButtonSingle45.Size = New System.Drawing.Size(56, 21)
        Me.ButtonSingle45.TabIndex = 101
        Me.ButtonSingle45.TabStop = False
        Me.ButtonSingle45.Text = "Single"
        Me.ButtonSingle45.UseVisualStyleBackColor = True
        '
        'ButtonSingle21
        '
        Me.ButtonSingle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSingle21.ForeColor = System.Drawing.Color.Black
        Me.ButtonSingle21.Location = New System.Drawing.Point(90, 235)
        Me.ButtonSingle21.Name = "ButtonSingle21"
        Me.ButtonSingle21.Size = New System.Drawing.Size(56, 21)
        Me.ButtonSingle21.TabIndex = 102
        Me.ButtonSingle21.TabStop = False
        Me.ButtonSingle21.Text = "Single"
        Me.ButtonSingle21.UseVisualStyleBackColor = True
        '
        'TextBoxOK
        '
        Me.TextBoxOK.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxOK.ForeColor = System.Drawing.Color.Red
        Me.TextBoxOK.Location = New System.Drawing.Point(279, 182)
        Me.TextBoxOK.Name = "TextBoxOK"
        Me.TextBoxOK.Size = New System.Drawing.Size(58, 31)
        Me.TextBoxOK.TabIndex = 103
        Me.TextBoxOK.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxCorrez
        '
        Me.TextBoxCorrez.BackColor = System.Drawing.Color.White
        Me.TextBoxCorrez.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCorrez.Location = New System.Drawing.Point(337, 261)
        Me.TextBoxCorrez.Name = "TextBoxCorrez"
        Me.TextBoxCorrez.Size = New System.Drawing.Size(80, 31)
        Me.TextBoxCorrez.TabIndex = 104
        Me.TextBoxCorrez.TabStop = False
        Me.TextBoxCorrez.Text = "0"
        Me.TextBoxCorrez.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.Color.White
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.Location = New System.Drawing.Point(337, 298)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(80, 19)
        Me.TextBox5.TabIndex = 105
        Me.TextBox5.TabStop = False
        Me.TextBox5.Text = "correz 21"
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RadioButtonP
        '
        Me.RadioButtonP.AutoSize = True
        Me.RadioButtonP.Checked = True
        Me.RadioButtonP.Location = New System.Drawing.Point(301, 258)
        Me.RadioButtonP.Name = "RadioButtonP"
        Me.RadioButtonP.Size = New System.Drawing.Size(31, 17)
        Me.RadioButtonP.TabIndex = 109
        Me.RadioButtonP.TabStop = True
        Me.RadioButtonP.Text = "+"
        Me.RadioButtonP.UseVisualStyleBackColor = True
        '
        'RadioButtonM
        '
        Me.RadioButtonM.AutoSize = True
        Me.RadioButtonM.Location = New System.Drawing.Point(301, 275)
        Me.RadioButtonM.Name = "RadioButtonM"
        Me.RadioButtonM.Size = New System.Drawing.Size(28, 17)
        Me.RadioButtonM.TabIndex = 110
        Me.RadioButtonM.TabStop = True
        Me.RadioButtonM.Text = "-"
        Me.RadioButtonM.UseVisualStyleBackColor = True
        '
        'TextBoxSend
        '
        Me.TextBoxSend.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSend.Location = New System.Drawing.Point(8, 400)
        Me.TextBoxSend.Name = "TextBoxSend"
        Me.TextBoxSend.Size = New System.Drawing.Size(329, 31)
        Me.TextBoxSend.TabIndex = 111
        Me.TextBoxSend.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonSend
        '
        Me.ButtonSend.Location = New System.Drawing.Point(358, 399)
        Me.ButtonSend.Name = "ButtonSend"
        Me.ButtonSend.Size = New System.Drawing.Size(71, 33)
        Me.ButtonSend.TabIndex = 112
        Me.ButtonSend.Text = "SEND USB"
        Me.ButtonSend.UseVisualStyleBackColor = True
        '
        'TextBoxFile
        '
        Me.TextBoxFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFile.Location = New System.Drawing.Point(9, 49)
        Me.TextBoxFile.Name = "TextBoxFile"
        Me.TextBoxFile.ReadOnly = True
        Me.TextBoxFile.Size = New System.Drawing.Size(302, 20)
        Me.TextBoxFile.TabIndex = 113
        '
        'ButtonFILE
        '
        Me.ButtonFILE.Location = New System.Drawing.Point(324, 49)
        Me.ButtonFILE.Name = "ButtonFILE"
        Me.ButtonFILE.Size = New System.Drawing.Size(28, 44)
        Me.ButtonFILE.TabIndex = 114
        Me.ButtonFILE.Text = "..."
        Me.ButtonFILE.UseVisualStyleBackColor = True
        '
        'ButtonSendFile
        '
        Me.ButtonSendFile.Location = New System.Drawing.Point(358, 49)
        Me.ButtonSendFile.Name = "ButtonSendFile"
        Me.ButtonSendFile.Size = New System.Drawing.Size(75, 44)
        Me.ButtonSendFile.TabIndex = 115
        Me.ButtonSendFile.Text = "SEND 232"
        Me.ButtonSendFile.UseVisualStyleBackColor = True
        '
        'SerialPortDTS300
        '
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(9, 73)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(302, 20)
        Me.TextBox4.TabIndex = 116
        '
        'TimerRXX
        '
        Me.TimerRXX.Interval = 5000
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.Location = New System.Drawing.Point(9, 12)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(424, 31)
        Me.TextBox6.TabIndex = 117
        Me.TextBox6.TabStop = False
        Me.TextBox6.Text = "1 - Demoboard Torbetor"
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.Location = New System.Drawing.Point(9, 101)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(421, 31)
        Me.TextBox7.TabIndex = 118
        Me.TextBox7.TabStop = False
        Me.TextBox7.Text = "2 - Scheda DTS300"
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox8.Location = New System.Drawing.Point(8, 347)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(421, 31)
        Me.TextBox8.TabIndex = 119
        Me.TextBox8.TabStop = False
        Me.TextBox8.Text = "Debug"
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Text = "NotifyIcon1"
        Me.NotifyIcon1.Visible = True
        '
        'CheckBox2052
        '
        Me.CheckBox2052.AutoSize = True
        Me.CheckBox2052.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2052.Location = New System.Drawing.Point(128, 320)
        Me.CheckBox2052.Name = "CheckBox2052"
        Me.CheckBox2052.Size = New System.Drawing.Size(107, 17)
        Me.CheckBox2052.TabIndex = 120
        Me.CheckBox2052.Text = "SPEGNI RF2052"
        Me.CheckBox2052.UseVisualStyleBackColor = True
        '
        'TextBox9
        '
        Me.TextBox9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox9.Location = New System.Drawing.Point(439, 12)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(297, 31)
        Me.TextBox9.TabIndex = 121
        Me.TextBox9.TabStop = False
        Me.TextBox9.Text = "AUTO"
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBoxAUTO
        '
        Me.GroupBoxAUTO.Controls.Add(Me.CheckBoxAudio)
        Me.GroupBoxAUTO.Controls.Add(Me.CheckBoxAvanti)
        Me.GroupBoxAUTO.Controls.Add(Me.GroupBoxComandi)
        Me.GroupBoxAUTO.Controls.Add(Me.ButtonETLKO)
        Me.GroupBoxAUTO.Controls.Add(Me.CheckBoxETL)
        Me.GroupBoxAUTO.Controls.Add(Me.GroupBoxWindows)
        Me.GroupBoxAUTO.Controls.Add(Me.GroupBoxMODE)
        Me.GroupBoxAUTO.Controls.Add(Me.TextBoxStep)
        Me.GroupBoxAUTO.Controls.Add(Me.TrackBarCollaudo)
        Me.GroupBoxAUTO.Controls.Add(Me.ButtonStopColl)
        Me.GroupBoxAUTO.Controls.Add(Me.ButtonAvanti)
        Me.GroupBoxAUTO.Controls.Add(Me.ButtonIndietro)
        Me.GroupBoxAUTO.Controls.Add(Me.ButtonStartColl)
        Me.GroupBoxAUTO.Controls.Add(Me.ButtonETLOK)
        Me.GroupBoxAUTO.Controls.Add(Me.TextBoxIP)
        Me.GroupBoxAUTO.Controls.Add(Me.ButtonCambiaFileColl)
        Me.GroupBoxAUTO.Controls.Add(Me.TextBox10)
        Me.GroupBoxAUTO.Controls.Add(Me.TextBoxFileColl)
        Me.GroupBoxAUTO.Location = New System.Drawing.Point(439, 51)
        Me.GroupBoxAUTO.Name = "GroupBoxAUTO"
        Me.GroupBoxAUTO.Size = New System.Drawing.Size(297, 445)
        Me.GroupBoxAUTO.TabIndex = 131
        Me.GroupBoxAUTO.TabStop = False
        Me.GroupBoxAUTO.Text = "COLLAUDO AUTO"
        '
        'CheckBoxAudio
        '
        Me.CheckBoxAudio.AutoSize = True
        Me.CheckBoxAudio.Checked = True
        Me.CheckBoxAudio.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxAudio.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxAudio.Location = New System.Drawing.Point(219, 15)
        Me.CheckBoxAudio.Name = "CheckBoxAudio"
        Me.CheckBoxAudio.Size = New System.Drawing.Size(69, 20)
        Me.CheckBoxAudio.TabIndex = 149
        Me.CheckBoxAudio.Text = "AUDIO"
        Me.CheckBoxAudio.UseVisualStyleBackColor = True
        '
        'CheckBoxAvanti
        '
        Me.CheckBoxAvanti.AutoSize = True
        Me.CheckBoxAvanti.Checked = True
        Me.CheckBoxAvanti.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxAvanti.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxAvanti.Location = New System.Drawing.Point(151, 39)
        Me.CheckBoxAvanti.Name = "CheckBoxAvanti"
        Me.CheckBoxAvanti.Size = New System.Drawing.Size(65, 20)
        Me.CheckBoxAvanti.TabIndex = 148
        Me.CheckBoxAvanti.Text = "AUTO"
        Me.CheckBoxAvanti.UseVisualStyleBackColor = True
        '
        'GroupBoxComandi
        '
        Me.GroupBoxComandi.Controls.Add(Me.ButtonADJ)
        Me.GroupBoxComandi.Controls.Add(Me.ButtonA)
        Me.GroupBoxComandi.Controls.Add(Me.ButtonI)
        Me.GroupBoxComandi.Controls.Add(Me.ButtonLB)
        Me.GroupBoxComandi.Controls.Add(Me.ComboBoxCHtest)
        Me.GroupBoxComandi.Enabled = False
        Me.GroupBoxComandi.Location = New System.Drawing.Point(150, 68)
        Me.GroupBoxComandi.Name = "GroupBoxComandi"
        Me.GroupBoxComandi.Size = New System.Drawing.Size(140, 154)
        Me.GroupBoxComandi.TabIndex = 141
        Me.GroupBoxComandi.TabStop = False
        '
        'ButtonADJ
        '
        Me.ButtonADJ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonADJ.Enabled = False
        Me.ButtonADJ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonADJ.ForeColor = System.Drawing.Color.Black
        Me.ButtonADJ.Location = New System.Drawing.Point(2, 14)
        Me.ButtonADJ.Name = "ButtonADJ"
        Me.ButtonADJ.Size = New System.Drawing.Size(132, 23)
        Me.ButtonADJ.TabIndex = 141
        Me.ButtonADJ.TabStop = False
        Me.ButtonADJ.Text = "ADJ ATTENUATION"
        Me.ButtonADJ.UseVisualStyleBackColor = True
        '
        'ButtonA
        '
        Me.ButtonA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonA.Enabled = False
        Me.ButtonA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonA.ForeColor = System.Drawing.Color.Black
        Me.ButtonA.Location = New System.Drawing.Point(71, 110)
        Me.ButtonA.Name = "ButtonA"
        Me.ButtonA.Size = New System.Drawing.Size(65, 27)
        Me.ButtonA.TabIndex = 145
        Me.ButtonA.TabStop = False
        Me.ButtonA.Text = "-->"
        Me.ButtonA.UseVisualStyleBackColor = True
        '
        'ButtonI
        '
        Me.ButtonI.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonI.Enabled = False
        Me.ButtonI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonI.ForeColor = System.Drawing.Color.Black
        Me.ButtonI.Location = New System.Drawing.Point(2, 110)
        Me.ButtonI.Name = "ButtonI"
        Me.ButtonI.Size = New System.Drawing.Size(65, 27)
        Me.ButtonI.TabIndex = 144
        Me.ButtonI.TabStop = False
        Me.ButtonI.Text = "<--"
        Me.ButtonI.UseVisualStyleBackColor = True
        '
        'ButtonLB
        '
        Me.ButtonLB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonLB.Enabled = False
        Me.ButtonLB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonLB.ForeColor = System.Drawing.Color.Black
        Me.ButtonLB.Location = New System.Drawing.Point(2, 45)
        Me.ButtonLB.Name = "ButtonLB"
        Me.ButtonLB.Size = New System.Drawing.Size(132, 23)
        Me.ButtonLB.TabIndex = 143
        Me.ButtonLB.TabStop = False
        Me.ButtonLB.Text = "LARGA BANDA"
        Me.ButtonLB.UseVisualStyleBackColor = True
        '
        'ComboBoxCHtest
        '
        Me.ComboBoxCHtest.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxCHtest.Enabled = False
        Me.ComboBoxCHtest.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxCHtest.FormattingEnabled = True
        Me.ComboBoxCHtest.Items.AddRange(New Object() {"E05", "E06", "E07", "E08", "E09", "E10", "E11", "E12", "E21", "E22", "E23", "E24", "E25", "E26", "E27", "E28", "E29", "E30", "E31", "E32", "E33", "E34", "E35", "E36", "E37", "E38", "E39", "E40", "E41", "E42", "E43", "E44", "E45", "E46", "E47", "E48", "E49", "E50", "E51", "E52", "E53", "E54", "E55", "E56", "E57", "E58", "E59", "E60", "E61", "E62", "E63", "E64", "E65", "E66", "E67", "E68", "E69"})
        Me.ComboBoxCHtest.Location = New System.Drawing.Point(2, 85)
        Me.ComboBoxCHtest.Name = "ComboBoxCHtest"
        Me.ComboBoxCHtest.Size = New System.Drawing.Size(132, 21)
        Me.ComboBoxCHtest.TabIndex = 81
        Me.ComboBoxCHtest.TabStop = False
        Me.ComboBoxCHtest.Text = "E21"
        '
        'ButtonETLKO
        '
        Me.ButtonETLKO.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonETLKO.Enabled = False
        Me.ButtonETLKO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonETLKO.ForeColor = System.Drawing.Color.Black
        Me.ButtonETLKO.Location = New System.Drawing.Point(101, 39)
        Me.ButtonETLKO.Name = "ButtonETLKO"
        Me.ButtonETLKO.Size = New System.Drawing.Size(44, 23)
        Me.ButtonETLKO.TabIndex = 146
        Me.ButtonETLKO.TabStop = False
        Me.ButtonETLKO.Text = "DISC"
        Me.ButtonETLKO.UseVisualStyleBackColor = True
        '
        'CheckBoxETL
        '
        Me.CheckBoxETL.AutoSize = True
        Me.CheckBoxETL.Checked = True
        Me.CheckBoxETL.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxETL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxETL.Location = New System.Drawing.Point(151, 15)
        Me.CheckBoxETL.Name = "CheckBoxETL"
        Me.CheckBoxETL.Size = New System.Drawing.Size(52, 20)
        Me.CheckBoxETL.TabIndex = 142
        Me.CheckBoxETL.Text = "ETL"
        Me.CheckBoxETL.UseVisualStyleBackColor = True
        '
        'GroupBoxWindows
        '
        Me.GroupBoxWindows.Controls.Add(Me.RadioButtonMER)
        Me.GroupBoxWindows.Controls.Add(Me.RadioButtonConstellation)
        Me.GroupBoxWindows.Controls.Add(Me.RadioButtonSpalla)
        Me.GroupBoxWindows.Controls.Add(Me.RadioButtonOverview)
        Me.GroupBoxWindows.Enabled = False
        Me.GroupBoxWindows.Location = New System.Drawing.Point(5, 127)
        Me.GroupBoxWindows.Name = "GroupBoxWindows"
        Me.GroupBoxWindows.Size = New System.Drawing.Size(139, 95)
        Me.GroupBoxWindows.TabIndex = 140
        Me.GroupBoxWindows.TabStop = False
        '
        'RadioButtonMER
        '
        Me.RadioButtonMER.AutoSize = True
        Me.RadioButtonMER.Location = New System.Drawing.Point(6, 71)
        Me.RadioButtonMER.Name = "RadioButtonMER"
        Me.RadioButtonMER.Size = New System.Drawing.Size(67, 17)
        Me.RadioButtonMER.TabIndex = 3
        Me.RadioButtonMER.Text = "MER ( f )"
        Me.RadioButtonMER.UseVisualStyleBackColor = True
        '
        'RadioButtonConstellation
        '
        Me.RadioButtonConstellation.AutoSize = True
        Me.RadioButtonConstellation.Location = New System.Drawing.Point(6, 52)
        Me.RadioButtonConstellation.Name = "RadioButtonConstellation"
        Me.RadioButtonConstellation.Size = New System.Drawing.Size(114, 17)
        Me.RadioButtonConstellation.TabIndex = 2
        Me.RadioButtonConstellation.Text = "CONSTELLATION"
        Me.RadioButtonConstellation.UseVisualStyleBackColor = True
        '
        'RadioButtonSpalla
        '
        Me.RadioButtonSpalla.AutoSize = True
        Me.RadioButtonSpalla.Location = New System.Drawing.Point(6, 33)
        Me.RadioButtonSpalla.Name = "RadioButtonSpalla"
        Me.RadioButtonSpalla.Size = New System.Drawing.Size(65, 17)
        Me.RadioButtonSpalla.TabIndex = 1
        Me.RadioButtonSpalla.Text = "SPALLA"
        Me.RadioButtonSpalla.UseVisualStyleBackColor = True
        '
        'RadioButtonOverview
        '
        Me.RadioButtonOverview.AutoSize = True
        Me.RadioButtonOverview.Checked = True
        Me.RadioButtonOverview.Location = New System.Drawing.Point(6, 14)
        Me.RadioButtonOverview.Name = "RadioButtonOverview"
        Me.RadioButtonOverview.Size = New System.Drawing.Size(83, 17)
        Me.RadioButtonOverview.TabIndex = 0
        Me.RadioButtonOverview.TabStop = True
        Me.RadioButtonOverview.Text = "OVERVIEW"
        Me.RadioButtonOverview.UseVisualStyleBackColor = True
        '
        'GroupBoxMODE
        '
        Me.GroupBoxMODE.Controls.Add(Me.RadioButtonTV)
        Me.GroupBoxMODE.Controls.Add(Me.RadioButtonSpectMODE)
        Me.GroupBoxMODE.Enabled = False
        Me.GroupBoxMODE.Location = New System.Drawing.Point(5, 68)
        Me.GroupBoxMODE.Name = "GroupBoxMODE"
        Me.GroupBoxMODE.Size = New System.Drawing.Size(139, 60)
        Me.GroupBoxMODE.TabIndex = 139
        Me.GroupBoxMODE.TabStop = False
        Me.GroupBoxMODE.Text = "MODE"
        '
        'RadioButtonTV
        '
        Me.RadioButtonTV.AutoSize = True
        Me.RadioButtonTV.Location = New System.Drawing.Point(6, 34)
        Me.RadioButtonTV.Name = "RadioButtonTV"
        Me.RadioButtonTV.Size = New System.Drawing.Size(99, 17)
        Me.RadioButtonTV.TabIndex = 1
        Me.RadioButtonTV.Text = "TV ANALYZER"
        Me.RadioButtonTV.UseVisualStyleBackColor = True
        '
        'RadioButtonSpectMODE
        '
        Me.RadioButtonSpectMODE.AutoSize = True
        Me.RadioButtonSpectMODE.Checked = True
        Me.RadioButtonSpectMODE.Location = New System.Drawing.Point(6, 14)
        Me.RadioButtonSpectMODE.Name = "RadioButtonSpectMODE"
        Me.RadioButtonSpectMODE.Size = New System.Drawing.Size(85, 17)
        Me.RadioButtonSpectMODE.TabIndex = 0
        Me.RadioButtonSpectMODE.TabStop = True
        Me.RadioButtonSpectMODE.Text = "SPECTRUM"
        Me.RadioButtonSpectMODE.UseVisualStyleBackColor = True
        '
        'TextBoxStep
        '
        Me.TextBoxStep.BackColor = System.Drawing.Color.White
        Me.TextBoxStep.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxStep.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxStep.Location = New System.Drawing.Point(6, 421)
        Me.TextBoxStep.Name = "TextBoxStep"
        Me.TextBoxStep.Size = New System.Drawing.Size(282, 15)
        Me.TextBoxStep.TabIndex = 138
        Me.TextBoxStep.TabStop = False
        Me.TextBoxStep.Text = "0/0"
        Me.TextBoxStep.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TrackBarCollaudo
        '
        Me.TrackBarCollaudo.Enabled = False
        Me.TrackBarCollaudo.Location = New System.Drawing.Point(6, 391)
        Me.TrackBarCollaudo.Minimum = 1
        Me.TrackBarCollaudo.Name = "TrackBarCollaudo"
        Me.TrackBarCollaudo.Size = New System.Drawing.Size(282, 45)
        Me.TrackBarCollaudo.TabIndex = 137
        Me.TrackBarCollaudo.Value = 1
        '
        'ButtonStopColl
        '
        Me.ButtonStopColl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonStopColl.Enabled = False
        Me.ButtonStopColl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonStopColl.ForeColor = System.Drawing.Color.Black
        Me.ButtonStopColl.Location = New System.Drawing.Point(6, 283)
        Me.ButtonStopColl.Name = "ButtonStopColl"
        Me.ButtonStopColl.Size = New System.Drawing.Size(78, 52)
        Me.ButtonStopColl.TabIndex = 136
        Me.ButtonStopColl.TabStop = False
        Me.ButtonStopColl.Text = "STOP"
        Me.ButtonStopColl.UseVisualStyleBackColor = True
        '
        'ButtonAvanti
        '
        Me.ButtonAvanti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonAvanti.Enabled = False
        Me.ButtonAvanti.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAvanti.ForeColor = System.Drawing.Color.Black
        Me.ButtonAvanti.Location = New System.Drawing.Point(90, 341)
        Me.ButtonAvanti.Name = "ButtonAvanti"
        Me.ButtonAvanti.Size = New System.Drawing.Size(198, 44)
        Me.ButtonAvanti.TabIndex = 135
        Me.ButtonAvanti.TabStop = False
        Me.ButtonAvanti.Text = "-->"
        Me.ButtonAvanti.UseVisualStyleBackColor = True
        '
        'ButtonIndietro
        '
        Me.ButtonIndietro.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonIndietro.Enabled = False
        Me.ButtonIndietro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonIndietro.ForeColor = System.Drawing.Color.Black
        Me.ButtonIndietro.Location = New System.Drawing.Point(6, 341)
        Me.ButtonIndietro.Name = "ButtonIndietro"
        Me.ButtonIndietro.Size = New System.Drawing.Size(78, 44)
        Me.ButtonIndietro.TabIndex = 134
        Me.ButtonIndietro.TabStop = False
        Me.ButtonIndietro.Text = "<--"
        Me.ButtonIndietro.UseVisualStyleBackColor = True
        '
        'ButtonStartColl
        '
        Me.ButtonStartColl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonStartColl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonStartColl.ForeColor = System.Drawing.Color.Red
        Me.ButtonStartColl.Location = New System.Drawing.Point(90, 283)
        Me.ButtonStartColl.Name = "ButtonStartColl"
        Me.ButtonStartColl.Size = New System.Drawing.Size(200, 52)
        Me.ButtonStartColl.TabIndex = 133
        Me.ButtonStartColl.TabStop = False
        Me.ButtonStartColl.Text = "START"
        Me.ButtonStartColl.UseVisualStyleBackColor = True
        '
        'ButtonETLOK
        '
        Me.ButtonETLOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonETLOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonETLOK.ForeColor = System.Drawing.Color.Black
        Me.ButtonETLOK.Location = New System.Drawing.Point(6, 39)
        Me.ButtonETLOK.Name = "ButtonETLOK"
        Me.ButtonETLOK.Size = New System.Drawing.Size(89, 23)
        Me.ButtonETLOK.TabIndex = 132
        Me.ButtonETLOK.TabStop = False
        Me.ButtonETLOK.Text = "CONNETTI"
        Me.ButtonETLOK.UseVisualStyleBackColor = True
        '
        'TextBoxIP
        '
        Me.TextBoxIP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxIP.Location = New System.Drawing.Point(6, 15)
        Me.TextBoxIP.Name = "TextBoxIP"
        Me.TextBoxIP.Size = New System.Drawing.Size(139, 20)
        Me.TextBoxIP.TabIndex = 130
        Me.TextBoxIP.Text = My.Settings.ETL_IP
        Me.TextBoxIP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonCambiaFileColl
        '
        Me.ButtonCambiaFileColl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonCambiaFileColl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonCambiaFileColl.ForeColor = System.Drawing.Color.Black
        Me.ButtonCambiaFileColl.Location = New System.Drawing.Point(121, 231)
        Me.ButtonCambiaFileColl.Name = "ButtonCambiaFileColl"
        Me.ButtonCambiaFileColl.Size = New System.Drawing.Size(169, 23)
        Me.ButtonCambiaFileColl.TabIndex = 129
        Me.ButtonCambiaFileColl.TabStop = False
        Me.ButtonCambiaFileColl.Text = "CAMBIA"
        Me.ButtonCambiaFileColl.UseVisualStyleBackColor = True
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = System.Drawing.Color.White
        Me.TextBox10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox10.Location = New System.Drawing.Point(8, 236)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(117, 15)
        Me.TextBox10.TabIndex = 129
        Me.TextBox10.TabStop = False
        Me.TextBox10.Text = "FILE COLLAUDO"
        '
        'TextBoxFileColl
        '
        Me.TextBoxFileColl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFileColl.Location = New System.Drawing.Point(5, 257)
        Me.TextBoxFileColl.Name = "TextBoxFileColl"
        Me.TextBoxFileColl.ReadOnly = True
        Me.TextBoxFileColl.Size = New System.Drawing.Size(285, 20)
        Me.TextBoxFileColl.TabIndex = 121
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'TextBoxCommenti
        '
        Me.TextBoxCommenti.BackColor = System.Drawing.Color.White
        Me.TextBoxCommenti.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCommenti.ForeColor = System.Drawing.Color.Red
        Me.TextBoxCommenti.Location = New System.Drawing.Point(3, 462)
        Me.TextBoxCommenti.Name = "TextBoxCommenti"
        Me.TextBoxCommenti.ReadOnly = True
        Me.TextBoxCommenti.Size = New System.Drawing.Size(430, 31)
        Me.TextBoxCommenti.TabIndex = 132
        Me.TextBoxCommenti.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FormDTS300_Collaudo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(741, 500)
        Me.Controls.Add(Me.TextBoxCommenti)
        Me.Controls.Add(Me.GroupBoxAUTO)
        Me.Controls.Add(Me.TextBox9)
        Me.Controls.Add(Me.CheckBox2052)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.ButtonSendFile)
        Me.Controls.Add(Me.ButtonFILE)
        Me.Controls.Add(Me.TextBoxFile)
        Me.Controls.Add(Me.ButtonSend)
        Me.Controls.Add(Me.TextBoxSend)
        Me.Controls.Add(Me.RadioButtonM)
        Me.Controls.Add(Me.RadioButtonP)
        Me.Controls.Add(Me.TextBoxCorrez)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.TextBoxOK)
        Me.Controls.Add(Me.ButtonSingle21)
        Me.Controls.Add(Me.ButtonSingle45)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.ButtonSingle69)
        Me.Controls.Add(Me.TextBoxDACend)
        Me.Controls.Add(Me.TextBoxDACmiddle)
        Me.Controls.Add(Me.TextBoxDACstart)
        Me.Controls.Add(Me.ButtonDAC)
        Me.Controls.Add(Me.CheckBoxTest)
        Me.Controls.Add(Me.TextBoxNSERIE)
        Me.Controls.Add(Me.ButtonNSERIE)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "FormDTS300_Collaudo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Collaudo"
        Me.TopMost = True
        Me.GroupBoxAUTO.ResumeLayout(False)
        Me.GroupBoxAUTO.PerformLayout()
        Me.GroupBoxComandi.ResumeLayout(False)
        Me.GroupBoxWindows.ResumeLayout(False)
        Me.GroupBoxWindows.PerformLayout()
        Me.GroupBoxMODE.ResumeLayout(False)
        Me.GroupBoxMODE.PerformLayout()
        CType(Me.TrackBarCollaudo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButtonNSERIE As System.Windows.Forms.Button
    Friend WithEvents TextBoxNSERIE As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxTest As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonSingle69 As System.Windows.Forms.Button
    Friend WithEvents TextBoxDACend As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxDACmiddle As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxDACstart As System.Windows.Forms.TextBox
    Friend WithEvents ButtonDAC As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonSingle45 As System.Windows.Forms.Button
    Friend WithEvents ButtonSingle21 As System.Windows.Forms.Button
    Friend WithEvents TextBoxOK As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCorrez As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButtonP As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonM As System.Windows.Forms.RadioButton
    Friend WithEvents TextBoxSend As System.Windows.Forms.TextBox
    Friend WithEvents ButtonSend As System.Windows.Forms.Button
    Friend WithEvents TextBoxFile As System.Windows.Forms.TextBox
    Friend WithEvents ButtonFILE As System.Windows.Forms.Button
    Friend WithEvents ButtonSendFile As System.Windows.Forms.Button
    Friend WithEvents SerialPortDTS300 As PortaSeriale
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TimerRXX As System.Windows.Forms.Timer
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents CheckBox2052 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxAUTO As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxAudio As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxAvanti As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBoxComandi As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonADJ As System.Windows.Forms.Button
    Friend WithEvents ButtonA As System.Windows.Forms.Button
    Friend WithEvents ButtonI As System.Windows.Forms.Button
    Friend WithEvents ButtonLB As System.Windows.Forms.Button
    Friend WithEvents ComboBoxCHtest As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonETLKO As System.Windows.Forms.Button
    Friend WithEvents CheckBoxETL As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBoxWindows As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonMER As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonConstellation As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonSpalla As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonOverview As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBoxMODE As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonTV As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonSpectMODE As System.Windows.Forms.RadioButton
    Friend WithEvents TextBoxStep As System.Windows.Forms.TextBox
    Friend WithEvents TrackBarCollaudo As System.Windows.Forms.TrackBar
    Friend WithEvents ButtonStopColl As System.Windows.Forms.Button
    Friend WithEvents ButtonAvanti As System.Windows.Forms.Button
    Friend WithEvents ButtonIndietro As System.Windows.Forms.Button
    Friend WithEvents ButtonStartColl As System.Windows.Forms.Button
    Friend WithEvents ButtonETLOK As System.Windows.Forms.Button
    Friend WithEvents TextBoxIP As System.Windows.Forms.TextBox
    Friend WithEvents ButtonCambiaFileColl As System.Windows.Forms.Button
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFileColl As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TextBoxCommenti As System.Windows.Forms.TextBox
End Class
