<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDTS200_Advanced
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDTS200_Advanced))
        Me.PulsanteOK = New LEM_Controls.Pulsante()
        Me.GroupBoxTelealimIN = New System.Windows.Forms.GroupBox()
        Me.TextBoxName = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBoxONID = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TextBoxNID = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TextBoxTSID = New System.Windows.Forms.TextBox()
        Me.PulsanteBack = New LEM_Controls.Pulsante()
        Me.GroupBoxTelealimIN.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'PulsanteOK
        '
        Me.PulsanteOK.BackColor = System.Drawing.Color.Navy
        Me.PulsanteOK.Location = New System.Drawing.Point(363, 72)
        Me.PulsanteOK.Margin = New System.Windows.Forms.Padding(0)
        Me.PulsanteOK.Name = "PulsanteOK"
        Me.PulsanteOK.SFONDO = CType(resources.GetObject("PulsanteOK.SFONDO"), System.Drawing.Image)
        Me.PulsanteOK.Size = New System.Drawing.Size(48, 48)
        Me.PulsanteOK.TabIndex = 100
        Me.PulsanteOK.TabStop = False
        Me.PulsanteOK.TESTO = "SAVE"
        '
        'GroupBoxTelealimIN
        '
        Me.GroupBoxTelealimIN.Controls.Add(Me.TextBoxName)
        Me.GroupBoxTelealimIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxTelealimIN.ForeColor = System.Drawing.Color.White
        Me.GroupBoxTelealimIN.Location = New System.Drawing.Point(12, 12)
        Me.GroupBoxTelealimIN.Name = "GroupBoxTelealimIN"
        Me.GroupBoxTelealimIN.Size = New System.Drawing.Size(333, 51)
        Me.GroupBoxTelealimIN.TabIndex = 100
        Me.GroupBoxTelealimIN.TabStop = False
        Me.GroupBoxTelealimIN.Text = "NETWORK NAME"
        '
        'TextBoxName
        '
        Me.TextBoxName.BackColor = System.Drawing.Color.White
        Me.TextBoxName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxName.Location = New System.Drawing.Point(11, 19)
        Me.TextBoxName.Name = "TextBoxName"
        Me.TextBoxName.Size = New System.Drawing.Size(313, 22)
        Me.TextBoxName.TabIndex = 0
        Me.TextBoxName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBoxONID)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(125, 69)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(107, 51)
        Me.GroupBox1.TabIndex = 100
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ONID"
        '
        'TextBoxONID
        '
        Me.TextBoxONID.BackColor = System.Drawing.Color.White
        Me.TextBoxONID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxONID.Location = New System.Drawing.Point(8, 19)
        Me.TextBoxONID.Name = "TextBoxONID"
        Me.TextBoxONID.Size = New System.Drawing.Size(90, 22)
        Me.TextBoxONID.TabIndex = 2
        Me.TextBoxONID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TextBoxNID)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.White
        Me.GroupBox2.Location = New System.Drawing.Point(12, 69)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(107, 51)
        Me.GroupBox2.TabIndex = 100
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "NetworkID"
        '
        'TextBoxNID
        '
        Me.TextBoxNID.BackColor = System.Drawing.Color.White
        Me.TextBoxNID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNID.Location = New System.Drawing.Point(8, 19)
        Me.TextBoxNID.Name = "TextBoxNID"
        Me.TextBoxNID.Size = New System.Drawing.Size(90, 22)
        Me.TextBoxNID.TabIndex = 1
        Me.TextBoxNID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TextBoxTSID)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.White
        Me.GroupBox3.Location = New System.Drawing.Point(238, 69)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(107, 51)
        Me.GroupBox3.TabIndex = 100
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "TSID"
        '
        'TextBoxTSID
        '
        Me.TextBoxTSID.BackColor = System.Drawing.Color.White
        Me.TextBoxTSID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTSID.Location = New System.Drawing.Point(8, 19)
        Me.TextBoxTSID.Name = "TextBoxTSID"
        Me.TextBoxTSID.Size = New System.Drawing.Size(90, 22)
        Me.TextBoxTSID.TabIndex = 3
        Me.TextBoxTSID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PulsanteBack
        '
        Me.PulsanteBack.BackColor = System.Drawing.Color.Navy
        Me.PulsanteBack.Location = New System.Drawing.Point(363, 15)
        Me.PulsanteBack.Margin = New System.Windows.Forms.Padding(0)
        Me.PulsanteBack.Name = "PulsanteBack"
        Me.PulsanteBack.SFONDO = CType(resources.GetObject("PulsanteBack.SFONDO"), System.Drawing.Image)
        Me.PulsanteBack.Size = New System.Drawing.Size(48, 48)
        Me.PulsanteBack.TabIndex = 100
        Me.PulsanteBack.TabStop = False
        Me.PulsanteBack.TESTO = "Label1"
        '
        'FormDTS200_Advanced
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Navy
        Me.ClientSize = New System.Drawing.Size(424, 131)
        Me.Controls.Add(Me.PulsanteBack)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBoxTelealimIN)
        Me.Controls.Add(Me.PulsanteOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FormDTS200_Advanced"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Advanced Settings"
        Me.TopMost = True
        Me.GroupBoxTelealimIN.ResumeLayout(False)
        Me.GroupBoxTelealimIN.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PulsanteOK As LEM_Controls.Pulsante
    Friend WithEvents GroupBoxTelealimIN As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxName As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxONID As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxNID As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxTSID As System.Windows.Forms.TextBox
    Friend WithEvents PulsanteBack As LEM_Controls.Pulsante
End Class
