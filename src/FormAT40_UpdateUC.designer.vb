<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAT40_UpdateUC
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormAT40_UpdateUC))
        Me.ButtonSelect = New System.Windows.Forms.Button
        Me.ButtonOFF = New System.Windows.Forms.Button
        Me.ButtonON = New System.Windows.Forms.Button
        Me.PulsanteClear = New LEM_Controls.Pulsante
        Me.ProgressBarUpdate = New System.Windows.Forms.ProgressBar
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TextBoxPasso = New System.Windows.Forms.TextBox
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'ButtonSelect
        '
        Me.ButtonSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSelect.Location = New System.Drawing.Point(12, 12)
        Me.ButtonSelect.Name = "ButtonSelect"
        Me.ButtonSelect.Size = New System.Drawing.Size(398, 42)
        Me.ButtonSelect.TabIndex = 0
        Me.ButtonSelect.TabStop = False
        Me.ButtonSelect.Text = "SELECT FILE"
        Me.ButtonSelect.UseVisualStyleBackColor = True
        '
        'ButtonOFF
        '
        Me.ButtonOFF.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOFF.Location = New System.Drawing.Point(12, 60)
        Me.ButtonOFF.Name = "ButtonOFF"
        Me.ButtonOFF.Size = New System.Drawing.Size(398, 42)
        Me.ButtonOFF.TabIndex = 1
        Me.ButtonOFF.TabStop = False
        Me.ButtonOFF.Text = "POWER OFF DEVICE AND CLICK"
        Me.ButtonOFF.UseVisualStyleBackColor = True
        Me.ButtonOFF.Visible = False
        '
        'ButtonON
        '
        Me.ButtonON.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonON.Location = New System.Drawing.Point(12, 108)
        Me.ButtonON.Name = "ButtonON"
        Me.ButtonON.Size = New System.Drawing.Size(398, 42)
        Me.ButtonON.TabIndex = 2
        Me.ButtonON.TabStop = False
        Me.ButtonON.Text = "CLICK AND POWER ON DEVICE"
        Me.ButtonON.UseVisualStyleBackColor = True
        Me.ButtonON.Visible = False
        '
        'PulsanteClear
        '
        Me.PulsanteClear.BackColor = System.Drawing.Color.White
        Me.PulsanteClear.Location = New System.Drawing.Point(362, 163)
        Me.PulsanteClear.Margin = New System.Windows.Forms.Padding(0)
        Me.PulsanteClear.Name = "PulsanteClear"
        Me.PulsanteClear.SFONDO = CType(resources.GetObject("PulsanteClear.SFONDO"), System.Drawing.Image)
        Me.PulsanteClear.Size = New System.Drawing.Size(48, 48)
        Me.PulsanteClear.TabIndex = 122
        Me.PulsanteClear.TabStop = False
        Me.PulsanteClear.TESTO = "Label1"
        '
        'ProgressBarUpdate
        '
        Me.ProgressBarUpdate.Location = New System.Drawing.Point(71, 170)
        Me.ProgressBarUpdate.Maximum = 420
        Me.ProgressBarUpdate.Name = "ProgressBarUpdate"
        Me.ProgressBarUpdate.Size = New System.Drawing.Size(269, 15)
        Me.ProgressBarUpdate.TabIndex = 123
        '
        'Timer1
        '
        Me.Timer1.Interval = 8000
        '
        'TextBoxPasso
        '
        Me.TextBoxPasso.Location = New System.Drawing.Point(71, 191)
        Me.TextBoxPasso.Name = "TextBoxPasso"
        Me.TextBoxPasso.Size = New System.Drawing.Size(269, 20)
        Me.TextBoxPasso.TabIndex = 124
        Me.TextBoxPasso.TabStop = False
        Me.TextBoxPasso.Text = "0/0"
        Me.TextBoxPasso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Timer2
        '
        Me.Timer2.Interval = 8000
        '
        'FormAT40_UpdateUC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(422, 225)
        Me.Controls.Add(Me.TextBoxPasso)
        Me.Controls.Add(Me.ProgressBarUpdate)
        Me.Controls.Add(Me.PulsanteClear)
        Me.Controls.Add(Me.ButtonON)
        Me.Controls.Add(Me.ButtonOFF)
        Me.Controls.Add(Me.ButtonSelect)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FormAT40_UpdateUC"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Firmware Update"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButtonSelect As System.Windows.Forms.Button
    Friend WithEvents ButtonOFF As System.Windows.Forms.Button
    Friend WithEvents ButtonON As System.Windows.Forms.Button
    Friend WithEvents PulsanteClear As LEM_Controls.Pulsante
    Friend WithEvents ProgressBarUpdate As System.Windows.Forms.ProgressBar
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents TextBoxPasso As System.Windows.Forms.TextBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
End Class
