<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDTS200_UpdateUC
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ButtonSelect = New System.Windows.Forms.Button()
        Me.ButtonON = New System.Windows.Forms.Button()
        Me.PulsanteClear = New LEM_Controls.Pulsante()
        Me.ProgressBarUpdate = New System.Windows.Forms.ProgressBar()
        Me.TextBoxPasso = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'ButtonSelect
        '
        Me.ButtonSelect.Location = New System.Drawing.Point(12, 12)
        Me.ButtonSelect.Name = "ButtonSelect"
        Me.ButtonSelect.Size = New System.Drawing.Size(330, 34)
        Me.ButtonSelect.TabIndex = 0
        Me.ButtonSelect.Text = "1.SELECT FILE"
        '
        'ButtonON
        '
        Me.ButtonON.Location = New System.Drawing.Point(12, 56)
        Me.ButtonON.Name = "ButtonON"
        Me.ButtonON.Size = New System.Drawing.Size(330, 34)
        Me.ButtonON.TabIndex = 1
        Me.ButtonON.Text = "2.START UPDATE"
        Me.ButtonON.Visible = False
        '
        'ProgressBarUpdate
        '
        Me.ProgressBarUpdate.Location = New System.Drawing.Point(12, 100)
        Me.ProgressBarUpdate.Name = "ProgressBarUpdate"
        Me.ProgressBarUpdate.Size = New System.Drawing.Size(398, 23)
        Me.ProgressBarUpdate.TabIndex = 2
        '
        'TextBoxPasso
        '
        Me.TextBoxPasso.Location = New System.Drawing.Point(12, 132)
        Me.TextBoxPasso.Name = "TextBoxPasso"
        Me.TextBoxPasso.ReadOnly = True
        Me.TextBoxPasso.Size = New System.Drawing.Size(398, 20)
        Me.TextBoxPasso.TabIndex = 3
        Me.TextBoxPasso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PulsanteClear
        '
        Me.PulsanteClear.BackColor = System.Drawing.Color.White
        Me.PulsanteClear.Location = New System.Drawing.Point(362, 12)
        Me.PulsanteClear.Margin = New System.Windows.Forms.Padding(0)
        Me.PulsanteClear.Name = "PulsanteClear"
        Me.PulsanteClear.Size = New System.Drawing.Size(48, 48)
        Me.PulsanteClear.TabIndex = 4
        '
        'Timer1
        '
        Me.Timer1.Interval = 8000
        '
        'FormDTS200_UpdateUC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(422, 166)
        Me.Controls.Add(Me.ButtonSelect)
        Me.Controls.Add(Me.ButtonON)
        Me.Controls.Add(Me.ProgressBarUpdate)
        Me.Controls.Add(Me.TextBoxPasso)
        Me.Controls.Add(Me.PulsanteClear)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.ControlBox = False
        Me.Name = "FormDTS200_UpdateUC"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DTS200 FIRMWARE UPDATE"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents ButtonSelect As System.Windows.Forms.Button
    Friend WithEvents ButtonON As System.Windows.Forms.Button
    Friend WithEvents PulsanteClear As LEM_Controls.Pulsante
    Friend WithEvents ProgressBarUpdate As System.Windows.Forms.ProgressBar
    Friend WithEvents TextBoxPasso As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
