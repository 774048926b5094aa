<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormProdottiv4
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormProdottiv4))
        Me.PanelHeadend = New System.Windows.Forms.Panel()
        Me.PictureBoxAT406SAW = New System.Windows.Forms.PictureBox()
        Me.PictureBoxATS50SAW = New System.Windows.Forms.PictureBox()
        Me.PictureBoxAF35510L = New System.Windows.Forms.PictureBox()
        Me.PictureBoxATS40SAW = New System.Windows.Forms.PictureBox()
        Me.PictureBoxAT40SAW = New System.Windows.Forms.PictureBox()
        Me.PictureBoxAT50SAW = New System.Windows.Forms.PictureBox()
        Me.PictureBoxAT50 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxAF40510 = New System.Windows.Forms.PictureBox()
        Me.TextBoxHeadends = New System.Windows.Forms.TextBox()
        Me.TextBoxNEW4 = New System.Windows.Forms.TextBox()
        Me.TextBoxATS50SAW = New System.Windows.Forms.TextBox()
        Me.ButtonBACK = New System.Windows.Forms.Button()
        Me.TextBoxMSG = New System.Windows.Forms.TextBox()
        Me.PictureBoxLogo = New System.Windows.Forms.PictureBox()
        Me.TextBoxAT50 = New System.Windows.Forms.TextBox()
        Me.TextBoxAT50SAW = New System.Windows.Forms.TextBox()
        Me.TextBoxAF40510 = New System.Windows.Forms.TextBox()
        Me.TextBoxAT40SAW = New System.Windows.Forms.TextBox()
        Me.TextBoxATS40SAW = New System.Windows.Forms.TextBox()
        Me.TextBoxAF35510L = New System.Windows.Forms.TextBox()
        Me.TextBoxFTA310SAW = New System.Windows.Forms.TextBox()
        Me.TextBoxFT207 = New System.Windows.Forms.TextBox()
        Me.TextBoxFT310 = New System.Windows.Forms.TextBox()
        Me.TextBoxFT410 = New System.Windows.Forms.TextBox()
        Me.PanelEqu = New System.Windows.Forms.Panel()
        Me.PictureBoxFTA410SAW = New System.Windows.Forms.PictureBox()
        Me.PictureBoxFTA310SAW = New System.Windows.Forms.PictureBox()
        Me.PictureBoxFT207 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxFT310 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxFT410 = New System.Windows.Forms.PictureBox()
        Me.TextBoxEqualizer = New System.Windows.Forms.TextBox()
        Me.TextBoxDM204 = New System.Windows.Forms.TextBox()
        Me.TextBoxDM202 = New System.Windows.Forms.TextBox()
        Me.TextBoxDM200 = New System.Windows.Forms.TextBox()
        Me.PanelMod = New System.Windows.Forms.Panel()
        Me.PictureBoxDM204 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDM202 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDM200 = New System.Windows.Forms.PictureBox()
        Me.TextBoxModulators = New System.Windows.Forms.TextBox()
        Me.TextBoxDTS300 = New System.Windows.Forms.TextBox()
        Me.TextBoxDTS200 = New System.Windows.Forms.TextBox()
        Me.PanelTrans = New System.Windows.Forms.Panel()
        Me.PictureBoxDTS300 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDTS200 = New System.Windows.Forms.PictureBox()
        Me.TextBoxTrans = New System.Windows.Forms.TextBox()
        Me.TextBoxFTA410SAW = New System.Windows.Forms.TextBox()
        Me.TextBoxNEW6 = New System.Windows.Forms.TextBox()
        Me.TextBoxNEW1 = New System.Windows.Forms.TextBox()
        Me.TextBoxNEW5 = New System.Windows.Forms.TextBox()
        Me.TextBoxNEW2 = New System.Windows.Forms.TextBox()
        Me.TextBoxNEW3 = New System.Windows.Forms.TextBox()
        Me.TextBoxNEW7 = New System.Windows.Forms.TextBox()
        Me.TextBoxNEW8 = New System.Windows.Forms.TextBox()
        Me.TimerNEW = New System.Windows.Forms.Timer(Me.components)
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.TimerTrascinam = New System.Windows.Forms.Timer(Me.components)
        Me.TextBoxAT406SAW = New System.Windows.Forms.TextBox()
        Me.TextBoxNEW9 = New System.Windows.Forms.TextBox()
        Me.Panel1stTxt = New System.Windows.Forms.Panel()
        Me.Panel2ndTxt = New System.Windows.Forms.Panel()
        Me.Panel3thTxt = New System.Windows.Forms.Panel()
        Me.Panel4thTxt = New System.Windows.Forms.Panel()
        Me.ButtonDCSS = New System.Windows.Forms.Button()
        Me.PanelHeadend.SuspendLayout()
        CType(Me.PictureBoxAT406SAW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxATS50SAW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxAF35510L, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxATS40SAW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxAT40SAW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxAT50SAW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxAT50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxAF40510, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEqu.SuspendLayout()
        CType(Me.PictureBoxFTA410SAW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxFTA310SAW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxFT207, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxFT310, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxFT410, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelMod.SuspendLayout()
        CType(Me.PictureBoxDM204, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDM202, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDM200, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTrans.SuspendLayout()
        CType(Me.PictureBoxDTS300, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDTS200, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1stTxt.SuspendLayout()
        Me.Panel2ndTxt.SuspendLayout()
        Me.Panel3thTxt.SuspendLayout()
        Me.Panel4thTxt.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelHeadend
        '
        Me.PanelHeadend.BackColor = System.Drawing.Color.Transparent
        Me.PanelHeadend.BackgroundImage = My.Resources.Resources.MensolaBianca_cut
        Me.PanelHeadend.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelHeadend.Controls.Add(Me.PictureBoxAT406SAW)
        Me.PanelHeadend.Controls.Add(Me.PictureBoxATS50SAW)
        Me.PanelHeadend.Controls.Add(Me.PictureBoxAF35510L)
        Me.PanelHeadend.Controls.Add(Me.PictureBoxATS40SAW)
        Me.PanelHeadend.Controls.Add(Me.PictureBoxAT40SAW)
        Me.PanelHeadend.Controls.Add(Me.PictureBoxAT50SAW)
        Me.PanelHeadend.Controls.Add(Me.PictureBoxAT50)
        Me.PanelHeadend.Controls.Add(Me.PictureBoxAF40510)
        Me.PanelHeadend.Controls.Add(Me.TextBoxHeadends)
        Me.PanelHeadend.Location = New System.Drawing.Point(8, 48)
        Me.PanelHeadend.Name = "PanelHeadend"
        Me.PanelHeadend.Size = New System.Drawing.Size(790, 121)
        Me.PanelHeadend.TabIndex = 74
        '
        'PictureBoxAT406SAW
        '
        Me.PictureBoxAT406SAW.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxAT406SAW.BackgroundImage = CType(resources.GetObject("PictureBoxAT406SAW.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxAT406SAW.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxAT406SAW.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxAT406SAW.Location = New System.Drawing.Point(491, 57)
        Me.PictureBoxAT406SAW.Name = "PictureBoxAT406SAW"
        Me.PictureBoxAT406SAW.Size = New System.Drawing.Size(50, 50)
        Me.PictureBoxAT406SAW.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxAT406SAW.TabIndex = 105
        Me.PictureBoxAT406SAW.TabStop = False
        '
        'PictureBoxATS50SAW
        '
        Me.PictureBoxATS50SAW.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxATS50SAW.BackgroundImage = My.Resources.Resources.AT50SAWtrasp_200x200
        Me.PictureBoxATS50SAW.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxATS50SAW.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxATS50SAW.Location = New System.Drawing.Point(209, 57)
        Me.PictureBoxATS50SAW.Name = "PictureBoxATS50SAW"
        Me.PictureBoxATS50SAW.Size = New System.Drawing.Size(50, 50)
        Me.PictureBoxATS50SAW.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxATS50SAW.TabIndex = 80
        Me.PictureBoxATS50SAW.TabStop = False
        '
        'PictureBoxAF35510L
        '
        Me.PictureBoxAF35510L.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxAF35510L.BackgroundImage = CType(resources.GetObject("PictureBoxAF35510L.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxAF35510L.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxAF35510L.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxAF35510L.Location = New System.Drawing.Point(679, 57)
        Me.PictureBoxAF35510L.Name = "PictureBoxAF35510L"
        Me.PictureBoxAF35510L.Size = New System.Drawing.Size(50, 50)
        Me.PictureBoxAF35510L.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxAF35510L.TabIndex = 79
        Me.PictureBoxAF35510L.TabStop = False
        '
        'PictureBoxATS40SAW
        '
        Me.PictureBoxATS40SAW.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxATS40SAW.BackgroundImage = CType(resources.GetObject("PictureBoxATS40SAW.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxATS40SAW.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxATS40SAW.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxATS40SAW.Location = New System.Drawing.Point(390, 57)
        Me.PictureBoxATS40SAW.Name = "PictureBoxATS40SAW"
        Me.PictureBoxATS40SAW.Size = New System.Drawing.Size(50, 50)
        Me.PictureBoxATS40SAW.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxATS40SAW.TabIndex = 78
        Me.PictureBoxATS40SAW.TabStop = False
        '
        'PictureBoxAT40SAW
        '
        Me.PictureBoxAT40SAW.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxAT40SAW.BackgroundImage = CType(resources.GetObject("PictureBoxAT40SAW.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxAT40SAW.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxAT40SAW.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxAT40SAW.Location = New System.Drawing.Point(299, 57)
        Me.PictureBoxAT40SAW.Name = "PictureBoxAT40SAW"
        Me.PictureBoxAT40SAW.Size = New System.Drawing.Size(50, 50)
        Me.PictureBoxAT40SAW.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxAT40SAW.TabIndex = 76
        Me.PictureBoxAT40SAW.TabStop = False
        '
        'PictureBoxAT50SAW
        '
        Me.PictureBoxAT50SAW.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxAT50SAW.BackgroundImage = My.Resources.Resources.AT50SAWtrasp_200x200
        Me.PictureBoxAT50SAW.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxAT50SAW.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxAT50SAW.Location = New System.Drawing.Point(115, 57)
        Me.PictureBoxAT50SAW.Name = "PictureBoxAT50SAW"
        Me.PictureBoxAT50SAW.Size = New System.Drawing.Size(50, 50)
        Me.PictureBoxAT50SAW.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxAT50SAW.TabIndex = 74
        Me.PictureBoxAT50SAW.TabStop = False
        '
        'PictureBoxAT50
        '
        Me.PictureBoxAT50.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxAT50.BackgroundImage = My.Resources.Resources.AT50trasp_130x130
        Me.PictureBoxAT50.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxAT50.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxAT50.Location = New System.Drawing.Point(24, 57)
        Me.PictureBoxAT50.Name = "PictureBoxAT50"
        Me.PictureBoxAT50.Size = New System.Drawing.Size(50, 50)
        Me.PictureBoxAT50.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxAT50.TabIndex = 72
        Me.PictureBoxAT50.TabStop = False
        '
        'PictureBoxAF40510
        '
        Me.PictureBoxAF40510.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxAF40510.BackgroundImage = CType(resources.GetObject("PictureBoxAF40510.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxAF40510.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxAF40510.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxAF40510.Location = New System.Drawing.Point(585, 57)
        Me.PictureBoxAF40510.Name = "PictureBoxAF40510"
        Me.PictureBoxAF40510.Size = New System.Drawing.Size(50, 50)
        Me.PictureBoxAF40510.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxAF40510.TabIndex = 75
        Me.PictureBoxAF40510.TabStop = False
        '
        'TextBoxHeadends
        '
        Me.TextBoxHeadends.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxHeadends.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHeadends.ForeColor = System.Drawing.Color.SteelBlue
        Me.TextBoxHeadends.Location = New System.Drawing.Point(2, 16)
        Me.TextBoxHeadends.Name = "TextBoxHeadends"
        Me.TextBoxHeadends.Size = New System.Drawing.Size(671, 24)
        Me.TextBoxHeadends.TabIndex = 85
        Me.TextBoxHeadends.TabStop = False
        Me.TextBoxHeadends.Text = "CENTRALI DI TESTA"
        '
        'TextBoxNEW4
        '
        Me.TextBoxNEW4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxNEW4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNEW4.ForeColor = System.Drawing.Color.Red
        Me.TextBoxNEW4.Location = New System.Drawing.Point(189, 20)
        Me.TextBoxNEW4.Name = "TextBoxNEW4"
        Me.TextBoxNEW4.Size = New System.Drawing.Size(85, 13)
        Me.TextBoxNEW4.TabIndex = 104
        Me.TextBoxNEW4.TabStop = False
        Me.TextBoxNEW4.Text = "NEW"
        Me.TextBoxNEW4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxATS50SAW
        '
        Me.TextBoxATS50SAW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxATS50SAW.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxATS50SAW.Location = New System.Drawing.Point(189, 2)
        Me.TextBoxATS50SAW.Name = "TextBoxATS50SAW"
        Me.TextBoxATS50SAW.Size = New System.Drawing.Size(88, 17)
        Me.TextBoxATS50SAW.TabIndex = 80
        Me.TextBoxATS50SAW.TabStop = False
        Me.TextBoxATS50SAW.Text = "ATS50SAW"
        Me.TextBoxATS50SAW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonBACK
        '
        Me.ButtonBACK.BackColor = System.Drawing.Color.White
        Me.ButtonBACK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonBACK.FlatAppearance.BorderSize = 0
        Me.ButtonBACK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonBACK.Image = CType(resources.GetObject("ButtonBACK.Image"), System.Drawing.Image)
        Me.ButtonBACK.Location = New System.Drawing.Point(743, 649)
        Me.ButtonBACK.Name = "ButtonBACK"
        Me.ButtonBACK.Size = New System.Drawing.Size(46, 46)
        Me.ButtonBACK.TabIndex = 77
        Me.ButtonBACK.TabStop = False
        Me.ButtonBACK.UseVisualStyleBackColor = False
        '
        'TextBoxMSG
        '
        Me.TextBoxMSG.BackColor = System.Drawing.Color.White
        Me.TextBoxMSG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxMSG.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxMSG.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxMSG.Location = New System.Drawing.Point(32, 657)
        Me.TextBoxMSG.Name = "TextBoxMSG"
        Me.TextBoxMSG.ReadOnly = True
        Me.TextBoxMSG.Size = New System.Drawing.Size(705, 28)
        Me.TextBoxMSG.TabIndex = 76
        Me.TextBoxMSG.TabStop = False
        Me.TextBoxMSG.Text = "ITALIANO"
        Me.TextBoxMSG.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBoxLogo
        '
        Me.PictureBoxLogo.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxLogo.Image = My.Resources.Resources.Logo_RENNEREX_new
        Me.PictureBoxLogo.Location = New System.Drawing.Point(256, 8)
        Me.PictureBoxLogo.Name = "PictureBoxLogo"
        Me.PictureBoxLogo.Size = New System.Drawing.Size(295, 38)
        Me.PictureBoxLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxLogo.TabIndex = 75
        Me.PictureBoxLogo.TabStop = False
        '
        'TextBoxAT50
        '
        Me.TextBoxAT50.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxAT50.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAT50.Location = New System.Drawing.Point(5, 2)
        Me.TextBoxAT50.Multiline = True
        Me.TextBoxAT50.Name = "TextBoxAT50"
        Me.TextBoxAT50.Size = New System.Drawing.Size(88, 19)
        Me.TextBoxAT50.TabIndex = 78
        Me.TextBoxAT50.TabStop = False
        Me.TextBoxAT50.Text = "AT50"
        Me.TextBoxAT50.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxAT50SAW
        '
        Me.TextBoxAT50SAW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxAT50SAW.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAT50SAW.Location = New System.Drawing.Point(96, 2)
        Me.TextBoxAT50SAW.Name = "TextBoxAT50SAW"
        Me.TextBoxAT50SAW.Size = New System.Drawing.Size(88, 17)
        Me.TextBoxAT50SAW.TabIndex = 79
        Me.TextBoxAT50SAW.TabStop = False
        Me.TextBoxAT50SAW.Text = "AT50SAW"
        Me.TextBoxAT50SAW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxAF40510
        '
        Me.TextBoxAF40510.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxAF40510.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAF40510.Location = New System.Drawing.Point(562, 2)
        Me.TextBoxAF40510.Name = "TextBoxAF40510"
        Me.TextBoxAF40510.Size = New System.Drawing.Size(88, 17)
        Me.TextBoxAF40510.TabIndex = 81
        Me.TextBoxAF40510.TabStop = False
        Me.TextBoxAF40510.Text = "AF40510"
        Me.TextBoxAF40510.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxAT40SAW
        '
        Me.TextBoxAT40SAW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxAT40SAW.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAT40SAW.Location = New System.Drawing.Point(287, 2)
        Me.TextBoxAT40SAW.Name = "TextBoxAT40SAW"
        Me.TextBoxAT40SAW.Size = New System.Drawing.Size(88, 17)
        Me.TextBoxAT40SAW.TabIndex = 82
        Me.TextBoxAT40SAW.TabStop = False
        Me.TextBoxAT40SAW.Text = "AT40SAW"
        Me.TextBoxAT40SAW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxATS40SAW
        '
        Me.TextBoxATS40SAW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxATS40SAW.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxATS40SAW.Location = New System.Drawing.Point(380, 2)
        Me.TextBoxATS40SAW.Name = "TextBoxATS40SAW"
        Me.TextBoxATS40SAW.Size = New System.Drawing.Size(88, 17)
        Me.TextBoxATS40SAW.TabIndex = 83
        Me.TextBoxATS40SAW.TabStop = False
        Me.TextBoxATS40SAW.Text = "ATS40SAW"
        Me.TextBoxATS40SAW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxAF35510L
        '
        Me.TextBoxAF35510L.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxAF35510L.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAF35510L.Location = New System.Drawing.Point(664, 2)
        Me.TextBoxAF35510L.Name = "TextBoxAF35510L"
        Me.TextBoxAF35510L.Size = New System.Drawing.Size(88, 17)
        Me.TextBoxAF35510L.TabIndex = 84
        Me.TextBoxAF35510L.TabStop = False
        Me.TextBoxAF35510L.Text = "AF35510L"
        Me.TextBoxAF35510L.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxFTA310SAW
        '
        Me.TextBoxFTA310SAW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFTA310SAW.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFTA310SAW.Location = New System.Drawing.Point(278, 0)
        Me.TextBoxFTA310SAW.Name = "TextBoxFTA310SAW"
        Me.TextBoxFTA310SAW.Size = New System.Drawing.Size(88, 17)
        Me.TextBoxFTA310SAW.TabIndex = 90
        Me.TextBoxFTA310SAW.TabStop = False
        Me.TextBoxFTA310SAW.Text = "FTA310SAW"
        Me.TextBoxFTA310SAW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxFT207
        '
        Me.TextBoxFT207.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFT207.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFT207.Location = New System.Drawing.Point(186, 0)
        Me.TextBoxFT207.Name = "TextBoxFT207"
        Me.TextBoxFT207.Size = New System.Drawing.Size(88, 17)
        Me.TextBoxFT207.TabIndex = 89
        Me.TextBoxFT207.TabStop = False
        Me.TextBoxFT207.Text = "FT207"
        Me.TextBoxFT207.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxFT310
        '
        Me.TextBoxFT310.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFT310.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFT310.Location = New System.Drawing.Point(94, 0)
        Me.TextBoxFT310.Name = "TextBoxFT310"
        Me.TextBoxFT310.Size = New System.Drawing.Size(88, 17)
        Me.TextBoxFT310.TabIndex = 87
        Me.TextBoxFT310.TabStop = False
        Me.TextBoxFT310.Text = "FT310"
        Me.TextBoxFT310.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxFT410
        '
        Me.TextBoxFT410.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFT410.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFT410.Location = New System.Drawing.Point(2, 0)
        Me.TextBoxFT410.Name = "TextBoxFT410"
        Me.TextBoxFT410.Size = New System.Drawing.Size(88, 17)
        Me.TextBoxFT410.TabIndex = 86
        Me.TextBoxFT410.TabStop = False
        Me.TextBoxFT410.Text = "FT410"
        Me.TextBoxFT410.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PanelEqu
        '
        Me.PanelEqu.BackColor = System.Drawing.Color.Transparent
        Me.PanelEqu.BackgroundImage = My.Resources.Resources.MensolaBianca_cut
        Me.PanelEqu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelEqu.Controls.Add(Me.PictureBoxFTA410SAW)
        Me.PanelEqu.Controls.Add(Me.PictureBoxFTA310SAW)
        Me.PanelEqu.Controls.Add(Me.PictureBoxFT207)
        Me.PanelEqu.Controls.Add(Me.PictureBoxFT310)
        Me.PanelEqu.Controls.Add(Me.PictureBoxFT410)
        Me.PanelEqu.Controls.Add(Me.TextBoxEqualizer)
        Me.PanelEqu.Location = New System.Drawing.Point(8, 196)
        Me.PanelEqu.Name = "PanelEqu"
        Me.PanelEqu.Size = New System.Drawing.Size(790, 121)
        Me.PanelEqu.TabIndex = 85
        '
        'PictureBoxFTA410SAW
        '
        Me.PictureBoxFTA410SAW.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxFTA410SAW.BackgroundImage = CType(resources.GetObject("PictureBoxFTA410SAW.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxFTA410SAW.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxFTA410SAW.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxFTA410SAW.Location = New System.Drawing.Point(390, 57)
        Me.PictureBoxFTA410SAW.Name = "PictureBoxFTA410SAW"
        Me.PictureBoxFTA410SAW.Size = New System.Drawing.Size(50, 50)
        Me.PictureBoxFTA410SAW.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxFTA410SAW.TabIndex = 86
        Me.PictureBoxFTA410SAW.TabStop = False
        '
        'PictureBoxFTA310SAW
        '
        Me.PictureBoxFTA310SAW.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxFTA310SAW.BackgroundImage = CType(resources.GetObject("PictureBoxFTA310SAW.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxFTA310SAW.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxFTA310SAW.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxFTA310SAW.Location = New System.Drawing.Point(299, 57)
        Me.PictureBoxFTA310SAW.Name = "PictureBoxFTA310SAW"
        Me.PictureBoxFTA310SAW.Size = New System.Drawing.Size(50, 50)
        Me.PictureBoxFTA310SAW.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxFTA310SAW.TabIndex = 76
        Me.PictureBoxFTA310SAW.TabStop = False
        '
        'PictureBoxFT207
        '
        Me.PictureBoxFT207.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxFT207.BackgroundImage = CType(resources.GetObject("PictureBoxFT207.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxFT207.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxFT207.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxFT207.Location = New System.Drawing.Point(209, 57)
        Me.PictureBoxFT207.Name = "PictureBoxFT207"
        Me.PictureBoxFT207.Size = New System.Drawing.Size(50, 50)
        Me.PictureBoxFT207.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxFT207.TabIndex = 75
        Me.PictureBoxFT207.TabStop = False
        '
        'PictureBoxFT310
        '
        Me.PictureBoxFT310.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxFT310.BackgroundImage = CType(resources.GetObject("PictureBoxFT310.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxFT310.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxFT310.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxFT310.Location = New System.Drawing.Point(115, 57)
        Me.PictureBoxFT310.Name = "PictureBoxFT310"
        Me.PictureBoxFT310.Size = New System.Drawing.Size(50, 50)
        Me.PictureBoxFT310.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxFT310.TabIndex = 74
        Me.PictureBoxFT310.TabStop = False
        '
        'PictureBoxFT410
        '
        Me.PictureBoxFT410.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxFT410.BackgroundImage = CType(resources.GetObject("PictureBoxFT410.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxFT410.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxFT410.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxFT410.Location = New System.Drawing.Point(24, 57)
        Me.PictureBoxFT410.Name = "PictureBoxFT410"
        Me.PictureBoxFT410.Size = New System.Drawing.Size(50, 50)
        Me.PictureBoxFT410.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxFT410.TabIndex = 72
        Me.PictureBoxFT410.TabStop = False
        '
        'TextBoxEqualizer
        '
        Me.TextBoxEqualizer.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxEqualizer.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxEqualizer.ForeColor = System.Drawing.Color.SteelBlue
        Me.TextBoxEqualizer.Location = New System.Drawing.Point(2, 16)
        Me.TextBoxEqualizer.Name = "TextBoxEqualizer"
        Me.TextBoxEqualizer.Size = New System.Drawing.Size(673, 24)
        Me.TextBoxEqualizer.TabIndex = 85
        Me.TextBoxEqualizer.TabStop = False
        Me.TextBoxEqualizer.Text = "FILTRI EQUALIZZATORI"
        '
        'TextBoxDM204
        '
        Me.TextBoxDM204.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxDM204.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDM204.Location = New System.Drawing.Point(184, 0)
        Me.TextBoxDM204.Name = "TextBoxDM204"
        Me.TextBoxDM204.Size = New System.Drawing.Size(88, 17)
        Me.TextBoxDM204.TabIndex = 97
        Me.TextBoxDM204.TabStop = False
        Me.TextBoxDM204.Text = "DM204"
        Me.TextBoxDM204.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxDM202
        '
        Me.TextBoxDM202.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxDM202.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDM202.Location = New System.Drawing.Point(92, 0)
        Me.TextBoxDM202.Name = "TextBoxDM202"
        Me.TextBoxDM202.Size = New System.Drawing.Size(88, 17)
        Me.TextBoxDM202.TabIndex = 95
        Me.TextBoxDM202.TabStop = False
        Me.TextBoxDM202.Text = "DM202"
        Me.TextBoxDM202.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxDM200
        '
        Me.TextBoxDM200.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxDM200.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDM200.Location = New System.Drawing.Point(0, 0)
        Me.TextBoxDM200.Name = "TextBoxDM200"
        Me.TextBoxDM200.Size = New System.Drawing.Size(88, 17)
        Me.TextBoxDM200.TabIndex = 94
        Me.TextBoxDM200.TabStop = False
        Me.TextBoxDM200.Text = "DM200"
        Me.TextBoxDM200.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PanelMod
        '
        Me.PanelMod.BackColor = System.Drawing.Color.White
        Me.PanelMod.BackgroundImage = My.Resources.Resources.MensolaBianca_cut
        Me.PanelMod.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelMod.Controls.Add(Me.PictureBoxDM204)
        Me.PanelMod.Controls.Add(Me.PictureBoxDM202)
        Me.PanelMod.Controls.Add(Me.PictureBoxDM200)
        Me.PanelMod.Controls.Add(Me.TextBoxModulators)
        Me.PanelMod.Location = New System.Drawing.Point(8, 345)
        Me.PanelMod.Name = "PanelMod"
        Me.PanelMod.Size = New System.Drawing.Size(790, 121)
        Me.PanelMod.TabIndex = 93
        '
        'PictureBoxDM204
        '
        Me.PictureBoxDM204.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxDM204.BackgroundImage = CType(resources.GetObject("PictureBoxDM204.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxDM204.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxDM204.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxDM204.Location = New System.Drawing.Point(209, 57)
        Me.PictureBoxDM204.Name = "PictureBoxDM204"
        Me.PictureBoxDM204.Size = New System.Drawing.Size(50, 50)
        Me.PictureBoxDM204.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxDM204.TabIndex = 75
        Me.PictureBoxDM204.TabStop = False
        '
        'PictureBoxDM202
        '
        Me.PictureBoxDM202.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxDM202.BackgroundImage = CType(resources.GetObject("PictureBoxDM202.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxDM202.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxDM202.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxDM202.Location = New System.Drawing.Point(115, 57)
        Me.PictureBoxDM202.Name = "PictureBoxDM202"
        Me.PictureBoxDM202.Size = New System.Drawing.Size(50, 50)
        Me.PictureBoxDM202.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxDM202.TabIndex = 74
        Me.PictureBoxDM202.TabStop = False
        '
        'PictureBoxDM200
        '
        Me.PictureBoxDM200.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxDM200.BackgroundImage = My.Resources.Resources.DM200trasp_200x200
        Me.PictureBoxDM200.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxDM200.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxDM200.Location = New System.Drawing.Point(24, 57)
        Me.PictureBoxDM200.Name = "PictureBoxDM200"
        Me.PictureBoxDM200.Size = New System.Drawing.Size(50, 50)
        Me.PictureBoxDM200.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxDM200.TabIndex = 72
        Me.PictureBoxDM200.TabStop = False
        '
        'TextBoxModulators
        '
        Me.TextBoxModulators.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxModulators.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxModulators.ForeColor = System.Drawing.Color.SteelBlue
        Me.TextBoxModulators.Location = New System.Drawing.Point(2, 18)
        Me.TextBoxModulators.Name = "TextBoxModulators"
        Me.TextBoxModulators.Size = New System.Drawing.Size(673, 24)
        Me.TextBoxModulators.TabIndex = 85
        Me.TextBoxModulators.TabStop = False
        Me.TextBoxModulators.Text = "MODULATORI"
        '
        'TextBoxDTS300
        '
        Me.TextBoxDTS300.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxDTS300.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDTS300.Location = New System.Drawing.Point(92, 0)
        Me.TextBoxDTS300.Name = "TextBoxDTS300"
        Me.TextBoxDTS300.Size = New System.Drawing.Size(88, 17)
        Me.TextBoxDTS300.TabIndex = 100
        Me.TextBoxDTS300.TabStop = False
        Me.TextBoxDTS300.Text = "DTS300"
        Me.TextBoxDTS300.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxDTS200
        '
        Me.TextBoxDTS200.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxDTS200.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDTS200.Location = New System.Drawing.Point(0, 0)
        Me.TextBoxDTS200.Name = "TextBoxDTS200"
        Me.TextBoxDTS200.Size = New System.Drawing.Size(88, 17)
        Me.TextBoxDTS200.TabIndex = 99
        Me.TextBoxDTS200.TabStop = False
        Me.TextBoxDTS200.Text = "DTS200"
        Me.TextBoxDTS200.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PanelTrans
        '
        Me.PanelTrans.BackColor = System.Drawing.Color.White
        Me.PanelTrans.BackgroundImage = My.Resources.Resources.MensolaBianca_cut
        Me.PanelTrans.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelTrans.Controls.Add(Me.PictureBoxDTS300)
        Me.PanelTrans.Controls.Add(Me.PictureBoxDTS200)
        Me.PanelTrans.Controls.Add(Me.TextBoxTrans)
        Me.PanelTrans.Location = New System.Drawing.Point(8, 496)
        Me.PanelTrans.Name = "PanelTrans"
        Me.PanelTrans.Size = New System.Drawing.Size(790, 121)
        Me.PanelTrans.TabIndex = 98
        '
        'PictureBoxDTS300
        '
        Me.PictureBoxDTS300.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxDTS300.BackgroundImage = My.Resources.Resources.DTS300trasp_200x200
        Me.PictureBoxDTS300.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxDTS300.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxDTS300.Location = New System.Drawing.Point(115, 57)
        Me.PictureBoxDTS300.Name = "PictureBoxDTS300"
        Me.PictureBoxDTS300.Size = New System.Drawing.Size(50, 50)
        Me.PictureBoxDTS300.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxDTS300.TabIndex = 74
        Me.PictureBoxDTS300.TabStop = False
        '
        'PictureBoxDTS200
        '
        Me.PictureBoxDTS200.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxDTS200.BackgroundImage = My.Resources.Resources.DTS200trasp_257x257
        Me.PictureBoxDTS200.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxDTS200.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxDTS200.Location = New System.Drawing.Point(24, 57)
        Me.PictureBoxDTS200.Name = "PictureBoxDTS200"
        Me.PictureBoxDTS200.Size = New System.Drawing.Size(50, 50)
        Me.PictureBoxDTS200.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxDTS200.TabIndex = 72
        Me.PictureBoxDTS200.TabStop = False
        '
        'TextBoxTrans
        '
        Me.TextBoxTrans.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxTrans.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTrans.ForeColor = System.Drawing.Color.SteelBlue
        Me.TextBoxTrans.Location = New System.Drawing.Point(2, 18)
        Me.TextBoxTrans.Name = "TextBoxTrans"
        Me.TextBoxTrans.Size = New System.Drawing.Size(673, 24)
        Me.TextBoxTrans.TabIndex = 85
        Me.TextBoxTrans.TabStop = False
        Me.TextBoxTrans.Text = "TRANSMODULATORI"
        '
        'TextBoxFTA410SAW
        '
        Me.TextBoxFTA410SAW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFTA410SAW.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFTA410SAW.Location = New System.Drawing.Point(370, 0)
        Me.TextBoxFTA410SAW.Name = "TextBoxFTA410SAW"
        Me.TextBoxFTA410SAW.Size = New System.Drawing.Size(88, 17)
        Me.TextBoxFTA410SAW.TabIndex = 102
        Me.TextBoxFTA410SAW.TabStop = False
        Me.TextBoxFTA410SAW.Text = "FTA410SAW"
        Me.TextBoxFTA410SAW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxNEW6
        '
        Me.TextBoxNEW6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxNEW6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNEW6.ForeColor = System.Drawing.Color.Red
        Me.TextBoxNEW6.Location = New System.Drawing.Point(370, 20)
        Me.TextBoxNEW6.Name = "TextBoxNEW6"
        Me.TextBoxNEW6.Size = New System.Drawing.Size(85, 13)
        Me.TextBoxNEW6.TabIndex = 103
        Me.TextBoxNEW6.TabStop = False
        Me.TextBoxNEW6.Text = "NEW"
        Me.TextBoxNEW6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxNEW6.Visible = False
        '
        'TextBoxNEW1
        '
        Me.TextBoxNEW1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxNEW1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNEW1.ForeColor = System.Drawing.Color.Red
        Me.TextBoxNEW1.Location = New System.Drawing.Point(98, 20)
        Me.TextBoxNEW1.Name = "TextBoxNEW1"
        Me.TextBoxNEW1.Size = New System.Drawing.Size(85, 13)
        Me.TextBoxNEW1.TabIndex = 105
        Me.TextBoxNEW1.TabStop = False
        Me.TextBoxNEW1.Text = "NEW"
        Me.TextBoxNEW1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxNEW1.Visible = False
        '
        'TextBoxNEW5
        '
        Me.TextBoxNEW5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxNEW5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNEW5.ForeColor = System.Drawing.Color.Red
        Me.TextBoxNEW5.Location = New System.Drawing.Point(278, 20)
        Me.TextBoxNEW5.Name = "TextBoxNEW5"
        Me.TextBoxNEW5.Size = New System.Drawing.Size(85, 13)
        Me.TextBoxNEW5.TabIndex = 106
        Me.TextBoxNEW5.TabStop = False
        Me.TextBoxNEW5.Text = "NEW"
        Me.TextBoxNEW5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxNEW5.Visible = False
        '
        'TextBoxNEW2
        '
        Me.TextBoxNEW2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxNEW2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNEW2.ForeColor = System.Drawing.Color.Red
        Me.TextBoxNEW2.Location = New System.Drawing.Point(287, 20)
        Me.TextBoxNEW2.Name = "TextBoxNEW2"
        Me.TextBoxNEW2.Size = New System.Drawing.Size(85, 13)
        Me.TextBoxNEW2.TabIndex = 107
        Me.TextBoxNEW2.TabStop = False
        Me.TextBoxNEW2.Text = "NEW"
        Me.TextBoxNEW2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxNEW2.Visible = False
        '
        'TextBoxNEW3
        '
        Me.TextBoxNEW3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxNEW3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNEW3.ForeColor = System.Drawing.Color.Red
        Me.TextBoxNEW3.Location = New System.Drawing.Point(380, 20)
        Me.TextBoxNEW3.Name = "TextBoxNEW3"
        Me.TextBoxNEW3.Size = New System.Drawing.Size(85, 13)
        Me.TextBoxNEW3.TabIndex = 108
        Me.TextBoxNEW3.TabStop = False
        Me.TextBoxNEW3.Text = "NEW"
        Me.TextBoxNEW3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxNEW3.Visible = False
        '
        'TextBoxNEW7
        '
        Me.TextBoxNEW7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxNEW7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNEW7.ForeColor = System.Drawing.Color.Red
        Me.TextBoxNEW7.Location = New System.Drawing.Point(92, 17)
        Me.TextBoxNEW7.Name = "TextBoxNEW7"
        Me.TextBoxNEW7.Size = New System.Drawing.Size(85, 13)
        Me.TextBoxNEW7.TabIndex = 109
        Me.TextBoxNEW7.TabStop = False
        Me.TextBoxNEW7.Text = "NEW"
        Me.TextBoxNEW7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxNEW7.Visible = False
        '
        'TextBoxNEW8
        '
        Me.TextBoxNEW8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxNEW8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNEW8.ForeColor = System.Drawing.Color.Red
        Me.TextBoxNEW8.Location = New System.Drawing.Point(184, 17)
        Me.TextBoxNEW8.Name = "TextBoxNEW8"
        Me.TextBoxNEW8.Size = New System.Drawing.Size(85, 13)
        Me.TextBoxNEW8.TabIndex = 110
        Me.TextBoxNEW8.TabStop = False
        Me.TextBoxNEW8.Text = "NEW"
        Me.TextBoxNEW8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxNEW8.Visible = False
        '
        'TimerNEW
        '
        Me.TimerNEW.Interval = 300
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(809, 700)
        Me.ShapeContainer1.TabIndex = 111
        Me.ShapeContainer1.TabStop = False
        '
        'RectangleShape1
        '
        Me.RectangleShape1.BackColor = System.Drawing.Color.White
        Me.RectangleShape1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.RectangleShape1.CornerRadius = 20
        Me.RectangleShape1.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RectangleShape1.FillGradientColor = System.Drawing.Color.White
        Me.RectangleShape1.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.RectangleShape1.Location = New System.Drawing.Point(1, 4)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.Size = New System.Drawing.Size(804, 695)
        '
        'TimerTrascinam
        '
        '
        'TextBoxAT406SAW
        '
        Me.TextBoxAT406SAW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxAT406SAW.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAT406SAW.Location = New System.Drawing.Point(471, 2)
        Me.TextBoxAT406SAW.Name = "TextBoxAT406SAW"
        Me.TextBoxAT406SAW.Size = New System.Drawing.Size(88, 17)
        Me.TextBoxAT406SAW.TabIndex = 112
        Me.TextBoxAT406SAW.TabStop = False
        Me.TextBoxAT406SAW.Text = "AT406SAW"
        Me.TextBoxAT406SAW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxNEW9
        '
        Me.TextBoxNEW9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxNEW9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNEW9.ForeColor = System.Drawing.Color.Red
        Me.TextBoxNEW9.Location = New System.Drawing.Point(471, 20)
        Me.TextBoxNEW9.Name = "TextBoxNEW9"
        Me.TextBoxNEW9.Size = New System.Drawing.Size(85, 13)
        Me.TextBoxNEW9.TabIndex = 113
        Me.TextBoxNEW9.TabStop = False
        Me.TextBoxNEW9.Text = "NEW"
        Me.TextBoxNEW9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel1stTxt
        '
        Me.Panel1stTxt.Controls.Add(Me.TextBoxAT50)
        Me.Panel1stTxt.Controls.Add(Me.TextBoxNEW9)
        Me.Panel1stTxt.Controls.Add(Me.TextBoxAT50SAW)
        Me.Panel1stTxt.Controls.Add(Me.TextBoxNEW4)
        Me.Panel1stTxt.Controls.Add(Me.TextBoxAF40510)
        Me.Panel1stTxt.Controls.Add(Me.TextBoxAT40SAW)
        Me.Panel1stTxt.Controls.Add(Me.TextBoxAF35510L)
        Me.Panel1stTxt.Controls.Add(Me.TextBoxATS40SAW)
        Me.Panel1stTxt.Controls.Add(Me.TextBoxATS50SAW)
        Me.Panel1stTxt.Controls.Add(Me.TextBoxNEW2)
        Me.Panel1stTxt.Controls.Add(Me.TextBoxAT406SAW)
        Me.Panel1stTxt.Controls.Add(Me.TextBoxNEW3)
        Me.Panel1stTxt.Controls.Add(Me.TextBoxNEW1)
        Me.Panel1stTxt.Location = New System.Drawing.Point(8, 168)
        Me.Panel1stTxt.Name = "Panel1stTxt"
        Me.Panel1stTxt.Size = New System.Drawing.Size(790, 30)
        Me.Panel1stTxt.TabIndex = 114
        '
        'Panel2ndTxt
        '
        Me.Panel2ndTxt.Controls.Add(Me.TextBoxFT410)
        Me.Panel2ndTxt.Controls.Add(Me.TextBoxFT310)
        Me.Panel2ndTxt.Controls.Add(Me.TextBoxFT207)
        Me.Panel2ndTxt.Controls.Add(Me.TextBoxFTA310SAW)
        Me.Panel2ndTxt.Controls.Add(Me.TextBoxFTA410SAW)
        Me.Panel2ndTxt.Controls.Add(Me.TextBoxNEW5)
        Me.Panel2ndTxt.Controls.Add(Me.TextBoxNEW6)
        Me.Panel2ndTxt.Location = New System.Drawing.Point(8, 316)
        Me.Panel2ndTxt.Name = "Panel2ndTxt"
        Me.Panel2ndTxt.Size = New System.Drawing.Size(790, 30)
        Me.Panel2ndTxt.TabIndex = 115
        '
        'Panel3thTxt
        '
        Me.Panel3thTxt.Controls.Add(Me.TextBoxDM200)
        Me.Panel3thTxt.Controls.Add(Me.TextBoxDM202)
        Me.Panel3thTxt.Controls.Add(Me.TextBoxDM204)
        Me.Panel3thTxt.Controls.Add(Me.TextBoxNEW7)
        Me.Panel3thTxt.Controls.Add(Me.TextBoxNEW8)
        Me.Panel3thTxt.Location = New System.Drawing.Point(8, 465)
        Me.Panel3thTxt.Name = "Panel3thTxt"
        Me.Panel3thTxt.Size = New System.Drawing.Size(790, 30)
        Me.Panel3thTxt.TabIndex = 116
        '
        'Panel4thTxt
        '
        Me.Panel4thTxt.Controls.Add(Me.TextBoxDTS200)
        Me.Panel4thTxt.Controls.Add(Me.TextBoxDTS300)
        Me.Panel4thTxt.Location = New System.Drawing.Point(8, 616)
        Me.Panel4thTxt.Name = "Panel4thTxt"
        Me.Panel4thTxt.Size = New System.Drawing.Size(790, 30)
        Me.Panel4thTxt.TabIndex = 117
        '
        'ButtonDCSS
        '
        Me.ButtonDCSS.Location = New System.Drawing.Point(123, 12)
        Me.ButtonDCSS.Name = "ButtonDCSS"
        Me.ButtonDCSS.Size = New System.Drawing.Size(75, 23)
        Me.ButtonDCSS.TabIndex = 118
        Me.ButtonDCSS.Text = "dCSS"
        Me.ButtonDCSS.UseVisualStyleBackColor = True
        Me.ButtonDCSS.Visible = False
        '
        'FormProdottiv4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(809, 700)
        Me.Controls.Add(Me.ButtonDCSS)
        Me.Controls.Add(Me.Panel4thTxt)
        Me.Controls.Add(Me.Panel3thTxt)
        Me.Controls.Add(Me.Panel2ndTxt)
        Me.Controls.Add(Me.Panel1stTxt)
        Me.Controls.Add(Me.PictureBoxLogo)
        Me.Controls.Add(Me.PanelTrans)
        Me.Controls.Add(Me.PanelMod)
        Me.Controls.Add(Me.PanelEqu)
        Me.Controls.Add(Me.ButtonBACK)
        Me.Controls.Add(Me.TextBoxMSG)
        Me.Controls.Add(Me.PanelHeadend)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormProdottiv4"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormProdottiv4"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PanelHeadend.ResumeLayout(False)
        Me.PanelHeadend.PerformLayout()
        CType(Me.PictureBoxAT406SAW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxATS50SAW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxAF35510L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxATS40SAW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxAT40SAW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxAT50SAW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxAT50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxAF40510, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEqu.ResumeLayout(False)
        Me.PanelEqu.PerformLayout()
        CType(Me.PictureBoxFTA410SAW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxFTA310SAW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxFT207, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxFT310, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxFT410, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelMod.ResumeLayout(False)
        Me.PanelMod.PerformLayout()
        CType(Me.PictureBoxDM204, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDM202, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDM200, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTrans.ResumeLayout(False)
        Me.PanelTrans.PerformLayout()
        CType(Me.PictureBoxDTS300, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDTS200, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1stTxt.ResumeLayout(False)
        Me.Panel1stTxt.PerformLayout()
        Me.Panel2ndTxt.ResumeLayout(False)
        Me.Panel2ndTxt.PerformLayout()
        Me.Panel3thTxt.ResumeLayout(False)
        Me.Panel3thTxt.PerformLayout()
        Me.Panel4thTxt.ResumeLayout(False)
        Me.Panel4thTxt.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PanelHeadend As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxAT50 As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonBACK As System.Windows.Forms.Button
    Friend WithEvents TextBoxMSG As System.Windows.Forms.TextBox
    Friend WithEvents PictureBoxLogo As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxAT40SAW As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxAF40510 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxAT50SAW As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxATS50SAW As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxAF35510L As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxATS40SAW As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxAT50 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAT50SAW As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxATS50SAW As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAF40510 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAT40SAW As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxATS40SAW As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAF35510L As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxHeadends As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFTA310SAW As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFT207 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFT310 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFT410 As System.Windows.Forms.TextBox
    Friend WithEvents PanelEqu As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxFTA310SAW As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxFT207 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxFT310 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxFT410 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxEqualizer As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxDM204 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxDM202 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxDM200 As System.Windows.Forms.TextBox
    Friend WithEvents PanelMod As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxDM204 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDM202 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDM200 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxModulators As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxDTS300 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxDTS200 As System.Windows.Forms.TextBox
    Friend WithEvents PanelTrans As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxDTS300 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDTS200 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxTrans As System.Windows.Forms.TextBox
    Friend WithEvents PictureBoxFTA410SAW As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxFTA410SAW As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxNEW6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxNEW4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxNEW1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxNEW5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxNEW2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxNEW3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxNEW7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxNEW8 As System.Windows.Forms.TextBox
    Friend WithEvents TimerNEW As System.Windows.Forms.Timer
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents TimerTrascinam As System.Windows.Forms.Timer
    Friend WithEvents PictureBoxAT406SAW As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxAT406SAW As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxNEW9 As System.Windows.Forms.TextBox
    Friend WithEvents Panel1stTxt As System.Windows.Forms.Panel
    Friend WithEvents Panel2ndTxt As System.Windows.Forms.Panel
    Friend WithEvents Panel4thTxt As System.Windows.Forms.Panel
    Friend WithEvents Panel3thTxt As System.Windows.Forms.Panel
    Friend WithEvents ButtonDCSS As System.Windows.Forms.Button
End Class
