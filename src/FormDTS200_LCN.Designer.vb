<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDTS200_LCN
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDTS200_LCN))
        Me.Pulsante1 = New LEM_Controls.Pulsante()
        Me.TextBoxLCN = New System.Windows.Forms.TextBox()
        Me.TextBoxFoot = New System.Windows.Forms.TextBox()
        Me.TextBoxHeader = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Pulsante1
        '
        Me.Pulsante1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Pulsante1.Location = New System.Drawing.Point(339, 54)
        Me.Pulsante1.Margin = New System.Windows.Forms.Padding(0)
        Me.Pulsante1.Name = "Pulsante1"
        Me.Pulsante1.SFONDO = CType(resources.GetObject("Pulsante1.SFONDO"), System.Drawing.Image)
        Me.Pulsante1.Size = New System.Drawing.Size(48, 48)
        Me.Pulsante1.TabIndex = 56
        Me.Pulsante1.TabStop = False
        Me.Pulsante1.TESTO = "Label1"
        '
        'TextBoxLCN
        '
        Me.TextBoxLCN.BackColor = System.Drawing.Color.White
        Me.TextBoxLCN.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLCN.Location = New System.Drawing.Point(129, 47)
        Me.TextBoxLCN.Name = "TextBoxLCN"
        Me.TextBoxLCN.ReadOnly = True
        Me.TextBoxLCN.Size = New System.Drawing.Size(177, 29)
        Me.TextBoxLCN.TabIndex = 53
        Me.TextBoxLCN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxFoot
        '
        Me.TextBoxFoot.BackColor = System.Drawing.Color.Yellow
        Me.TextBoxFoot.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFoot.Location = New System.Drawing.Point(129, 82)
        Me.TextBoxFoot.Name = "TextBoxFoot"
        Me.TextBoxFoot.ReadOnly = True
        Me.TextBoxFoot.Size = New System.Drawing.Size(177, 29)
        Me.TextBoxFoot.TabIndex = 55
        Me.TextBoxFoot.TabStop = False
        Me.TextBoxFoot.Text = "[1-999]"
        Me.TextBoxFoot.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHeader
        '
        Me.TextBoxHeader.BackColor = System.Drawing.Color.Yellow
        Me.TextBoxHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHeader.Location = New System.Drawing.Point(12, 10)
        Me.TextBoxHeader.Name = "TextBoxHeader"
        Me.TextBoxHeader.ReadOnly = True
        Me.TextBoxHeader.Size = New System.Drawing.Size(417, 29)
        Me.TextBoxHeader.TabIndex = 54
        Me.TextBoxHeader.TabStop = False
        Me.TextBoxHeader.Text = "INSERIRE LCN E PREMERE INVIO"
        Me.TextBoxHeader.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FormLCN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(442, 128)
        Me.Controls.Add(Me.Pulsante1)
        Me.Controls.Add(Me.TextBoxLCN)
        Me.Controls.Add(Me.TextBoxFoot)
        Me.Controls.Add(Me.TextBoxHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormLCN"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LCN"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Pulsante1 As LEM_Controls.Pulsante
    Friend WithEvents TextBoxLCN As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFoot As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxHeader As System.Windows.Forms.TextBox
End Class
