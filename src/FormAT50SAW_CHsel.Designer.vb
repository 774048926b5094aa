<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAT50SAW_CHsel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormAT50SAW_CHsel))
        Me.TextBoxF = New System.Windows.Forms.TextBox()
        Me.GroupBoxStart = New System.Windows.Forms.GroupBox()
        Me.TrackBarStart = New System.Windows.Forms.TrackBar()
        Me.TextBoxStart = New System.Windows.Forms.TextBox()
        Me.TextBoxFOOT = New System.Windows.Forms.TextBox()
        Me.GroupBoxStop = New System.Windows.Forms.GroupBox()
        Me.TrackBarStop = New System.Windows.Forms.TrackBar()
        Me.TextBoxStop = New System.Windows.Forms.TextBox()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.ButtonCANCEL = New System.Windows.Forms.Button()
        Me.TextBoxMSG = New System.Windows.Forms.TextBox()
        Me.GroupBoxAtten = New System.Windows.Forms.GroupBox()
        Me.TrackBarAtten = New System.Windows.Forms.TrackBar()
        Me.TextBoxAtten = New System.Windows.Forms.TextBox()
        Me.GroupBoxStart.SuspendLayout()
        CType(Me.TrackBarStart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxStop.SuspendLayout()
        CType(Me.TrackBarStop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxAtten.SuspendLayout()
        CType(Me.TrackBarAtten, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextBoxF
        '
        Me.TextBoxF.BackColor = System.Drawing.Color.White
        Me.TextBoxF.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxF.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxF.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxF.Location = New System.Drawing.Point(9, 4)
        Me.TextBoxF.Name = "TextBoxF"
        Me.TextBoxF.ReadOnly = True
        Me.TextBoxF.Size = New System.Drawing.Size(757, 37)
        Me.TextBoxF.TabIndex = 34
        Me.TextBoxF.TabStop = False
        Me.TextBoxF.Text = "ITALIANO"
        Me.TextBoxF.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBoxStart
        '
        Me.GroupBoxStart.Controls.Add(Me.TrackBarStart)
        Me.GroupBoxStart.Controls.Add(Me.TextBoxStart)
        Me.GroupBoxStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxStart.Location = New System.Drawing.Point(12, 47)
        Me.GroupBoxStart.Name = "GroupBoxStart"
        Me.GroupBoxStart.Size = New System.Drawing.Size(757, 119)
        Me.GroupBoxStart.TabIndex = 28
        Me.GroupBoxStart.TabStop = False
        Me.GroupBoxStart.Text = "START"
        '
        'TrackBarStart
        '
        Me.TrackBarStart.Location = New System.Drawing.Point(6, 39)
        Me.TrackBarStart.Maximum = 60
        Me.TrackBarStart.Minimum = 20
        Me.TrackBarStart.Name = "TrackBarStart"
        Me.TrackBarStart.Size = New System.Drawing.Size(745, 45)
        Me.TrackBarStart.TabIndex = 0
        Me.TrackBarStart.Value = 20
        '
        'TextBoxStart
        '
        Me.TextBoxStart.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxStart.Location = New System.Drawing.Point(6, 81)
        Me.TextBoxStart.Name = "TextBoxStart"
        Me.TextBoxStart.Size = New System.Drawing.Size(745, 24)
        Me.TextBoxStart.TabIndex = 1
        Me.TextBoxStart.Text = "OFF"
        Me.TextBoxStart.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxFOOT
        '
        Me.TextBoxFOOT.BackColor = System.Drawing.Color.White
        Me.TextBoxFOOT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFOOT.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxFOOT.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFOOT.Location = New System.Drawing.Point(18, 417)
        Me.TextBoxFOOT.Name = "TextBoxFOOT"
        Me.TextBoxFOOT.ReadOnly = True
        Me.TextBoxFOOT.Size = New System.Drawing.Size(523, 28)
        Me.TextBoxFOOT.TabIndex = 33
        Me.TextBoxFOOT.TabStop = False
        Me.TextBoxFOOT.Text = "ITALIANO"
        Me.TextBoxFOOT.Visible = False
        '
        'GroupBoxStop
        '
        Me.GroupBoxStop.Controls.Add(Me.TrackBarStop)
        Me.GroupBoxStop.Controls.Add(Me.TextBoxStop)
        Me.GroupBoxStop.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxStop.Location = New System.Drawing.Point(12, 172)
        Me.GroupBoxStop.Name = "GroupBoxStop"
        Me.GroupBoxStop.Size = New System.Drawing.Size(757, 111)
        Me.GroupBoxStop.TabIndex = 29
        Me.GroupBoxStop.TabStop = False
        Me.GroupBoxStop.Text = "STOP"
        '
        'TrackBarStop
        '
        Me.TrackBarStop.Location = New System.Drawing.Point(6, 30)
        Me.TrackBarStop.Maximum = 60
        Me.TrackBarStop.Minimum = 20
        Me.TrackBarStop.Name = "TrackBarStop"
        Me.TrackBarStop.Size = New System.Drawing.Size(745, 45)
        Me.TrackBarStop.TabIndex = 0
        Me.TrackBarStop.Value = 20
        '
        'TextBoxStop
        '
        Me.TextBoxStop.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxStop.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxStop.Location = New System.Drawing.Point(6, 81)
        Me.TextBoxStop.Name = "TextBoxStop"
        Me.TextBoxStop.Size = New System.Drawing.Size(745, 24)
        Me.TextBoxStop.TabIndex = 1
        Me.TextBoxStop.Text = "OFF"
        Me.TextBoxStop.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonOK
        '
        Me.ButtonOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonOK.FlatAppearance.BorderSize = 0
        Me.ButtonOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonOK.Image = CType(resources.GetObject("ButtonOK.Image"), System.Drawing.Image)
        Me.ButtonOK.Location = New System.Drawing.Point(723, 406)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(46, 46)
        Me.ButtonOK.TabIndex = 32
        Me.ButtonOK.TabStop = False
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'ButtonCANCEL
        '
        Me.ButtonCANCEL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonCANCEL.FlatAppearance.BorderSize = 0
        Me.ButtonCANCEL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonCANCEL.Image = CType(resources.GetObject("ButtonCANCEL.Image"), System.Drawing.Image)
        Me.ButtonCANCEL.Location = New System.Drawing.Point(677, 406)
        Me.ButtonCANCEL.Name = "ButtonCANCEL"
        Me.ButtonCANCEL.Size = New System.Drawing.Size(46, 46)
        Me.ButtonCANCEL.TabIndex = 31
        Me.ButtonCANCEL.TabStop = False
        Me.ButtonCANCEL.UseVisualStyleBackColor = True
        '
        'TextBoxMSG
        '
        Me.TextBoxMSG.BackColor = System.Drawing.Color.White
        Me.TextBoxMSG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxMSG.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxMSG.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxMSG.Location = New System.Drawing.Point(525, 417)
        Me.TextBoxMSG.Name = "TextBoxMSG"
        Me.TextBoxMSG.ReadOnly = True
        Me.TextBoxMSG.Size = New System.Drawing.Size(146, 28)
        Me.TextBoxMSG.TabIndex = 30
        Me.TextBoxMSG.TabStop = False
        Me.TextBoxMSG.Text = "ITALIANO"
        Me.TextBoxMSG.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBoxAtten
        '
        Me.GroupBoxAtten.Controls.Add(Me.TrackBarAtten)
        Me.GroupBoxAtten.Controls.Add(Me.TextBoxAtten)
        Me.GroupBoxAtten.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxAtten.Location = New System.Drawing.Point(9, 289)
        Me.GroupBoxAtten.Name = "GroupBoxAtten"
        Me.GroupBoxAtten.Size = New System.Drawing.Size(757, 111)
        Me.GroupBoxAtten.TabIndex = 30
        Me.GroupBoxAtten.TabStop = False
        Me.GroupBoxAtten.Text = "ATTEN"
        '
        'TrackBarAtten
        '
        Me.TrackBarAtten.Location = New System.Drawing.Point(6, 30)
        Me.TrackBarAtten.Maximum = 30
        Me.TrackBarAtten.Minimum = -1
        Me.TrackBarAtten.Name = "TrackBarAtten"
        Me.TrackBarAtten.Size = New System.Drawing.Size(745, 45)
        Me.TrackBarAtten.TabIndex = 0
        '
        'TextBoxAtten
        '
        Me.TextBoxAtten.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxAtten.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAtten.Location = New System.Drawing.Point(6, 81)
        Me.TextBoxAtten.Name = "TextBoxAtten"
        Me.TextBoxAtten.Size = New System.Drawing.Size(745, 24)
        Me.TextBoxAtten.TabIndex = 1
        Me.TextBoxAtten.Text = "-0dB"
        Me.TextBoxAtten.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FormAT50SAW_CHsel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(785, 464)
        Me.Controls.Add(Me.GroupBoxAtten)
        Me.Controls.Add(Me.TextBoxF)
        Me.Controls.Add(Me.GroupBoxStart)
        Me.Controls.Add(Me.TextBoxFOOT)
        Me.Controls.Add(Me.GroupBoxStop)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.ButtonCANCEL)
        Me.Controls.Add(Me.TextBoxMSG)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FormAT50SAW_CHsel"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GroupBoxStart.ResumeLayout(False)
        Me.GroupBoxStart.PerformLayout()
        CType(Me.TrackBarStart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxStop.ResumeLayout(False)
        Me.GroupBoxStop.PerformLayout()
        CType(Me.TrackBarStop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxAtten.ResumeLayout(False)
        Me.GroupBoxAtten.PerformLayout()
        CType(Me.TrackBarAtten, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBoxF As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxStart As System.Windows.Forms.GroupBox
    Friend WithEvents TrackBarStart As System.Windows.Forms.TrackBar
    Friend WithEvents TextBoxStart As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFOOT As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxStop As System.Windows.Forms.GroupBox
    Friend WithEvents TrackBarStop As System.Windows.Forms.TrackBar
    Friend WithEvents TextBoxStop As System.Windows.Forms.TextBox
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ButtonCANCEL As System.Windows.Forms.Button
    Friend WithEvents TextBoxMSG As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxAtten As System.Windows.Forms.GroupBox
    Friend WithEvents TrackBarAtten As System.Windows.Forms.TrackBar
    Friend WithEvents TextBoxAtten As System.Windows.Forms.TextBox
End Class
