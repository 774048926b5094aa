<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBCM4554_Main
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
        Me.GroupBoxMain = New System.Windows.Forms.GroupBox()
        Me.ButtonREAD = New System.Windows.Forms.Button()
        Me.ButtonWRITE = New System.Windows.Forms.Button()
        Me.ButtonLOAD = New System.Windows.Forms.Button()
        Me.ButtonXML = New System.Windows.Forms.Button()
        Me.ButtonPRINT = New System.Windows.Forms.Button()
        Me.ButtonBACK = New System.Windows.Forms.Button()
        Me.ButtonEXIT = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.GroupBoxMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBoxMain
        '
        Me.GroupBoxMain.Location = New System.Drawing.Point(12, 12)
        Me.GroupBoxMain.Name = "GroupBoxMain"
        Me.GroupBoxMain.Size = New System.Drawing.Size(672, 190)
        Me.GroupBoxMain.TabIndex = 0
        Me.GroupBoxMain.TabStop = False
        Me.GroupBoxMain.Text = "BCM4554"
        '
        'Buttons: image above the caption
        '
        Dim x As Integer = 12
        For Each b As System.Windows.Forms.Button In {Me.ButtonREAD, Me.ButtonWRITE, Me.ButtonLOAD, Me.ButtonXML, Me.ButtonPRINT, Me.ButtonBACK, Me.ButtonEXIT}
            b.Location = New System.Drawing.Point(x, 214)
            b.Size = New System.Drawing.Size(90, 112)
            b.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
            b.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            b.FlatAppearance.BorderSize = 0
            Me.Controls.Add(b)
            x += 97
        Next
        Me.ButtonREAD.Name = "ButtonREAD"
        Me.ButtonWRITE.Name = "ButtonWRITE"
        Me.ButtonWRITE.Enabled = False
        Me.ButtonLOAD.Name = "ButtonLOAD"
        Me.ButtonXML.Name = "ButtonXML"
        Me.ButtonXML.Enabled = False
        Me.ButtonPRINT.Name = "ButtonPRINT"
        Me.ButtonBACK.Name = "ButtonBACK"
        Me.ButtonEXIT.Name = "ButtonEXIT"
        '
        'FormBCM4554_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(696, 338)
        Me.Controls.Add(Me.GroupBoxMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FormBCM4554_Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BCM4554"
        Me.GroupBoxMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBoxMain As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonREAD As System.Windows.Forms.Button
    Friend WithEvents ButtonWRITE As System.Windows.Forms.Button
    Friend WithEvents ButtonLOAD As System.Windows.Forms.Button
    Friend WithEvents ButtonXML As System.Windows.Forms.Button
    Friend WithEvents ButtonPRINT As System.Windows.Forms.Button
    Friend WithEvents ButtonBACK As System.Windows.Forms.Button
    Friend WithEvents ButtonEXIT As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog

End Class
