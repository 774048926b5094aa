<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDTS200_Wait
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
        Me.LabelWait = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'LabelWait
        '
        Me.LabelWait.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelWait.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold)
        Me.LabelWait.Name = "LabelWait"
        Me.LabelWait.Text = "PLEASE WAIT..."
        Me.LabelWait.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FormDTS200_Wait
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(260, 70)
        Me.Controls.Add(Me.LabelWait)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.ControlBox = False
        Me.Name = "FormDTS200_Wait"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DTS200"
        Me.TopMost = True
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents LabelWait As System.Windows.Forms.Label
End Class
