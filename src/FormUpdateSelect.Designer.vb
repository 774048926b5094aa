<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormUpdateSelect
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
        Me.ButtonUC = New System.Windows.Forms.Button
        Me.ButtonFLASH = New System.Windows.Forms.Button
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.ButtonBack = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'ButtonUC
        '
        Me.ButtonUC.BackColor = System.Drawing.Color.White
        Me.ButtonUC.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonUC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonUC.Location = New System.Drawing.Point(12, 12)
        Me.ButtonUC.Name = "ButtonUC"
        Me.ButtonUC.Size = New System.Drawing.Size(88, 88)
        Me.ButtonUC.TabIndex = 45
        Me.ButtonUC.TabStop = False
        Me.ButtonUC.Text = "UC"
        Me.ButtonUC.UseVisualStyleBackColor = False
        '
        'ButtonFLASH
        '
        Me.ButtonFLASH.BackColor = System.Drawing.Color.White
        Me.ButtonFLASH.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonFLASH.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonFLASH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonFLASH.Location = New System.Drawing.Point(123, 12)
        Me.ButtonFLASH.Name = "ButtonFLASH"
        Me.ButtonFLASH.Size = New System.Drawing.Size(88, 88)
        Me.ButtonFLASH.TabIndex = 46
        Me.ButtonFLASH.TabStop = False
        Me.ButtonFLASH.Text = "FLASH"
        Me.ButtonFLASH.UseVisualStyleBackColor = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(13, 107)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(87, 20)
        Me.TextBox1.TabIndex = 47
        Me.TextBox1.TabStop = False
        Me.TextBox1.Text = "MICRO"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(123, 107)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(87, 20)
        Me.TextBox2.TabIndex = 48
        Me.TextBox2.TabStop = False
        Me.TextBox2.Text = "FLASH"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonBack
        '
        Me.ButtonBack.BackColor = System.Drawing.Color.White
        Me.ButtonBack.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonBack.Location = New System.Drawing.Point(87, 133)
        Me.ButtonBack.Name = "ButtonBack"
        Me.ButtonBack.Size = New System.Drawing.Size(50, 50)
        Me.ButtonBack.TabIndex = 49
        Me.ButtonBack.TabStop = False
        Me.ButtonBack.Text = "BACK"
        Me.ButtonBack.UseVisualStyleBackColor = False
        '
        'FormUpdateSelect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(224, 190)
        Me.Controls.Add(Me.ButtonBack)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.ButtonFLASH)
        Me.Controls.Add(Me.ButtonUC)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormUpdateSelect"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButtonUC As System.Windows.Forms.Button
    Friend WithEvents ButtonFLASH As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonBack As System.Windows.Forms.Button
End Class
