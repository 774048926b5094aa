<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormWait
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormWait))
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.PictureBoxClessidra = New System.Windows.Forms.PictureBox
        Me.TextBoxStep = New System.Windows.Forms.TextBox
        CType(Me.PictureBoxClessidra, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(12, 58)
        Me.ProgressBar1.MarqueeAnimationSpeed = 10
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(267, 14)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.ProgressBar1.TabIndex = 0
        '
        'PictureBoxClessidra
        '
        Me.PictureBoxClessidra.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxClessidra.Image = CType(resources.GetObject("PictureBoxClessidra.Image"), System.Drawing.Image)
        Me.PictureBoxClessidra.Location = New System.Drawing.Point(130, 7)
        Me.PictureBoxClessidra.Name = "PictureBoxClessidra"
        Me.PictureBoxClessidra.Size = New System.Drawing.Size(45, 45)
        Me.PictureBoxClessidra.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxClessidra.TabIndex = 2
        Me.PictureBoxClessidra.TabStop = False
        '
        'TextBoxStep
        '
        Me.TextBoxStep.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxStep.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxStep.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxStep.Location = New System.Drawing.Point(12, 17)
        Me.TextBoxStep.Multiline = True
        Me.TextBoxStep.Name = "TextBoxStep"
        Me.TextBoxStep.Size = New System.Drawing.Size(267, 28)
        Me.TextBoxStep.TabIndex = 3
        Me.TextBoxStep.TabStop = False
        Me.TextBoxStep.Text = "F1"
        Me.TextBoxStep.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxStep.Visible = False
        '
        'FormWait
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(291, 79)
        Me.Controls.Add(Me.TextBoxStep)
        Me.Controls.Add(Me.PictureBoxClessidra)
        Me.Controls.Add(Me.ProgressBar1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormWait"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormWait"
        Me.TopMost = True
        CType(Me.PictureBoxClessidra, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents PictureBoxClessidra As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxStep As System.Windows.Forms.TextBox
End Class
