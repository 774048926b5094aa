<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogAutoLev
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.ComboBoxTarget = New System.Windows.Forms.ComboBox()
        Me.CheckBoxSelect = New System.Windows.Forms.CheckBox()
        Me.CheckBoxLevel = New System.Windows.Forms.CheckBox()
        Me.TextBoxHeader = New System.Windows.Forms.TextBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 129)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(420, 57)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.BackColor = System.Drawing.Color.White
        Me.OK_Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OK_Button.Location = New System.Drawing.Point(60, 8)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(90, 40)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        Me.OK_Button.UseVisualStyleBackColor = False
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.BackColor = System.Drawing.Color.White
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cancel_Button.Location = New System.Drawing.Point(270, 8)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(90, 40)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        Me.Cancel_Button.UseVisualStyleBackColor = False
        '
        'ComboBoxTarget
        '
        Me.ComboBoxTarget.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxTarget.Enabled = False
        Me.ComboBoxTarget.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxTarget.FormattingEnabled = True
        Me.ComboBoxTarget.Items.AddRange(New Object() {"110dBuV ", "109dBuV ", "108dBuV ", "107dBuV ", "106dBuV ", "105dBuV ", "104dBuV", "103dBuV ", "102dBuV ", "101dBuV ", "100dBuV ", "99dBuV ", "98dBuV ", "97dBuV ", "96dBuV ", "95dBuV ", "94dBuV ", "93dBuV ", "92dBuV ", "91dBuV ", "90dBuV "})
        Me.ComboBoxTarget.Location = New System.Drawing.Point(287, 90)
        Me.ComboBoxTarget.Name = "ComboBoxTarget"
        Me.ComboBoxTarget.Size = New System.Drawing.Size(87, 24)
        Me.ComboBoxTarget.TabIndex = 4
        Me.ComboBoxTarget.TabStop = False
        Me.ComboBoxTarget.Text = "110dBuV "
        Me.ComboBoxTarget.Visible = False
        '
        'CheckBoxSelect
        '
        Me.CheckBoxSelect.AutoSize = True
        Me.CheckBoxSelect.Checked = True
        Me.CheckBoxSelect.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSelect.Location = New System.Drawing.Point(148, 66)
        Me.CheckBoxSelect.Name = "CheckBoxSelect"
        Me.CheckBoxSelect.Size = New System.Drawing.Size(121, 20)
        Me.CheckBoxSelect.TabIndex = 5
        Me.CheckBoxSelect.Text = "AUTO-TUNING"
        Me.CheckBoxSelect.UseVisualStyleBackColor = True
        '
        'CheckBoxLevel
        '
        Me.CheckBoxLevel.AutoSize = True
        Me.CheckBoxLevel.Checked = True
        Me.CheckBoxLevel.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxLevel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxLevel.Location = New System.Drawing.Point(148, 92)
        Me.CheckBoxLevel.Name = "CheckBoxLevel"
        Me.CheckBoxLevel.Size = New System.Drawing.Size(133, 20)
        Me.CheckBoxLevel.TabIndex = 6
        Me.CheckBoxLevel.Text = "AUTO-LEVELING"
        Me.CheckBoxLevel.UseVisualStyleBackColor = True
        '
        'TextBoxHeader
        '
        Me.TextBoxHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxHeader.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHeader.Location = New System.Drawing.Point(29, 8)
        Me.TextBoxHeader.Multiline = True
        Me.TextBoxHeader.Name = "TextBoxHeader"
        Me.TextBoxHeader.Size = New System.Drawing.Size(376, 53)
        Me.TextBoxHeader.TabIndex = 7
        Me.TextBoxHeader.Text = "CIAO"
        Me.TextBoxHeader.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(12, 80)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(71, 17)
        Me.CheckBox1.TabIndex = 8
        Me.CheckBox1.Text = "Messaggi"
        Me.CheckBox1.UseVisualStyleBackColor = True
        Me.CheckBox1.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(307, 74)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Inutilizzato"
        Me.Label1.Visible = False
        '
        'DialogAutoLev
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(435, 198)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.TextBoxHeader)
        Me.Controls.Add(Me.CheckBoxLevel)
        Me.Controls.Add(Me.CheckBoxSelect)
        Me.Controls.Add(Me.ComboBoxTarget)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogAutoLev"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "DialogAutoLev"
        Me.TopMost = True
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents ComboBoxTarget As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBoxSelect As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxLevel As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxHeader As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
