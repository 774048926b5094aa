<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDTS200_FreqIN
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDTS200_FreqIN))
        Me.TextBoxHeader = New System.Windows.Forms.TextBox()
        Me.TextBoxFoot = New System.Windows.Forms.TextBox()
        Me.TextBoxFreq = New System.Windows.Forms.TextBox()
        Me.Pulsante1 = New LEM_Controls.Pulsante()
        Me.SuspendLayout()
        '
        'TextBoxHeader
        '
        Me.TextBoxHeader.BackColor = System.Drawing.Color.Yellow
        Me.TextBoxHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHeader.Location = New System.Drawing.Point(9, 12)
        Me.TextBoxHeader.Name = "TextBoxHeader"
        Me.TextBoxHeader.ReadOnly = True
        Me.TextBoxHeader.Size = New System.Drawing.Size(501, 29)
        Me.TextBoxHeader.TabIndex = 49
        Me.TextBoxHeader.TabStop = False
        Me.TextBoxHeader.Text = "INSERIRE FREQUENZA IN MHZ E PREMERE INVIO"
        Me.TextBoxHeader.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxFoot
        '
        Me.TextBoxFoot.BackColor = System.Drawing.Color.Yellow
        Me.TextBoxFoot.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFoot.Location = New System.Drawing.Point(96, 88)
        Me.TextBoxFoot.Name = "TextBoxFoot"
        Me.TextBoxFoot.ReadOnly = True
        Me.TextBoxFoot.Size = New System.Drawing.Size(330, 29)
        Me.TextBoxFoot.TabIndex = 50
        Me.TextBoxFoot.TabStop = False
        Me.TextBoxFoot.Text = "SERVICES"
        Me.TextBoxFoot.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxFreq
        '
        Me.TextBoxFreq.BackColor = System.Drawing.Color.White
        Me.TextBoxFreq.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFreq.Location = New System.Drawing.Point(96, 53)
        Me.TextBoxFreq.Name = "TextBoxFreq"
        Me.TextBoxFreq.ReadOnly = True
        Me.TextBoxFreq.Size = New System.Drawing.Size(330, 29)
        Me.TextBoxFreq.TabIndex = 1
        Me.TextBoxFreq.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Pulsante1
        '
        Me.Pulsante1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Pulsante1.Location = New System.Drawing.Point(446, 59)
        Me.Pulsante1.Margin = New System.Windows.Forms.Padding(0)
        Me.Pulsante1.Name = "Pulsante1"
        Me.Pulsante1.SFONDO = CType(resources.GetObject("Pulsante1.SFONDO"), System.Drawing.Image)
        Me.Pulsante1.Size = New System.Drawing.Size(48, 48)
        Me.Pulsante1.TabIndex = 52
        Me.Pulsante1.TESTO = "Label1"
        '
        'FormDTSfreqin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(521, 129)
        Me.Controls.Add(Me.Pulsante1)
        Me.Controls.Add(Me.TextBoxFreq)
        Me.Controls.Add(Me.TextBoxFoot)
        Me.Controls.Add(Me.TextBoxHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormDTSfreqin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormDTSfreqin"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBoxHeader As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFoot As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFreq As System.Windows.Forms.TextBox
    Friend WithEvents Pulsante1 As LEM_Controls.Pulsante
End Class
