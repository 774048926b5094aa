<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDTS300_LowPri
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
        Me.ListBoxServ = New System.Windows.Forms.ListBox()
        Me.ButtonOK = New System.Windows.Forms.Button()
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
        'ListBoxServ
        '
        Me.ListBoxServ.Location = New System.Drawing.Point(12, 40)
        Me.ListBoxServ.Name = "ListBoxServ"
        Me.ListBoxServ.Size = New System.Drawing.Size(400, 212)
        '
        'ButtonOK
        '
        Me.ButtonOK.Location = New System.Drawing.Point(337, 260)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(75, 28)
        Me.ButtonOK.Text = "OK"
        '
        'FormDTS300_LowPri
        '
        Me.ClientSize = New System.Drawing.Size(424, 300)
        Me.Controls.Add(Me.TextBoxHeader)
        Me.Controls.Add(Me.ListBoxServ)
        Me.Controls.Add(Me.ButtonOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FormDTS300_LowPri"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DTS300"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBoxHeader As System.Windows.Forms.TextBox
    Friend WithEvents ListBoxServ As System.Windows.Forms.ListBox
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
End Class
