<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RENNEREX_Output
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TextBoxAtten = New System.Windows.Forms.TextBox()
        Me.ButtonSET = New System.Windows.Forms.Button()
        Me.TextBoxSlope = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'TextBoxAtten
        '
        Me.TextBoxAtten.BackColor = System.Drawing.Color.White
        Me.TextBoxAtten.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAtten.Location = New System.Drawing.Point(3, 62)
        Me.TextBoxAtten.Name = "TextBoxAtten"
        Me.TextBoxAtten.ReadOnly = True
        Me.TextBoxAtten.Size = New System.Drawing.Size(103, 26)
        Me.TextBoxAtten.TabIndex = 4
        Me.TextBoxAtten.Text = "-0dB"
        Me.TextBoxAtten.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonSET
        '
        Me.ButtonSET.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonSET.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSET.Location = New System.Drawing.Point(2, 0)
        Me.ButtonSET.Name = "ButtonSET"
        Me.ButtonSET.Size = New System.Drawing.Size(105, 27)
        Me.ButtonSET.TabIndex = 3
        Me.ButtonSET.Text = "OUT1"
        Me.ButtonSET.UseVisualStyleBackColor = True
        '
        'TextBoxSlope
        '
        Me.TextBoxSlope.BackColor = System.Drawing.Color.White
        Me.TextBoxSlope.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSlope.Location = New System.Drawing.Point(3, 31)
        Me.TextBoxSlope.Name = "TextBoxSlope"
        Me.TextBoxSlope.ReadOnly = True
        Me.TextBoxSlope.Size = New System.Drawing.Size(103, 26)
        Me.TextBoxSlope.TabIndex = 5
        Me.TextBoxSlope.Text = "SLOPE 10dB"
        Me.TextBoxSlope.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RENNEREX_Output
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Controls.Add(Me.TextBoxSlope)
        Me.Controls.Add(Me.TextBoxAtten)
        Me.Controls.Add(Me.ButtonSET)
        Me.Name = "RENNEREX_Output"
        Me.Size = New System.Drawing.Size(113, 92)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBoxAtten As System.Windows.Forms.TextBox
    Friend WithEvents ButtonSET As System.Windows.Forms.Button
    Friend WithEvents TextBoxSlope As System.Windows.Forms.TextBox

End Class
