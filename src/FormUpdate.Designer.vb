<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormUpdate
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormUpdate))
        Me.Button1Selez = New System.Windows.Forms.Button()
        Me.Button2Poweroff = New System.Windows.Forms.Button()
        Me.Button3Poweron = New System.Windows.Forms.Button()
        Me.XButtonBACK = New System.Windows.Forms.Button()
        Me.TextBoxPasso = New System.Windows.Forms.TextBox()
        Me.ProgressBarUpdate = New System.Windows.Forms.ProgressBar()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Button1Selez
        '
        Me.Button1Selez.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1Selez.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1Selez.Location = New System.Drawing.Point(12, 12)
        Me.Button1Selez.Name = "Button1Selez"
        Me.Button1Selez.Size = New System.Drawing.Size(485, 42)
        Me.Button1Selez.TabIndex = 0
        Me.Button1Selez.Text = "Selez"
        Me.Button1Selez.UseVisualStyleBackColor = True
        '
        'Button2Poweroff
        '
        Me.Button2Poweroff.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2Poweroff.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2Poweroff.Location = New System.Drawing.Point(12, 60)
        Me.Button2Poweroff.Name = "Button2Poweroff"
        Me.Button2Poweroff.Size = New System.Drawing.Size(485, 42)
        Me.Button2Poweroff.TabIndex = 1
        Me.Button2Poweroff.Text = "Spegni"
        Me.Button2Poweroff.UseVisualStyleBackColor = True
        Me.Button2Poweroff.Visible = False
        '
        'Button3Poweron
        '
        Me.Button3Poweron.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3Poweron.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3Poweron.Location = New System.Drawing.Point(12, 108)
        Me.Button3Poweron.Name = "Button3Poweron"
        Me.Button3Poweron.Size = New System.Drawing.Size(485, 42)
        Me.Button3Poweron.TabIndex = 2
        Me.Button3Poweron.Text = "Accendi"
        Me.Button3Poweron.UseVisualStyleBackColor = True
        Me.Button3Poweron.Visible = False
        '
        'XButtonBACK
        '
        Me.XButtonBACK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.XButtonBACK.FlatAppearance.BorderSize = 0
        Me.XButtonBACK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.XButtonBACK.Image = CType(resources.GetObject("XButtonBACK.Image"), System.Drawing.Image)
        Me.XButtonBACK.Location = New System.Drawing.Point(451, 158)
        Me.XButtonBACK.Name = "XButtonBACK"
        Me.XButtonBACK.Size = New System.Drawing.Size(46, 46)
        Me.XButtonBACK.TabIndex = 92
        Me.XButtonBACK.TabStop = False
        Me.XButtonBACK.UseVisualStyleBackColor = True
        '
        'TextBoxPasso
        '
        Me.TextBoxPasso.Location = New System.Drawing.Point(134, 179)
        Me.TextBoxPasso.Name = "TextBoxPasso"
        Me.TextBoxPasso.Size = New System.Drawing.Size(231, 20)
        Me.TextBoxPasso.TabIndex = 126
        Me.TextBoxPasso.TabStop = False
        Me.TextBoxPasso.Text = "0/0"
        Me.TextBoxPasso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ProgressBarUpdate
        '
        Me.ProgressBarUpdate.Location = New System.Drawing.Point(134, 158)
        Me.ProgressBarUpdate.Maximum = 420
        Me.ProgressBarUpdate.Name = "ProgressBarUpdate"
        Me.ProgressBarUpdate.Size = New System.Drawing.Size(231, 15)
        Me.ProgressBarUpdate.TabIndex = 125
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Timer1
        '
        Me.Timer1.Interval = 5000
        '
        'FormUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(509, 212)
        Me.Controls.Add(Me.TextBoxPasso)
        Me.Controls.Add(Me.ProgressBarUpdate)
        Me.Controls.Add(Me.XButtonBACK)
        Me.Controls.Add(Me.Button3Poweron)
        Me.Controls.Add(Me.Button2Poweroff)
        Me.Controls.Add(Me.Button1Selez)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FormUpdate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Update"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1Selez As System.Windows.Forms.Button
    Friend WithEvents Button2Poweroff As System.Windows.Forms.Button
    Friend WithEvents Button3Poweron As System.Windows.Forms.Button
    Friend WithEvents XButtonBACK As System.Windows.Forms.Button
    Friend WithEvents TextBoxPasso As System.Windows.Forms.TextBox
    Friend WithEvents ProgressBarUpdate As System.Windows.Forms.ProgressBar
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
