Imports System.Drawing.Printing    'Stampante
Imports System.IO.Ports            'Seriale
Imports System.Threading          'Timer
Imports Newtonsoft.Json

Partial Public Class FormDM204_Main
    Inherits System.Windows.Forms.Form

#Region "Declarations"

    '************************************************************
    '
    '                    INITIALIZE COMPONENT
    '
    '************************************************************

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDM204_Main))
        Me.ButtonSingle21.Location = New System.Drawing.Point(6, 149)
        Me.ButtonSingle21.Name = "ButtonSingle21"
        Me.ButtonSingle21.Size = New System.Drawing.Size(44, 21)
        Me.ButtonSingle21.TabIndex = 120
        Me.ButtonSingle21.TabStop = False
        Me.ButtonSingle21.Text = "Single"
        Me.ButtonSingle21.UseVisualStyleBackColor = True
        '
        'ButtonSingle45
        '
        Me.ButtonSingle45.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonSingle45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSingle45.ForeColor = System.Drawing.Color.Black
        Me.ButtonSingle45.Location = New System.Drawing.Point(53, 149)
        Me.ButtonSingle45.Name = "ButtonSingle45"
        Me.ButtonSingle45.Size = New System.Drawing.Size(44, 21)
        Me.ButtonSingle45.TabIndex = 119
        Me.ButtonSingle45.TabStop = False
        Me.ButtonSingle45.Text = "Single"
        Me.ButtonSingle45.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(6, 207)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(44, 13)
        Me.TextBox1.TabIndex = 116
        Me.TextBox1.TabStop = False
        Me.TextBox1.Text = "21"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonSingle69
        '
        Me.ButtonSingle69.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonSingle69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSingle69.ForeColor = System.Drawing.Color.Black
        Me.ButtonSingle69.Location = New System.Drawing.Point(100, 149)
        Me.ButtonSingle69.Name = "ButtonSingle69"
        Me.ButtonSingle69.Size = New System.Drawing.Size(44, 21)
        Me.ButtonSingle69.TabIndex = 115
        Me.ButtonSingle69.TabStop = False
        Me.ButtonSingle69.Text = "Single"
        Me.ButtonSingle69.UseVisualStyleBackColor = True
        '
        'TextBoxDACend
        '
        Me.TextBoxDACend.BackColor = System.Drawing.Color.White
        Me.TextBoxDACend.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDACend.Location = New System.Drawing.Point(100, 175)
        Me.TextBoxDACend.Name = "TextBoxDACend"
        Me.TextBoxDACend.Size = New System.Drawing.Size(44, 26)
        Me.TextBoxDACend.TabIndex = 114
        Me.TextBoxDACend.TabStop = False
        Me.TextBoxDACend.Text = "700"
        Me.TextBoxDACend.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxDACmiddle
        '
        Me.TextBoxDACmiddle.BackColor = System.Drawing.Color.White
        Me.TextBoxDACmiddle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDACmiddle.Location = New System.Drawing.Point(53, 175)
        Me.TextBoxDACmiddle.Name = "TextBoxDACmiddle"
        Me.TextBoxDACmiddle.Size = New System.Drawing.Size(44, 26)
        Me.TextBoxDACmiddle.TabIndex = 113
        Me.TextBoxDACmiddle.TabStop = False
        Me.TextBoxDACmiddle.Text = "360"
        Me.TextBoxDACmiddle.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxDACstart
        '
        Me.TextBoxDACstart.BackColor = System.Drawing.Color.White
        Me.TextBoxDACstart.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDACstart.Location = New System.Drawing.Point(6, 175)
        Me.TextBoxDACstart.Name = "TextBoxDACstart"
        Me.TextBoxDACstart.Size = New System.Drawing.Size(44, 26)
        Me.TextBoxDACstart.TabIndex = 111
        Me.TextBoxDACstart.TabStop = False
        Me.TextBoxDACstart.Text = "60"
        Me.TextBoxDACstart.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonDAC
        '
        Me.ButtonDAC.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonDAC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDAC.ForeColor = System.Drawing.Color.Red
        Me.ButtonDAC.Location = New System.Drawing.Point(6, 304)
        Me.ButtonDAC.Name = "ButtonDAC"
        Me.ButtonDAC.Size = New System.Drawing.Size(138, 38)
        Me.ButtonDAC.TabIndex = 112
        Me.ButtonDAC.TabStop = False
        Me.ButtonDAC.Text = "DAC"
        Me.ButtonDAC.UseVisualStyleBackColor = True
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.White
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(53, 207)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(44, 13)
        Me.TextBox2.TabIndex = 121
        Me.TextBox2.TabStop = False
        Me.TextBox2.Text = "45"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.White
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(100, 207)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(44, 13)
        Me.TextBox3.TabIndex = 122
        Me.TextBox3.TabStop = False
        Me.TextBox3.Text = "69"
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CheckBox2052
        '
        Me.CheckBox2052.AutoSize = True
        Me.CheckBox2052.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2052.Location = New System.Drawing.Point(22, 348)
        Me.CheckBox2052.Name = "CheckBox2052"
        Me.CheckBox2052.Size = New System.Drawing.Size(107, 17)
        Me.CheckBox2052.TabIndex = 125
        Me.CheckBox2052.Text = "SPEGNI RF2052"
        Me.CheckBox2052.UseVisualStyleBackColor = True
        '
        'ButtonSend
        '
        Me.ButtonSend.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonSend.Location = New System.Drawing.Point(6, 47)
        Me.ButtonSend.Name = "ButtonSend"
        Me.ButtonSend.Size = New System.Drawing.Size(138, 33)
        Me.ButtonSend.TabIndex = 114
        Me.ButtonSend.Text = "SEND USB"
        Me.ButtonSend.UseVisualStyleBackColor = True
        '
        'TextBoxSend
        '
        Me.TextBoxSend.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSend.Location = New System.Drawing.Point(6, 19)
        Me.TextBoxSend.Name = "TextBoxSend"
        Me.TextBoxSend.Size = New System.Drawing.Size(138, 22)
        Me.TextBoxSend.TabIndex = 113
        Me.TextBoxSend.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxRx
        '
        Me.TextBoxRx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRx.Location = New System.Drawing.Point(6, 43)
        Me.TextBoxRx.Name = "TextBoxRx"
        Me.TextBoxRx.ReadOnly = True
        Me.TextBoxRx.Size = New System.Drawing.Size(139, 20)
        Me.TextBoxRx.TabIndex = 120
        '
        'ButtonSendFile
        '
        Me.ButtonSendFile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonSendFile.Location = New System.Drawing.Point(42, 69)
        Me.ButtonSendFile.Name = "ButtonSendFile"
        Me.ButtonSendFile.Size = New System.Drawing.Size(102, 44)
        Me.ButtonSendFile.TabIndex = 119
        Me.ButtonSendFile.Text = "SEND SERIE"
        Me.ButtonSendFile.UseVisualStyleBackColor = True
        '
        'ButtonFILE
        '
        Me.ButtonFILE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonFILE.Location = New System.Drawing.Point(6, 69)
        Me.ButtonFILE.Name = "ButtonFILE"
        Me.ButtonFILE.Size = New System.Drawing.Size(28, 44)
        Me.ButtonFILE.TabIndex = 118
        Me.ButtonFILE.Text = "..."
        Me.ButtonFILE.UseVisualStyleBackColor = True
        '
        'TextBoxFile
        '
        Me.TextBoxFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFile.Location = New System.Drawing.Point(6, 19)
        Me.TextBoxFile.Name = "TextBoxFile"
        Me.TextBoxFile.ReadOnly = True
        Me.TextBoxFile.Size = New System.Drawing.Size(139, 20)
        Me.TextBoxFile.TabIndex = 117
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(794, 109)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(293, 529)
        Me.TabControl1.TabIndex = 46
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBoxPassword)
        Me.TabPage1.Controls.Add(Me.GroupBoxDVB)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(285, 503)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "MODULATION"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBoxNetwork)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(285, 503)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "NETWORK"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBoxENC2
        '
        Me.GroupBoxENC2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBoxENC2.Controls.Add(Me.ButtonV2)
        Me.GroupBoxENC2.Controls.Add(Me.GroupBox2)
        Me.GroupBoxENC2.Controls.Add(Me.GroupBox3)
        Me.GroupBoxENC2.Controls.Add(Me.PictureBox8)
        Me.GroupBoxENC2.Controls.Add(Me.GroupBox4)
        Me.GroupBoxENC2.Controls.Add(Me.PictureBox9)
        Me.GroupBoxENC2.Controls.Add(Me.Label2M)
        Me.GroupBoxENC2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxENC2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBoxENC2.Location = New System.Drawing.Point(199, 109)
        Me.GroupBoxENC2.Name = "GroupBoxENC2"
        Me.GroupBoxENC2.Size = New System.Drawing.Size(197, 415)
        Me.GroupBoxENC2.TabIndex = 94
        Me.GroupBoxENC2.TabStop = False
        Me.GroupBoxENC2.Text = "2"
        '
        'ButtonV2
        '
        Me.ButtonV2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonV2.FlatAppearance.BorderSize = 0
        Me.ButtonV2.Image = CType(resources.GetObject("ButtonV2.Image"), System.Drawing.Image)
        Me.ButtonV2.Location = New System.Drawing.Point(76, 11)
        Me.ButtonV2.Name = "ButtonV2"
        Me.ButtonV2.Size = New System.Drawing.Size(35, 35)
        Me.ButtonV2.TabIndex = 80
        Me.ButtonV2.TabStop = False
        Me.ButtonV2.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TextBoxName2)
        Me.GroupBox2.Controls.Add(Me.ButtonName2)
        Me.GroupBox2.Controls.Add(Me.ButtonSID2)
        Me.GroupBox2.Controls.Add(Me.TextBoxSID2)
        Me.GroupBox2.Controls.Add(Me.TextBoxLCN2)
        Me.GroupBox2.Controls.Add(Me.ButtonLCN2)
        Me.GroupBox2.Location = New System.Drawing.Point(4, 305)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(190, 104)
        Me.GroupBox2.TabIndex = 79
        Me.GroupBox2.TabStop = False
        '
        'TextBoxName2
        '
        Me.TextBoxName2.BackColor = System.Drawing.Color.White
        Me.TextBoxName2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxName2.Location = New System.Drawing.Point(84, 50)
        Me.TextBoxName2.Name = "TextBoxName2"
        Me.TextBoxName2.Size = New System.Drawing.Size(97, 20)
        Me.TextBoxName2.TabIndex = 95
        Me.TextBoxName2.TabStop = False
        Me.TextBoxName2.Text = "TR391 CH1"
        Me.TextBoxName2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonName2
        '
        Me.ButtonName2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonName2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonName2.ForeColor = System.Drawing.Color.Black
        Me.ButtonName2.Location = New System.Drawing.Point(6, 48)
        Me.ButtonName2.Name = "ButtonName2"
        Me.ButtonName2.Size = New System.Drawing.Size(72, 23)
        Me.ButtonName2.TabIndex = 94
        Me.ButtonName2.Text = "Name"
        Me.ButtonName2.UseVisualStyleBackColor = True
        '
        'TextBoxLCN2
        '
        Me.TextBoxLCN2.BackColor = System.Drawing.Color.White
        Me.TextBoxLCN2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLCN2.Location = New System.Drawing.Point(84, 21)
        Me.TextBoxLCN2.Name = "TextBoxLCN2"
        Me.TextBoxLCN2.Size = New System.Drawing.Size(97, 20)
        Me.TextBoxLCN2.TabIndex = 93
        Me.TextBoxLCN2.TabStop = False
        Me.TextBoxLCN2.Text = "101"
        Me.TextBoxLCN2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonLCN2
        '
        Me.ButtonLCN2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonLCN2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonLCN2.ForeColor = System.Drawing.Color.Black
        Me.ButtonLCN2.Location = New System.Drawing.Point(6, 19)
        Me.ButtonLCN2.Name = "ButtonLCN2"
        Me.ButtonLCN2.Size = New System.Drawing.Size(72, 23)
        Me.ButtonLCN2.TabIndex = 78
        Me.ButtonLCN2.Text = "LCN [0-999]"
        Me.ButtonLCN2.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ButtonAudioBR2)
        Me.GroupBox3.Controls.Add(Me.ButtonMode2)
        Me.GroupBox3.Controls.Add(Me.ComboBoxAudioBR2)
        Me.GroupBox3.Controls.Add(Me.ComboBoxMode2)
        Me.GroupBox3.Location = New System.Drawing.Point(4, 192)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(190, 77)
        Me.GroupBox3.TabIndex = 72
        Me.GroupBox3.TabStop = False
        '
        'ButtonAudioBR2
        '
        Me.ButtonAudioBR2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonAudioBR2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAudioBR2.ForeColor = System.Drawing.Color.Black
        Me.ButtonAudioBR2.Location = New System.Drawing.Point(6, 47)
        Me.ButtonAudioBR2.Name = "ButtonAudioBR2"
        Me.ButtonAudioBR2.Size = New System.Drawing.Size(70, 23)
        Me.ButtonAudioBR2.TabIndex = 78
        Me.ButtonAudioBR2.Text = "A. Bitrate"
        Me.ButtonAudioBR2.UseVisualStyleBackColor = True
        '
        'ButtonMode2
        '
        Me.ButtonMode2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonMode2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonMode2.ForeColor = System.Drawing.Color.Black
        Me.ButtonMode2.Location = New System.Drawing.Point(6, 18)
        Me.ButtonMode2.Name = "ButtonMode2"
        Me.ButtonMode2.Size = New System.Drawing.Size(72, 23)
        Me.ButtonMode2.TabIndex = 77
        Me.ButtonMode2.Text = "Mode"
        Me.ButtonMode2.UseVisualStyleBackColor = True
        '
        'ComboBoxAudioBR2
        '
        Me.ComboBoxAudioBR2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxAudioBR2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxAudioBR2.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxAudioBR2.FormattingEnabled = True
        Me.ComboBoxAudioBR2.Items.AddRange(New Object() {"(03) 64Kbps", "(05) 96Kbps", "(06) 112Kbps", "(07) 128Kbps", "(08) 160Kbps", "(09) 192Kbps", "(10) 224Kbps", "(11) 256Kbps", "(12) 320Kbps", "(13) 384Kbps"})
        Me.ComboBoxAudioBR2.Location = New System.Drawing.Point(82, 49)
        Me.ComboBoxAudioBR2.Name = "ComboBoxAudioBR2"
        Me.ComboBoxAudioBR2.Size = New System.Drawing.Size(97, 21)
        Me.ComboBoxAudioBR2.TabIndex = 18
        Me.ComboBoxAudioBR2.TabStop = False
        Me.ComboBoxAudioBR2.Text = "(09) 192Kbps"
        '
        'ComboBoxMode2
        '
        Me.ComboBoxMode2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxMode2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxMode2.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxMode2.FormattingEnabled = True
        Me.ComboBoxMode2.Items.AddRange(New Object() {"(0) Stereo", "(1) Joint-Stereo", "(2) Dual Ch", "(3) Single Ch"})
        Me.ComboBoxMode2.Location = New System.Drawing.Point(82, 20)
        Me.ComboBoxMode2.Name = "ComboBoxMode2"
        Me.ComboBoxMode2.Size = New System.Drawing.Size(97, 21)
        Me.ComboBoxMode2.TabIndex = 16
        Me.ComboBoxMode2.TabStop = False
        Me.ComboBoxMode2.Text = "(0) Stereo"
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(76, 160)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 68
        Me.PictureBox8.TabStop = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.ButtonFrameRate2)
        Me.GroupBox4.Controls.Add(Me.ButtonAspect2)
        Me.GroupBox4.Controls.Add(Me.ButtonSource2)
        Me.GroupBox4.Controls.Add(Me.ComboBoxSource2)
        Me.GroupBox4.Controls.Add(Me.ComboBoxFrameRate2)
        Me.GroupBox4.Controls.Add(Me.ComboBoxAspect2)
        Me.GroupBox4.Location = New System.Drawing.Point(4, 43)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(190, 114)
        Me.GroupBox4.TabIndex = 71
        Me.GroupBox4.TabStop = False
        '
        'ButtonFrameRate2
        '
        Me.ButtonFrameRate2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonFrameRate2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonFrameRate2.ForeColor = System.Drawing.Color.Black
        Me.ButtonFrameRate2.Location = New System.Drawing.Point(5, 81)
        Me.ButtonFrameRate2.Name = "ButtonFrameRate2"
        Me.ButtonFrameRate2.Size = New System.Drawing.Size(72, 23)
        Me.ButtonFrameRate2.TabIndex = 76
        Me.ButtonFrameRate2.Text = "Frame Rate"
        Me.ButtonFrameRate2.UseVisualStyleBackColor = True
        '
        'ButtonAspect2
        '
        Me.ButtonAspect2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonAspect2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAspect2.ForeColor = System.Drawing.Color.Black
        Me.ButtonAspect2.Location = New System.Drawing.Point(5, 49)
        Me.ButtonAspect2.Name = "ButtonAspect2"
        Me.ButtonAspect2.Size = New System.Drawing.Size(72, 23)
        Me.ButtonAspect2.TabIndex = 75
        Me.ButtonAspect2.Text = "Aspect ratio"
        Me.ButtonAspect2.UseVisualStyleBackColor = True
        '
        'ButtonSource2
        '
        Me.ButtonSource2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonSource2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSource2.ForeColor = System.Drawing.Color.Black
        Me.ButtonSource2.Location = New System.Drawing.Point(5, 19)
        Me.ButtonSource2.Name = "ButtonSource2"
        Me.ButtonSource2.Size = New System.Drawing.Size(72, 23)
        Me.ButtonSource2.TabIndex = 73
        Me.ButtonSource2.Text = "Source"
        Me.ButtonSource2.UseVisualStyleBackColor = True
        '
        'ComboBoxSource2
        '
        Me.ComboBoxSource2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxSource2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxSource2.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxSource2.FormattingEnabled = True
        Me.ComboBoxSource2.Items.AddRange(New Object() {"(0) OFF", "(1) CVBS", "(2) YPbPr", "(3) RGB"})
        Me.ComboBoxSource2.Location = New System.Drawing.Point(83, 21)
        Me.ComboBoxSource2.Name = "ComboBoxSource2"
        Me.ComboBoxSource2.Size = New System.Drawing.Size(97, 21)
        Me.ComboBoxSource2.TabIndex = 72
        Me.ComboBoxSource2.TabStop = False
        Me.ComboBoxSource2.Text = "(1) CVBS"
        '
        'ComboBoxFrameRate2
        '
        Me.ComboBoxFrameRate2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxFrameRate2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxFrameRate2.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxFrameRate2.FormattingEnabled = True
        Me.ComboBoxFrameRate2.Items.AddRange(New Object() {"50Hz", "60Hz"})
        Me.ComboBoxFrameRate2.Location = New System.Drawing.Point(83, 83)
        Me.ComboBoxFrameRate2.Name = "ComboBoxFrameRate2"
        Me.ComboBoxFrameRate2.Size = New System.Drawing.Size(97, 21)
        Me.ComboBoxFrameRate2.TabIndex = 69
        Me.ComboBoxFrameRate2.TabStop = False
        Me.ComboBoxFrameRate2.Text = "50Hz"
        '
        'ComboBoxAspect2
        '
        Me.ComboBoxAspect2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxAspect2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxAspect2.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxAspect2.FormattingEnabled = True
        Me.ComboBoxAspect2.Items.AddRange(New Object() {"(1) 1:1", "(2) 4:3", "(3) 16:9", "(4) 2.21:2"})
        Me.ComboBoxAspect2.Location = New System.Drawing.Point(83, 51)
        Me.ComboBoxAspect2.Name = "ComboBoxAspect2"
        Me.ComboBoxAspect2.Size = New System.Drawing.Size(97, 21)
        Me.ComboBoxAspect2.TabIndex = 20
        Me.ComboBoxAspect2.TabStop = False
        Me.ComboBoxAspect2.Text = "(3) 16:9"
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(76, 273)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox9.TabIndex = 77
        Me.PictureBox9.TabStop = False
        '
        'Label2M
        '
        Me.Label2M.Location = New System.Drawing.Point(117, 9)
        Me.Label2M.Name = "Label2M"
        Me.Label2M.Size = New System.Drawing.Size(71, 40)
        Me.Label2M.TabIndex = 81
        Me.Label2M.Text = "Image"
        Me.Label2M.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBoxENC3
        '
        Me.GroupBoxENC3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBoxENC3.Controls.Add(Me.ButtonV3)
        Me.GroupBoxENC3.Controls.Add(Me.GroupBox6)
        Me.GroupBoxENC3.Controls.Add(Me.GroupBox7)
        Me.GroupBoxENC3.Controls.Add(Me.PictureBox11)
        Me.GroupBoxENC3.Controls.Add(Me.GroupBox9)
        Me.GroupBoxENC3.Controls.Add(Me.PictureBox12)
        Me.GroupBoxENC3.Controls.Add(Me.Label3M)
        Me.GroupBoxENC3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxENC3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBoxENC3.Location = New System.Drawing.Point(395, 109)
        Me.GroupBoxENC3.Name = "GroupBoxENC3"
        Me.GroupBoxENC3.Size = New System.Drawing.Size(197, 415)
        Me.GroupBoxENC3.TabIndex = 94
        Me.GroupBoxENC3.TabStop = False
        Me.GroupBoxENC3.Text = "3"
        '
        'ButtonV3
        '
        Me.ButtonV3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonV3.FlatAppearance.BorderSize = 0
        Me.ButtonV3.Image = CType(resources.GetObject("ButtonV3.Image"), System.Drawing.Image)
        Me.ButtonV3.Location = New System.Drawing.Point(76, 11)
        Me.ButtonV3.Name = "ButtonV3"
        Me.ButtonV3.Size = New System.Drawing.Size(35, 35)
        Me.ButtonV3.TabIndex = 81
        Me.ButtonV3.TabStop = False
        Me.ButtonV3.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.TextBoxName3)
        Me.GroupBox6.Controls.Add(Me.ButtonName3)
        Me.GroupBox6.Controls.Add(Me.TextBoxSID3)
        Me.GroupBox6.Controls.Add(Me.TextBoxLCN3)
        Me.GroupBox6.Controls.Add(Me.ButtonSID3)
        Me.GroupBox6.Controls.Add(Me.ButtonLCN3)
        Me.GroupBox6.Location = New System.Drawing.Point(4, 305)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(190, 104)
        Me.GroupBox6.TabIndex = 79
        Me.GroupBox6.TabStop = False
        '
        'TextBoxName3
        '
        Me.TextBoxName3.BackColor = System.Drawing.Color.White
        Me.TextBoxName3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxName3.Location = New System.Drawing.Point(84, 50)
        Me.TextBoxName3.Name = "TextBoxName3"
        Me.TextBoxName3.Size = New System.Drawing.Size(97, 20)
        Me.TextBoxName3.TabIndex = 95
        Me.TextBoxName3.TabStop = False
        Me.TextBoxName3.Text = "TR391 CH1"
        Me.TextBoxName3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonName3
        '
        Me.ButtonName3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonName3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonName3.ForeColor = System.Drawing.Color.Black
        Me.ButtonName3.Location = New System.Drawing.Point(6, 48)
        Me.ButtonName3.Name = "ButtonName3"
        Me.ButtonName3.Size = New System.Drawing.Size(72, 23)
        Me.ButtonName3.TabIndex = 94
        Me.ButtonName3.Text = "Name"
        Me.ButtonName3.UseVisualStyleBackColor = True
        '
        'TextBoxLCN3
        '
        Me.TextBoxLCN3.BackColor = System.Drawing.Color.White
        Me.TextBoxLCN3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLCN3.Location = New System.Drawing.Point(84, 21)
        Me.TextBoxLCN3.Name = "TextBoxLCN3"
        Me.TextBoxLCN3.Size = New System.Drawing.Size(97, 20)
        Me.TextBoxLCN3.TabIndex = 93
        Me.TextBoxLCN3.TabStop = False
        Me.TextBoxLCN3.Text = "101"
        Me.TextBoxLCN3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonLCN3
        '
        Me.ButtonLCN3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonLCN3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonLCN3.ForeColor = System.Drawing.Color.Black
        Me.ButtonLCN3.Location = New System.Drawing.Point(6, 19)
        Me.ButtonLCN3.Name = "ButtonLCN3"
        Me.ButtonLCN3.Size = New System.Drawing.Size(72, 23)
        Me.ButtonLCN3.TabIndex = 78
        Me.ButtonLCN3.Text = "LCN [0-999]"
        Me.ButtonLCN3.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.ButtonAudioBR3)
        Me.GroupBox7.Controls.Add(Me.ButtonMode3)
        Me.GroupBox7.Controls.Add(Me.ComboBoxAudioBR3)
        Me.GroupBox7.Controls.Add(Me.ComboBoxMode3)
        Me.GroupBox7.Location = New System.Drawing.Point(4, 192)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(190, 77)
        Me.GroupBox7.TabIndex = 72
        Me.GroupBox7.TabStop = False
        '
        'ButtonAudioBR3
        '
        Me.ButtonAudioBR3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonAudioBR3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAudioBR3.ForeColor = System.Drawing.Color.Black
        Me.ButtonAudioBR3.Location = New System.Drawing.Point(6, 47)
        Me.ButtonAudioBR3.Name = "ButtonAudioBR3"
        Me.ButtonAudioBR3.Size = New System.Drawing.Size(70, 23)
        Me.ButtonAudioBR3.TabIndex = 78
        Me.ButtonAudioBR3.Text = "A. Bitrate"
        Me.ButtonAudioBR3.UseVisualStyleBackColor = True
        '
        'ButtonMode3
        '
        Me.ButtonMode3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonMode3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonMode3.ForeColor = System.Drawing.Color.Black
        Me.ButtonMode3.Location = New System.Drawing.Point(6, 18)
        Me.ButtonMode3.Name = "ButtonMode3"
        Me.ButtonMode3.Size = New System.Drawing.Size(72, 23)
        Me.ButtonMode3.TabIndex = 77
        Me.ButtonMode3.Text = "Mode"
        Me.ButtonMode3.UseVisualStyleBackColor = True
        '
        'ComboBoxAudioBR3
        '
        Me.ComboBoxAudioBR3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxAudioBR3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxAudioBR3.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxAudioBR3.FormattingEnabled = True
        Me.ComboBoxAudioBR3.Items.AddRange(New Object() {"(03) 64Kbps", "(05) 96Kbps", "(06) 112Kbps", "(07) 128Kbps", "(08) 160Kbps", "(09) 192Kbps", "(10) 224Kbps", "(11) 256Kbps", "(12) 320Kbps", "(13) 384Kbps"})
        Me.ComboBoxAudioBR3.Location = New System.Drawing.Point(82, 49)
        Me.ComboBoxAudioBR3.Name = "ComboBoxAudioBR3"
        Me.ComboBoxAudioBR3.Size = New System.Drawing.Size(97, 21)
        Me.ComboBoxAudioBR3.TabIndex = 18
        Me.ComboBoxAudioBR3.TabStop = False
        Me.ComboBoxAudioBR3.Text = "(09) 192Kbps"
        '
        'ComboBoxMode3
        '
        Me.ComboBoxMode3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxMode3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxMode3.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxMode3.FormattingEnabled = True
        Me.ComboBoxMode3.Items.AddRange(New Object() {"(0) Stereo", "(1) Joint-Stereo", "(2) Dual Ch", "(3) Single Ch"})
        Me.ComboBoxMode3.Location = New System.Drawing.Point(82, 20)
        Me.ComboBoxMode3.Name = "ComboBoxMode3"
        Me.ComboBoxMode3.Size = New System.Drawing.Size(97, 21)
        Me.ComboBoxMode3.TabIndex = 16
        Me.ComboBoxMode3.TabStop = False
        Me.ComboBoxMode3.Text = "(0) Stereo"
        '
        'PictureBox11
        '
        Me.PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
        Me.PictureBox11.Location = New System.Drawing.Point(76, 160)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox11.TabIndex = 68
        Me.PictureBox11.TabStop = False
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.ButtonFrameRate3)
        Me.GroupBox9.Controls.Add(Me.ButtonAspect3)
        Me.GroupBox9.Controls.Add(Me.ButtonSource3)
        Me.GroupBox9.Controls.Add(Me.ComboBoxSource3)
        Me.GroupBox9.Controls.Add(Me.ComboBoxFrameRate3)
        Me.GroupBox9.Controls.Add(Me.ComboBoxAspect3)
        Me.GroupBox9.Location = New System.Drawing.Point(4, 43)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(190, 114)
        Me.GroupBox9.TabIndex = 71
        Me.GroupBox9.TabStop = False
        '
        'ButtonFrameRate3
        '
        Me.ButtonFrameRate3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonFrameRate3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonFrameRate3.ForeColor = System.Drawing.Color.Black
        Me.ButtonFrameRate3.Location = New System.Drawing.Point(5, 81)
        Me.ButtonFrameRate3.Name = "ButtonFrameRate3"
        Me.ButtonFrameRate3.Size = New System.Drawing.Size(72, 23)
        Me.ButtonFrameRate3.TabIndex = 76
        Me.ButtonFrameRate3.Text = "Frame Rate"
        Me.ButtonFrameRate3.UseVisualStyleBackColor = True
        '
        'ButtonAspect3
        '
        Me.ButtonAspect3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonAspect3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAspect3.ForeColor = System.Drawing.Color.Black
        Me.ButtonAspect3.Location = New System.Drawing.Point(5, 49)
        Me.ButtonAspect3.Name = "ButtonAspect3"
        Me.ButtonAspect3.Size = New System.Drawing.Size(72, 23)
        Me.ButtonAspect3.TabIndex = 75
        Me.ButtonAspect3.Text = "Aspect ratio"
        Me.ButtonAspect3.UseVisualStyleBackColor = True
        '
        'ButtonSource3
        '
        Me.ButtonSource3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonSource3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSource3.ForeColor = System.Drawing.Color.Black
        Me.ButtonSource3.Location = New System.Drawing.Point(5, 19)
        Me.ButtonSource3.Name = "ButtonSource3"
        Me.ButtonSource3.Size = New System.Drawing.Size(72, 23)
        Me.ButtonSource3.TabIndex = 73
        Me.ButtonSource3.Text = "Source"
        Me.ButtonSource3.UseVisualStyleBackColor = True
        '
        'ComboBoxSource3
        '
        Me.ComboBoxSource3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxSource3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxSource3.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxSource3.FormattingEnabled = True
        Me.ComboBoxSource3.Items.AddRange(New Object() {"(0) OFF", "(1) CVBS", "(2) YPbPr", "(3) RGB"})
        Me.ComboBoxSource3.Location = New System.Drawing.Point(83, 21)
        Me.ComboBoxSource3.Name = "ComboBoxSource3"
        Me.ComboBoxSource3.Size = New System.Drawing.Size(97, 21)
        Me.ComboBoxSource3.TabIndex = 72
        Me.ComboBoxSource3.TabStop = False
        Me.ComboBoxSource3.Text = "(1) CVBS"
        '
        'ComboBoxFrameRate3
        '
        Me.ComboBoxFrameRate3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxFrameRate3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxFrameRate3.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxFrameRate3.FormattingEnabled = True
        Me.ComboBoxFrameRate3.Items.AddRange(New Object() {"50Hz", "60Hz"})
        Me.ComboBoxFrameRate3.Location = New System.Drawing.Point(83, 83)
        Me.ComboBoxFrameRate3.Name = "ComboBoxFrameRate3"
        Me.ComboBoxFrameRate3.Size = New System.Drawing.Size(97, 21)
        Me.ComboBoxFrameRate3.TabIndex = 69
        Me.ComboBoxFrameRate3.TabStop = False
        Me.ComboBoxFrameRate3.Text = "50Hz"
        '
        'ComboBoxAspect3
        '
        Me.ComboBoxAspect3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxAspect3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxAspect3.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxAspect3.FormattingEnabled = True
        Me.ComboBoxAspect3.Items.AddRange(New Object() {"(1) 1:1", "(2) 4:3", "(3) 16:9", "(4) 2.21:2"})
        Me.ComboBoxAspect3.Location = New System.Drawing.Point(83, 51)
        Me.ComboBoxAspect3.Name = "ComboBoxAspect3"
        Me.ComboBoxAspect3.Size = New System.Drawing.Size(97, 21)
        Me.ComboBoxAspect3.TabIndex = 20
        Me.ComboBoxAspect3.TabStop = False
        Me.ComboBoxAspect3.Text = "(3) 16:9"
        '
        'PictureBox12
        '
        Me.PictureBox12.Image = CType(resources.GetObject("PictureBox12.Image"), System.Drawing.Image)
        Me.PictureBox12.Location = New System.Drawing.Point(76, 273)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox12.TabIndex = 77
        Me.PictureBox12.TabStop = False
        '
        'Label3M
        '
        Me.Label3M.Location = New System.Drawing.Point(117, 10)
        Me.Label3M.Name = "Label3M"
        Me.Label3M.Size = New System.Drawing.Size(71, 40)
        Me.Label3M.TabIndex = 82
        Me.Label3M.Text = "Image Settings"
        Me.Label3M.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBoxENC4
        '
        Me.GroupBoxENC4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBoxENC4.Controls.Add(Me.ButtonV4)
        Me.GroupBoxENC4.Controls.Add(Me.GroupBox11)
        Me.GroupBoxENC4.Controls.Add(Me.GroupBox12)
        Me.GroupBoxENC4.Controls.Add(Me.PictureBox14)
        Me.GroupBoxENC4.Controls.Add(Me.GroupBox13)
        Me.GroupBoxENC4.Controls.Add(Me.PictureBox15)
        Me.GroupBoxENC4.Controls.Add(Me.Label4M)
        Me.GroupBoxENC4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxENC4.ForeColor = System.Drawing.Color.Blue
        Me.GroupBoxENC4.Location = New System.Drawing.Point(591, 109)
        Me.GroupBoxENC4.Name = "GroupBoxENC4"
        Me.GroupBoxENC4.Size = New System.Drawing.Size(197, 415)
        Me.GroupBoxENC4.TabIndex = 94
        Me.GroupBoxENC4.TabStop = False
        Me.GroupBoxENC4.Text = "4"
        '
        'ButtonV4
        '
        Me.ButtonV4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonV4.FlatAppearance.BorderSize = 0
        Me.ButtonV4.Image = CType(resources.GetObject("ButtonV4.Image"), System.Drawing.Image)
        Me.ButtonV4.Location = New System.Drawing.Point(76, 11)
        Me.ButtonV4.Name = "ButtonV4"
        Me.ButtonV4.Size = New System.Drawing.Size(35, 35)
        Me.ButtonV4.TabIndex = 82
        Me.ButtonV4.TabStop = False
        Me.ButtonV4.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.TextBoxSID4)
        Me.GroupBox11.Controls.Add(Me.TextBoxName4)
        Me.GroupBox11.Controls.Add(Me.ButtonSID4)
        Me.GroupBox11.Controls.Add(Me.ButtonName4)
        Me.GroupBox11.Controls.Add(Me.TextBoxLCN4)
        Me.GroupBox11.Controls.Add(Me.ButtonLCN4)
        Me.GroupBox11.Location = New System.Drawing.Point(4, 305)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(190, 104)
        Me.GroupBox11.TabIndex = 79
        Me.GroupBox11.TabStop = False
        '
        'TextBoxName4
        '
        Me.TextBoxName4.BackColor = System.Drawing.Color.White
        Me.TextBoxName4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxName4.Location = New System.Drawing.Point(84, 50)
        Me.TextBoxName4.Name = "TextBoxName4"
        Me.TextBoxName4.Size = New System.Drawing.Size(97, 20)
        Me.TextBoxName4.TabIndex = 95
        Me.TextBoxName4.TabStop = False
        Me.TextBoxName4.Text = "TR391 CH1"
        Me.TextBoxName4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonName4
        '
        Me.ButtonName4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonName4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonName4.ForeColor = System.Drawing.Color.Black
        Me.ButtonName4.Location = New System.Drawing.Point(6, 48)
        Me.ButtonName4.Name = "ButtonName4"
        Me.ButtonName4.Size = New System.Drawing.Size(72, 23)
        Me.ButtonName4.TabIndex = 94
        Me.ButtonName4.Text = "Name"
        Me.ButtonName4.UseVisualStyleBackColor = True
        '
        'TextBoxLCN4
        '
        Me.TextBoxLCN4.BackColor = System.Drawing.Color.White
        Me.TextBoxLCN4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLCN4.Location = New System.Drawing.Point(84, 21)
        Me.TextBoxLCN4.Name = "TextBoxLCN4"
        Me.TextBoxLCN4.Size = New System.Drawing.Size(97, 20)
        Me.TextBoxLCN4.TabIndex = 93
        Me.TextBoxLCN4.TabStop = False
        Me.TextBoxLCN4.Text = "101"
        Me.TextBoxLCN4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonLCN4
        '
        Me.ButtonLCN4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonLCN4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonLCN4.ForeColor = System.Drawing.Color.Black
        Me.ButtonLCN4.Location = New System.Drawing.Point(6, 19)
        Me.ButtonLCN4.Name = "ButtonLCN4"
        Me.ButtonLCN4.Size = New System.Drawing.Size(72, 23)
        Me.ButtonLCN4.TabIndex = 78
        Me.ButtonLCN4.Text = "LCN [0-999]"
        Me.ButtonLCN4.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.ButtonAudioBR4)
        Me.GroupBox12.Controls.Add(Me.ButtonMode4)
        Me.GroupBox12.Controls.Add(Me.ComboBoxAudioBR4)
        Me.GroupBox12.Controls.Add(Me.ComboBoxMode4)
        Me.GroupBox12.Location = New System.Drawing.Point(4, 192)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(190, 77)
        Me.GroupBox12.TabIndex = 72
        Me.GroupBox12.TabStop = False
        '
        'ButtonAudioBR4
        '
        Me.ButtonAudioBR4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonAudioBR4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAudioBR4.ForeColor = System.Drawing.Color.Black
        Me.ButtonAudioBR4.Location = New System.Drawing.Point(6, 47)
        Me.ButtonAudioBR4.Name = "ButtonAudioBR4"
        Me.ButtonAudioBR4.Size = New System.Drawing.Size(70, 23)
        Me.ButtonAudioBR4.TabIndex = 78
        Me.ButtonAudioBR4.Text = "A. Bitrate"
        Me.ButtonAudioBR4.UseVisualStyleBackColor = True
        '
        'ButtonMode4
        '
        Me.ButtonMode4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonMode4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonMode4.ForeColor = System.Drawing.Color.Black
        Me.ButtonMode4.Location = New System.Drawing.Point(6, 18)
        Me.ButtonMode4.Name = "ButtonMode4"
        Me.ButtonMode4.Size = New System.Drawing.Size(72, 23)
        Me.ButtonMode4.TabIndex = 77
        Me.ButtonMode4.Text = "Mode"
        Me.ButtonMode4.UseVisualStyleBackColor = True
        '
        'ComboBoxAudioBR4
        '
        Me.ComboBoxAudioBR4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxAudioBR4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxAudioBR4.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxAudioBR4.FormattingEnabled = True
        Me.ComboBoxAudioBR4.Items.AddRange(New Object() {"(03) 64Kbps", "(05) 96Kbps", "(06) 112Kbps", "(07) 128Kbps", "(08) 160Kbps", "(09) 192Kbps", "(10) 224Kbps", "(11) 256Kbps", "(12) 320Kbps", "(13) 384Kbps"})
        Me.ComboBoxAudioBR4.Location = New System.Drawing.Point(82, 49)
        Me.ComboBoxAudioBR4.Name = "ComboBoxAudioBR4"
        Me.ComboBoxAudioBR4.Size = New System.Drawing.Size(97, 21)
        Me.ComboBoxAudioBR4.TabIndex = 18
        Me.ComboBoxAudioBR4.TabStop = False
        Me.ComboBoxAudioBR4.Text = "(09) 192Kbps"
        '
        'ComboBoxMode4
        '
        Me.ComboBoxMode4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxMode4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxMode4.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxMode4.FormattingEnabled = True
        Me.ComboBoxMode4.Items.AddRange(New Object() {"(0) Stereo", "(1) Joint-Stereo", "(2) Dual Ch", "(3) Single Ch"})
        Me.ComboBoxMode4.Location = New System.Drawing.Point(82, 20)
        Me.ComboBoxMode4.Name = "ComboBoxMode4"
        Me.ComboBoxMode4.Size = New System.Drawing.Size(97, 21)
        Me.ComboBoxMode4.TabIndex = 16
        Me.ComboBoxMode4.TabStop = False
        Me.ComboBoxMode4.Text = "(0) Stereo"
        '
    End Sub

#End Region


End Class
