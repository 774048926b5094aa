<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormProdottiV5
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormProdottiV5))
        Me.TabControlProdotti = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TextBoxROW2 = New System.Windows.Forms.TextBox()
        Me.TextBoxROW1 = New System.Windows.Forms.TextBox()
        Me.Panel_ROW2 = New System.Windows.Forms.Panel()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Panel_210 = New System.Windows.Forms.Panel()
        Me.TextBox_210 = New System.Windows.Forms.TextBox()
        Me.PictureBox_210 = New System.Windows.Forms.PictureBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Panel_29 = New System.Windows.Forms.Panel()
        Me.TextBox_29 = New System.Windows.Forms.TextBox()
        Me.PictureBox_29 = New System.Windows.Forms.PictureBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Panel_26 = New System.Windows.Forms.Panel()
        Me.TextBox_26 = New System.Windows.Forms.TextBox()
        Me.PictureBox_26 = New System.Windows.Forms.PictureBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Panel_28 = New System.Windows.Forms.Panel()
        Me.TextBox_28 = New System.Windows.Forms.TextBox()
        Me.PictureBox_28 = New System.Windows.Forms.PictureBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Panel_23 = New System.Windows.Forms.Panel()
        Me.TextBox_23 = New System.Windows.Forms.TextBox()
        Me.PictureBox_23 = New System.Windows.Forms.PictureBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Panel_27 = New System.Windows.Forms.Panel()
        Me.TextBox_27 = New System.Windows.Forms.TextBox()
        Me.PictureBox_27 = New System.Windows.Forms.PictureBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Panel_25 = New System.Windows.Forms.Panel()
        Me.TextBox_25 = New System.Windows.Forms.TextBox()
        Me.PictureBox_25 = New System.Windows.Forms.PictureBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Panel_22 = New System.Windows.Forms.Panel()
        Me.TextBox_22 = New System.Windows.Forms.TextBox()
        Me.PictureBox_22 = New System.Windows.Forms.PictureBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel_24 = New System.Windows.Forms.Panel()
        Me.TextBox_24 = New System.Windows.Forms.TextBox()
        Me.PictureBox_24 = New System.Windows.Forms.PictureBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Panel_21 = New System.Windows.Forms.Panel()
        Me.TextBox_21 = New System.Windows.Forms.TextBox()
        Me.PictureBox_21 = New System.Windows.Forms.PictureBox()
        Me.Panel_ROW1 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel_110 = New System.Windows.Forms.Panel()
        Me.TextBox_110 = New System.Windows.Forms.TextBox()
        Me.PictureBox_110 = New System.Windows.Forms.PictureBox()
        Me.Panel_19 = New System.Windows.Forms.Panel()
        Me.TextBox_19 = New System.Windows.Forms.TextBox()
        Me.PictureBox_19 = New System.Windows.Forms.PictureBox()
        Me.Panel_16 = New System.Windows.Forms.Panel()
        Me.TextBox_16 = New System.Windows.Forms.TextBox()
        Me.PictureBox_16 = New System.Windows.Forms.PictureBox()
        Me.Panel_18 = New System.Windows.Forms.Panel()
        Me.TextBox_18 = New System.Windows.Forms.TextBox()
        Me.PictureBox_18 = New System.Windows.Forms.PictureBox()
        Me.Panel_13 = New System.Windows.Forms.Panel()
        Me.TextBox_13 = New System.Windows.Forms.TextBox()
        Me.PictureBox_13 = New System.Windows.Forms.PictureBox()
        Me.Panel_17 = New System.Windows.Forms.Panel()
        Me.TextBox_17 = New System.Windows.Forms.TextBox()
        Me.PictureBox_17 = New System.Windows.Forms.PictureBox()
        Me.Panel_15 = New System.Windows.Forms.Panel()
        Me.TextBox_15 = New System.Windows.Forms.TextBox()
        Me.PictureBox_15 = New System.Windows.Forms.PictureBox()
        Me.Panel_12 = New System.Windows.Forms.Panel()
        Me.TextBox_12 = New System.Windows.Forms.TextBox()
        Me.PictureBox_12 = New System.Windows.Forms.PictureBox()
        Me.Panel_14 = New System.Windows.Forms.Panel()
        Me.TextBox_14 = New System.Windows.Forms.TextBox()
        Me.PictureBox_14 = New System.Windows.Forms.PictureBox()
        Me.Panel_11 = New System.Windows.Forms.Panel()
        Me.TextBox_11 = New System.Windows.Forms.TextBox()
        Me.PictureBox_11 = New System.Windows.Forms.PictureBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.PictureBoxLogo = New System.Windows.Forms.PictureBox()
        Me.ButtonBACK = New System.Windows.Forms.Button()
        Me.TextBoxMSG = New System.Windows.Forms.TextBox()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TabControlProdotti.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel_ROW2.SuspendLayout()
        Me.Panel_210.SuspendLayout()
        CType(Me.PictureBox_210, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_29.SuspendLayout()
        CType(Me.PictureBox_29, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_26.SuspendLayout()
        CType(Me.PictureBox_26, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_28.SuspendLayout()
        CType(Me.PictureBox_28, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_23.SuspendLayout()
        CType(Me.PictureBox_23, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_27.SuspendLayout()
        CType(Me.PictureBox_27, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_25.SuspendLayout()
        CType(Me.PictureBox_25, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_22.SuspendLayout()
        CType(Me.PictureBox_22, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_24.SuspendLayout()
        CType(Me.PictureBox_24, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_21.SuspendLayout()
        CType(Me.PictureBox_21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_ROW1.SuspendLayout()
        Me.Panel_110.SuspendLayout()
        CType(Me.PictureBox_110, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_19.SuspendLayout()
        CType(Me.PictureBox_19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_16.SuspendLayout()
        CType(Me.PictureBox_16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_18.SuspendLayout()
        CType(Me.PictureBox_18, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_13.SuspendLayout()
        CType(Me.PictureBox_13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_17.SuspendLayout()
        CType(Me.PictureBox_17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_15.SuspendLayout()
        CType(Me.PictureBox_15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_12.SuspendLayout()
        CType(Me.PictureBox_12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_14.SuspendLayout()
        CType(Me.PictureBox_14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_11.SuspendLayout()
        CType(Me.PictureBox_11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControlProdotti
        '
        Me.TabControlProdotti.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.TabControlProdotti.Controls.Add(Me.TabPage1)
        Me.TabControlProdotti.Controls.Add(Me.TabPage2)
        Me.TabControlProdotti.Controls.Add(Me.TabPage3)
        Me.TabControlProdotti.Controls.Add(Me.TabPage4)
        Me.TabControlProdotti.Controls.Add(Me.TabPage5)
        Me.TabControlProdotti.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.TabControlProdotti.Font = New System.Drawing.Font("Candara", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControlProdotti.Location = New System.Drawing.Point(12, 26)
        Me.TabControlProdotti.Multiline = True
        Me.TabControlProdotti.Name = "TabControlProdotti"
        Me.TabControlProdotti.SelectedIndex = 0
        Me.TabControlProdotti.Size = New System.Drawing.Size(1093, 454)
        Me.TabControlProdotti.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControlProdotti.TabIndex = 0
        Me.TabControlProdotti.TabStop = False
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TabPage1.Controls.Add(Me.TextBoxROW2)
        Me.TabPage1.Controls.Add(Me.TextBoxROW1)
        Me.TabPage1.Controls.Add(Me.Panel_ROW2)
        Me.TabPage1.Controls.Add(Me.Panel_ROW1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 45)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1085, 405)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "HEADEND"
        '
        'TextBoxROW2
        '
        Me.TextBoxROW2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxROW2.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxROW2.Location = New System.Drawing.Point(9, 228)
        Me.TextBoxROW2.Name = "TextBoxROW2"
        Me.TextBoxROW2.Size = New System.Drawing.Size(1073, 31)
        Me.TextBoxROW2.TabIndex = 1007
        Me.TextBoxROW2.TabStop = False
        Me.TextBoxROW2.Text = "PROGRAMMABLE EQUALIZER FILTER"
        '
        'TextBoxROW1
        '
        Me.TextBoxROW1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxROW1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxROW1.Location = New System.Drawing.Point(9, 14)
        Me.TextBoxROW1.Name = "TextBoxROW1"
        Me.TextBoxROW1.Size = New System.Drawing.Size(1073, 31)
        Me.TextBoxROW1.TabIndex = 1006
        Me.TextBoxROW1.TabStop = False
        Me.TextBoxROW1.Text = "PROGRAMMABLE AMPLIFIER"
        '
        'Panel_ROW2
        '
        Me.Panel_ROW2.BackColor = System.Drawing.Color.Transparent
        Me.Panel_ROW2.BackgroundImage = My.Resources.Resources.mensola_trasp_1002x704_sottov2
        Me.Panel_ROW2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_ROW2.Controls.Add(Me.Label29)
        Me.Panel_ROW2.Controls.Add(Me.Panel_210)
        Me.Panel_ROW2.Controls.Add(Me.Label28)
        Me.Panel_ROW2.Controls.Add(Me.Panel_29)
        Me.Panel_ROW2.Controls.Add(Me.Label27)
        Me.Panel_ROW2.Controls.Add(Me.Panel_26)
        Me.Panel_ROW2.Controls.Add(Me.Label26)
        Me.Panel_ROW2.Controls.Add(Me.Panel_28)
        Me.Panel_ROW2.Controls.Add(Me.Label25)
        Me.Panel_ROW2.Controls.Add(Me.Panel_23)
        Me.Panel_ROW2.Controls.Add(Me.Label24)
        Me.Panel_ROW2.Controls.Add(Me.Panel_27)
        Me.Panel_ROW2.Controls.Add(Me.Label23)
        Me.Panel_ROW2.Controls.Add(Me.Panel_25)
        Me.Panel_ROW2.Controls.Add(Me.Label22)
        Me.Panel_ROW2.Controls.Add(Me.Panel_22)
        Me.Panel_ROW2.Controls.Add(Me.Label21)
        Me.Panel_ROW2.Controls.Add(Me.Panel_24)
        Me.Panel_ROW2.Controls.Add(Me.Label20)
        Me.Panel_ROW2.Controls.Add(Me.Panel_21)
        Me.Panel_ROW2.Location = New System.Drawing.Point(9, 264)
        Me.Panel_ROW2.Name = "Panel_ROW2"
        Me.Panel_ROW2.Size = New System.Drawing.Size(1073, 135)
        Me.Panel_ROW2.TabIndex = 1005
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Red
        Me.Label29.Location = New System.Drawing.Point(992, 121)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(35, 15)
        Me.Label29.TabIndex = 1013
        Me.Label29.Text = "NEW"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_210
        '
        Me.Panel_210.Controls.Add(Me.TextBox_210)
        Me.Panel_210.Controls.Add(Me.PictureBox_210)
        Me.Panel_210.Location = New System.Drawing.Point(956, 3)
        Me.Panel_210.Name = "Panel_210"
        Me.Panel_210.Size = New System.Drawing.Size(105, 119)
        Me.Panel_210.TabIndex = 1004
        '
        'TextBox_210
        '
        Me.TextBox_210.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_210.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_210.Location = New System.Drawing.Point(3, 102)
        Me.TextBox_210.Name = "TextBox_210"
        Me.TextBox_210.Size = New System.Drawing.Size(100, 14)
        Me.TextBox_210.TabIndex = 1000
        Me.TextBox_210.TabStop = False
        Me.TextBox_210.Text = "AT50"
        Me.TextBox_210.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox_210
        '
        Me.PictureBox_210.BackgroundImage = My.Resources.Resources.AT40trasp_200x200
        Me.PictureBox_210.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox_210.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox_210.Location = New System.Drawing.Point(25, 36)
        Me.PictureBox_210.Name = "PictureBox_210"
        Me.PictureBox_210.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox_210.TabIndex = 0
        Me.PictureBox_210.TabStop = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Red
        Me.Label28.Location = New System.Drawing.Point(888, 121)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(35, 15)
        Me.Label28.TabIndex = 1016
        Me.Label28.Text = "NEW"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_29
        '
        Me.Panel_29.Controls.Add(Me.TextBox_29)
        Me.Panel_29.Controls.Add(Me.PictureBox_29)
        Me.Panel_29.Location = New System.Drawing.Point(852, 3)
        Me.Panel_29.Name = "Panel_29"
        Me.Panel_29.Size = New System.Drawing.Size(105, 119)
        Me.Panel_29.TabIndex = 1003
        '
        'TextBox_29
        '
        Me.TextBox_29.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_29.Location = New System.Drawing.Point(3, 102)
        Me.TextBox_29.Name = "TextBox_29"
        Me.TextBox_29.Size = New System.Drawing.Size(100, 14)
        Me.TextBox_29.TabIndex = 1000
        Me.TextBox_29.TabStop = False
        Me.TextBox_29.Text = "AT50"
        Me.TextBox_29.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox_29
        '
        Me.PictureBox_29.BackgroundImage = My.Resources.Resources.AT40trasp_200x200
        Me.PictureBox_29.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox_29.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox_29.Location = New System.Drawing.Point(25, 36)
        Me.PictureBox_29.Name = "PictureBox_29"
        Me.PictureBox_29.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox_29.TabIndex = 0
        Me.PictureBox_29.TabStop = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Red
        Me.Label27.Location = New System.Drawing.Point(784, 121)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(35, 15)
        Me.Label27.TabIndex = 1015
        Me.Label27.Text = "NEW"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_26
        '
        Me.Panel_26.Controls.Add(Me.TextBox_26)
        Me.Panel_26.Controls.Add(Me.PictureBox_26)
        Me.Panel_26.Location = New System.Drawing.Point(540, 3)
        Me.Panel_26.Name = "Panel_26"
        Me.Panel_26.Size = New System.Drawing.Size(105, 119)
        Me.Panel_26.TabIndex = 1003
        '
        'TextBox_26
        '
        Me.TextBox_26.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_26.Location = New System.Drawing.Point(3, 102)
        Me.TextBox_26.Name = "TextBox_26"
        Me.TextBox_26.Size = New System.Drawing.Size(100, 14)
        Me.TextBox_26.TabIndex = 1000
        Me.TextBox_26.TabStop = False
        Me.TextBox_26.Text = "AT50"
        Me.TextBox_26.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox_26
        '
        Me.PictureBox_26.BackgroundImage = My.Resources.Resources.AT40trasp_200x200
        Me.PictureBox_26.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox_26.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox_26.Location = New System.Drawing.Point(25, 36)
        Me.PictureBox_26.Name = "PictureBox_26"
        Me.PictureBox_26.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox_26.TabIndex = 0
        Me.PictureBox_26.TabStop = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Red
        Me.Label26.Location = New System.Drawing.Point(680, 121)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(35, 15)
        Me.Label26.TabIndex = 1018
        Me.Label26.Text = "NEW"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_28
        '
        Me.Panel_28.Controls.Add(Me.TextBox_28)
        Me.Panel_28.Controls.Add(Me.PictureBox_28)
        Me.Panel_28.Location = New System.Drawing.Point(748, 3)
        Me.Panel_28.Name = "Panel_28"
        Me.Panel_28.Size = New System.Drawing.Size(105, 119)
        Me.Panel_28.TabIndex = 1004
        '
        'TextBox_28
        '
        Me.TextBox_28.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_28.Location = New System.Drawing.Point(3, 102)
        Me.TextBox_28.Name = "TextBox_28"
        Me.TextBox_28.Size = New System.Drawing.Size(100, 14)
        Me.TextBox_28.TabIndex = 1000
        Me.TextBox_28.TabStop = False
        Me.TextBox_28.Text = "AT50"
        Me.TextBox_28.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox_28
        '
        Me.PictureBox_28.BackgroundImage = My.Resources.Resources.AT40trasp_200x200
        Me.PictureBox_28.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox_28.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox_28.Location = New System.Drawing.Point(25, 36)
        Me.PictureBox_28.Name = "PictureBox_28"
        Me.PictureBox_28.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox_28.TabIndex = 0
        Me.PictureBox_28.TabStop = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Red
        Me.Label25.Location = New System.Drawing.Point(576, 121)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(35, 15)
        Me.Label25.TabIndex = 1017
        Me.Label25.Text = "NEW"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_23
        '
        Me.Panel_23.Controls.Add(Me.TextBox_23)
        Me.Panel_23.Controls.Add(Me.PictureBox_23)
        Me.Panel_23.Location = New System.Drawing.Point(228, 3)
        Me.Panel_23.Name = "Panel_23"
        Me.Panel_23.Size = New System.Drawing.Size(105, 119)
        Me.Panel_23.TabIndex = 1001
        '
        'TextBox_23
        '
        Me.TextBox_23.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_23.Location = New System.Drawing.Point(3, 102)
        Me.TextBox_23.Name = "TextBox_23"
        Me.TextBox_23.Size = New System.Drawing.Size(100, 14)
        Me.TextBox_23.TabIndex = 1000
        Me.TextBox_23.TabStop = False
        Me.TextBox_23.Text = "AT50"
        Me.TextBox_23.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox_23
        '
        Me.PictureBox_23.BackgroundImage = My.Resources.Resources.AT40trasp_200x200
        Me.PictureBox_23.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox_23.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox_23.Location = New System.Drawing.Point(25, 36)
        Me.PictureBox_23.Name = "PictureBox_23"
        Me.PictureBox_23.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox_23.TabIndex = 0
        Me.PictureBox_23.TabStop = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Red
        Me.Label24.Location = New System.Drawing.Point(472, 121)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(35, 15)
        Me.Label24.TabIndex = 1014
        Me.Label24.Text = "NEW"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_27
        '
        Me.Panel_27.Controls.Add(Me.TextBox_27)
        Me.Panel_27.Controls.Add(Me.PictureBox_27)
        Me.Panel_27.Location = New System.Drawing.Point(644, 3)
        Me.Panel_27.Name = "Panel_27"
        Me.Panel_27.Size = New System.Drawing.Size(105, 119)
        Me.Panel_27.TabIndex = 1002
        '
        'TextBox_27
        '
        Me.TextBox_27.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_27.Location = New System.Drawing.Point(3, 102)
        Me.TextBox_27.Name = "TextBox_27"
        Me.TextBox_27.Size = New System.Drawing.Size(100, 14)
        Me.TextBox_27.TabIndex = 1000
        Me.TextBox_27.TabStop = False
        Me.TextBox_27.Text = "AT50"
        Me.TextBox_27.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox_27
        '
        Me.PictureBox_27.BackgroundImage = My.Resources.Resources.AT40trasp_200x200
        Me.PictureBox_27.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox_27.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox_27.Location = New System.Drawing.Point(25, 36)
        Me.PictureBox_27.Name = "PictureBox_27"
        Me.PictureBox_27.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox_27.TabIndex = 0
        Me.PictureBox_27.TabStop = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Red
        Me.Label23.Location = New System.Drawing.Point(368, 121)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(35, 15)
        Me.Label23.TabIndex = 1012
        Me.Label23.Text = "NEW"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_25
        '
        Me.Panel_25.Controls.Add(Me.TextBox_25)
        Me.Panel_25.Controls.Add(Me.PictureBox_25)
        Me.Panel_25.Location = New System.Drawing.Point(436, 3)
        Me.Panel_25.Name = "Panel_25"
        Me.Panel_25.Size = New System.Drawing.Size(105, 119)
        Me.Panel_25.TabIndex = 1004
        '
        'TextBox_25
        '
        Me.TextBox_25.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_25.Location = New System.Drawing.Point(3, 102)
        Me.TextBox_25.Name = "TextBox_25"
        Me.TextBox_25.Size = New System.Drawing.Size(100, 14)
        Me.TextBox_25.TabIndex = 1000
        Me.TextBox_25.TabStop = False
        Me.TextBox_25.Text = "AT50"
        Me.TextBox_25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox_25
        '
        Me.PictureBox_25.BackgroundImage = My.Resources.Resources.AT40trasp_200x200
        Me.PictureBox_25.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox_25.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox_25.Location = New System.Drawing.Point(25, 36)
        Me.PictureBox_25.Name = "PictureBox_25"
        Me.PictureBox_25.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox_25.TabIndex = 0
        Me.PictureBox_25.TabStop = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Red
        Me.Label22.Location = New System.Drawing.Point(264, 121)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(35, 15)
        Me.Label22.TabIndex = 1011
        Me.Label22.Text = "NEW"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_22
        '
        Me.Panel_22.Controls.Add(Me.TextBox_22)
        Me.Panel_22.Controls.Add(Me.PictureBox_22)
        Me.Panel_22.Location = New System.Drawing.Point(124, 3)
        Me.Panel_22.Name = "Panel_22"
        Me.Panel_22.Size = New System.Drawing.Size(105, 119)
        Me.Panel_22.TabIndex = 1001
        '
        'TextBox_22
        '
        Me.TextBox_22.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_22.Location = New System.Drawing.Point(3, 102)
        Me.TextBox_22.Name = "TextBox_22"
        Me.TextBox_22.Size = New System.Drawing.Size(100, 14)
        Me.TextBox_22.TabIndex = 1000
        Me.TextBox_22.TabStop = False
        Me.TextBox_22.Text = "AT50"
        Me.TextBox_22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox_22
        '
        Me.PictureBox_22.BackgroundImage = My.Resources.Resources.AT40trasp_200x200
        Me.PictureBox_22.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox_22.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox_22.Location = New System.Drawing.Point(25, 36)
        Me.PictureBox_22.Name = "PictureBox_22"
        Me.PictureBox_22.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox_22.TabIndex = 0
        Me.PictureBox_22.TabStop = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Red
        Me.Label21.Location = New System.Drawing.Point(160, 121)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(35, 15)
        Me.Label21.TabIndex = 1010
        Me.Label21.Text = "NEW"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_24
        '
        Me.Panel_24.Controls.Add(Me.TextBox_24)
        Me.Panel_24.Controls.Add(Me.PictureBox_24)
        Me.Panel_24.Location = New System.Drawing.Point(332, 3)
        Me.Panel_24.Name = "Panel_24"
        Me.Panel_24.Size = New System.Drawing.Size(105, 119)
        Me.Panel_24.TabIndex = 1002
        '
        'TextBox_24
        '
        Me.TextBox_24.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_24.Location = New System.Drawing.Point(3, 102)
        Me.TextBox_24.Name = "TextBox_24"
        Me.TextBox_24.Size = New System.Drawing.Size(100, 14)
        Me.TextBox_24.TabIndex = 1000
        Me.TextBox_24.TabStop = False
        Me.TextBox_24.Text = "AT50"
        Me.TextBox_24.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox_24
        '
        Me.PictureBox_24.BackgroundImage = My.Resources.Resources.AT40trasp_200x200
        Me.PictureBox_24.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox_24.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox_24.Location = New System.Drawing.Point(25, 36)
        Me.PictureBox_24.Name = "PictureBox_24"
        Me.PictureBox_24.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox_24.TabIndex = 0
        Me.PictureBox_24.TabStop = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Red
        Me.Label20.Location = New System.Drawing.Point(56, 121)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(35, 15)
        Me.Label20.TabIndex = 1009
        Me.Label20.Text = "NEW"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_21
        '
        Me.Panel_21.Controls.Add(Me.TextBox_21)
        Me.Panel_21.Controls.Add(Me.PictureBox_21)
        Me.Panel_21.Location = New System.Drawing.Point(20, 3)
        Me.Panel_21.Name = "Panel_21"
        Me.Panel_21.Size = New System.Drawing.Size(105, 119)
        Me.Panel_21.TabIndex = 0
        '
        'TextBox_21
        '
        Me.TextBox_21.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_21.Location = New System.Drawing.Point(3, 102)
        Me.TextBox_21.Name = "TextBox_21"
        Me.TextBox_21.Size = New System.Drawing.Size(100, 14)
        Me.TextBox_21.TabIndex = 1000
        Me.TextBox_21.TabStop = False
        Me.TextBox_21.Text = "AT50"
        Me.TextBox_21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox_21
        '
        Me.PictureBox_21.BackgroundImage = My.Resources.Resources.AT40trasp_200x200
        Me.PictureBox_21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox_21.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox_21.Location = New System.Drawing.Point(25, 36)
        Me.PictureBox_21.Name = "PictureBox_21"
        Me.PictureBox_21.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox_21.TabIndex = 0
        Me.PictureBox_21.TabStop = False
        '
        'Panel_ROW1
        '
        Me.Panel_ROW1.BackColor = System.Drawing.Color.Transparent
        Me.Panel_ROW1.BackgroundImage = My.Resources.Resources.mensola_trasp_1002x704_sottov2
        Me.Panel_ROW1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_ROW1.Controls.Add(Me.Label19)
        Me.Panel_ROW1.Controls.Add(Me.Label18)
        Me.Panel_ROW1.Controls.Add(Me.Label17)
        Me.Panel_ROW1.Controls.Add(Me.Label16)
        Me.Panel_ROW1.Controls.Add(Me.Label15)
        Me.Panel_ROW1.Controls.Add(Me.Label14)
        Me.Panel_ROW1.Controls.Add(Me.Label13)
        Me.Panel_ROW1.Controls.Add(Me.Label12)
        Me.Panel_ROW1.Controls.Add(Me.Label11)
        Me.Panel_ROW1.Controls.Add(Me.Label10)
        Me.Panel_ROW1.Controls.Add(Me.Panel_110)
        Me.Panel_ROW1.Controls.Add(Me.Panel_19)
        Me.Panel_ROW1.Controls.Add(Me.Panel_16)
        Me.Panel_ROW1.Controls.Add(Me.Panel_18)
        Me.Panel_ROW1.Controls.Add(Me.Panel_13)
        Me.Panel_ROW1.Controls.Add(Me.Panel_17)
        Me.Panel_ROW1.Controls.Add(Me.Panel_15)
        Me.Panel_ROW1.Controls.Add(Me.Panel_12)
        Me.Panel_ROW1.Controls.Add(Me.Panel_14)
        Me.Panel_ROW1.Controls.Add(Me.Panel_11)
        Me.Panel_ROW1.Location = New System.Drawing.Point(9, 52)
        Me.Panel_ROW1.Name = "Panel_ROW1"
        Me.Panel_ROW1.Size = New System.Drawing.Size(1073, 135)
        Me.Panel_ROW1.TabIndex = 0
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Red
        Me.Label19.Location = New System.Drawing.Point(992, 121)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(35, 15)
        Me.Label19.TabIndex = 1008
        Me.Label19.Text = "NEW"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Red
        Me.Label18.Location = New System.Drawing.Point(888, 121)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(35, 15)
        Me.Label18.TabIndex = 1008
        Me.Label18.Text = "NEW"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Red
        Me.Label17.Location = New System.Drawing.Point(784, 121)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(35, 15)
        Me.Label17.TabIndex = 1008
        Me.Label17.Text = "NEW"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Red
        Me.Label16.Location = New System.Drawing.Point(680, 121)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(35, 15)
        Me.Label16.TabIndex = 1008
        Me.Label16.Text = "NEW"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Red
        Me.Label15.Location = New System.Drawing.Point(576, 121)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(35, 15)
        Me.Label15.TabIndex = 1008
        Me.Label15.Text = "NEW"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Red
        Me.Label14.Location = New System.Drawing.Point(472, 121)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(35, 15)
        Me.Label14.TabIndex = 1008
        Me.Label14.Text = "NEW"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Red
        Me.Label13.Location = New System.Drawing.Point(368, 121)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(35, 15)
        Me.Label13.TabIndex = 1008
        Me.Label13.Text = "NEW"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(264, 121)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(35, 15)
        Me.Label12.TabIndex = 1006
        Me.Label12.Text = "NEW"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(160, 121)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(35, 15)
        Me.Label11.TabIndex = 1005
        Me.Label11.Text = "NEW"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(56, 121)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(35, 15)
        Me.Label10.TabIndex = 1001
        Me.Label10.Text = "NEW"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_110
        '
        Me.Panel_110.Controls.Add(Me.TextBox_110)
        Me.Panel_110.Controls.Add(Me.PictureBox_110)
        Me.Panel_110.Location = New System.Drawing.Point(956, 3)
        Me.Panel_110.Name = "Panel_110"
        Me.Panel_110.Size = New System.Drawing.Size(105, 119)
        Me.Panel_110.TabIndex = 1004
        '
        'TextBox_110
        '
        Me.TextBox_110.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_110.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_110.Location = New System.Drawing.Point(3, 102)
        Me.TextBox_110.Name = "TextBox_110"
        Me.TextBox_110.Size = New System.Drawing.Size(100, 14)
        Me.TextBox_110.TabIndex = 1000
        Me.TextBox_110.TabStop = False
        Me.TextBox_110.Text = "AT50"
        Me.TextBox_110.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox_110
        '
        Me.PictureBox_110.BackgroundImage = My.Resources.Resources.AT40trasp_200x200
        Me.PictureBox_110.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox_110.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox_110.Location = New System.Drawing.Point(25, 36)
        Me.PictureBox_110.Name = "PictureBox_110"
        Me.PictureBox_110.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox_110.TabIndex = 0
        Me.PictureBox_110.TabStop = False
        '
        'Panel_19
        '
        Me.Panel_19.Controls.Add(Me.TextBox_19)
        Me.Panel_19.Controls.Add(Me.PictureBox_19)
        Me.Panel_19.Location = New System.Drawing.Point(852, 3)
        Me.Panel_19.Name = "Panel_19"
        Me.Panel_19.Size = New System.Drawing.Size(105, 119)
        Me.Panel_19.TabIndex = 1003
        '
        'TextBox_19
        '
        Me.TextBox_19.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_19.Location = New System.Drawing.Point(3, 102)
        Me.TextBox_19.Name = "TextBox_19"
        Me.TextBox_19.Size = New System.Drawing.Size(100, 14)
        Me.TextBox_19.TabIndex = 1000
        Me.TextBox_19.TabStop = False
        Me.TextBox_19.Text = "AT50"
        Me.TextBox_19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox_19
        '
        Me.PictureBox_19.BackgroundImage = My.Resources.Resources.AT40trasp_200x200
        Me.PictureBox_19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox_19.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox_19.Location = New System.Drawing.Point(25, 36)
        Me.PictureBox_19.Name = "PictureBox_19"
        Me.PictureBox_19.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox_19.TabIndex = 0
        Me.PictureBox_19.TabStop = False
        '
        'Panel_16
        '
        Me.Panel_16.Controls.Add(Me.TextBox_16)
        Me.Panel_16.Controls.Add(Me.PictureBox_16)
        Me.Panel_16.Location = New System.Drawing.Point(540, 3)
        Me.Panel_16.Name = "Panel_16"
        Me.Panel_16.Size = New System.Drawing.Size(105, 119)
        Me.Panel_16.TabIndex = 1003
        '
        'TextBox_16
        '
        Me.TextBox_16.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_16.Location = New System.Drawing.Point(3, 102)
        Me.TextBox_16.Name = "TextBox_16"
        Me.TextBox_16.Size = New System.Drawing.Size(100, 14)
        Me.TextBox_16.TabIndex = 1000
        Me.TextBox_16.TabStop = False
        Me.TextBox_16.Text = "AT50"
        Me.TextBox_16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox_16
        '
        Me.PictureBox_16.BackgroundImage = My.Resources.Resources.AT40trasp_200x200
        Me.PictureBox_16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox_16.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox_16.Location = New System.Drawing.Point(25, 36)
        Me.PictureBox_16.Name = "PictureBox_16"
        Me.PictureBox_16.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox_16.TabIndex = 0
        Me.PictureBox_16.TabStop = False
        '
        'Panel_18
        '
        Me.Panel_18.Controls.Add(Me.TextBox_18)
        Me.Panel_18.Controls.Add(Me.PictureBox_18)
        Me.Panel_18.Location = New System.Drawing.Point(748, 3)
        Me.Panel_18.Name = "Panel_18"
        Me.Panel_18.Size = New System.Drawing.Size(105, 119)
        Me.Panel_18.TabIndex = 1004
        '
        'TextBox_18
        '
        Me.TextBox_18.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_18.Location = New System.Drawing.Point(3, 102)
        Me.TextBox_18.Name = "TextBox_18"
        Me.TextBox_18.Size = New System.Drawing.Size(100, 14)
        Me.TextBox_18.TabIndex = 1000
        Me.TextBox_18.TabStop = False
        Me.TextBox_18.Text = "AT50"
        Me.TextBox_18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox_18
        '
        Me.PictureBox_18.BackgroundImage = My.Resources.Resources.AT40trasp_200x200
        Me.PictureBox_18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox_18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox_18.Location = New System.Drawing.Point(25, 36)
        Me.PictureBox_18.Name = "PictureBox_18"
        Me.PictureBox_18.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox_18.TabIndex = 0
        Me.PictureBox_18.TabStop = False
        '
        'Panel_13
        '
        Me.Panel_13.Controls.Add(Me.TextBox_13)
        Me.Panel_13.Controls.Add(Me.PictureBox_13)
        Me.Panel_13.Location = New System.Drawing.Point(228, 3)
        Me.Panel_13.Name = "Panel_13"
        Me.Panel_13.Size = New System.Drawing.Size(105, 119)
        Me.Panel_13.TabIndex = 1001
        '
        'TextBox_13
        '
        Me.TextBox_13.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_13.Location = New System.Drawing.Point(3, 102)
        Me.TextBox_13.Name = "TextBox_13"
        Me.TextBox_13.Size = New System.Drawing.Size(100, 14)
        Me.TextBox_13.TabIndex = 1000
        Me.TextBox_13.TabStop = False
        Me.TextBox_13.Text = "AT50"
        Me.TextBox_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox_13
        '
        Me.PictureBox_13.BackgroundImage = My.Resources.Resources.AT40trasp_200x200
        Me.PictureBox_13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox_13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox_13.Location = New System.Drawing.Point(25, 36)
        Me.PictureBox_13.Name = "PictureBox_13"
        Me.PictureBox_13.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox_13.TabIndex = 0
        Me.PictureBox_13.TabStop = False
        '
        'Panel_17
        '
        Me.Panel_17.Controls.Add(Me.TextBox_17)
        Me.Panel_17.Controls.Add(Me.PictureBox_17)
        Me.Panel_17.Location = New System.Drawing.Point(644, 3)
        Me.Panel_17.Name = "Panel_17"
        Me.Panel_17.Size = New System.Drawing.Size(105, 119)
        Me.Panel_17.TabIndex = 1002
        '
        'TextBox_17
        '
        Me.TextBox_17.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_17.Location = New System.Drawing.Point(3, 102)
        Me.TextBox_17.Name = "TextBox_17"
        Me.TextBox_17.Size = New System.Drawing.Size(100, 14)
        Me.TextBox_17.TabIndex = 1000
        Me.TextBox_17.TabStop = False
        Me.TextBox_17.Text = "AT50"
        Me.TextBox_17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox_17
        '
        Me.PictureBox_17.BackgroundImage = My.Resources.Resources.AT40trasp_200x200
        Me.PictureBox_17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox_17.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox_17.Location = New System.Drawing.Point(25, 36)
        Me.PictureBox_17.Name = "PictureBox_17"
        Me.PictureBox_17.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox_17.TabIndex = 0
        Me.PictureBox_17.TabStop = False
        '
        'Panel_15
        '
        Me.Panel_15.Controls.Add(Me.TextBox_15)
        Me.Panel_15.Controls.Add(Me.PictureBox_15)
        Me.Panel_15.Location = New System.Drawing.Point(436, 3)
        Me.Panel_15.Name = "Panel_15"
        Me.Panel_15.Size = New System.Drawing.Size(105, 119)
        Me.Panel_15.TabIndex = 1004
        '
        'TextBox_15
        '
        Me.TextBox_15.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_15.Location = New System.Drawing.Point(3, 102)
        Me.TextBox_15.Name = "TextBox_15"
        Me.TextBox_15.Size = New System.Drawing.Size(100, 14)
        Me.TextBox_15.TabIndex = 1000
        Me.TextBox_15.TabStop = False
        Me.TextBox_15.Text = "AT50"
        Me.TextBox_15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox_15
        '
        Me.PictureBox_15.BackgroundImage = My.Resources.Resources.AT40trasp_200x200
        Me.PictureBox_15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox_15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox_15.Location = New System.Drawing.Point(25, 36)
        Me.PictureBox_15.Name = "PictureBox_15"
        Me.PictureBox_15.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox_15.TabIndex = 0
        Me.PictureBox_15.TabStop = False
        '
        'Panel_12
        '
        Me.Panel_12.Controls.Add(Me.TextBox_12)
        Me.Panel_12.Controls.Add(Me.PictureBox_12)
        Me.Panel_12.Location = New System.Drawing.Point(124, 3)
        Me.Panel_12.Name = "Panel_12"
        Me.Panel_12.Size = New System.Drawing.Size(105, 119)
        Me.Panel_12.TabIndex = 1001
        '
        'TextBox_12
        '
        Me.TextBox_12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_12.Location = New System.Drawing.Point(3, 102)
        Me.TextBox_12.Name = "TextBox_12"
        Me.TextBox_12.Size = New System.Drawing.Size(100, 14)
        Me.TextBox_12.TabIndex = 1000
        Me.TextBox_12.TabStop = False
        Me.TextBox_12.Text = "AT50"
        Me.TextBox_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox_12
        '
        Me.PictureBox_12.BackgroundImage = My.Resources.Resources.AT40trasp_200x200
        Me.PictureBox_12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox_12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox_12.Location = New System.Drawing.Point(25, 36)
        Me.PictureBox_12.Name = "PictureBox_12"
        Me.PictureBox_12.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox_12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_12.TabIndex = 0
        Me.PictureBox_12.TabStop = False
        '
        'Panel_14
        '
        Me.Panel_14.Controls.Add(Me.TextBox_14)
        Me.Panel_14.Controls.Add(Me.PictureBox_14)
        Me.Panel_14.Location = New System.Drawing.Point(332, 3)
        Me.Panel_14.Name = "Panel_14"
        Me.Panel_14.Size = New System.Drawing.Size(105, 119)
        Me.Panel_14.TabIndex = 1002
        '
        'TextBox_14
        '
        Me.TextBox_14.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_14.Location = New System.Drawing.Point(3, 102)
        Me.TextBox_14.Name = "TextBox_14"
        Me.TextBox_14.Size = New System.Drawing.Size(100, 14)
        Me.TextBox_14.TabIndex = 1000
        Me.TextBox_14.TabStop = False
        Me.TextBox_14.Text = "AT50"
        Me.TextBox_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox_14
        '
        Me.PictureBox_14.BackgroundImage = My.Resources.Resources.AT40trasp_200x200
        Me.PictureBox_14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox_14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox_14.Location = New System.Drawing.Point(25, 36)
        Me.PictureBox_14.Name = "PictureBox_14"
        Me.PictureBox_14.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox_14.TabIndex = 0
        Me.PictureBox_14.TabStop = False
        '
        'Panel_11
        '
        Me.Panel_11.Controls.Add(Me.TextBox_11)
        Me.Panel_11.Controls.Add(Me.PictureBox_11)
        Me.Panel_11.Location = New System.Drawing.Point(20, 3)
        Me.Panel_11.Name = "Panel_11"
        Me.Panel_11.Size = New System.Drawing.Size(105, 119)
        Me.Panel_11.TabIndex = 0
        '
        'TextBox_11
        '
        Me.TextBox_11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_11.Location = New System.Drawing.Point(3, 102)
        Me.TextBox_11.Name = "TextBox_11"
        Me.TextBox_11.Size = New System.Drawing.Size(100, 14)
        Me.TextBox_11.TabIndex = 1000
        Me.TextBox_11.TabStop = False
        Me.TextBox_11.Text = "AT50"
        Me.TextBox_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox_11
        '
        Me.PictureBox_11.BackgroundImage = My.Resources.Resources.AT40trasp_200x200
        Me.PictureBox_11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox_11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox_11.Location = New System.Drawing.Point(25, 36)
        Me.PictureBox_11.Name = "PictureBox_11"
        Me.PictureBox_11.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox_11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_11.TabIndex = 0
        Me.PictureBox_11.TabStop = False
        '
        'TabPage2
        '
        Me.TabPage2.Location = New System.Drawing.Point(4, 45)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1085, 405)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "CoFDM"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Location = New System.Drawing.Point(4, 45)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1085, 405)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "DIGITAL ODU"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Location = New System.Drawing.Point(4, 45)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(1085, 405)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'PictureBoxLogo
        '
        Me.PictureBoxLogo.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxLogo.Image = My.Resources.Resources.Logo_RENNEREX_new
        Me.PictureBoxLogo.Location = New System.Drawing.Point(431, 489)
        Me.PictureBoxLogo.Name = "PictureBoxLogo"
        Me.PictureBoxLogo.Size = New System.Drawing.Size(295, 38)
        Me.PictureBoxLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxLogo.TabIndex = 76
        Me.PictureBoxLogo.TabStop = False
        '
        'ButtonBACK
        '
        Me.ButtonBACK.BackColor = System.Drawing.Color.White
        Me.ButtonBACK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonBACK.FlatAppearance.BorderSize = 0
        Me.ButtonBACK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonBACK.Image = CType(resources.GetObject("ButtonBACK.Image"), System.Drawing.Image)
        Me.ButtonBACK.Location = New System.Drawing.Point(1059, 489)
        Me.ButtonBACK.Name = "ButtonBACK"
        Me.ButtonBACK.Size = New System.Drawing.Size(46, 46)
        Me.ButtonBACK.TabIndex = 79
        Me.ButtonBACK.TabStop = False
        Me.ButtonBACK.UseVisualStyleBackColor = False
        '
        'TextBoxMSG
        '
        Me.TextBoxMSG.BackColor = System.Drawing.Color.White
        Me.TextBoxMSG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxMSG.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxMSG.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxMSG.Location = New System.Drawing.Point(763, 499)
        Me.TextBoxMSG.Name = "TextBoxMSG"
        Me.TextBoxMSG.ReadOnly = True
        Me.TextBoxMSG.Size = New System.Drawing.Size(280, 28)
        Me.TextBoxMSG.TabIndex = 78
        Me.TextBoxMSG.TabStop = False
        Me.TextBoxMSG.Text = "ITALIANO"
        Me.TextBoxMSG.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(1117, 557)
        Me.ShapeContainer1.TabIndex = 80
        Me.ShapeContainer1.TabStop = False
        '
        'RectangleShape1
        '
        Me.RectangleShape1.BackColor = System.Drawing.Color.White
        Me.RectangleShape1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.RectangleShape1.CornerRadius = 20
        Me.RectangleShape1.Location = New System.Drawing.Point(5, 4)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.Size = New System.Drawing.Size(1110, 545)
        '
        'TabPage5
        '
        Me.TabPage5.Location = New System.Drawing.Point(4, 45)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(1085, 405)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "TabPage5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'FormProdottiV5
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1117, 557)
        Me.Controls.Add(Me.ButtonBACK)
        Me.Controls.Add(Me.TextBoxMSG)
        Me.Controls.Add(Me.PictureBoxLogo)
        Me.Controls.Add(Me.TabControlProdotti)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormProdottiV5"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormProdottiV5"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TabControlProdotti.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.Panel_ROW2.ResumeLayout(False)
        Me.Panel_ROW2.PerformLayout()
        Me.Panel_210.ResumeLayout(False)
        Me.Panel_210.PerformLayout()
        CType(Me.PictureBox_210, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_29.ResumeLayout(False)
        Me.Panel_29.PerformLayout()
        CType(Me.PictureBox_29, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_26.ResumeLayout(False)
        Me.Panel_26.PerformLayout()
        CType(Me.PictureBox_26, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_28.ResumeLayout(False)
        Me.Panel_28.PerformLayout()
        CType(Me.PictureBox_28, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_23.ResumeLayout(False)
        Me.Panel_23.PerformLayout()
        CType(Me.PictureBox_23, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_27.ResumeLayout(False)
        Me.Panel_27.PerformLayout()
        CType(Me.PictureBox_27, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_25.ResumeLayout(False)
        Me.Panel_25.PerformLayout()
        CType(Me.PictureBox_25, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_22.ResumeLayout(False)
        Me.Panel_22.PerformLayout()
        CType(Me.PictureBox_22, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_24.ResumeLayout(False)
        Me.Panel_24.PerformLayout()
        CType(Me.PictureBox_24, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_21.ResumeLayout(False)
        Me.Panel_21.PerformLayout()
        CType(Me.PictureBox_21, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_ROW1.ResumeLayout(False)
        Me.Panel_ROW1.PerformLayout()
        Me.Panel_110.ResumeLayout(False)
        Me.Panel_110.PerformLayout()
        CType(Me.PictureBox_110, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_19.ResumeLayout(False)
        Me.Panel_19.PerformLayout()
        CType(Me.PictureBox_19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_16.ResumeLayout(False)
        Me.Panel_16.PerformLayout()
        CType(Me.PictureBox_16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_18.ResumeLayout(False)
        Me.Panel_18.PerformLayout()
        CType(Me.PictureBox_18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_13.ResumeLayout(False)
        Me.Panel_13.PerformLayout()
        CType(Me.PictureBox_13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_17.ResumeLayout(False)
        Me.Panel_17.PerformLayout()
        CType(Me.PictureBox_17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_15.ResumeLayout(False)
        Me.Panel_15.PerformLayout()
        CType(Me.PictureBox_15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_12.ResumeLayout(False)
        Me.Panel_12.PerformLayout()
        CType(Me.PictureBox_12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_14.ResumeLayout(False)
        Me.Panel_14.PerformLayout()
        CType(Me.PictureBox_14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_11.ResumeLayout(False)
        Me.Panel_11.PerformLayout()
        CType(Me.PictureBox_11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControlProdotti As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Panel_ROW1 As System.Windows.Forms.Panel
    Friend WithEvents Panel_11 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox_11 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox_11 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBoxLogo As System.Windows.Forms.PictureBox
    Friend WithEvents Panel_19 As System.Windows.Forms.Panel
    Friend WithEvents TextBox_19 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox_19 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel_16 As System.Windows.Forms.Panel
    Friend WithEvents TextBox_16 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox_16 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel_18 As System.Windows.Forms.Panel
    Friend WithEvents TextBox_18 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox_18 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel_13 As System.Windows.Forms.Panel
    Friend WithEvents TextBox_13 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox_13 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel_17 As System.Windows.Forms.Panel
    Friend WithEvents TextBox_17 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox_17 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel_15 As System.Windows.Forms.Panel
    Friend WithEvents TextBox_15 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox_15 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel_12 As System.Windows.Forms.Panel
    Friend WithEvents TextBox_12 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox_12 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel_14 As System.Windows.Forms.Panel
    Friend WithEvents TextBox_14 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox_14 As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonBACK As System.Windows.Forms.Button
    Friend WithEvents TextBoxMSG As System.Windows.Forms.TextBox
    Friend WithEvents Panel_110 As System.Windows.Forms.Panel
    Friend WithEvents TextBox_110 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox_110 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel_ROW2 As System.Windows.Forms.Panel
    Friend WithEvents Panel_210 As System.Windows.Forms.Panel
    Friend WithEvents TextBox_210 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox_210 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel_29 As System.Windows.Forms.Panel
    Friend WithEvents TextBox_29 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox_29 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel_26 As System.Windows.Forms.Panel
    Friend WithEvents TextBox_26 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox_26 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel_28 As System.Windows.Forms.Panel
    Friend WithEvents TextBox_28 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox_28 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel_23 As System.Windows.Forms.Panel
    Friend WithEvents TextBox_23 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox_23 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel_27 As System.Windows.Forms.Panel
    Friend WithEvents TextBox_27 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox_27 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel_25 As System.Windows.Forms.Panel
    Friend WithEvents TextBox_25 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox_25 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel_22 As System.Windows.Forms.Panel
    Friend WithEvents TextBox_22 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox_22 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel_24 As System.Windows.Forms.Panel
    Friend WithEvents TextBox_24 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox_24 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel_21 As System.Windows.Forms.Panel
    Friend WithEvents TextBox_21 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox_21 As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TextBoxROW2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxROW1 As System.Windows.Forms.TextBox
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
End Class
