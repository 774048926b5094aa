<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAT50_WaitCOM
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormAT50_WaitCOM))
        Me.TextBoxHeader = New System.Windows.Forms.TextBox()
        Me.TextBoxFoot = New System.Windows.Forms.TextBox()
        Me.ProgressBarWait = New System.Windows.Forms.ProgressBar()
        Me.PictureBoxA = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDA = New System.Windows.Forms.PictureBox()
        Me.ButtonGo = New System.Windows.Forms.Button()
        Me.ButtonBACK = New System.Windows.Forms.Button()
        Me.PictureBoxClessidra = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBoxA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxClessidra, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextBoxHeader
        '
        Me.TextBoxHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxHeader.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHeader.Location = New System.Drawing.Point(12, 12)
        Me.TextBoxHeader.Name = "TextBoxHeader"
        Me.TextBoxHeader.Size = New System.Drawing.Size(382, 22)
        Me.TextBoxHeader.TabIndex = 100
        Me.TextBoxHeader.TabStop = False
        Me.TextBoxHeader.Text = "PLEASE WAIT"
        Me.TextBoxHeader.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxFoot
        '
        Me.TextBoxFoot.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxFoot.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFoot.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxFoot.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFoot.Location = New System.Drawing.Point(12, 105)
        Me.TextBoxFoot.Name = "TextBoxFoot"
        Me.TextBoxFoot.Size = New System.Drawing.Size(382, 22)
        Me.TextBoxFoot.TabIndex = 100
        Me.TextBoxFoot.TabStop = False
        Me.TextBoxFoot.Text = "SCANNING USB"
        Me.TextBoxFoot.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ProgressBarWait
        '
        Me.ProgressBarWait.Location = New System.Drawing.Point(101, 58)
        Me.ProgressBarWait.Maximum = 43
        Me.ProgressBarWait.Name = "ProgressBarWait"
        Me.ProgressBarWait.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ProgressBarWait.RightToLeftLayout = True
        Me.ProgressBarWait.Size = New System.Drawing.Size(197, 23)
        Me.ProgressBarWait.TabIndex = 106
        Me.ProgressBarWait.Value = 10
        '
        'PictureBoxA
        '
        Me.PictureBoxA.Image = My.Resources.Resources.AT50trasp
        Me.PictureBoxA.Location = New System.Drawing.Point(304, 26)
        Me.PictureBoxA.Name = "PictureBoxA"
        Me.PictureBoxA.Size = New System.Drawing.Size(81, 81)
        Me.PictureBoxA.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxA.TabIndex = 105
        Me.PictureBoxA.TabStop = False
        '
        'PictureBoxDA
        '
        Me.PictureBoxDA.Image = CType(resources.GetObject("PictureBoxDA.Image"), System.Drawing.Image)
        Me.PictureBoxDA.Location = New System.Drawing.Point(24, 33)
        Me.PictureBoxDA.Name = "PictureBoxDA"
        Me.PictureBoxDA.Size = New System.Drawing.Size(71, 74)
        Me.PictureBoxDA.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxDA.TabIndex = 104
        Me.PictureBoxDA.TabStop = False
        '
        'ButtonGo
        '
        Me.ButtonGo.FlatAppearance.BorderSize = 0
        Me.ButtonGo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonGo.Image = CType(resources.GetObject("ButtonGo.Image"), System.Drawing.Image)
        Me.ButtonGo.Location = New System.Drawing.Point(294, 47)
        Me.ButtonGo.Name = "ButtonGo"
        Me.ButtonGo.Size = New System.Drawing.Size(46, 44)
        Me.ButtonGo.TabIndex = 103
        Me.ButtonGo.UseVisualStyleBackColor = True
        Me.ButtonGo.Visible = False
        '
        'ButtonBACK
        '
        Me.ButtonBACK.FlatAppearance.BorderSize = 0
        Me.ButtonBACK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonBACK.Image = CType(resources.GetObject("ButtonBACK.Image"), System.Drawing.Image)
        Me.ButtonBACK.Location = New System.Drawing.Point(74, 47)
        Me.ButtonBACK.Name = "ButtonBACK"
        Me.ButtonBACK.Size = New System.Drawing.Size(46, 44)
        Me.ButtonBACK.TabIndex = 102
        Me.ButtonBACK.UseVisualStyleBackColor = True
        Me.ButtonBACK.Visible = False
        '
        'PictureBoxClessidra
        '
        Me.PictureBoxClessidra.Image = CType(resources.GetObject("PictureBoxClessidra.Image"), System.Drawing.Image)
        Me.PictureBoxClessidra.Location = New System.Drawing.Point(175, 44)
        Me.PictureBoxClessidra.Name = "PictureBoxClessidra"
        Me.PictureBoxClessidra.Size = New System.Drawing.Size(62, 50)
        Me.PictureBoxClessidra.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxClessidra.TabIndex = 101
        Me.PictureBoxClessidra.TabStop = False
        Me.PictureBoxClessidra.Visible = False
        '
        'FormAT50_WaitCOM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(406, 139)
        Me.Controls.Add(Me.ProgressBarWait)
        Me.Controls.Add(Me.PictureBoxA)
        Me.Controls.Add(Me.PictureBoxDA)
        Me.Controls.Add(Me.ButtonGo)
        Me.Controls.Add(Me.ButtonBACK)
        Me.Controls.Add(Me.PictureBoxClessidra)
        Me.Controls.Add(Me.TextBoxFoot)
        Me.Controls.Add(Me.TextBoxHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormAT50_WaitCOM"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormWait"
        Me.TopMost = True
        CType(Me.PictureBoxA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxClessidra, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBoxHeader As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFoot As System.Windows.Forms.TextBox
    Friend WithEvents PictureBoxClessidra As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonBACK As System.Windows.Forms.Button
    Friend WithEvents ButtonGo As System.Windows.Forms.Button
    Friend WithEvents PictureBoxDA As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxA As System.Windows.Forms.PictureBox
    Friend WithEvents ProgressBarWait As System.Windows.Forms.ProgressBar
End Class
