Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSplash
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSplash))
        Me.TextBoxMSG = New System.Windows.Forms.TextBox()
        Me.TextBoxHeader = New System.Windows.Forms.TextBox()
        Me.PictureBoxFRA = New System.Windows.Forms.PictureBox()
        Me.ButtonEXIT = New System.Windows.Forms.Button()
        Me.PictureBoxENG = New System.Windows.Forms.PictureBox()
        Me.PictureBoxITA = New System.Windows.Forms.PictureBox()
        Me.PictureBoxLogo = New System.Windows.Forms.PictureBox()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.PictureBoxSPA = New System.Windows.Forms.PictureBox()
        Me.PictureBoxFIN = New System.Windows.Forms.PictureBox()
        Me.CheckBoxDEBUG = New System.Windows.Forms.CheckBox()
        Me.PictureBoxCZE = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBoxFRA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxENG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxITA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSPA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxFIN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxCZE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextBoxMSG
        '
        Me.TextBoxMSG.BackColor = System.Drawing.Color.White
        Me.TextBoxMSG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxMSG.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxMSG.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxMSG.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TextBoxMSG.Location = New System.Drawing.Point(9, 195)
        Me.TextBoxMSG.Name = "TextBoxMSG"
        Me.TextBoxMSG.ReadOnly = True
        Me.TextBoxMSG.Size = New System.Drawing.Size(446, 28)
        Me.TextBoxMSG.TabIndex = 5
        Me.TextBoxMSG.TabStop = False
        Me.TextBoxMSG.Text = "ITALIANO"
        Me.TextBoxMSG.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHeader
        '
        Me.TextBoxHeader.BackColor = System.Drawing.Color.White
        Me.TextBoxHeader.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TextBoxHeader.Location = New System.Drawing.Point(13, 54)
        Me.TextBoxHeader.Name = "TextBoxHeader"
        Me.TextBoxHeader.ReadOnly = True
        Me.TextBoxHeader.Size = New System.Drawing.Size(507, 28)
        Me.TextBoxHeader.TabIndex = 7
        Me.TextBoxHeader.TabStop = False
        Me.TextBoxHeader.Text = "Graphic User Interface v2.0"
        Me.TextBoxHeader.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBoxFRA
        '
        Me.PictureBoxFRA.BackColor = System.Drawing.Color.White
        Me.PictureBoxFRA.Image = CType(resources.GetObject("PictureBoxFRA.Image"), System.Drawing.Image)
        Me.PictureBoxFRA.Location = New System.Drawing.Point(185, 96)
        Me.PictureBoxFRA.Name = "PictureBoxFRA"
        Me.PictureBoxFRA.Size = New System.Drawing.Size(80, 80)
        Me.PictureBoxFRA.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxFRA.TabIndex = 8
        Me.PictureBoxFRA.TabStop = False
        '
        'ButtonEXIT
        '
        Me.ButtonEXIT.BackColor = System.Drawing.Color.White
        Me.ButtonEXIT.FlatAppearance.BorderSize = 0
        Me.ButtonEXIT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonEXIT.Image = CType(resources.GetObject("ButtonEXIT.Image"), System.Drawing.Image)
        Me.ButtonEXIT.Location = New System.Drawing.Point(461, 182)
        Me.ButtonEXIT.Name = "ButtonEXIT"
        Me.ButtonEXIT.Size = New System.Drawing.Size(46, 46)
        Me.ButtonEXIT.TabIndex = 6
        Me.ButtonEXIT.TabStop = False
        Me.ButtonEXIT.UseVisualStyleBackColor = False
        '
        'PictureBoxENG
        '
        Me.PictureBoxENG.BackColor = System.Drawing.Color.White
        Me.PictureBoxENG.Image = CType(resources.GetObject("PictureBoxENG.Image"), System.Drawing.Image)
        Me.PictureBoxENG.Location = New System.Drawing.Point(13, 96)
        Me.PictureBoxENG.Name = "PictureBoxENG"
        Me.PictureBoxENG.Size = New System.Drawing.Size(80, 80)
        Me.PictureBoxENG.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxENG.TabIndex = 2
        Me.PictureBoxENG.TabStop = False
        '
        'PictureBoxITA
        '
        Me.PictureBoxITA.BackColor = System.Drawing.Color.White
        Me.PictureBoxITA.Image = CType(resources.GetObject("PictureBoxITA.Image"), System.Drawing.Image)
        Me.PictureBoxITA.Location = New System.Drawing.Point(99, 96)
        Me.PictureBoxITA.Name = "PictureBoxITA"
        Me.PictureBoxITA.Size = New System.Drawing.Size(80, 80)
        Me.PictureBoxITA.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxITA.TabIndex = 1
        Me.PictureBoxITA.TabStop = False
        '
        'PictureBoxLogo
        '
        Me.PictureBoxLogo.BackColor = System.Drawing.Color.White
        Me.PictureBoxLogo.Image = CType(resources.GetObject("PictureBoxLogo.Image"), System.Drawing.Image)
        Me.PictureBoxLogo.Location = New System.Drawing.Point(121, 10)
        Me.PictureBoxLogo.Name = "PictureBoxLogo"
        Me.PictureBoxLogo.Size = New System.Drawing.Size(295, 38)
        Me.PictureBoxLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxLogo.TabIndex = 0
        Me.PictureBoxLogo.TabStop = False
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(532, 238)
        Me.ShapeContainer1.TabIndex = 9
        Me.ShapeContainer1.TabStop = False
        '
        'RectangleShape1
        '
        Me.RectangleShape1.BackColor = System.Drawing.Color.White
        Me.RectangleShape1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.RectangleShape1.CornerRadius = 20
        Me.RectangleShape1.FillColor = System.Drawing.Color.White
        Me.RectangleShape1.FillGradientColor = System.Drawing.Color.DarkGray
        Me.RectangleShape1.Location = New System.Drawing.Point(1, 2)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.Size = New System.Drawing.Size(528, 234)
        '
        'PictureBoxSPA
        '
        Me.PictureBoxSPA.BackColor = System.Drawing.Color.White
        Me.PictureBoxSPA.Image = CType(resources.GetObject("PictureBoxSPA.Image"), System.Drawing.Image)
        Me.PictureBoxSPA.Location = New System.Drawing.Point(271, 96)
        Me.PictureBoxSPA.Name = "PictureBoxSPA"
        Me.PictureBoxSPA.Size = New System.Drawing.Size(80, 80)
        Me.PictureBoxSPA.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxSPA.TabIndex = 10
        Me.PictureBoxSPA.TabStop = False
        '
        'PictureBoxFIN
        '
        Me.PictureBoxFIN.BackColor = System.Drawing.Color.White
        Me.PictureBoxFIN.Image = CType(resources.GetObject("PictureBoxFIN.Image"), System.Drawing.Image)
        Me.PictureBoxFIN.Location = New System.Drawing.Point(443, 96)
        Me.PictureBoxFIN.Name = "PictureBoxFIN"
        Me.PictureBoxFIN.Size = New System.Drawing.Size(80, 80)
        Me.PictureBoxFIN.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxFIN.TabIndex = 11
        Me.PictureBoxFIN.TabStop = False
        '
        'CheckBoxDEBUG
        '
        Me.CheckBoxDEBUG.AutoSize = True
        Me.CheckBoxDEBUG.BackColor = System.Drawing.Color.White
        Me.CheckBoxDEBUG.Location = New System.Drawing.Point(9, 20)
        Me.CheckBoxDEBUG.Name = "CheckBoxDEBUG"
        Me.CheckBoxDEBUG.Size = New System.Drawing.Size(64, 17)
        Me.CheckBoxDEBUG.TabIndex = 12
        Me.CheckBoxDEBUG.Text = "DEBUG"
        Me.CheckBoxDEBUG.UseVisualStyleBackColor = False
        '
        'PictureBoxCZE
        '
        Me.PictureBoxCZE.BackColor = System.Drawing.Color.White
        Me.PictureBoxCZE.Image = Global.DORLANIX.My.Resources.Resources.flag_cz
        Me.PictureBoxCZE.Location = New System.Drawing.Point(357, 96)
        Me.PictureBoxCZE.Name = "PictureBoxCZE"
        Me.PictureBoxCZE.Size = New System.Drawing.Size(80, 80)
        Me.PictureBoxCZE.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxCZE.TabIndex = 13
        Me.PictureBoxCZE.TabStop = False
        '
        'FormSplash
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(532, 238)
        Me.Controls.Add(Me.PictureBoxCZE)
        Me.Controls.Add(Me.CheckBoxDEBUG)
        Me.Controls.Add(Me.PictureBoxFIN)
        Me.Controls.Add(Me.PictureBoxSPA)
        Me.Controls.Add(Me.ButtonEXIT)
        Me.Controls.Add(Me.PictureBoxFRA)
        Me.Controls.Add(Me.TextBoxHeader)
        Me.Controls.Add(Me.TextBoxMSG)
        Me.Controls.Add(Me.PictureBoxENG)
        Me.Controls.Add(Me.PictureBoxITA)
        Me.Controls.Add(Me.PictureBoxLogo)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormSplash"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SELECT LANGUAGE"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        CType(Me.PictureBoxFRA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxENG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxITA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxSPA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxFIN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxCZE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBoxITA As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxLogo As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxENG As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxMSG As System.Windows.Forms.TextBox
    Friend WithEvents ButtonEXIT As System.Windows.Forms.Button
    Friend WithEvents TextBoxHeader As System.Windows.Forms.TextBox
    Friend WithEvents PictureBoxFRA As System.Windows.Forms.PictureBox
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents PictureBoxSPA As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxFIN As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBoxDEBUG As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBoxCZE As System.Windows.Forms.PictureBox
End Class
