<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDTS300_Wait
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
        Me.ProgressBarWait = New System.Windows.Forms.ProgressBar()
        Me.SuspendLayout()
        '
        'ProgressBarWait
        '
        Me.ProgressBarWait.Location = New System.Drawing.Point(12, 12)
        Me.ProgressBarWait.Name = "ProgressBarWait"
        Me.ProgressBarWait.Size = New System.Drawing.Size(301, 23)
        Me.ProgressBarWait.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        '
        'FormDTS300_Wait
        '
        Me.ClientSize = New System.Drawing.Size(325, 48)
        Me.ControlBox = False
        Me.Controls.Add(Me.ProgressBarWait)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FormDTS300_Wait"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DTS300"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ProgressBarWait As System.Windows.Forms.ProgressBar
End Class
