<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RENNEREX_Button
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
    'Non modificarla utilizzando l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ButtonX = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxX = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'ButtonX
        '
        Me.ButtonX.BackColor = System.Drawing.Color.White
        Me.ButtonX.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX.FlatAppearance.BorderSize = 0
        Me.ButtonX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonX.Location = New System.Drawing.Point(0, 0)
        Me.ButtonX.Name = "ButtonX"
        Me.ButtonX.Size = New System.Drawing.Size(50, 50)
        Me.ButtonX.TabIndex = 0
        Me.ButtonX.TabStop = False
        Me.ButtonX.Text = "ButtonX"
        Me.ButtonX.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(5, 53)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 15)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Label1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBoxX
        '
        Me.TextBoxX.BackColor = System.Drawing.Color.White
        Me.TextBoxX.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX.Location = New System.Drawing.Point(0, 69)
        Me.TextBoxX.Name = "TextBoxX"
        Me.TextBoxX.ReadOnly = True
        Me.TextBoxX.Size = New System.Drawing.Size(91, 24)
        Me.TextBoxX.TabIndex = 2
        Me.TextBoxX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX.Visible = False
        '
        'RENNEREX_Button
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TextBoxX)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ButtonX)
        Me.Name = "RENNEREX_Button"
        Me.Size = New System.Drawing.Size(94, 108)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButtonX As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxX As System.Windows.Forms.TextBox

End Class
