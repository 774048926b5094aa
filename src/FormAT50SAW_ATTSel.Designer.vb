<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAT50SAW_ATTSel
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormAT50SAW_ATTSel))
        Me.GroupBoxAtten = New System.Windows.Forms.GroupBox
        Me.TrackBarAtten = New System.Windows.Forms.TrackBar
        Me.TextBoxAtten = New System.Windows.Forms.TextBox
        Me.TextBoxF = New System.Windows.Forms.TextBox
        Me.ButtonOK = New System.Windows.Forms.Button
        Me.ButtonCANCEL = New System.Windows.Forms.Button
        Me.TextBoxMSG = New System.Windows.Forms.TextBox
        Me.GroupBoxAtten.SuspendLayout()
        CType(Me.TrackBarAtten, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBoxAtten
        '
        Me.GroupBoxAtten.Controls.Add(Me.TrackBarAtten)
        Me.GroupBoxAtten.Controls.Add(Me.TextBoxAtten)
        Me.GroupBoxAtten.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxAtten.Location = New System.Drawing.Point(12, 55)
        Me.GroupBoxAtten.Name = "GroupBoxAtten"
        Me.GroupBoxAtten.Size = New System.Drawing.Size(757, 111)
        Me.GroupBoxAtten.TabIndex = 36
        Me.GroupBoxAtten.TabStop = False
        Me.GroupBoxAtten.Text = "ATTEN"
        '
        'TrackBarAtten
        '
        Me.TrackBarAtten.Location = New System.Drawing.Point(6, 30)
        Me.TrackBarAtten.Maximum = 30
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
        'TextBoxF
        '
        Me.TextBoxF.BackColor = System.Drawing.Color.White
        Me.TextBoxF.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxF.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxF.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxF.Location = New System.Drawing.Point(12, 12)
        Me.TextBoxF.Name = "TextBoxF"
        Me.TextBoxF.ReadOnly = True
        Me.TextBoxF.Size = New System.Drawing.Size(757, 37)
        Me.TextBoxF.TabIndex = 39
        Me.TextBoxF.TabStop = False
        Me.TextBoxF.Text = "ITALIANO"
        Me.TextBoxF.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonOK
        '
        Me.ButtonOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonOK.FlatAppearance.BorderSize = 0
        Me.ButtonOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonOK.Image = CType(resources.GetObject("ButtonOK.Image"), System.Drawing.Image)
        Me.ButtonOK.Location = New System.Drawing.Point(726, 172)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(46, 46)
        Me.ButtonOK.TabIndex = 38
        Me.ButtonOK.TabStop = False
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'ButtonCANCEL
        '
        Me.ButtonCANCEL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonCANCEL.FlatAppearance.BorderSize = 0
        Me.ButtonCANCEL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonCANCEL.Image = CType(resources.GetObject("ButtonCANCEL.Image"), System.Drawing.Image)
        Me.ButtonCANCEL.Location = New System.Drawing.Point(680, 172)
        Me.ButtonCANCEL.Name = "ButtonCANCEL"
        Me.ButtonCANCEL.Size = New System.Drawing.Size(46, 46)
        Me.ButtonCANCEL.TabIndex = 37
        Me.ButtonCANCEL.TabStop = False
        Me.ButtonCANCEL.UseVisualStyleBackColor = True
        '
        'TextBoxMSG
        '
        Me.TextBoxMSG.BackColor = System.Drawing.Color.White
        Me.TextBoxMSG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxMSG.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxMSG.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxMSG.Location = New System.Drawing.Point(528, 183)
        Me.TextBoxMSG.Name = "TextBoxMSG"
        Me.TextBoxMSG.ReadOnly = True
        Me.TextBoxMSG.Size = New System.Drawing.Size(146, 28)
        Me.TextBoxMSG.TabIndex = 35
        Me.TextBoxMSG.TabStop = False
        Me.TextBoxMSG.Text = "ITALIANO"
        Me.TextBoxMSG.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'FormAT50SAW_ATTSel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(784, 239)
        Me.Controls.Add(Me.GroupBoxAtten)
        Me.Controls.Add(Me.TextBoxF)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.ButtonCANCEL)
        Me.Controls.Add(Me.TextBoxMSG)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FormAT50SAW_ATTSel"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GroupBoxAtten.ResumeLayout(False)
        Me.GroupBoxAtten.PerformLayout()
        CType(Me.TrackBarAtten, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBoxAtten As System.Windows.Forms.GroupBox
    Friend WithEvents TrackBarAtten As System.Windows.Forms.TrackBar
    Friend WithEvents TextBoxAtten As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxF As System.Windows.Forms.TextBox
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ButtonCANCEL As System.Windows.Forms.Button
    Friend WithEvents TextBoxMSG As System.Windows.Forms.TextBox
End Class
