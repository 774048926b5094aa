<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormINFO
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormINFO))
        Me.TextBoxMSG = New System.Windows.Forms.TextBox()
        Me.RichTextBoxCON = New System.Windows.Forms.RichTextBox()
        Me.GroupBoxContatti = New System.Windows.Forms.GroupBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.RichTextBoxCON2 = New System.Windows.Forms.RichTextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.ButtonBACK = New System.Windows.Forms.Button()
        Me.TextBoxFoot = New System.Windows.Forms.TextBox()
        Me.GroupBoxContatti.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextBoxMSG
        '
        Me.TextBoxMSG.BackColor = System.Drawing.Color.White
        Me.TextBoxMSG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxMSG.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxMSG.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxMSG.Location = New System.Drawing.Point(596, 531)
        Me.TextBoxMSG.Name = "TextBoxMSG"
        Me.TextBoxMSG.ReadOnly = True
        Me.TextBoxMSG.Size = New System.Drawing.Size(134, 28)
        Me.TextBoxMSG.TabIndex = 24
        Me.TextBoxMSG.TabStop = False
        Me.TextBoxMSG.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RichTextBoxCON
        '
        Me.RichTextBoxCON.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBoxCON.Location = New System.Drawing.Point(262, 19)
        Me.RichTextBoxCON.Name = "RichTextBoxCON"
        Me.RichTextBoxCON.Size = New System.Drawing.Size(471, 120)
        Me.RichTextBoxCON.TabIndex = 29
        Me.RichTextBoxCON.TabStop = False
        Me.RichTextBoxCON.Text = ""
        '
        'GroupBoxContatti
        '
        Me.GroupBoxContatti.Controls.Add(Me.PictureBox4)
        Me.GroupBoxContatti.Controls.Add(Me.PictureBox3)
        Me.GroupBoxContatti.Controls.Add(Me.RichTextBoxCON2)
        Me.GroupBoxContatti.Controls.Add(Me.PictureBox1)
        Me.GroupBoxContatti.Controls.Add(Me.RichTextBoxCON)
        Me.GroupBoxContatti.Location = New System.Drawing.Point(12, 50)
        Me.GroupBoxContatti.Name = "GroupBoxContatti"
        Me.GroupBoxContatti.Size = New System.Drawing.Size(770, 453)
        Me.GroupBoxContatti.TabIndex = 30
        Me.GroupBoxContatti.TabStop = False
        Me.GroupBoxContatti.Text = "CONTACTS"
        '
        'PictureBox4
        '
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(27, 293)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(192, 120)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 32
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(27, 155)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(192, 120)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 31
        Me.PictureBox3.TabStop = False
        '
        'RichTextBoxCON2
        '
        Me.RichTextBoxCON2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBoxCON2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBoxCON2.Location = New System.Drawing.Point(262, 155)
        Me.RichTextBoxCON2.Name = "RichTextBoxCON2"
        Me.RichTextBoxCON2.Size = New System.Drawing.Size(471, 258)
        Me.RichTextBoxCON2.TabIndex = 30
        Me.RichTextBoxCON2.TabStop = False
        Me.RichTextBoxCON2.Text = ""
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(27, 19)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(192, 120)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 26
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(363, 32)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 27
        Me.PictureBox2.TabStop = False
        '
        'ButtonBACK
        '
        Me.ButtonBACK.FlatAppearance.BorderSize = 0
        Me.ButtonBACK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonBACK.Image = CType(resources.GetObject("ButtonBACK.Image"), System.Drawing.Image)
        Me.ButtonBACK.Location = New System.Drawing.Point(736, 520)
        Me.ButtonBACK.Name = "ButtonBACK"
        Me.ButtonBACK.Size = New System.Drawing.Size(46, 44)
        Me.ButtonBACK.TabIndex = 25
        Me.ButtonBACK.TabStop = False
        Me.ButtonBACK.UseVisualStyleBackColor = True
        '
        'TextBoxFoot
        '
        Me.TextBoxFoot.BackColor = System.Drawing.Color.White
        Me.TextBoxFoot.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFoot.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxFoot.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFoot.Location = New System.Drawing.Point(12, 531)
        Me.TextBoxFoot.Name = "TextBoxFoot"
        Me.TextBoxFoot.ReadOnly = True
        Me.TextBoxFoot.Size = New System.Drawing.Size(541, 28)
        Me.TextBoxFoot.TabIndex = 31
        Me.TextBoxFoot.TabStop = False
        '
        'FormINFO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(794, 576)
        Me.Controls.Add(Me.TextBoxFoot)
        Me.Controls.Add(Me.GroupBoxContatti)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.ButtonBACK)
        Me.Controls.Add(Me.TextBoxMSG)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FormINFO"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SAMPLE DEVICES"
        Me.TopMost = True
        Me.GroupBoxContatti.ResumeLayout(False)
        Me.GroupBoxContatti.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButtonBACK As System.Windows.Forms.Button
    Friend WithEvents TextBoxMSG As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents RichTextBoxCON As System.Windows.Forms.RichTextBox
    Friend WithEvents GroupBoxContatti As System.Windows.Forms.GroupBox
    Friend WithEvents RichTextBoxCON2 As System.Windows.Forms.RichTextBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxFoot As System.Windows.Forms.TextBox
End Class
