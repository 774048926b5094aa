<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormProdottiV3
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormProdottiV3))
        Me.ButtonAF35510L = New System.Windows.Forms.Button()
        Me.ButtonAT50 = New System.Windows.Forms.Button()
        Me.TabControlMENU = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TextBoxNEWAT50SAW = New System.Windows.Forms.TextBox()
        Me.TextBoxHAT50SAW = New System.Windows.Forms.TextBox()
        Me.ButtonAT50SAW = New System.Windows.Forms.Button()
        Me.TextBoxNEWATS50SAW = New System.Windows.Forms.TextBox()
        Me.TextBoxHATS50SAW = New System.Windows.Forms.TextBox()
        Me.ButtonATS50SAW = New System.Windows.Forms.Button()
        Me.TextBoxNEWATS40SAW = New System.Windows.Forms.TextBox()
        Me.TextBoxHATS40SAW = New System.Windows.Forms.TextBox()
        Me.ButtonATS40SAW = New System.Windows.Forms.Button()
        Me.TextBoxNEWAT40SAW = New System.Windows.Forms.TextBox()
        Me.TextBoxHAT40SAW = New System.Windows.Forms.TextBox()
        Me.ButtonAT40SAW = New System.Windows.Forms.Button()
        Me.TextBoxHAF35510L = New System.Windows.Forms.TextBox()
        Me.TextBoxHAF40510 = New System.Windows.Forms.TextBox()
        Me.TextBoxHAT50 = New System.Windows.Forms.TextBox()
        Me.ButtonAF40510 = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TextBoxNEWFTA410SAW = New System.Windows.Forms.TextBox()
        Me.TextBoxHFTA410SAW = New System.Windows.Forms.TextBox()
        Me.ButtonFTA410SAW = New System.Windows.Forms.Button()
        Me.TextBoxNEWFTA310SAW = New System.Windows.Forms.TextBox()
        Me.TextBoxHFTA310SAW = New System.Windows.Forms.TextBox()
        Me.ButtonFTA310SAW = New System.Windows.Forms.Button()
        Me.TextBoxHFT207 = New System.Windows.Forms.TextBox()
        Me.TextBoxHFT310 = New System.Windows.Forms.TextBox()
        Me.TextBoxHFT410 = New System.Windows.Forms.TextBox()
        Me.ButtonFT207 = New System.Windows.Forms.Button()
        Me.ButtonFT410 = New System.Windows.Forms.Button()
        Me.ButtonFT310 = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TextBoxNEWDM202 = New System.Windows.Forms.TextBox()
        Me.TextBoxHDM202 = New System.Windows.Forms.TextBox()
        Me.ButtonDM202 = New System.Windows.Forms.Button()
        Me.TextBoxNEWDM204 = New System.Windows.Forms.TextBox()
        Me.TextBoxHDM204 = New System.Windows.Forms.TextBox()
        Me.TextBoxHDM200 = New System.Windows.Forms.TextBox()
        Me.ButtonDM204 = New System.Windows.Forms.Button()
        Me.ButtonDM200 = New System.Windows.Forms.Button()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TextBoxHDTS300 = New System.Windows.Forms.TextBox()
        Me.TextBoxHDTS200 = New System.Windows.Forms.TextBox()
        Me.ButtonDTS200 = New System.Windows.Forms.Button()
        Me.ButtonDTS300 = New System.Windows.Forms.Button()
        Me.PictureBoxLogo = New System.Windows.Forms.PictureBox()
        Me.ButtonBACK = New System.Windows.Forms.Button()
        Me.TextBoxMSG = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TabControlMENU.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonAF35510L
        '
        Me.ButtonAF35510L.BackgroundImage = CType(resources.GetObject("ButtonAF35510L.BackgroundImage"), System.Drawing.Image)
        Me.ButtonAF35510L.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonAF35510L.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAF35510L.ForeColor = System.Drawing.Color.Black
        Me.ButtonAF35510L.Location = New System.Drawing.Point(26, 320)
        Me.ButtonAF35510L.Name = "ButtonAF35510L"
        Me.ButtonAF35510L.Size = New System.Drawing.Size(100, 100)
        Me.ButtonAF35510L.TabIndex = 34
        Me.ButtonAF35510L.UseVisualStyleBackColor = True
        '
        'ButtonAT50
        '
        Me.ButtonAT50.BackgroundImage = CType(resources.GetObject("ButtonAT50.BackgroundImage"), System.Drawing.Image)
        Me.ButtonAT50.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonAT50.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAT50.ForeColor = System.Drawing.Color.Black
        Me.ButtonAT50.Location = New System.Drawing.Point(26, 40)
        Me.ButtonAT50.Name = "ButtonAT50"
        Me.ButtonAT50.Size = New System.Drawing.Size(100, 100)
        Me.ButtonAT50.TabIndex = 37
        Me.ButtonAT50.UseVisualStyleBackColor = True
        '
        'TabControlMENU
        '
        Me.TabControlMENU.Controls.Add(Me.TabPage1)
        Me.TabControlMENU.Controls.Add(Me.TabPage2)
        Me.TabControlMENU.Controls.Add(Me.TabPage3)
        Me.TabControlMENU.Controls.Add(Me.TabPage4)
        Me.TabControlMENU.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControlMENU.Location = New System.Drawing.Point(12, 56)
        Me.TabControlMENU.Name = "TabControlMENU"
        Me.TabControlMENU.SelectedIndex = 0
        Me.TabControlMENU.Size = New System.Drawing.Size(696, 477)
        Me.TabControlMENU.TabIndex = 38
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.TextBoxNEWAT50SAW)
        Me.TabPage1.Controls.Add(Me.TextBoxHAT50SAW)
        Me.TabPage1.Controls.Add(Me.ButtonAT50SAW)
        Me.TabPage1.Controls.Add(Me.TextBoxNEWATS50SAW)
        Me.TabPage1.Controls.Add(Me.TextBoxHATS50SAW)
        Me.TabPage1.Controls.Add(Me.ButtonATS50SAW)
        Me.TabPage1.Controls.Add(Me.TextBoxNEWATS40SAW)
        Me.TabPage1.Controls.Add(Me.TextBoxHATS40SAW)
        Me.TabPage1.Controls.Add(Me.ButtonATS40SAW)
        Me.TabPage1.Controls.Add(Me.TextBoxNEWAT40SAW)
        Me.TabPage1.Controls.Add(Me.TextBoxHAT40SAW)
        Me.TabPage1.Controls.Add(Me.ButtonAT40SAW)
        Me.TabPage1.Controls.Add(Me.TextBoxHAF35510L)
        Me.TabPage1.Controls.Add(Me.TextBoxHAF40510)
        Me.TabPage1.Controls.Add(Me.TextBoxHAT50)
        Me.TabPage1.Controls.Add(Me.ButtonAF40510)
        Me.TabPage1.Controls.Add(Me.ButtonAT50)
        Me.TabPage1.Controls.Add(Me.ButtonAF35510L)
        Me.TabPage1.Location = New System.Drawing.Point(4, 29)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(688, 444)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "CENTRALI DI TESTA"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TextBoxNEWAT50SAW
        '
        Me.TextBoxNEWAT50SAW.BackColor = System.Drawing.Color.White
        Me.TextBoxNEWAT50SAW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxNEWAT50SAW.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxNEWAT50SAW.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNEWAT50SAW.ForeColor = System.Drawing.Color.Red
        Me.TextBoxNEWAT50SAW.Location = New System.Drawing.Point(277, 76)
        Me.TextBoxNEWAT50SAW.Multiline = True
        Me.TextBoxNEWAT50SAW.Name = "TextBoxNEWAT50SAW"
        Me.TextBoxNEWAT50SAW.ReadOnly = True
        Me.TextBoxNEWAT50SAW.Size = New System.Drawing.Size(43, 20)
        Me.TextBoxNEWAT50SAW.TabIndex = 69
        Me.TextBoxNEWAT50SAW.TabStop = False
        Me.TextBoxNEWAT50SAW.Text = "NEW"
        Me.TextBoxNEWAT50SAW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHAT50SAW
        '
        Me.TextBoxHAT50SAW.BackColor = System.Drawing.Color.White
        Me.TextBoxHAT50SAW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxHAT50SAW.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxHAT50SAW.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHAT50SAW.Location = New System.Drawing.Point(154, 9)
        Me.TextBoxHAT50SAW.Name = "TextBoxHAT50SAW"
        Me.TextBoxHAT50SAW.ReadOnly = True
        Me.TextBoxHAT50SAW.Size = New System.Drawing.Size(139, 28)
        Me.TextBoxHAT50SAW.TabIndex = 68
        Me.TextBoxHAT50SAW.TabStop = False
        Me.TextBoxHAT50SAW.Text = "AT50SAW"
        Me.TextBoxHAT50SAW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonAT50SAW
        '
        Me.ButtonAT50SAW.BackgroundImage = CType(resources.GetObject("ButtonAT50SAW.BackgroundImage"), System.Drawing.Image)
        Me.ButtonAT50SAW.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonAT50SAW.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonAT50SAW.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAT50SAW.ForeColor = System.Drawing.Color.Black
        Me.ButtonAT50SAW.Location = New System.Drawing.Point(174, 40)
        Me.ButtonAT50SAW.Name = "ButtonAT50SAW"
        Me.ButtonAT50SAW.Size = New System.Drawing.Size(100, 100)
        Me.ButtonAT50SAW.TabIndex = 67
        Me.ButtonAT50SAW.UseVisualStyleBackColor = False
        '
        'TextBoxNEWATS50SAW
        '
        Me.TextBoxNEWATS50SAW.BackColor = System.Drawing.Color.White
        Me.TextBoxNEWATS50SAW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxNEWATS50SAW.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxNEWATS50SAW.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNEWATS50SAW.ForeColor = System.Drawing.Color.Red
        Me.TextBoxNEWATS50SAW.Location = New System.Drawing.Point(425, 76)
        Me.TextBoxNEWATS50SAW.Multiline = True
        Me.TextBoxNEWATS50SAW.Name = "TextBoxNEWATS50SAW"
        Me.TextBoxNEWATS50SAW.ReadOnly = True
        Me.TextBoxNEWATS50SAW.Size = New System.Drawing.Size(43, 20)
        Me.TextBoxNEWATS50SAW.TabIndex = 66
        Me.TextBoxNEWATS50SAW.TabStop = False
        Me.TextBoxNEWATS50SAW.Text = "NEW"
        Me.TextBoxNEWATS50SAW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHATS50SAW
        '
        Me.TextBoxHATS50SAW.BackColor = System.Drawing.Color.White
        Me.TextBoxHATS50SAW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxHATS50SAW.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxHATS50SAW.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHATS50SAW.Location = New System.Drawing.Point(302, 9)
        Me.TextBoxHATS50SAW.Name = "TextBoxHATS50SAW"
        Me.TextBoxHATS50SAW.ReadOnly = True
        Me.TextBoxHATS50SAW.Size = New System.Drawing.Size(139, 28)
        Me.TextBoxHATS50SAW.TabIndex = 65
        Me.TextBoxHATS50SAW.TabStop = False
        Me.TextBoxHATS50SAW.Text = "ATS50SAW"
        Me.TextBoxHATS50SAW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonATS50SAW
        '
        Me.ButtonATS50SAW.BackgroundImage = CType(resources.GetObject("ButtonATS50SAW.BackgroundImage"), System.Drawing.Image)
        Me.ButtonATS50SAW.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonATS50SAW.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonATS50SAW.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonATS50SAW.ForeColor = System.Drawing.Color.Black
        Me.ButtonATS50SAW.Location = New System.Drawing.Point(322, 40)
        Me.ButtonATS50SAW.Name = "ButtonATS50SAW"
        Me.ButtonATS50SAW.Size = New System.Drawing.Size(100, 100)
        Me.ButtonATS50SAW.TabIndex = 64
        Me.ButtonATS50SAW.UseVisualStyleBackColor = True
        '
        'TextBoxNEWATS40SAW
        '
        Me.TextBoxNEWATS40SAW.BackColor = System.Drawing.Color.White
        Me.TextBoxNEWATS40SAW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxNEWATS40SAW.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxNEWATS40SAW.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNEWATS40SAW.ForeColor = System.Drawing.Color.Red
        Me.TextBoxNEWATS40SAW.Location = New System.Drawing.Point(428, 216)
        Me.TextBoxNEWATS40SAW.Multiline = True
        Me.TextBoxNEWATS40SAW.Name = "TextBoxNEWATS40SAW"
        Me.TextBoxNEWATS40SAW.ReadOnly = True
        Me.TextBoxNEWATS40SAW.Size = New System.Drawing.Size(40, 20)
        Me.TextBoxNEWATS40SAW.TabIndex = 63
        Me.TextBoxNEWATS40SAW.TabStop = False
        Me.TextBoxNEWATS40SAW.Text = "NEW"
        Me.TextBoxNEWATS40SAW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHATS40SAW
        '
        Me.TextBoxHATS40SAW.BackColor = System.Drawing.Color.White
        Me.TextBoxHATS40SAW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxHATS40SAW.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxHATS40SAW.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHATS40SAW.Location = New System.Drawing.Point(303, 149)
        Me.TextBoxHATS40SAW.Name = "TextBoxHATS40SAW"
        Me.TextBoxHATS40SAW.ReadOnly = True
        Me.TextBoxHATS40SAW.Size = New System.Drawing.Size(139, 28)
        Me.TextBoxHATS40SAW.TabIndex = 62
        Me.TextBoxHATS40SAW.TabStop = False
        Me.TextBoxHATS40SAW.Text = "ATS40SAW"
        Me.TextBoxHATS40SAW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonATS40SAW
        '
        Me.ButtonATS40SAW.BackgroundImage = CType(resources.GetObject("ButtonATS40SAW.BackgroundImage"), System.Drawing.Image)
        Me.ButtonATS40SAW.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonATS40SAW.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonATS40SAW.ForeColor = System.Drawing.Color.Black
        Me.ButtonATS40SAW.Location = New System.Drawing.Point(322, 180)
        Me.ButtonATS40SAW.Name = "ButtonATS40SAW"
        Me.ButtonATS40SAW.Size = New System.Drawing.Size(100, 100)
        Me.ButtonATS40SAW.TabIndex = 61
        Me.ButtonATS40SAW.UseVisualStyleBackColor = False
        '
        'TextBoxNEWAT40SAW
        '
        Me.TextBoxNEWAT40SAW.BackColor = System.Drawing.Color.White
        Me.TextBoxNEWAT40SAW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxNEWAT40SAW.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxNEWAT40SAW.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNEWAT40SAW.ForeColor = System.Drawing.Color.Red
        Me.TextBoxNEWAT40SAW.Location = New System.Drawing.Point(277, 216)
        Me.TextBoxNEWAT40SAW.Multiline = True
        Me.TextBoxNEWAT40SAW.Name = "TextBoxNEWAT40SAW"
        Me.TextBoxNEWAT40SAW.ReadOnly = True
        Me.TextBoxNEWAT40SAW.Size = New System.Drawing.Size(45, 20)
        Me.TextBoxNEWAT40SAW.TabIndex = 60
        Me.TextBoxNEWAT40SAW.TabStop = False
        Me.TextBoxNEWAT40SAW.Text = "NEW"
        Me.TextBoxNEWAT40SAW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHAT40SAW
        '
        Me.TextBoxHAT40SAW.BackColor = System.Drawing.Color.White
        Me.TextBoxHAT40SAW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxHAT40SAW.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxHAT40SAW.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHAT40SAW.Location = New System.Drawing.Point(155, 149)
        Me.TextBoxHAT40SAW.Name = "TextBoxHAT40SAW"
        Me.TextBoxHAT40SAW.ReadOnly = True
        Me.TextBoxHAT40SAW.Size = New System.Drawing.Size(139, 28)
        Me.TextBoxHAT40SAW.TabIndex = 58
        Me.TextBoxHAT40SAW.TabStop = False
        Me.TextBoxHAT40SAW.Text = "AT40SAW"
        Me.TextBoxHAT40SAW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonAT40SAW
        '
        Me.ButtonAT40SAW.BackgroundImage = CType(resources.GetObject("ButtonAT40SAW.BackgroundImage"), System.Drawing.Image)
        Me.ButtonAT40SAW.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonAT40SAW.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAT40SAW.ForeColor = System.Drawing.Color.Black
        Me.ButtonAT40SAW.Location = New System.Drawing.Point(174, 180)
        Me.ButtonAT40SAW.Name = "ButtonAT40SAW"
        Me.ButtonAT40SAW.Size = New System.Drawing.Size(100, 100)
        Me.ButtonAT40SAW.TabIndex = 57
        Me.ButtonAT40SAW.UseVisualStyleBackColor = True
        '
        'TextBoxHAF35510L
        '
        Me.TextBoxHAF35510L.BackColor = System.Drawing.Color.White
        Me.TextBoxHAF35510L.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxHAF35510L.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxHAF35510L.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHAF35510L.Location = New System.Drawing.Point(6, 289)
        Me.TextBoxHAF35510L.Name = "TextBoxHAF35510L"
        Me.TextBoxHAF35510L.ReadOnly = True
        Me.TextBoxHAF35510L.Size = New System.Drawing.Size(139, 28)
        Me.TextBoxHAF35510L.TabIndex = 46
        Me.TextBoxHAF35510L.TabStop = False
        Me.TextBoxHAF35510L.Text = "AF35-510L"
        Me.TextBoxHAF35510L.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHAF40510
        '
        Me.TextBoxHAF40510.BackColor = System.Drawing.Color.White
        Me.TextBoxHAF40510.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxHAF40510.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxHAF40510.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHAF40510.Location = New System.Drawing.Point(6, 149)
        Me.TextBoxHAF40510.Name = "TextBoxHAF40510"
        Me.TextBoxHAF40510.ReadOnly = True
        Me.TextBoxHAF40510.Size = New System.Drawing.Size(139, 28)
        Me.TextBoxHAF40510.TabIndex = 45
        Me.TextBoxHAF40510.TabStop = False
        Me.TextBoxHAF40510.Text = "AF40-510"
        Me.TextBoxHAF40510.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHAT50
        '
        Me.TextBoxHAT50.BackColor = System.Drawing.Color.White
        Me.TextBoxHAT50.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxHAT50.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxHAT50.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHAT50.Location = New System.Drawing.Point(6, 9)
        Me.TextBoxHAT50.Name = "TextBoxHAT50"
        Me.TextBoxHAT50.ReadOnly = True
        Me.TextBoxHAT50.Size = New System.Drawing.Size(139, 28)
        Me.TextBoxHAT50.TabIndex = 44
        Me.TextBoxHAT50.TabStop = False
        Me.TextBoxHAT50.Text = "AT50"
        Me.TextBoxHAT50.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonAF40510
        '
        Me.ButtonAF40510.BackgroundImage = CType(resources.GetObject("ButtonAF40510.BackgroundImage"), System.Drawing.Image)
        Me.ButtonAF40510.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonAF40510.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAF40510.ForeColor = System.Drawing.Color.Black
        Me.ButtonAF40510.Location = New System.Drawing.Point(26, 180)
        Me.ButtonAF40510.Name = "ButtonAF40510"
        Me.ButtonAF40510.Size = New System.Drawing.Size(100, 100)
        Me.ButtonAF40510.TabIndex = 38
        Me.ButtonAF40510.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.Controls.Add(Me.TextBoxNEWFTA410SAW)
        Me.TabPage2.Controls.Add(Me.TextBoxHFTA410SAW)
        Me.TabPage2.Controls.Add(Me.ButtonFTA410SAW)
        Me.TabPage2.Controls.Add(Me.TextBoxNEWFTA310SAW)
        Me.TabPage2.Controls.Add(Me.TextBoxHFTA310SAW)
        Me.TabPage2.Controls.Add(Me.ButtonFTA310SAW)
        Me.TabPage2.Controls.Add(Me.TextBoxHFT207)
        Me.TabPage2.Controls.Add(Me.TextBoxHFT310)
        Me.TabPage2.Controls.Add(Me.TextBoxHFT410)
        Me.TabPage2.Controls.Add(Me.ButtonFT207)
        Me.TabPage2.Controls.Add(Me.ButtonFT410)
        Me.TabPage2.Controls.Add(Me.ButtonFT310)
        Me.TabPage2.Location = New System.Drawing.Point(4, 29)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(688, 444)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "FILTRI EQUALIZZATORI"
        '
        'TextBoxNEWFTA410SAW
        '
        Me.TextBoxNEWFTA410SAW.BackColor = System.Drawing.Color.White
        Me.TextBoxNEWFTA410SAW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxNEWFTA410SAW.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxNEWFTA410SAW.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNEWFTA410SAW.ForeColor = System.Drawing.Color.Red
        Me.TextBoxNEWFTA410SAW.Location = New System.Drawing.Point(282, 85)
        Me.TextBoxNEWFTA410SAW.Multiline = True
        Me.TextBoxNEWFTA410SAW.Name = "TextBoxNEWFTA410SAW"
        Me.TextBoxNEWFTA410SAW.ReadOnly = True
        Me.TextBoxNEWFTA410SAW.Size = New System.Drawing.Size(54, 20)
        Me.TextBoxNEWFTA410SAW.TabIndex = 67
        Me.TextBoxNEWFTA410SAW.TabStop = False
        Me.TextBoxNEWFTA410SAW.Text = "NEW"
        Me.TextBoxNEWFTA410SAW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHFTA410SAW
        '
        Me.TextBoxHFTA410SAW.BackColor = System.Drawing.Color.White
        Me.TextBoxHFTA410SAW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxHFTA410SAW.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxHFTA410SAW.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHFTA410SAW.Location = New System.Drawing.Point(156, 9)
        Me.TextBoxHFTA410SAW.Name = "TextBoxHFTA410SAW"
        Me.TextBoxHFTA410SAW.ReadOnly = True
        Me.TextBoxHFTA410SAW.Size = New System.Drawing.Size(139, 28)
        Me.TextBoxHFTA410SAW.TabIndex = 66
        Me.TextBoxHFTA410SAW.TabStop = False
        Me.TextBoxHFTA410SAW.Text = "FTA410SAW"
        Me.TextBoxHFTA410SAW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonFTA410SAW
        '
        Me.ButtonFTA410SAW.BackgroundImage = CType(resources.GetObject("ButtonFTA410SAW.BackgroundImage"), System.Drawing.Image)
        Me.ButtonFTA410SAW.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonFTA410SAW.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonFTA410SAW.ForeColor = System.Drawing.Color.Black
        Me.ButtonFTA410SAW.Location = New System.Drawing.Point(176, 40)
        Me.ButtonFTA410SAW.Name = "ButtonFTA410SAW"
        Me.ButtonFTA410SAW.Size = New System.Drawing.Size(100, 100)
        Me.ButtonFTA410SAW.TabIndex = 65
        Me.ButtonFTA410SAW.UseVisualStyleBackColor = True
        '
        'TextBoxNEWFTA310SAW
        '
        Me.TextBoxNEWFTA310SAW.BackColor = System.Drawing.Color.White
        Me.TextBoxNEWFTA310SAW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxNEWFTA310SAW.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxNEWFTA310SAW.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNEWFTA310SAW.ForeColor = System.Drawing.Color.Red
        Me.TextBoxNEWFTA310SAW.Location = New System.Drawing.Point(282, 225)
        Me.TextBoxNEWFTA310SAW.Multiline = True
        Me.TextBoxNEWFTA310SAW.Name = "TextBoxNEWFTA310SAW"
        Me.TextBoxNEWFTA310SAW.ReadOnly = True
        Me.TextBoxNEWFTA310SAW.Size = New System.Drawing.Size(54, 20)
        Me.TextBoxNEWFTA310SAW.TabIndex = 64
        Me.TextBoxNEWFTA310SAW.TabStop = False
        Me.TextBoxNEWFTA310SAW.Text = "NEW"
        Me.TextBoxNEWFTA310SAW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHFTA310SAW
        '
        Me.TextBoxHFTA310SAW.BackColor = System.Drawing.Color.White
        Me.TextBoxHFTA310SAW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxHFTA310SAW.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxHFTA310SAW.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHFTA310SAW.Location = New System.Drawing.Point(156, 149)
        Me.TextBoxHFTA310SAW.Name = "TextBoxHFTA310SAW"
        Me.TextBoxHFTA310SAW.ReadOnly = True
        Me.TextBoxHFTA310SAW.Size = New System.Drawing.Size(139, 28)
        Me.TextBoxHFTA310SAW.TabIndex = 52
        Me.TextBoxHFTA310SAW.TabStop = False
        Me.TextBoxHFTA310SAW.Text = "FTA310SAW"
        Me.TextBoxHFTA310SAW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonFTA310SAW
        '
        Me.ButtonFTA310SAW.BackgroundImage = CType(resources.GetObject("ButtonFTA310SAW.BackgroundImage"), System.Drawing.Image)
        Me.ButtonFTA310SAW.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonFTA310SAW.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonFTA310SAW.ForeColor = System.Drawing.Color.Black
        Me.ButtonFTA310SAW.Location = New System.Drawing.Point(176, 180)
        Me.ButtonFTA310SAW.Name = "ButtonFTA310SAW"
        Me.ButtonFTA310SAW.Size = New System.Drawing.Size(100, 100)
        Me.ButtonFTA310SAW.TabIndex = 51
        Me.ButtonFTA310SAW.UseVisualStyleBackColor = True
        '
        'TextBoxHFT207
        '
        Me.TextBoxHFT207.BackColor = System.Drawing.Color.White
        Me.TextBoxHFT207.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxHFT207.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxHFT207.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHFT207.Location = New System.Drawing.Point(6, 289)
        Me.TextBoxHFT207.Name = "TextBoxHFT207"
        Me.TextBoxHFT207.ReadOnly = True
        Me.TextBoxHFT207.Size = New System.Drawing.Size(139, 28)
        Me.TextBoxHFT207.TabIndex = 50
        Me.TextBoxHFT207.TabStop = False
        Me.TextBoxHFT207.Text = "FT207"
        Me.TextBoxHFT207.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHFT310
        '
        Me.TextBoxHFT310.BackColor = System.Drawing.Color.White
        Me.TextBoxHFT310.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxHFT310.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxHFT310.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHFT310.Location = New System.Drawing.Point(6, 149)
        Me.TextBoxHFT310.Name = "TextBoxHFT310"
        Me.TextBoxHFT310.ReadOnly = True
        Me.TextBoxHFT310.Size = New System.Drawing.Size(139, 28)
        Me.TextBoxHFT310.TabIndex = 49
        Me.TextBoxHFT310.TabStop = False
        Me.TextBoxHFT310.Text = "FT310"
        Me.TextBoxHFT310.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHFT410
        '
        Me.TextBoxHFT410.BackColor = System.Drawing.Color.White
        Me.TextBoxHFT410.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxHFT410.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxHFT410.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHFT410.Location = New System.Drawing.Point(6, 9)
        Me.TextBoxHFT410.Name = "TextBoxHFT410"
        Me.TextBoxHFT410.ReadOnly = True
        Me.TextBoxHFT410.Size = New System.Drawing.Size(139, 28)
        Me.TextBoxHFT410.TabIndex = 48
        Me.TextBoxHFT410.TabStop = False
        Me.TextBoxHFT410.Text = "FT410"
        Me.TextBoxHFT410.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonFT207
        '
        Me.ButtonFT207.BackgroundImage = CType(resources.GetObject("ButtonFT207.BackgroundImage"), System.Drawing.Image)
        Me.ButtonFT207.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonFT207.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonFT207.ForeColor = System.Drawing.Color.Black
        Me.ButtonFT207.Location = New System.Drawing.Point(26, 320)
        Me.ButtonFT207.Name = "ButtonFT207"
        Me.ButtonFT207.Size = New System.Drawing.Size(100, 100)
        Me.ButtonFT207.TabIndex = 47
        Me.ButtonFT207.UseVisualStyleBackColor = True
        '
        'ButtonFT410
        '
        Me.ButtonFT410.BackgroundImage = CType(resources.GetObject("ButtonFT410.BackgroundImage"), System.Drawing.Image)
        Me.ButtonFT410.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonFT410.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonFT410.ForeColor = System.Drawing.Color.Black
        Me.ButtonFT410.Location = New System.Drawing.Point(26, 40)
        Me.ButtonFT410.Name = "ButtonFT410"
        Me.ButtonFT410.Size = New System.Drawing.Size(100, 100)
        Me.ButtonFT410.TabIndex = 44
        Me.ButtonFT410.UseVisualStyleBackColor = True
        '
        'ButtonFT310
        '
        Me.ButtonFT310.BackgroundImage = CType(resources.GetObject("ButtonFT310.BackgroundImage"), System.Drawing.Image)
        Me.ButtonFT310.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonFT310.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonFT310.ForeColor = System.Drawing.Color.Black
        Me.ButtonFT310.Location = New System.Drawing.Point(26, 180)
        Me.ButtonFT310.Name = "ButtonFT310"
        Me.ButtonFT310.Size = New System.Drawing.Size(100, 100)
        Me.ButtonFT310.TabIndex = 41
        Me.ButtonFT310.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.Controls.Add(Me.TextBoxNEWDM202)
        Me.TabPage3.Controls.Add(Me.TextBoxHDM202)
        Me.TabPage3.Controls.Add(Me.ButtonDM202)
        Me.TabPage3.Controls.Add(Me.TextBoxNEWDM204)
        Me.TabPage3.Controls.Add(Me.TextBoxHDM204)
        Me.TabPage3.Controls.Add(Me.TextBoxHDM200)
        Me.TabPage3.Controls.Add(Me.ButtonDM204)
        Me.TabPage3.Controls.Add(Me.ButtonDM200)
        Me.TabPage3.Location = New System.Drawing.Point(4, 29)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(688, 444)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "MODULATORI"
        '
        'TextBoxNEWDM202
        '
        Me.TextBoxNEWDM202.BackColor = System.Drawing.Color.White
        Me.TextBoxNEWDM202.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxNEWDM202.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxNEWDM202.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNEWDM202.ForeColor = System.Drawing.Color.Red
        Me.TextBoxNEWDM202.Location = New System.Drawing.Point(128, 213)
        Me.TextBoxNEWDM202.Multiline = True
        Me.TextBoxNEWDM202.Name = "TextBoxNEWDM202"
        Me.TextBoxNEWDM202.ReadOnly = True
        Me.TextBoxNEWDM202.Size = New System.Drawing.Size(139, 20)
        Me.TextBoxNEWDM202.TabIndex = 68
        Me.TextBoxNEWDM202.TabStop = False
        Me.TextBoxNEWDM202.Text = "NEW"
        '
        'TextBoxHDM202
        '
        Me.TextBoxHDM202.BackColor = System.Drawing.Color.White
        Me.TextBoxHDM202.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxHDM202.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxHDM202.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHDM202.Location = New System.Drawing.Point(3, 148)
        Me.TextBoxHDM202.Name = "TextBoxHDM202"
        Me.TextBoxHDM202.ReadOnly = True
        Me.TextBoxHDM202.Size = New System.Drawing.Size(139, 28)
        Me.TextBoxHDM202.TabIndex = 67
        Me.TextBoxHDM202.TabStop = False
        Me.TextBoxHDM202.Text = "DM202"
        Me.TextBoxHDM202.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonDM202
        '
        Me.ButtonDM202.BackColor = System.Drawing.Color.White
        Me.ButtonDM202.BackgroundImage = CType(resources.GetObject("ButtonDM202.BackgroundImage"), System.Drawing.Image)
        Me.ButtonDM202.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonDM202.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDM202.ForeColor = System.Drawing.Color.Black
        Me.ButtonDM202.Location = New System.Drawing.Point(22, 177)
        Me.ButtonDM202.Name = "ButtonDM202"
        Me.ButtonDM202.Size = New System.Drawing.Size(100, 100)
        Me.ButtonDM202.TabIndex = 66
        Me.ButtonDM202.UseVisualStyleBackColor = False
        '
        'TextBoxNEWDM204
        '
        Me.TextBoxNEWDM204.BackColor = System.Drawing.Color.White
        Me.TextBoxNEWDM204.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxNEWDM204.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxNEWDM204.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNEWDM204.ForeColor = System.Drawing.Color.Red
        Me.TextBoxNEWDM204.Location = New System.Drawing.Point(128, 353)
        Me.TextBoxNEWDM204.Multiline = True
        Me.TextBoxNEWDM204.Name = "TextBoxNEWDM204"
        Me.TextBoxNEWDM204.ReadOnly = True
        Me.TextBoxNEWDM204.Size = New System.Drawing.Size(139, 20)
        Me.TextBoxNEWDM204.TabIndex = 65
        Me.TextBoxNEWDM204.TabStop = False
        Me.TextBoxNEWDM204.Text = "NEW"
        '
        'TextBoxHDM204
        '
        Me.TextBoxHDM204.BackColor = System.Drawing.Color.White
        Me.TextBoxHDM204.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxHDM204.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxHDM204.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHDM204.Location = New System.Drawing.Point(3, 288)
        Me.TextBoxHDM204.Name = "TextBoxHDM204"
        Me.TextBoxHDM204.ReadOnly = True
        Me.TextBoxHDM204.Size = New System.Drawing.Size(139, 28)
        Me.TextBoxHDM204.TabIndex = 63
        Me.TextBoxHDM204.TabStop = False
        Me.TextBoxHDM204.Text = "DM204"
        Me.TextBoxHDM204.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHDM200
        '
        Me.TextBoxHDM200.BackColor = System.Drawing.Color.White
        Me.TextBoxHDM200.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxHDM200.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxHDM200.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHDM200.Location = New System.Drawing.Point(3, 8)
        Me.TextBoxHDM200.Name = "TextBoxHDM200"
        Me.TextBoxHDM200.ReadOnly = True
        Me.TextBoxHDM200.Size = New System.Drawing.Size(139, 28)
        Me.TextBoxHDM200.TabIndex = 61
        Me.TextBoxHDM200.TabStop = False
        Me.TextBoxHDM200.Text = "DM200"
        Me.TextBoxHDM200.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonDM204
        '
        Me.ButtonDM204.BackColor = System.Drawing.Color.White
        Me.ButtonDM204.BackgroundImage = CType(resources.GetObject("ButtonDM204.BackgroundImage"), System.Drawing.Image)
        Me.ButtonDM204.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonDM204.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDM204.ForeColor = System.Drawing.Color.Black
        Me.ButtonDM204.Location = New System.Drawing.Point(22, 317)
        Me.ButtonDM204.Name = "ButtonDM204"
        Me.ButtonDM204.Size = New System.Drawing.Size(100, 100)
        Me.ButtonDM204.TabIndex = 60
        Me.ButtonDM204.UseVisualStyleBackColor = False
        '
        'ButtonDM200
        '
        Me.ButtonDM200.BackgroundImage = CType(resources.GetObject("ButtonDM200.BackgroundImage"), System.Drawing.Image)
        Me.ButtonDM200.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonDM200.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDM200.ForeColor = System.Drawing.Color.Black
        Me.ButtonDM200.Location = New System.Drawing.Point(22, 37)
        Me.ButtonDM200.Name = "ButtonDM200"
        Me.ButtonDM200.Size = New System.Drawing.Size(100, 100)
        Me.ButtonDM200.TabIndex = 59
        Me.ButtonDM200.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.White
        Me.TabPage4.Controls.Add(Me.TextBoxHDTS300)
        Me.TabPage4.Controls.Add(Me.TextBoxHDTS200)
        Me.TabPage4.Controls.Add(Me.ButtonDTS200)
        Me.TabPage4.Controls.Add(Me.ButtonDTS300)
        Me.TabPage4.Location = New System.Drawing.Point(4, 29)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(688, 444)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "TRANSMODULATORI"
        '
        'TextBoxHDTS300
        '
        Me.TextBoxHDTS300.BackColor = System.Drawing.Color.White
        Me.TextBoxHDTS300.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxHDTS300.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxHDTS300.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHDTS300.Location = New System.Drawing.Point(3, 148)
        Me.TextBoxHDTS300.Name = "TextBoxHDTS300"
        Me.TextBoxHDTS300.ReadOnly = True
        Me.TextBoxHDTS300.Size = New System.Drawing.Size(139, 28)
        Me.TextBoxHDTS300.TabIndex = 64
        Me.TextBoxHDTS300.TabStop = False
        Me.TextBoxHDTS300.Text = "DTS300"
        Me.TextBoxHDTS300.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHDTS200
        '
        Me.TextBoxHDTS200.BackColor = System.Drawing.Color.White
        Me.TextBoxHDTS200.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxHDTS200.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxHDTS200.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHDTS200.Location = New System.Drawing.Point(3, 8)
        Me.TextBoxHDTS200.Name = "TextBoxHDTS200"
        Me.TextBoxHDTS200.ReadOnly = True
        Me.TextBoxHDTS200.Size = New System.Drawing.Size(139, 28)
        Me.TextBoxHDTS200.TabIndex = 62
        Me.TextBoxHDTS200.TabStop = False
        Me.TextBoxHDTS200.Text = "DTS200"
        Me.TextBoxHDTS200.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonDTS200
        '
        Me.ButtonDTS200.BackgroundImage = CType(resources.GetObject("ButtonDTS200.BackgroundImage"), System.Drawing.Image)
        Me.ButtonDTS200.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonDTS200.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDTS200.ForeColor = System.Drawing.Color.Black
        Me.ButtonDTS200.Location = New System.Drawing.Point(20, 37)
        Me.ButtonDTS200.Name = "ButtonDTS200"
        Me.ButtonDTS200.Size = New System.Drawing.Size(100, 100)
        Me.ButtonDTS200.TabIndex = 61
        Me.ButtonDTS200.UseVisualStyleBackColor = True
        '
        'ButtonDTS300
        '
        Me.ButtonDTS300.BackgroundImage = CType(resources.GetObject("ButtonDTS300.BackgroundImage"), System.Drawing.Image)
        Me.ButtonDTS300.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonDTS300.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDTS300.ForeColor = System.Drawing.Color.Black
        Me.ButtonDTS300.Location = New System.Drawing.Point(20, 177)
        Me.ButtonDTS300.Name = "ButtonDTS300"
        Me.ButtonDTS300.Size = New System.Drawing.Size(100, 100)
        Me.ButtonDTS300.TabIndex = 60
        Me.ButtonDTS300.UseVisualStyleBackColor = True
        '
        'PictureBoxLogo
        '
        Me.PictureBoxLogo.Image = CType(resources.GetObject("PictureBoxLogo.Image"), System.Drawing.Image)
        Me.PictureBoxLogo.Location = New System.Drawing.Point(142, 12)
        Me.PictureBoxLogo.Name = "PictureBoxLogo"
        Me.PictureBoxLogo.Size = New System.Drawing.Size(392, 38)
        Me.PictureBoxLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxLogo.TabIndex = 45
        Me.PictureBoxLogo.TabStop = False
        '
        'ButtonBACK
        '
        Me.ButtonBACK.FlatAppearance.BorderSize = 0
        Me.ButtonBACK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonBACK.Image = CType(resources.GetObject("ButtonBACK.Image"), System.Drawing.Image)
        Me.ButtonBACK.Location = New System.Drawing.Point(658, 543)
        Me.ButtonBACK.Name = "ButtonBACK"
        Me.ButtonBACK.Size = New System.Drawing.Size(46, 46)
        Me.ButtonBACK.TabIndex = 48
        Me.ButtonBACK.TabStop = False
        Me.ButtonBACK.UseVisualStyleBackColor = True
        '
        'TextBoxMSG
        '
        Me.TextBoxMSG.BackColor = System.Drawing.Color.White
        Me.TextBoxMSG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxMSG.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxMSG.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxMSG.Location = New System.Drawing.Point(6, 548)
        Me.TextBoxMSG.Name = "TextBoxMSG"
        Me.TextBoxMSG.ReadOnly = True
        Me.TextBoxMSG.Size = New System.Drawing.Size(631, 28)
        Me.TextBoxMSG.TabIndex = 47
        Me.TextBoxMSG.TabStop = False
        Me.TextBoxMSG.Text = "ITALIANO"
        Me.TextBoxMSG.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'FormProdottiV3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(717, 594)
        Me.Controls.Add(Me.ButtonBACK)
        Me.Controls.Add(Me.TextBoxMSG)
        Me.Controls.Add(Me.PictureBoxLogo)
        Me.Controls.Add(Me.TabControlMENU)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormProdottiV3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormProdottiV3"
        Me.TabControlMENU.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButtonAF35510L As System.Windows.Forms.Button
    Friend WithEvents ButtonAT50 As System.Windows.Forms.Button
    Friend WithEvents TabControlMENU As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents ButtonAF40510 As System.Windows.Forms.Button
    Friend WithEvents PictureBoxLogo As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonFT410 As System.Windows.Forms.Button
    Friend WithEvents ButtonFT310 As System.Windows.Forms.Button
    Friend WithEvents ButtonFT207 As System.Windows.Forms.Button
    Friend WithEvents ButtonBACK As System.Windows.Forms.Button
    Friend WithEvents TextBoxMSG As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxHAF35510L As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxHAF40510 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxHAT50 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxHFT207 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxHFT310 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxHFT410 As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents TextBoxNEWAT40SAW As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxHAT40SAW As System.Windows.Forms.TextBox
    Friend WithEvents ButtonAT40SAW As System.Windows.Forms.Button
    Friend WithEvents TextBoxNEWDM204 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxHDM204 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxHDM200 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonDM204 As System.Windows.Forms.Button
    Friend WithEvents ButtonDM200 As System.Windows.Forms.Button
    Friend WithEvents TextBoxHDTS300 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxHDTS200 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonDTS200 As System.Windows.Forms.Button
    Friend WithEvents ButtonDTS300 As System.Windows.Forms.Button
    Friend WithEvents TextBoxNEWDM202 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxHDM202 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonDM202 As System.Windows.Forms.Button
    Friend WithEvents TextBoxNEWATS40SAW As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxHATS40SAW As System.Windows.Forms.TextBox
    Friend WithEvents ButtonATS40SAW As System.Windows.Forms.Button
    Friend WithEvents TextBoxNEWFTA310SAW As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxHFTA310SAW As System.Windows.Forms.TextBox
    Friend WithEvents ButtonFTA310SAW As System.Windows.Forms.Button
    Friend WithEvents TextBoxNEWATS50SAW As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxHATS50SAW As System.Windows.Forms.TextBox
    Friend WithEvents ButtonATS50SAW As System.Windows.Forms.Button
    Friend WithEvents TextBoxNEWAT50SAW As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxHAT50SAW As System.Windows.Forms.TextBox
    Friend WithEvents ButtonAT50SAW As System.Windows.Forms.Button
    Friend WithEvents TextBoxNEWFTA410SAW As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxHFTA410SAW As System.Windows.Forms.TextBox
    Friend WithEvents ButtonFTA410SAW As System.Windows.Forms.Button
End Class
