<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDTS300_SR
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
        Me.TextBoxHeader = New System.Windows.Forms.TextBox()
        Me.TextBoxSR = New System.Windows.Forms.TextBox()
        Me.TextBoxFoot = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'TextBoxHeader
        '
        Me.TextBoxHeader.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TextBoxHeader.Location = New System.Drawing.Point(12, 12)
        Me.TextBoxHeader.Name = "TextBoxHeader"
        Me.TextBoxHeader.ReadOnly = True
        Me.TextBoxHeader.Size = New System.Drawing.Size(400, 20)
        Me.TextBoxHeader.TabStop = False
        Me.TextBoxHeader.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxSR
        '
        Me.TextBoxSR.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!)
        Me.TextBoxSR.Location = New System.Drawing.Point(112, 42)
        Me.TextBoxSR.MaxLength = 5
        Me.TextBoxSR.Name = "TextBoxSR"
        Me.TextBoxSR.Size = New System.Drawing.Size(200, 29)
        Me.TextBoxSR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxFoot
        '
        Me.TextBoxFoot.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFoot.Location = New System.Drawing.Point(112, 80)
        Me.TextBoxFoot.Name = "TextBoxFoot"
        Me.TextBoxFoot.ReadOnly = True
        Me.TextBoxFoot.Size = New System.Drawing.Size(200, 20)
        Me.TextBoxFoot.TabStop = False
        Me.TextBoxFoot.Text = "[ 4000 <-> 40000 ]"
        Me.TextBoxFoot.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FormDTS300_SR
        '
        Me.ClientSize = New System.Drawing.Size(424, 110)
        Me.Controls.Add(Me.TextBoxHeader)
        Me.Controls.Add(Me.TextBoxSR)
        Me.Controls.Add(Me.TextBoxFoot)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FormDTS300_SR"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SYMBOL RATE"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBoxHeader As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSR As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFoot As System.Windows.Forms.TextBox
End Class
