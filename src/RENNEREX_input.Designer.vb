<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RENNEREX_input
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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
        Me.ButtonSET = New System.Windows.Forms.Button()
        Me.PictureBoxSupply = New System.Windows.Forms.PictureBox()
        Me.TextBoxAtten = New System.Windows.Forms.TextBox()
        Me.LabelRS1 = New System.Windows.Forms.Label()
        Me.LabelRS2 = New System.Windows.Forms.Label()
        CType(Me.PictureBoxSupply, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonSET
        '
        Me.ButtonSET.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonSET.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSET.Location = New System.Drawing.Point(2, 0)
        Me.ButtonSET.Name = "ButtonSET"
        Me.ButtonSET.Size = New System.Drawing.Size(105, 27)
        Me.ButtonSET.TabIndex = 0
        Me.ButtonSET.Text = "U1"
        Me.ButtonSET.UseVisualStyleBackColor = True
        '
        'PictureBoxSupply
        '
        Me.PictureBoxSupply.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxSupply.Image = Global.DORLANIX.My.Resources.Resources._1_ledgrey
        Me.PictureBoxSupply.Location = New System.Drawing.Point(45, 27)
        Me.PictureBoxSupply.Name = "PictureBoxSupply"
        Me.PictureBoxSupply.Size = New System.Drawing.Size(22, 22)
        Me.PictureBoxSupply.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxSupply.TabIndex = 1
        Me.PictureBoxSupply.TabStop = False
        '
        'TextBoxAtten
        '
        Me.TextBoxAtten.BackColor = System.Drawing.Color.White
        Me.TextBoxAtten.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAtten.Location = New System.Drawing.Point(4, 52)
        Me.TextBoxAtten.Name = "TextBoxAtten"
        Me.TextBoxAtten.ReadOnly = True
        Me.TextBoxAtten.Size = New System.Drawing.Size(103, 26)
        Me.TextBoxAtten.TabIndex = 2
        Me.TextBoxAtten.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelRS1
        '
        Me.LabelRS1.AutoSize = True
        Me.LabelRS1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRS1.Location = New System.Drawing.Point(10, 30)
        Me.LabelRS1.Name = "LabelRS1"
        Me.LabelRS1.Size = New System.Drawing.Size(31, 16)
        Me.LabelRS1.TabIndex = 3
        Me.LabelRS1.Text = "12V"
        '
        'LabelRS2
        '
        Me.LabelRS2.AutoSize = True
        Me.LabelRS2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRS2.Location = New System.Drawing.Point(67, 30)
        Me.LabelRS2.Name = "LabelRS2"
        Me.LabelRS2.Size = New System.Drawing.Size(46, 16)
        Me.LabelRS2.TabIndex = 4
        Me.LabelRS2.Text = "22KHz"
        '
        'RENNEREX_input
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Controls.Add(Me.LabelRS2)
        Me.Controls.Add(Me.LabelRS1)
        Me.Controls.Add(Me.TextBoxAtten)
        Me.Controls.Add(Me.PictureBoxSupply)
        Me.Controls.Add(Me.ButtonSET)
        Me.Name = "RENNEREX_input"
        Me.Size = New System.Drawing.Size(117, 89)
        CType(Me.PictureBoxSupply, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButtonSET As System.Windows.Forms.Button
    Friend WithEvents PictureBoxSupply As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxAtten As System.Windows.Forms.TextBox
    Friend WithEvents LabelRS1 As System.Windows.Forms.Label
    Friend WithEvents LabelRS2 As System.Windows.Forms.Label

End Class
