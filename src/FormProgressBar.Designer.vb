<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormProgressBar
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.TextBoxStep = New System.Windows.Forms.TextBox()
        Me.TextBoxBytes = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(12, 12)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(477, 23)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 0
        '
        'TextBoxStep
        '
        Me.TextBoxStep.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.TextBoxStep.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxStep.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxStep.ForeColor = System.Drawing.Color.White
        Me.TextBoxStep.Location = New System.Drawing.Point(129, 41)
        Me.TextBoxStep.Name = "TextBoxStep"
        Me.TextBoxStep.Size = New System.Drawing.Size(245, 22)
        Me.TextBoxStep.TabIndex = 1
        Me.TextBoxStep.TabStop = False
        Me.TextBoxStep.Text = "0/0"
        Me.TextBoxStep.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxBytes
        '
        Me.TextBoxBytes.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.TextBoxBytes.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxBytes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxBytes.ForeColor = System.Drawing.Color.White
        Me.TextBoxBytes.Location = New System.Drawing.Point(356, 49)
        Me.TextBoxBytes.Name = "TextBoxBytes"
        Me.TextBoxBytes.Size = New System.Drawing.Size(133, 13)
        Me.TextBoxBytes.TabIndex = 2
        Me.TextBoxBytes.TabStop = False
        Me.TextBoxBytes.Text = "1000 bytes"
        Me.TextBoxBytes.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'FormProgressBar
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(501, 78)
        Me.Controls.Add(Me.TextBoxBytes)
        Me.Controls.Add(Me.TextBoxStep)
        Me.Controls.Add(Me.ProgressBar1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormProgressBar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormProgressBar"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents TextBoxStep As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBytes As System.Windows.Forms.TextBox
End Class
