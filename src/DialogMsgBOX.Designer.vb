<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogMsgBOX
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not components Is Nothing Then
                    components.Dispose()
                End If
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
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.TextBoxMsg = New System.Windows.Forms.TextBox()
        Me.ComboBoxTarget = New System.Windows.Forms.ComboBox()
        Me.TextBoxTarget = New System.Windows.Forms.TextBox()
        Me.ButtonSI = New System.Windows.Forms.Button()
        Me.ButtonNO = New System.Windows.Forms.Button()
        Me.ButtonAnnulla = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.BackColor = System.Drawing.Color.Gainsboro
        Me.OK_Button.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.OK_Button.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OK_Button.Location = New System.Drawing.Point(12, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(115, 27)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.TabStop = False
        Me.OK_Button.Text = "SI"
        Me.OK_Button.UseVisualStyleBackColor = False
        Me.OK_Button.Visible = False
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.BackColor = System.Drawing.Color.Gainsboro
        Me.Cancel_Button.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.No
        Me.Cancel_Button.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Cancel_Button.Location = New System.Drawing.Point(685, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(115, 27)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.TabStop = False
        Me.Cancel_Button.Text = "NO"
        Me.Cancel_Button.UseVisualStyleBackColor = False
        Me.Cancel_Button.Visible = False
        '
        'TextBoxMsg
        '
        Me.TextBoxMsg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxMsg.Location = New System.Drawing.Point(12, 7)
        Me.TextBoxMsg.Multiline = True
        Me.TextBoxMsg.Name = "TextBoxMsg"
        Me.TextBoxMsg.Size = New System.Drawing.Size(788, 22)
        Me.TextBoxMsg.TabIndex = 1
        Me.TextBoxMsg.TabStop = False
        Me.TextBoxMsg.Text = "PROCEDO CON L'AUTOLEVELING?"
        Me.TextBoxMsg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ComboBoxTarget
        '
        Me.ComboBoxTarget.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxTarget.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxTarget.FormattingEnabled = True
        Me.ComboBoxTarget.Items.AddRange(New Object() {"110dB/uV ", "109dB/uV ", "108dB/uV ", "107dB/uV ", "106dB/uV ", "105dB/uV ", "104dB/uV", "103dB/uV ", "102dB/uV ", "101dB/uV ", "100dB/uV ", "99dB/uV ", "98dB/uV ", "97dB/uV ", "96dB/uV ", "95dB/uV ", "94dB/uV ", "93dB/uV ", "92dB/uV ", "91dB/uV ", "90dB/uV "})
        Me.ComboBoxTarget.Location = New System.Drawing.Point(412, 63)
        Me.ComboBoxTarget.Name = "ComboBoxTarget"
        Me.ComboBoxTarget.Size = New System.Drawing.Size(87, 24)
        Me.ComboBoxTarget.TabIndex = 3
        Me.ComboBoxTarget.TabStop = False
        Me.ComboBoxTarget.Text = "110dB/uV "
        '
        'TextBoxTarget
        '
        Me.TextBoxTarget.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxTarget.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTarget.Location = New System.Drawing.Point(306, 63)
        Me.TextBoxTarget.Multiline = True
        Me.TextBoxTarget.Name = "TextBoxTarget"
        Me.TextBoxTarget.Size = New System.Drawing.Size(100, 24)
        Me.TextBoxTarget.TabIndex = 2
        Me.TextBoxTarget.TabStop = False
        Me.TextBoxTarget.Text = "TARGET"
        Me.TextBoxTarget.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonSI
        '
        Me.ButtonSI.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonSI.Location = New System.Drawing.Point(269, 30)
        Me.ButtonSI.Name = "ButtonSI"
        Me.ButtonSI.Size = New System.Drawing.Size(115, 27)
        Me.ButtonSI.TabIndex = 4
        Me.ButtonSI.Text = "SI"
        Me.ButtonSI.UseVisualStyleBackColor = True
        '
        'ButtonNO
        '
        Me.ButtonNO.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonNO.Location = New System.Drawing.Point(437, 30)
        Me.ButtonNO.Name = "ButtonNO"
        Me.ButtonNO.Size = New System.Drawing.Size(115, 27)
        Me.ButtonNO.TabIndex = 5
        Me.ButtonNO.Text = "NO"
        Me.ButtonNO.UseVisualStyleBackColor = True
        '
        'ButtonAnnulla
        '
        Me.ButtonAnnulla.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonAnnulla.Location = New System.Drawing.Point(269, 7)
        Me.ButtonAnnulla.Name = "ButtonAnnulla"
        Me.ButtonAnnulla.Size = New System.Drawing.Size(283, 50)
        Me.ButtonAnnulla.TabIndex = 6
        Me.ButtonAnnulla.TabStop = False
        Me.ButtonAnnulla.Text = "ANNULLA"
        Me.ButtonAnnulla.UseVisualStyleBackColor = True
        Me.ButtonAnnulla.Visible = False
        '
        'DialogMsgBOX
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(812, 95)
        Me.Controls.Add(Me.ButtonAnnulla)
        Me.Controls.Add(Me.ButtonNO)
        Me.Controls.Add(Me.ButtonSI)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.ComboBoxTarget)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.TextBoxTarget)
        Me.Controls.Add(Me.TextBoxMsg)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogMsgBOX"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
    Friend WithEvents TextBoxMsg As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxTarget As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxTarget As System.Windows.Forms.TextBox
    Friend WithEvents ButtonSI As System.Windows.Forms.Button
    Friend WithEvents ButtonNO As System.Windows.Forms.Button
    Friend WithEvents ButtonAnnulla As System.Windows.Forms.Button

End Class
