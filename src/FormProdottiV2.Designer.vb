<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormProdottiV2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormProdottiV2))
        Me.GroupBoxAF = New System.Windows.Forms.GroupBox()
        Me.TextBoxAF35 = New System.Windows.Forms.TextBox()
        Me.TextBoxHAF35510L = New System.Windows.Forms.TextBox()
        Me.TextBoxHAF40510 = New System.Windows.Forms.TextBox()
        Me.TextBoxHAT50 = New System.Windows.Forms.TextBox()
        Me.TextBoxAF35510L = New System.Windows.Forms.TextBox()
        Me.ButtonAF35510L = New System.Windows.Forms.Button()
        Me.TextBoxAT50 = New System.Windows.Forms.TextBox()
        Me.ButtonAT50 = New System.Windows.Forms.Button()
        Me.TextBoxAF40510 = New System.Windows.Forms.TextBox()
        Me.ButtonAF40510 = New System.Windows.Forms.Button()
        Me.GroupBoxPF = New System.Windows.Forms.GroupBox()
        Me.TextBoxFT207 = New System.Windows.Forms.TextBox()
        Me.TextBoxFT310 = New System.Windows.Forms.TextBox()
        Me.TextBoxFT410 = New System.Windows.Forms.TextBox()
        Me.TextBoxHFT207 = New System.Windows.Forms.TextBox()
        Me.TextBoxHFT310 = New System.Windows.Forms.TextBox()
        Me.TextBoxHFT410 = New System.Windows.Forms.TextBox()
        Me.ButtonFT207 = New System.Windows.Forms.Button()
        Me.ButtonFT410 = New System.Windows.Forms.Button()
        Me.ButtonFT310 = New System.Windows.Forms.Button()
        Me.GroupBoxMod = New System.Windows.Forms.GroupBox()
        Me.TextBoxDM2 = New System.Windows.Forms.TextBox()
        Me.TextBoxDTS3 = New System.Windows.Forms.TextBox()
        Me.TextBoxFP = New System.Windows.Forms.TextBox()
        Me.TextBoxDTS300 = New System.Windows.Forms.TextBox()
        Me.TextBoxDM200 = New System.Windows.Forms.TextBox()
        Me.TextBoxDTS200 = New System.Windows.Forms.TextBox()
        Me.TextBoxHDM200 = New System.Windows.Forms.TextBox()
        Me.TextBoxHDTS300 = New System.Windows.Forms.TextBox()
        Me.TextBoxHDTS200 = New System.Windows.Forms.TextBox()
        Me.ButtonDM200 = New System.Windows.Forms.Button()
        Me.ButtonDTS200 = New System.Windows.Forms.Button()
        Me.ButtonDTS300 = New System.Windows.Forms.Button()
        Me.PictureBoxLogo = New System.Windows.Forms.PictureBox()
        Me.ButtonBACK = New System.Windows.Forms.Button()
        Me.TextBoxMSG = New System.Windows.Forms.TextBox()
        Me.ButtonAS35510SAW = New System.Windows.Forms.Button()
        Me.ButtonAF35510SAW = New System.Windows.Forms.Button()
        Me.ButtonFT410SAW = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBoxAF.SuspendLayout()
        Me.GroupBoxPF.SuspendLayout()
        Me.GroupBoxMod.SuspendLayout()
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBoxAF
        '
        Me.GroupBoxAF.Controls.Add(Me.TextBoxAF35)
        Me.GroupBoxAF.Controls.Add(Me.TextBoxHAF35510L)
        Me.GroupBoxAF.Controls.Add(Me.TextBoxHAF40510)
        Me.GroupBoxAF.Controls.Add(Me.TextBoxHAT50)
        Me.GroupBoxAF.Controls.Add(Me.TextBoxAF35510L)
        Me.GroupBoxAF.Controls.Add(Me.ButtonAF35510L)
        Me.GroupBoxAF.Controls.Add(Me.TextBoxAT50)
        Me.GroupBoxAF.Controls.Add(Me.ButtonAT50)
        Me.GroupBoxAF.Controls.Add(Me.TextBoxAF40510)
        Me.GroupBoxAF.Controls.Add(Me.ButtonAF40510)
        Me.GroupBoxAF.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxAF.Location = New System.Drawing.Point(12, 77)
        Me.GroupBoxAF.Name = "GroupBoxAF"
        Me.GroupBoxAF.Size = New System.Drawing.Size(267, 369)
        Me.GroupBoxAF.TabIndex = 30
        Me.GroupBoxAF.TabStop = False
        Me.GroupBoxAF.Text = "Active Filter"
        '
        'TextBoxAF35
        '
        Me.TextBoxAF35.BackColor = System.Drawing.Color.White
        Me.TextBoxAF35.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxAF35.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxAF35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAF35.ForeColor = System.Drawing.Color.Red
        Me.TextBoxAF35.Location = New System.Drawing.Point(92, 245)
        Me.TextBoxAF35.Multiline = True
        Me.TextBoxAF35.Name = "TextBoxAF35"
        Me.TextBoxAF35.ReadOnly = True
        Me.TextBoxAF35.Size = New System.Drawing.Size(159, 20)
        Me.TextBoxAF35.TabIndex = 46
        Me.TextBoxAF35.TabStop = False
        Me.TextBoxAF35.Text = "NEW"
        Me.TextBoxAF35.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHAF35510L
        '
        Me.TextBoxHAF35510L.BackColor = System.Drawing.Color.White
        Me.TextBoxHAF35510L.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxHAF35510L.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxHAF35510L.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHAF35510L.Location = New System.Drawing.Point(92, 264)
        Me.TextBoxHAF35510L.Multiline = True
        Me.TextBoxHAF35510L.Name = "TextBoxHAF35510L"
        Me.TextBoxHAF35510L.ReadOnly = True
        Me.TextBoxHAF35510L.Size = New System.Drawing.Size(159, 40)
        Me.TextBoxHAF35510L.TabIndex = 39
        Me.TextBoxHAF35510L.TabStop = False
        Me.TextBoxHAF35510L.Text = "AF35-510L"
        Me.TextBoxHAF35510L.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHAF40510
        '
        Me.TextBoxHAF40510.BackColor = System.Drawing.Color.White
        Me.TextBoxHAF40510.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxHAF40510.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxHAF40510.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHAF40510.Location = New System.Drawing.Point(92, 152)
        Me.TextBoxHAF40510.Multiline = True
        Me.TextBoxHAF40510.Name = "TextBoxHAF40510"
        Me.TextBoxHAF40510.ReadOnly = True
        Me.TextBoxHAF40510.Size = New System.Drawing.Size(159, 40)
        Me.TextBoxHAF40510.TabIndex = 38
        Me.TextBoxHAF40510.TabStop = False
        Me.TextBoxHAF40510.Text = "AF40-510"
        Me.TextBoxHAF40510.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHAT50
        '
        Me.TextBoxHAT50.BackColor = System.Drawing.Color.White
        Me.TextBoxHAT50.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxHAT50.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxHAT50.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHAT50.Location = New System.Drawing.Point(92, 40)
        Me.TextBoxHAT50.Multiline = True
        Me.TextBoxHAT50.Name = "TextBoxHAT50"
        Me.TextBoxHAT50.ReadOnly = True
        Me.TextBoxHAT50.Size = New System.Drawing.Size(159, 40)
        Me.TextBoxHAT50.TabIndex = 37
        Me.TextBoxHAT50.TabStop = False
        Me.TextBoxHAT50.Text = "AT50"
        Me.TextBoxHAT50.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxAF35510L
        '
        Me.TextBoxAF35510L.BackColor = System.Drawing.Color.White
        Me.TextBoxAF35510L.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxAF35510L.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxAF35510L.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAF35510L.Location = New System.Drawing.Point(6, 331)
        Me.TextBoxAF35510L.Multiline = True
        Me.TextBoxAF35510L.Name = "TextBoxAF35510L"
        Me.TextBoxAF35510L.ReadOnly = True
        Me.TextBoxAF35510L.Size = New System.Drawing.Size(245, 20)
        Me.TextBoxAF35510L.TabIndex = 36
        Me.TextBoxAF35510L.TabStop = False
        Me.TextBoxAF35510L.Text = "[ +35dB - 5 ingressi - 10 celle ]"
        Me.TextBoxAF35510L.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonAF35510L
        '
        Me.ButtonAF35510L.BackColor = System.Drawing.Color.White
        Me.ButtonAF35510L.BackgroundImage = CType(resources.GetObject("ButtonAF35510L.BackgroundImage"), System.Drawing.Image)
        Me.ButtonAF35510L.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonAF35510L.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAF35510L.Location = New System.Drawing.Point(6, 245)
        Me.ButtonAF35510L.Name = "ButtonAF35510L"
        Me.ButtonAF35510L.Size = New System.Drawing.Size(80, 80)
        Me.ButtonAF35510L.TabIndex = 35
        Me.ButtonAF35510L.UseVisualStyleBackColor = True
        '
        'TextBoxAT50
        '
        Me.TextBoxAT50.BackColor = System.Drawing.Color.White
        Me.TextBoxAT50.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxAT50.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxAT50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAT50.Location = New System.Drawing.Point(6, 107)
        Me.TextBoxAT50.Multiline = True
        Me.TextBoxAT50.Name = "TextBoxAT50"
        Me.TextBoxAT50.ReadOnly = True
        Me.TextBoxAT50.Size = New System.Drawing.Size(245, 20)
        Me.TextBoxAT50.TabIndex = 34
        Me.TextBoxAT50.TabStop = False
        Me.TextBoxAT50.Text = "[ +50dB - 6 ingressi - 10 celle ]"
        Me.TextBoxAT50.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonAT50
        '
        Me.ButtonAT50.BackgroundImage = CType(resources.GetObject("ButtonAT50.BackgroundImage"), System.Drawing.Image)
        Me.ButtonAT50.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonAT50.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAT50.ForeColor = System.Drawing.Color.Black
        Me.ButtonAT50.Location = New System.Drawing.Point(6, 21)
        Me.ButtonAT50.Name = "ButtonAT50"
        Me.ButtonAT50.Size = New System.Drawing.Size(80, 80)
        Me.ButtonAT50.TabIndex = 33
        Me.ButtonAT50.UseVisualStyleBackColor = True
        '
        'TextBoxAF40510
        '
        Me.TextBoxAF40510.BackColor = System.Drawing.Color.White
        Me.TextBoxAF40510.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxAF40510.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxAF40510.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAF40510.Location = New System.Drawing.Point(6, 219)
        Me.TextBoxAF40510.Multiline = True
        Me.TextBoxAF40510.Name = "TextBoxAF40510"
        Me.TextBoxAF40510.ReadOnly = True
        Me.TextBoxAF40510.Size = New System.Drawing.Size(245, 20)
        Me.TextBoxAF40510.TabIndex = 32
        Me.TextBoxAF40510.TabStop = False
        Me.TextBoxAF40510.Text = "[ +40dB - 5 ingressi - 10 celle ]"
        Me.TextBoxAF40510.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonAF40510
        '
        Me.ButtonAF40510.BackgroundImage = CType(resources.GetObject("ButtonAF40510.BackgroundImage"), System.Drawing.Image)
        Me.ButtonAF40510.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonAF40510.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAF40510.Location = New System.Drawing.Point(6, 133)
        Me.ButtonAF40510.Name = "ButtonAF40510"
        Me.ButtonAF40510.Size = New System.Drawing.Size(80, 80)
        Me.ButtonAF40510.TabIndex = 31
        Me.ButtonAF40510.UseVisualStyleBackColor = True
        '
        'GroupBoxPF
        '
        Me.GroupBoxPF.Controls.Add(Me.TextBoxFT207)
        Me.GroupBoxPF.Controls.Add(Me.TextBoxFT310)
        Me.GroupBoxPF.Controls.Add(Me.TextBoxFT410)
        Me.GroupBoxPF.Controls.Add(Me.TextBoxHFT207)
        Me.GroupBoxPF.Controls.Add(Me.TextBoxHFT310)
        Me.GroupBoxPF.Controls.Add(Me.TextBoxHFT410)
        Me.GroupBoxPF.Controls.Add(Me.ButtonFT207)
        Me.GroupBoxPF.Controls.Add(Me.ButtonFT410)
        Me.GroupBoxPF.Controls.Add(Me.ButtonFT310)
        Me.GroupBoxPF.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxPF.Location = New System.Drawing.Point(285, 77)
        Me.GroupBoxPF.Name = "GroupBoxPF"
        Me.GroupBoxPF.Size = New System.Drawing.Size(267, 369)
        Me.GroupBoxPF.TabIndex = 40
        Me.GroupBoxPF.TabStop = False
        Me.GroupBoxPF.Text = "Passive Filter"
        '
        'TextBoxFT207
        '
        Me.TextBoxFT207.BackColor = System.Drawing.Color.White
        Me.TextBoxFT207.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFT207.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxFT207.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFT207.Location = New System.Drawing.Point(6, 331)
        Me.TextBoxFT207.Multiline = True
        Me.TextBoxFT207.Name = "TextBoxFT207"
        Me.TextBoxFT207.ReadOnly = True
        Me.TextBoxFT207.Size = New System.Drawing.Size(245, 20)
        Me.TextBoxFT207.TabIndex = 42
        Me.TextBoxFT207.TabStop = False
        Me.TextBoxFT207.Text = "[ +5dB - 3 ingressi - 7 celle ]"
        Me.TextBoxFT207.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxFT310
        '
        Me.TextBoxFT310.BackColor = System.Drawing.Color.White
        Me.TextBoxFT310.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFT310.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxFT310.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFT310.Location = New System.Drawing.Point(6, 219)
        Me.TextBoxFT310.Multiline = True
        Me.TextBoxFT310.Name = "TextBoxFT310"
        Me.TextBoxFT310.ReadOnly = True
        Me.TextBoxFT310.Size = New System.Drawing.Size(245, 20)
        Me.TextBoxFT310.TabIndex = 41
        Me.TextBoxFT310.TabStop = False
        Me.TextBoxFT310.Text = "[ +5dB - 3 ingressi - 10 celle ]"
        Me.TextBoxFT310.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxFT410
        '
        Me.TextBoxFT410.BackColor = System.Drawing.Color.White
        Me.TextBoxFT410.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFT410.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxFT410.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFT410.Location = New System.Drawing.Point(6, 107)
        Me.TextBoxFT410.Multiline = True
        Me.TextBoxFT410.Name = "TextBoxFT410"
        Me.TextBoxFT410.ReadOnly = True
        Me.TextBoxFT410.Size = New System.Drawing.Size(245, 20)
        Me.TextBoxFT410.TabIndex = 40
        Me.TextBoxFT410.TabStop = False
        Me.TextBoxFT410.Text = "[ +5dB - 4 ingressi - 10 celle ]"
        Me.TextBoxFT410.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHFT207
        '
        Me.TextBoxHFT207.BackColor = System.Drawing.Color.White
        Me.TextBoxHFT207.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxHFT207.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxHFT207.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHFT207.Location = New System.Drawing.Point(92, 264)
        Me.TextBoxHFT207.Multiline = True
        Me.TextBoxHFT207.Name = "TextBoxHFT207"
        Me.TextBoxHFT207.ReadOnly = True
        Me.TextBoxHFT207.Size = New System.Drawing.Size(159, 40)
        Me.TextBoxHFT207.TabIndex = 39
        Me.TextBoxHFT207.TabStop = False
        Me.TextBoxHFT207.Text = "FT207"
        Me.TextBoxHFT207.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHFT310
        '
        Me.TextBoxHFT310.BackColor = System.Drawing.Color.White
        Me.TextBoxHFT310.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxHFT310.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxHFT310.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHFT310.Location = New System.Drawing.Point(92, 152)
        Me.TextBoxHFT310.Multiline = True
        Me.TextBoxHFT310.Name = "TextBoxHFT310"
        Me.TextBoxHFT310.ReadOnly = True
        Me.TextBoxHFT310.Size = New System.Drawing.Size(159, 40)
        Me.TextBoxHFT310.TabIndex = 38
        Me.TextBoxHFT310.TabStop = False
        Me.TextBoxHFT310.Text = "FT310"
        Me.TextBoxHFT310.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHFT410
        '
        Me.TextBoxHFT410.BackColor = System.Drawing.Color.White
        Me.TextBoxHFT410.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxHFT410.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxHFT410.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHFT410.Location = New System.Drawing.Point(92, 40)
        Me.TextBoxHFT410.Multiline = True
        Me.TextBoxHFT410.Name = "TextBoxHFT410"
        Me.TextBoxHFT410.ReadOnly = True
        Me.TextBoxHFT410.Size = New System.Drawing.Size(159, 40)
        Me.TextBoxHFT410.TabIndex = 37
        Me.TextBoxHFT410.TabStop = False
        Me.TextBoxHFT410.Text = "FT410"
        Me.TextBoxHFT410.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonFT207
        '
        Me.ButtonFT207.BackColor = System.Drawing.Color.White
        Me.ButtonFT207.BackgroundImage = CType(resources.GetObject("ButtonFT207.BackgroundImage"), System.Drawing.Image)
        Me.ButtonFT207.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonFT207.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonFT207.Location = New System.Drawing.Point(6, 245)
        Me.ButtonFT207.Name = "ButtonFT207"
        Me.ButtonFT207.Size = New System.Drawing.Size(80, 80)
        Me.ButtonFT207.TabIndex = 35
        Me.ButtonFT207.UseVisualStyleBackColor = True
        '
        'ButtonFT410
        '
        Me.ButtonFT410.BackgroundImage = CType(resources.GetObject("ButtonFT410.BackgroundImage"), System.Drawing.Image)
        Me.ButtonFT410.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonFT410.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonFT410.ForeColor = System.Drawing.Color.Black
        Me.ButtonFT410.Location = New System.Drawing.Point(6, 21)
        Me.ButtonFT410.Name = "ButtonFT410"
        Me.ButtonFT410.Size = New System.Drawing.Size(80, 80)
        Me.ButtonFT410.TabIndex = 33
        Me.ButtonFT410.UseVisualStyleBackColor = True
        '
        'ButtonFT310
        '
        Me.ButtonFT310.BackgroundImage = CType(resources.GetObject("ButtonFT310.BackgroundImage"), System.Drawing.Image)
        Me.ButtonFT310.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonFT310.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonFT310.Location = New System.Drawing.Point(6, 133)
        Me.ButtonFT310.Name = "ButtonFT310"
        Me.ButtonFT310.Size = New System.Drawing.Size(80, 80)
        Me.ButtonFT310.TabIndex = 31
        Me.ButtonFT310.UseVisualStyleBackColor = True
        '
        'GroupBoxMod
        '
        Me.GroupBoxMod.Controls.Add(Me.TextBoxDM2)
        Me.GroupBoxMod.Controls.Add(Me.TextBoxDTS3)
        Me.GroupBoxMod.Controls.Add(Me.TextBoxFP)
        Me.GroupBoxMod.Controls.Add(Me.TextBoxDTS300)
        Me.GroupBoxMod.Controls.Add(Me.TextBoxDM200)
        Me.GroupBoxMod.Controls.Add(Me.TextBoxDTS200)
        Me.GroupBoxMod.Controls.Add(Me.TextBoxHDM200)
        Me.GroupBoxMod.Controls.Add(Me.TextBoxHDTS300)
        Me.GroupBoxMod.Controls.Add(Me.TextBoxHDTS200)
        Me.GroupBoxMod.Controls.Add(Me.ButtonDM200)
        Me.GroupBoxMod.Controls.Add(Me.ButtonDTS200)
        Me.GroupBoxMod.Controls.Add(Me.ButtonDTS300)
        Me.GroupBoxMod.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxMod.Location = New System.Drawing.Point(558, 77)
        Me.GroupBoxMod.Name = "GroupBoxMod"
        Me.GroupBoxMod.Size = New System.Drawing.Size(267, 369)
        Me.GroupBoxMod.TabIndex = 43
        Me.GroupBoxMod.TabStop = False
        Me.GroupBoxMod.Text = "Modulation"
        '
        'TextBoxDM2
        '
        Me.TextBoxDM2.BackColor = System.Drawing.Color.White
        Me.TextBoxDM2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxDM2.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxDM2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDM2.ForeColor = System.Drawing.Color.Red
        Me.TextBoxDM2.Location = New System.Drawing.Point(94, 245)
        Me.TextBoxDM2.Multiline = True
        Me.TextBoxDM2.Name = "TextBoxDM2"
        Me.TextBoxDM2.ReadOnly = True
        Me.TextBoxDM2.Size = New System.Drawing.Size(159, 20)
        Me.TextBoxDM2.TabIndex = 45
        Me.TextBoxDM2.TabStop = False
        Me.TextBoxDM2.Text = "NEW"
        Me.TextBoxDM2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxDTS3
        '
        Me.TextBoxDTS3.BackColor = System.Drawing.Color.White
        Me.TextBoxDTS3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxDTS3.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxDTS3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDTS3.ForeColor = System.Drawing.Color.Red
        Me.TextBoxDTS3.Location = New System.Drawing.Point(94, 133)
        Me.TextBoxDTS3.Multiline = True
        Me.TextBoxDTS3.Name = "TextBoxDTS3"
        Me.TextBoxDTS3.ReadOnly = True
        Me.TextBoxDTS3.Size = New System.Drawing.Size(159, 20)
        Me.TextBoxDTS3.TabIndex = 44
        Me.TextBoxDTS3.TabStop = False
        Me.TextBoxDTS3.Text = "NEW"
        Me.TextBoxDTS3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxFP
        '
        Me.TextBoxFP.BackColor = System.Drawing.Color.White
        Me.TextBoxFP.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFP.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxFP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFP.ForeColor = System.Drawing.Color.Red
        Me.TextBoxFP.Location = New System.Drawing.Point(92, 21)
        Me.TextBoxFP.Multiline = True
        Me.TextBoxFP.Name = "TextBoxFP"
        Me.TextBoxFP.ReadOnly = True
        Me.TextBoxFP.Size = New System.Drawing.Size(169, 20)
        Me.TextBoxFP.TabIndex = 43
        Me.TextBoxFP.TabStop = False
        Me.TextBoxFP.Text = "OUT OF PRODUCTION"
        Me.TextBoxFP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxFP.Visible = False
        '
        'TextBoxDTS300
        '
        Me.TextBoxDTS300.BackColor = System.Drawing.Color.White
        Me.TextBoxDTS300.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxDTS300.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxDTS300.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDTS300.Location = New System.Drawing.Point(8, 219)
        Me.TextBoxDTS300.Multiline = True
        Me.TextBoxDTS300.Name = "TextBoxDTS300"
        Me.TextBoxDTS300.ReadOnly = True
        Me.TextBoxDTS300.Size = New System.Drawing.Size(243, 20)
        Me.TextBoxDTS300.TabIndex = 42
        Me.TextBoxDTS300.TabStop = False
        Me.TextBoxDTS300.Text = "[ PSK - CoFDM]"
        Me.TextBoxDTS300.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxDM200
        '
        Me.TextBoxDM200.BackColor = System.Drawing.Color.White
        Me.TextBoxDM200.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxDM200.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxDM200.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDM200.Location = New System.Drawing.Point(7, 331)
        Me.TextBoxDM200.Multiline = True
        Me.TextBoxDM200.Name = "TextBoxDM200"
        Me.TextBoxDM200.ReadOnly = True
        Me.TextBoxDM200.Size = New System.Drawing.Size(246, 20)
        Me.TextBoxDM200.TabIndex = 41
        Me.TextBoxDM200.TabStop = False
        Me.TextBoxDM200.Text = "[Analog to CoFDM Modulator]"
        Me.TextBoxDM200.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxDTS200
        '
        Me.TextBoxDTS200.BackColor = System.Drawing.Color.White
        Me.TextBoxDTS200.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxDTS200.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxDTS200.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDTS200.Location = New System.Drawing.Point(10, 107)
        Me.TextBoxDTS200.Multiline = True
        Me.TextBoxDTS200.Name = "TextBoxDTS200"
        Me.TextBoxDTS200.ReadOnly = True
        Me.TextBoxDTS200.Size = New System.Drawing.Size(243, 20)
        Me.TextBoxDTS200.TabIndex = 40
        Me.TextBoxDTS200.TabStop = False
        Me.TextBoxDTS200.Text = "[ PSK - CoFDM]"
        Me.TextBoxDTS200.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHDM200
        '
        Me.TextBoxHDM200.BackColor = System.Drawing.Color.White
        Me.TextBoxHDM200.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxHDM200.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxHDM200.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHDM200.Location = New System.Drawing.Point(92, 264)
        Me.TextBoxHDM200.Multiline = True
        Me.TextBoxHDM200.Name = "TextBoxHDM200"
        Me.TextBoxHDM200.ReadOnly = True
        Me.TextBoxHDM200.Size = New System.Drawing.Size(159, 40)
        Me.TextBoxHDM200.TabIndex = 39
        Me.TextBoxHDM200.TabStop = False
        Me.TextBoxHDM200.Text = "DM200"
        Me.TextBoxHDM200.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHDTS300
        '
        Me.TextBoxHDTS300.BackColor = System.Drawing.Color.White
        Me.TextBoxHDTS300.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxHDTS300.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxHDTS300.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHDTS300.Location = New System.Drawing.Point(92, 152)
        Me.TextBoxHDTS300.Multiline = True
        Me.TextBoxHDTS300.Name = "TextBoxHDTS300"
        Me.TextBoxHDTS300.ReadOnly = True
        Me.TextBoxHDTS300.Size = New System.Drawing.Size(159, 40)
        Me.TextBoxHDTS300.TabIndex = 38
        Me.TextBoxHDTS300.TabStop = False
        Me.TextBoxHDTS300.Text = "DTS300"
        Me.TextBoxHDTS300.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHDTS200
        '
        Me.TextBoxHDTS200.BackColor = System.Drawing.Color.White
        Me.TextBoxHDTS200.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxHDTS200.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxHDTS200.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHDTS200.Location = New System.Drawing.Point(92, 40)
        Me.TextBoxHDTS200.Multiline = True
        Me.TextBoxHDTS200.Name = "TextBoxHDTS200"
        Me.TextBoxHDTS200.ReadOnly = True
        Me.TextBoxHDTS200.Size = New System.Drawing.Size(159, 40)
        Me.TextBoxHDTS200.TabIndex = 37
        Me.TextBoxHDTS200.TabStop = False
        Me.TextBoxHDTS200.Text = "DTS200"
        Me.TextBoxHDTS200.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonDM200
        '
        Me.ButtonDM200.BackColor = System.Drawing.Color.White
        Me.ButtonDM200.BackgroundImage = CType(resources.GetObject("ButtonDM200.BackgroundImage"), System.Drawing.Image)
        Me.ButtonDM200.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonDM200.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDM200.Location = New System.Drawing.Point(6, 245)
        Me.ButtonDM200.Name = "ButtonDM200"
        Me.ButtonDM200.Size = New System.Drawing.Size(80, 80)
        Me.ButtonDM200.TabIndex = 35
        Me.ButtonDM200.UseVisualStyleBackColor = True
        '
        'ButtonDTS200
        '
        Me.ButtonDTS200.BackgroundImage = CType(resources.GetObject("ButtonDTS200.BackgroundImage"), System.Drawing.Image)
        Me.ButtonDTS200.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonDTS200.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDTS200.ForeColor = System.Drawing.Color.Black
        Me.ButtonDTS200.Location = New System.Drawing.Point(6, 21)
        Me.ButtonDTS200.Name = "ButtonDTS200"
        Me.ButtonDTS200.Size = New System.Drawing.Size(80, 80)
        Me.ButtonDTS200.TabIndex = 33
        Me.ButtonDTS200.UseVisualStyleBackColor = True
        '
        'ButtonDTS300
        '
        Me.ButtonDTS300.BackgroundImage = CType(resources.GetObject("ButtonDTS300.BackgroundImage"), System.Drawing.Image)
        Me.ButtonDTS300.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonDTS300.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDTS300.Location = New System.Drawing.Point(6, 133)
        Me.ButtonDTS300.Name = "ButtonDTS300"
        Me.ButtonDTS300.Size = New System.Drawing.Size(80, 80)
        Me.ButtonDTS300.TabIndex = 31
        Me.ButtonDTS300.UseVisualStyleBackColor = True
        '
        'PictureBoxLogo
        '
        Me.PictureBoxLogo.Image = CType(resources.GetObject("PictureBoxLogo.Image"), System.Drawing.Image)
        Me.PictureBoxLogo.Location = New System.Drawing.Point(213, 12)
        Me.PictureBoxLogo.Name = "PictureBoxLogo"
        Me.PictureBoxLogo.Size = New System.Drawing.Size(392, 38)
        Me.PictureBoxLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxLogo.TabIndex = 44
        Me.PictureBoxLogo.TabStop = False
        '
        'ButtonBACK
        '
        Me.ButtonBACK.FlatAppearance.BorderSize = 0
        Me.ButtonBACK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonBACK.Image = CType(resources.GetObject("ButtonBACK.Image"), System.Drawing.Image)
        Me.ButtonBACK.Location = New System.Drawing.Point(779, 452)
        Me.ButtonBACK.Name = "ButtonBACK"
        Me.ButtonBACK.Size = New System.Drawing.Size(46, 46)
        Me.ButtonBACK.TabIndex = 46
        Me.ButtonBACK.TabStop = False
        Me.ButtonBACK.UseVisualStyleBackColor = True
        '
        'TextBoxMSG
        '
        Me.TextBoxMSG.BackColor = System.Drawing.Color.White
        Me.TextBoxMSG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxMSG.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxMSG.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxMSG.Location = New System.Drawing.Point(10, 465)
        Me.TextBoxMSG.Name = "TextBoxMSG"
        Me.TextBoxMSG.ReadOnly = True
        Me.TextBoxMSG.Size = New System.Drawing.Size(749, 28)
        Me.TextBoxMSG.TabIndex = 45
        Me.TextBoxMSG.TabStop = False
        Me.TextBoxMSG.Text = "ITALIANO"
        Me.TextBoxMSG.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonAS35510SAW
        '
        Me.ButtonAS35510SAW.BackgroundImage = CType(resources.GetObject("ButtonAS35510SAW.BackgroundImage"), System.Drawing.Image)
        Me.ButtonAS35510SAW.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonAS35510SAW.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAS35510SAW.ForeColor = System.Drawing.Color.Black
        Me.ButtonAS35510SAW.Location = New System.Drawing.Point(568, 12)
        Me.ButtonAS35510SAW.Name = "ButtonAS35510SAW"
        Me.ButtonAS35510SAW.Size = New System.Drawing.Size(80, 80)
        Me.ButtonAS35510SAW.TabIndex = 46
        Me.ButtonAS35510SAW.UseVisualStyleBackColor = True
        '
        'ButtonAF35510SAW
        '
        Me.ButtonAF35510SAW.BackgroundImage = CType(resources.GetObject("ButtonAF35510SAW.BackgroundImage"), System.Drawing.Image)
        Me.ButtonAF35510SAW.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonAF35510SAW.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAF35510SAW.ForeColor = System.Drawing.Color.Black
        Me.ButtonAF35510SAW.Location = New System.Drawing.Point(659, 12)
        Me.ButtonAF35510SAW.Name = "ButtonAF35510SAW"
        Me.ButtonAF35510SAW.Size = New System.Drawing.Size(80, 80)
        Me.ButtonAF35510SAW.TabIndex = 47
        Me.ButtonAF35510SAW.UseVisualStyleBackColor = True
        '
        'ButtonFT410SAW
        '
        Me.ButtonFT410SAW.BackgroundImage = CType(resources.GetObject("ButtonFT410SAW.BackgroundImage"), System.Drawing.Image)
        Me.ButtonFT410SAW.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonFT410SAW.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonFT410SAW.ForeColor = System.Drawing.Color.Black
        Me.ButtonFT410SAW.Location = New System.Drawing.Point(745, 12)
        Me.ButtonFT410SAW.Name = "ButtonFT410SAW"
        Me.ButtonFT410SAW.Size = New System.Drawing.Size(80, 80)
        Me.ButtonFT410SAW.TabIndex = 48
        Me.ButtonFT410SAW.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'FormProdottiV2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(836, 509)
        Me.Controls.Add(Me.ButtonFT410SAW)
        Me.Controls.Add(Me.ButtonAF35510SAW)
        Me.Controls.Add(Me.ButtonAS35510SAW)
        Me.Controls.Add(Me.ButtonBACK)
        Me.Controls.Add(Me.TextBoxMSG)
        Me.Controls.Add(Me.PictureBoxLogo)
        Me.Controls.Add(Me.GroupBoxMod)
        Me.Controls.Add(Me.GroupBoxPF)
        Me.Controls.Add(Me.GroupBoxAF)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormProdottiV2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormProdottiV2"
        Me.GroupBoxAF.ResumeLayout(False)
        Me.GroupBoxAF.PerformLayout()
        Me.GroupBoxPF.ResumeLayout(False)
        Me.GroupBoxPF.PerformLayout()
        Me.GroupBoxMod.ResumeLayout(False)
        Me.GroupBoxMod.PerformLayout()
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBoxAF As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxHAT50 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAF35510L As System.Windows.Forms.TextBox
    Friend WithEvents ButtonAF35510L As System.Windows.Forms.Button
    Friend WithEvents TextBoxAT50 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonAT50 As System.Windows.Forms.Button
    Friend WithEvents TextBoxAF40510 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonAF40510 As System.Windows.Forms.Button
    Friend WithEvents TextBoxHAF35510L As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxHAF40510 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxPF As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxHFT207 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxHFT310 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxHFT410 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonFT207 As System.Windows.Forms.Button
    Friend WithEvents ButtonFT410 As System.Windows.Forms.Button
    Friend WithEvents ButtonFT310 As System.Windows.Forms.Button
    Friend WithEvents TextBoxFT207 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFT310 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFT410 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxMod As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxHDM200 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxHDTS300 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxHDTS200 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonDM200 As System.Windows.Forms.Button
    Friend WithEvents ButtonDTS200 As System.Windows.Forms.Button
    Friend WithEvents ButtonDTS300 As System.Windows.Forms.Button
    Friend WithEvents TextBoxDTS300 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxDM200 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxDTS200 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBoxLogo As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonBACK As System.Windows.Forms.Button
    Friend WithEvents TextBoxMSG As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFP As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxDTS3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAF35 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxDM2 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonAS35510SAW As System.Windows.Forms.Button
    Friend WithEvents ButtonAF35510SAW As System.Windows.Forms.Button
    Friend WithEvents ButtonFT410SAW As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
