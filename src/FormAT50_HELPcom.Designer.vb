<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAT50_HELPcom
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PictureBoxAT50 = New System.Windows.Forms.PictureBox()
        Me.LabelHelp = New System.Windows.Forms.Label()
        Me.ButtonOK = New System.Windows.Forms.Button()
        CType(Me.PictureBoxAT50, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBoxAT50
        '
        Me.PictureBoxAT50.Image = My.Resources.Resources.AT50trasp
        Me.PictureBoxAT50.Location = New System.Drawing.Point(12, 12)
        Me.PictureBoxAT50.Name = "PictureBoxAT50"
        Me.PictureBoxAT50.Size = New System.Drawing.Size(130, 130)
        Me.PictureBoxAT50.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxAT50.TabStop = False
        '
        'LabelHelp
        '
        Me.LabelHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LabelHelp.Location = New System.Drawing.Point(155, 12)
        Me.LabelHelp.Name = "LabelHelp"
        Me.LabelHelp.Size = New System.Drawing.Size(420, 170)
        '
        'ButtonOK
        '
        Me.ButtonOK.Location = New System.Drawing.Point(250, 190)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(100, 30)
        Me.ButtonOK.Text = "OK"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'FormAT50_HELPcom
        '
        Me.AcceptButton = Me.ButtonOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(590, 232)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.LabelHelp)
        Me.Controls.Add(Me.PictureBoxAT50)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FormAT50_HELPcom"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CONNECTION INFO"
        Me.TopMost = True
        CType(Me.PictureBoxAT50, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PictureBoxAT50 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelHelp As System.Windows.Forms.Label
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
End Class
