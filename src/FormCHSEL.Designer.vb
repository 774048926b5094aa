<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCHSEL
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla con l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormCHSEL))
        Me.TrackBarStart = New System.Windows.Forms.TrackBar()
        Me.TextBoxStart = New System.Windows.Forms.TextBox()
        Me.GroupBoxStart = New System.Windows.Forms.GroupBox()
        Me.GroupBoxStop = New System.Windows.Forms.GroupBox()
        Me.TrackBarStop = New System.Windows.Forms.TrackBar()
        Me.TextBoxStop = New System.Windows.Forms.TextBox()
        Me.TextBoxMSG = New System.Windows.Forms.TextBox()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.ButtonCANCEL = New System.Windows.Forms.Button()
        Me.TextBoxFOOT = New System.Windows.Forms.TextBox()
        Me.PanelCHSEL = New System.Windows.Forms.Panel()
        Me.TextBoxF = New System.Windows.Forms.TextBox()
        CType(Me.TrackBarStart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxStart.SuspendLayout()
        Me.GroupBoxStop.SuspendLayout()
        CType(Me.TrackBarStop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelCHSEL.SuspendLayout()
        Me.SuspendLayout()
        '
        'TrackBarStart
        '
        Me.TrackBarStart.Location = New System.Drawing.Point(6, 39)
        Me.TrackBarStart.Maximum = 49
        Me.TrackBarStart.Name = "TrackBarStart"
        Me.TrackBarStart.Size = New System.Drawing.Size(745, 45)
        Me.TrackBarStart.TabIndex = 0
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
        'GroupBoxStart
        '
        Me.GroupBoxStart.Controls.Add(Me.TrackBarStart)
        Me.GroupBoxStart.Controls.Add(Me.TextBoxStart)
        Me.GroupBoxStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxStart.Location = New System.Drawing.Point(9, 61)
        Me.GroupBoxStart.Name = "GroupBoxStart"
        Me.GroupBoxStart.Size = New System.Drawing.Size(757, 119)
        Me.GroupBoxStart.TabIndex = 2
        Me.GroupBoxStart.TabStop = False
        Me.GroupBoxStart.Text = "START"
        '
        'GroupBoxStop
        '
        Me.GroupBoxStop.Controls.Add(Me.TrackBarStop)
        Me.GroupBoxStop.Controls.Add(Me.TextBoxStop)
        Me.GroupBoxStop.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxStop.Location = New System.Drawing.Point(9, 211)
        Me.GroupBoxStop.Name = "GroupBoxStop"
        Me.GroupBoxStop.Size = New System.Drawing.Size(757, 111)
        Me.GroupBoxStop.TabIndex = 3
        Me.GroupBoxStop.TabStop = False
        Me.GroupBoxStop.Text = "STOP"
        '
        'TrackBarStop
        '
        Me.TrackBarStop.Location = New System.Drawing.Point(6, 30)
        Me.TrackBarStop.Maximum = 49
        Me.TrackBarStop.Name = "TrackBarStop"
        Me.TrackBarStop.Size = New System.Drawing.Size(745, 45)
        Me.TrackBarStop.TabIndex = 0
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
        'TextBoxMSG
        '
        Me.TextBoxMSG.BackColor = System.Drawing.Color.White
        Me.TextBoxMSG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxMSG.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxMSG.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxMSG.Location = New System.Drawing.Point(516, 356)
        Me.TextBoxMSG.Name = "TextBoxMSG"
        Me.TextBoxMSG.ReadOnly = True
        Me.TextBoxMSG.Size = New System.Drawing.Size(146, 28)
        Me.TextBoxMSG.TabIndex = 23
        Me.TextBoxMSG.TabStop = False
        Me.TextBoxMSG.Text = "ITALIANO"
        Me.TextBoxMSG.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ButtonOK
        '
        Me.ButtonOK.FlatAppearance.BorderSize = 0
        Me.ButtonOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonOK.Image = CType(resources.GetObject("ButtonOK.Image"), System.Drawing.Image)
        Me.ButtonOK.Location = New System.Drawing.Point(714, 345)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(46, 46)
        Me.ButtonOK.TabIndex = 25
        Me.ButtonOK.TabStop = False
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'ButtonCANCEL
        '
        Me.ButtonCANCEL.FlatAppearance.BorderSize = 0
        Me.ButtonCANCEL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonCANCEL.Image = CType(resources.GetObject("ButtonCANCEL.Image"), System.Drawing.Image)
        Me.ButtonCANCEL.Location = New System.Drawing.Point(668, 345)
        Me.ButtonCANCEL.Name = "ButtonCANCEL"
        Me.ButtonCANCEL.Size = New System.Drawing.Size(46, 46)
        Me.ButtonCANCEL.TabIndex = 24
        Me.ButtonCANCEL.TabStop = False
        Me.ButtonCANCEL.UseVisualStyleBackColor = True
        '
        'TextBoxFOOT
        '
        Me.TextBoxFOOT.BackColor = System.Drawing.Color.White
        Me.TextBoxFOOT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFOOT.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxFOOT.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFOOT.Location = New System.Drawing.Point(9, 356)
        Me.TextBoxFOOT.Name = "TextBoxFOOT"
        Me.TextBoxFOOT.ReadOnly = True
        Me.TextBoxFOOT.Size = New System.Drawing.Size(523, 28)
        Me.TextBoxFOOT.TabIndex = 26
        Me.TextBoxFOOT.TabStop = False
        Me.TextBoxFOOT.Text = "ITALIANO"
        '
        'PanelCHSEL
        '
        Me.PanelCHSEL.Controls.Add(Me.TextBoxF)
        Me.PanelCHSEL.Controls.Add(Me.GroupBoxStart)
        Me.PanelCHSEL.Controls.Add(Me.TextBoxFOOT)
        Me.PanelCHSEL.Controls.Add(Me.GroupBoxStop)
        Me.PanelCHSEL.Controls.Add(Me.ButtonOK)
        Me.PanelCHSEL.Controls.Add(Me.ButtonCANCEL)
        Me.PanelCHSEL.Controls.Add(Me.TextBoxMSG)
        Me.PanelCHSEL.Location = New System.Drawing.Point(12, 12)
        Me.PanelCHSEL.Name = "PanelCHSEL"
        Me.PanelCHSEL.Size = New System.Drawing.Size(766, 397)
        Me.PanelCHSEL.TabIndex = 28
        '
        'TextBoxF
        '
        Me.TextBoxF.BackColor = System.Drawing.Color.White
        Me.TextBoxF.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxF.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxF.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxF.Location = New System.Drawing.Point(6, 18)
        Me.TextBoxF.Name = "TextBoxF"
        Me.TextBoxF.ReadOnly = True
        Me.TextBoxF.Size = New System.Drawing.Size(757, 37)
        Me.TextBoxF.TabIndex = 27
        Me.TextBoxF.TabStop = False
        Me.TextBoxF.Text = "ITALIANO"
        Me.TextBoxF.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FormCHSEL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(793, 421)
        Me.Controls.Add(Me.PanelCHSEL)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FormCHSEL"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CH"
        Me.TopMost = True
        CType(Me.TrackBarStart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxStart.ResumeLayout(False)
        Me.GroupBoxStart.PerformLayout()
        Me.GroupBoxStop.ResumeLayout(False)
        Me.GroupBoxStop.PerformLayout()
        CType(Me.TrackBarStop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelCHSEL.ResumeLayout(False)
        Me.PanelCHSEL.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TrackBarStart As System.Windows.Forms.TrackBar
    Friend WithEvents TextBoxStart As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxStart As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxStop As System.Windows.Forms.GroupBox
    Friend WithEvents TrackBarStop As System.Windows.Forms.TrackBar
    Friend WithEvents TextBoxStop As System.Windows.Forms.TextBox
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ButtonCANCEL As System.Windows.Forms.Button
    Friend WithEvents TextBoxMSG As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFOOT As System.Windows.Forms.TextBox
    Friend WithEvents PanelCHSEL As System.Windows.Forms.Panel
    Friend WithEvents TextBoxF As System.Windows.Forms.TextBox
End Class
