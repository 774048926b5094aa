<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormProdottiTabella
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormProdottiTabella))
        Me.TextBoxMSG = New System.Windows.Forms.TextBox
        Me.ButtonBACK = New System.Windows.Forms.Button
        Me.PictureBoxLogo = New System.Windows.Forms.PictureBox
        Me.GroupBoxAT = New System.Windows.Forms.GroupBox
        Me.TextBoxAP406 = New System.Windows.Forms.TextBox
        Me.ButtonAP410 = New System.Windows.Forms.Button
        Me.ButtonAP406 = New System.Windows.Forms.Button
        Me.TextBoxAF35510L = New System.Windows.Forms.TextBox
        Me.ButtonAF35510L = New System.Windows.Forms.Button
        Me.TextBoxAT50 = New System.Windows.Forms.TextBox
        Me.ButtonAT50 = New System.Windows.Forms.Button
        Me.TextBoxAF40610 = New System.Windows.Forms.TextBox
        Me.TextBoxAF40510 = New System.Windows.Forms.TextBox
        Me.ButtonAF40610 = New System.Windows.Forms.Button
        Me.ButtonAF40510 = New System.Windows.Forms.Button
        Me.GroupBoxPF = New System.Windows.Forms.GroupBox
        Me.TextBoxFT207 = New System.Windows.Forms.TextBox
        Me.ButtonFT207 = New System.Windows.Forms.Button
        Me.TextBoxFT310 = New System.Windows.Forms.TextBox
        Me.ButtonFT310 = New System.Windows.Forms.Button
        Me.TextBoxFT410 = New System.Windows.Forms.TextBox
        Me.ButtonFT410 = New System.Windows.Forms.Button
        Me.GroupBoxT = New System.Windows.Forms.GroupBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.TextBoxDM200 = New System.Windows.Forms.TextBox
        Me.ButtonDM200 = New System.Windows.Forms.Button
        Me.TextBoxDTS200 = New System.Windows.Forms.TextBox
        Me.ButtonDTS200 = New System.Windows.Forms.Button
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxAT.SuspendLayout()
        Me.GroupBoxPF.SuspendLayout()
        Me.GroupBoxT.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextBoxMSG
        '
        Me.TextBoxMSG.BackColor = System.Drawing.Color.White
        Me.TextBoxMSG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxMSG.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxMSG.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxMSG.Location = New System.Drawing.Point(15, 403)
        Me.TextBoxMSG.Name = "TextBoxMSG"
        Me.TextBoxMSG.ReadOnly = True
        Me.TextBoxMSG.Size = New System.Drawing.Size(723, 28)
        Me.TextBoxMSG.TabIndex = 24
        Me.TextBoxMSG.TabStop = False
        Me.TextBoxMSG.Text = "ITALIANO"
        Me.TextBoxMSG.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonBACK
        '
        Me.ButtonBACK.FlatAppearance.BorderSize = 0
        Me.ButtonBACK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonBACK.Image = CType(resources.GetObject("ButtonBACK.Image"), System.Drawing.Image)
        Me.ButtonBACK.Location = New System.Drawing.Point(744, 390)
        Me.ButtonBACK.Name = "ButtonBACK"
        Me.ButtonBACK.Size = New System.Drawing.Size(46, 46)
        Me.ButtonBACK.TabIndex = 27
        Me.ButtonBACK.TabStop = False
        Me.ButtonBACK.UseVisualStyleBackColor = True
        '
        'PictureBoxLogo
        '
        Me.PictureBoxLogo.Image = CType(resources.GetObject("PictureBoxLogo.Image"), System.Drawing.Image)
        Me.PictureBoxLogo.Location = New System.Drawing.Point(203, 12)
        Me.PictureBoxLogo.Name = "PictureBoxLogo"
        Me.PictureBoxLogo.Size = New System.Drawing.Size(392, 38)
        Me.PictureBoxLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxLogo.TabIndex = 21
        Me.PictureBoxLogo.TabStop = False
        '
        'GroupBoxAT
        '
        Me.GroupBoxAT.Controls.Add(Me.TextBoxAP406)
        Me.GroupBoxAT.Controls.Add(Me.ButtonAP410)
        Me.GroupBoxAT.Controls.Add(Me.ButtonAP406)
        Me.GroupBoxAT.Controls.Add(Me.TextBoxAF35510L)
        Me.GroupBoxAT.Controls.Add(Me.ButtonAF35510L)
        Me.GroupBoxAT.Controls.Add(Me.TextBoxAT50)
        Me.GroupBoxAT.Controls.Add(Me.ButtonAT50)
        Me.GroupBoxAT.Controls.Add(Me.TextBoxAF40610)
        Me.GroupBoxAT.Controls.Add(Me.TextBoxAF40510)
        Me.GroupBoxAT.Controls.Add(Me.ButtonAF40610)
        Me.GroupBoxAT.Controls.Add(Me.ButtonAF40510)
        Me.GroupBoxAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxAT.Location = New System.Drawing.Point(15, 56)
        Me.GroupBoxAT.Name = "GroupBoxAT"
        Me.GroupBoxAT.Size = New System.Drawing.Size(257, 338)
        Me.GroupBoxAT.TabIndex = 28
        Me.GroupBoxAT.TabStop = False
        Me.GroupBoxAT.Text = "Active Filter"
        '
        'TextBoxAP406
        '
        Me.TextBoxAP406.BackColor = System.Drawing.Color.White
        Me.TextBoxAP406.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxAP406.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxAP406.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAP406.Location = New System.Drawing.Point(6, 293)
        Me.TextBoxAP406.Multiline = True
        Me.TextBoxAP406.Name = "TextBoxAP406"
        Me.TextBoxAP406.ReadOnly = True
        Me.TextBoxAP406.Size = New System.Drawing.Size(245, 20)
        Me.TextBoxAP406.TabIndex = 38
        Me.TextBoxAP406.TabStop = False
        Me.TextBoxAP406.Text = "[ +35dB - 5 ingressi - 10 celle ]"
        Me.TextBoxAP406.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxAP406.Visible = False
        '
        'ButtonAP410
        '
        Me.ButtonAP410.BackColor = System.Drawing.Color.White
        Me.ButtonAP410.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAP410.Location = New System.Drawing.Point(6, 155)
        Me.ButtonAP410.Name = "ButtonAP410"
        Me.ButtonAP410.Size = New System.Drawing.Size(245, 37)
        Me.ButtonAP410.TabIndex = 37
        Me.ButtonAP410.Text = "AP410"
        Me.ButtonAP410.UseVisualStyleBackColor = True
        Me.ButtonAP410.Visible = False
        '
        'ButtonAP406
        '
        Me.ButtonAP406.BackColor = System.Drawing.Color.White
        Me.ButtonAP406.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAP406.Location = New System.Drawing.Point(6, 254)
        Me.ButtonAP406.Name = "ButtonAP406"
        Me.ButtonAP406.Size = New System.Drawing.Size(245, 37)
        Me.ButtonAP406.TabIndex = 37
        Me.ButtonAP406.Text = "AP406"
        Me.ButtonAP406.UseVisualStyleBackColor = True
        Me.ButtonAP406.Visible = False
        '
        'TextBoxAF35510L
        '
        Me.TextBoxAF35510L.BackColor = System.Drawing.Color.White
        Me.TextBoxAF35510L.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxAF35510L.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxAF35510L.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAF35510L.Location = New System.Drawing.Point(6, 218)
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
        Me.ButtonAF35510L.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAF35510L.Location = New System.Drawing.Point(6, 179)
        Me.ButtonAF35510L.Name = "ButtonAF35510L"
        Me.ButtonAF35510L.Size = New System.Drawing.Size(245, 37)
        Me.ButtonAF35510L.TabIndex = 35
        Me.ButtonAF35510L.Text = "AF35-510L"
        Me.ButtonAF35510L.UseVisualStyleBackColor = True
        '
        'TextBoxAT50
        '
        Me.TextBoxAT50.BackColor = System.Drawing.Color.White
        Me.TextBoxAT50.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxAT50.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxAT50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAT50.Location = New System.Drawing.Point(6, 60)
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
        Me.ButtonAT50.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAT50.Location = New System.Drawing.Point(6, 21)
        Me.ButtonAT50.Name = "ButtonAT50"
        Me.ButtonAT50.Size = New System.Drawing.Size(245, 37)
        Me.ButtonAT50.TabIndex = 33
        Me.ButtonAT50.Text = "AT50"
        Me.ButtonAT50.UseVisualStyleBackColor = True
        '
        'TextBoxAF40610
        '
        Me.TextBoxAF40610.BackColor = System.Drawing.Color.White
        Me.TextBoxAF40610.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxAF40610.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxAF40610.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAF40610.Location = New System.Drawing.Point(6, 218)
        Me.TextBoxAF40610.Multiline = True
        Me.TextBoxAF40610.Name = "TextBoxAF40610"
        Me.TextBoxAF40610.ReadOnly = True
        Me.TextBoxAF40610.Size = New System.Drawing.Size(245, 20)
        Me.TextBoxAF40610.TabIndex = 30
        Me.TextBoxAF40610.TabStop = False
        Me.TextBoxAF40610.Text = "[ +40dB - 6 ingressi - 10 celle ]"
        Me.TextBoxAF40610.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxAF40610.Visible = False
        '
        'TextBoxAF40510
        '
        Me.TextBoxAF40510.BackColor = System.Drawing.Color.White
        Me.TextBoxAF40510.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxAF40510.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxAF40510.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAF40510.Location = New System.Drawing.Point(6, 139)
        Me.TextBoxAF40510.Multiline = True
        Me.TextBoxAF40510.Name = "TextBoxAF40510"
        Me.TextBoxAF40510.ReadOnly = True
        Me.TextBoxAF40510.Size = New System.Drawing.Size(245, 20)
        Me.TextBoxAF40510.TabIndex = 32
        Me.TextBoxAF40510.TabStop = False
        Me.TextBoxAF40510.Text = "[ +40dB - 5 ingressi - 10 celle ]"
        Me.TextBoxAF40510.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonAF40610
        '
        Me.ButtonAF40610.BackColor = System.Drawing.Color.White
        Me.ButtonAF40610.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAF40610.Location = New System.Drawing.Point(6, 179)
        Me.ButtonAF40610.Name = "ButtonAF40610"
        Me.ButtonAF40610.Size = New System.Drawing.Size(245, 37)
        Me.ButtonAF40610.TabIndex = 0
        Me.ButtonAF40610.Text = "xxxAF40-610xxx"
        Me.ButtonAF40610.UseVisualStyleBackColor = True
        Me.ButtonAF40610.Visible = False
        '
        'ButtonAF40510
        '
        Me.ButtonAF40510.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAF40510.Location = New System.Drawing.Point(6, 100)
        Me.ButtonAF40510.Name = "ButtonAF40510"
        Me.ButtonAF40510.Size = New System.Drawing.Size(245, 37)
        Me.ButtonAF40510.TabIndex = 31
        Me.ButtonAF40510.Text = "AF40-510"
        Me.ButtonAF40510.UseVisualStyleBackColor = True
        '
        'GroupBoxPF
        '
        Me.GroupBoxPF.Controls.Add(Me.TextBoxFT207)
        Me.GroupBoxPF.Controls.Add(Me.ButtonFT207)
        Me.GroupBoxPF.Controls.Add(Me.TextBoxFT310)
        Me.GroupBoxPF.Controls.Add(Me.ButtonFT310)
        Me.GroupBoxPF.Controls.Add(Me.TextBoxFT410)
        Me.GroupBoxPF.Controls.Add(Me.ButtonFT410)
        Me.GroupBoxPF.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxPF.Location = New System.Drawing.Point(278, 56)
        Me.GroupBoxPF.Name = "GroupBoxPF"
        Me.GroupBoxPF.Size = New System.Drawing.Size(257, 338)
        Me.GroupBoxPF.TabIndex = 29
        Me.GroupBoxPF.TabStop = False
        Me.GroupBoxPF.Text = "Passive Filter"
        '
        'TextBoxFT207
        '
        Me.TextBoxFT207.BackColor = System.Drawing.Color.White
        Me.TextBoxFT207.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFT207.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxFT207.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFT207.Location = New System.Drawing.Point(6, 218)
        Me.TextBoxFT207.Multiline = True
        Me.TextBoxFT207.Name = "TextBoxFT207"
        Me.TextBoxFT207.ReadOnly = True
        Me.TextBoxFT207.Size = New System.Drawing.Size(245, 20)
        Me.TextBoxFT207.TabIndex = 35
        Me.TextBoxFT207.TabStop = False
        Me.TextBoxFT207.Text = "[ +5dB - 3 ingressi - 7 celle ]"
        Me.TextBoxFT207.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonFT207
        '
        Me.ButtonFT207.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonFT207.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonFT207.Location = New System.Drawing.Point(6, 179)
        Me.ButtonFT207.Name = "ButtonFT207"
        Me.ButtonFT207.Size = New System.Drawing.Size(245, 37)
        Me.ButtonFT207.TabIndex = 34
        Me.ButtonFT207.Text = "FT207"
        Me.ButtonFT207.UseVisualStyleBackColor = True
        '
        'TextBoxFT310
        '
        Me.TextBoxFT310.BackColor = System.Drawing.Color.White
        Me.TextBoxFT310.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFT310.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxFT310.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFT310.Location = New System.Drawing.Point(6, 139)
        Me.TextBoxFT310.Multiline = True
        Me.TextBoxFT310.Name = "TextBoxFT310"
        Me.TextBoxFT310.ReadOnly = True
        Me.TextBoxFT310.Size = New System.Drawing.Size(245, 20)
        Me.TextBoxFT310.TabIndex = 33
        Me.TextBoxFT310.TabStop = False
        Me.TextBoxFT310.Text = "[ +5dB - 3 ingressi - 10 celle ]"
        Me.TextBoxFT310.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonFT310
        '
        Me.ButtonFT310.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonFT310.Location = New System.Drawing.Point(6, 100)
        Me.ButtonFT310.Name = "ButtonFT310"
        Me.ButtonFT310.Size = New System.Drawing.Size(245, 37)
        Me.ButtonFT310.TabIndex = 32
        Me.ButtonFT310.Text = "FT310"
        Me.ButtonFT310.UseVisualStyleBackColor = True
        '
        'TextBoxFT410
        '
        Me.TextBoxFT410.BackColor = System.Drawing.Color.White
        Me.TextBoxFT410.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFT410.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxFT410.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFT410.Location = New System.Drawing.Point(6, 60)
        Me.TextBoxFT410.Multiline = True
        Me.TextBoxFT410.Name = "TextBoxFT410"
        Me.TextBoxFT410.ReadOnly = True
        Me.TextBoxFT410.Size = New System.Drawing.Size(245, 20)
        Me.TextBoxFT410.TabIndex = 31
        Me.TextBoxFT410.TabStop = False
        Me.TextBoxFT410.Text = "[ +5dB - 4 ingressi - 10 celle ]"
        Me.TextBoxFT410.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonFT410
        '
        Me.ButtonFT410.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonFT410.Location = New System.Drawing.Point(6, 21)
        Me.ButtonFT410.Name = "ButtonFT410"
        Me.ButtonFT410.Size = New System.Drawing.Size(245, 37)
        Me.ButtonFT410.TabIndex = 0
        Me.ButtonFT410.Text = "FT410"
        Me.ButtonFT410.UseVisualStyleBackColor = True
        '
        'GroupBoxT
        '
        Me.GroupBoxT.Controls.Add(Me.PictureBox5)
        Me.GroupBoxT.Controls.Add(Me.TextBoxDM200)
        Me.GroupBoxT.Controls.Add(Me.ButtonDM200)
        Me.GroupBoxT.Controls.Add(Me.TextBoxDTS200)
        Me.GroupBoxT.Controls.Add(Me.ButtonDTS200)
        Me.GroupBoxT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxT.Location = New System.Drawing.Point(541, 56)
        Me.GroupBoxT.Name = "GroupBoxT"
        Me.GroupBoxT.Size = New System.Drawing.Size(257, 338)
        Me.GroupBoxT.TabIndex = 34
        Me.GroupBoxT.TabStop = False
        Me.GroupBoxT.Text = "Modulation"
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(175, 86)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(81, 74)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 38
        Me.PictureBox5.TabStop = False
        Me.PictureBox5.Visible = False
        '
        'TextBoxDM200
        '
        Me.TextBoxDM200.BackColor = System.Drawing.Color.White
        Me.TextBoxDM200.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxDM200.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxDM200.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDM200.Location = New System.Drawing.Point(3, 139)
        Me.TextBoxDM200.Multiline = True
        Me.TextBoxDM200.Name = "TextBoxDM200"
        Me.TextBoxDM200.ReadOnly = True
        Me.TextBoxDM200.Size = New System.Drawing.Size(246, 20)
        Me.TextBoxDM200.TabIndex = 33
        Me.TextBoxDM200.TabStop = False
        Me.TextBoxDM200.Text = "[2xAVin  Digital Modulator]"
        Me.TextBoxDM200.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonDM200
        '
        Me.ButtonDM200.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonDM200.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDM200.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonDM200.Location = New System.Drawing.Point(6, 100)
        Me.ButtonDM200.Name = "ButtonDM200"
        Me.ButtonDM200.Size = New System.Drawing.Size(243, 37)
        Me.ButtonDM200.TabIndex = 32
        Me.ButtonDM200.Text = "DM200"
        Me.ButtonDM200.UseVisualStyleBackColor = True
        '
        'TextBoxDTS200
        '
        Me.TextBoxDTS200.BackColor = System.Drawing.Color.White
        Me.TextBoxDTS200.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxDTS200.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxDTS200.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDTS200.Location = New System.Drawing.Point(6, 60)
        Me.TextBoxDTS200.Multiline = True
        Me.TextBoxDTS200.Name = "TextBoxDTS200"
        Me.TextBoxDTS200.ReadOnly = True
        Me.TextBoxDTS200.Size = New System.Drawing.Size(243, 20)
        Me.TextBoxDTS200.TabIndex = 31
        Me.TextBoxDTS200.TabStop = False
        Me.TextBoxDTS200.Text = "[ PSK - CoFDM]"
        Me.TextBoxDTS200.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonDTS200
        '
        Me.ButtonDTS200.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDTS200.Location = New System.Drawing.Point(6, 21)
        Me.ButtonDTS200.Name = "ButtonDTS200"
        Me.ButtonDTS200.Size = New System.Drawing.Size(243, 37)
        Me.ButtonDTS200.TabIndex = 0
        Me.ButtonDTS200.Text = "DTS200"
        Me.ButtonDTS200.UseVisualStyleBackColor = True
        '
        'FormProdottiTabella
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(805, 443)
        Me.Controls.Add(Me.GroupBoxT)
        Me.Controls.Add(Me.GroupBoxPF)
        Me.Controls.Add(Me.GroupBoxAT)
        Me.Controls.Add(Me.ButtonBACK)
        Me.Controls.Add(Me.TextBoxMSG)
        Me.Controls.Add(Me.PictureBoxLogo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormProdottiTabella"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Product Selection"
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxAT.ResumeLayout(False)
        Me.GroupBoxAT.PerformLayout()
        Me.GroupBoxPF.ResumeLayout(False)
        Me.GroupBoxPF.PerformLayout()
        Me.GroupBoxT.ResumeLayout(False)
        Me.GroupBoxT.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButtonBACK As System.Windows.Forms.Button
    Friend WithEvents TextBoxMSG As System.Windows.Forms.TextBox
    Friend WithEvents PictureBoxLogo As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBoxAT As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonAF40610 As System.Windows.Forms.Button
    Friend WithEvents GroupBoxPF As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonFT410 As System.Windows.Forms.Button
    Friend WithEvents TextBoxAF40610 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFT410 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFT310 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonFT310 As System.Windows.Forms.Button
    Friend WithEvents TextBoxAF40510 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonAF40510 As System.Windows.Forms.Button
    Friend WithEvents TextBoxAT50 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonAT50 As System.Windows.Forms.Button
    Friend WithEvents GroupBoxT As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxDTS200 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonDTS200 As System.Windows.Forms.Button
    Friend WithEvents TextBoxFT207 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonFT207 As System.Windows.Forms.Button
    Friend WithEvents TextBoxDM200 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonDM200 As System.Windows.Forms.Button
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxAF35510L As System.Windows.Forms.TextBox
    Friend WithEvents ButtonAF35510L As System.Windows.Forms.Button
    Friend WithEvents TextBoxAP406 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonAP406 As System.Windows.Forms.Button
    Friend WithEvents ButtonAP410 As System.Windows.Forms.Button
End Class
