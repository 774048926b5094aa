<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDTS200_SR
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDTS200_SR))
        Me.Pulsante1 = New LEM_Controls.Pulsante()
        Me.TextBoxSR = New System.Windows.Forms.TextBox()
        Me.TextBoxFoot = New System.Windows.Forms.TextBox()
        Me.TextBoxHeader = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Pulsante1
        '
        Me.Pulsante1.BackColor = System.Drawing.SystemColors.Control
        Me.Pulsante1.Location = New System.Drawing.Point(424, 53)
        Me.Pulsante1.Margin = New System.Windows.Forms.Padding(0)
        Me.Pulsante1.Name = "Pulsante1"
        Me.Pulsante1.SFONDO = CType(resources.GetObject("Pulsante1.SFONDO"), System.Drawing.Image)
        Me.Pulsante1.Size = New System.Drawing.Size(48, 48)
        Me.Pulsante1.TabIndex = 56
        Me.Pulsante1.TESTO = "Label1"
        '
        'TextBoxSR
        '
        Me.TextBoxSR.BackColor = System.Drawing.Color.White
        Me.TextBoxSR.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSR.Location = New System.Drawing.Point(74, 47)
        Me.TextBoxSR.Name = "TextBoxSR"
        Me.TextBoxSR.ReadOnly = True
        Me.TextBoxSR.Size = New System.Drawing.Size(330, 29)
        Me.TextBoxSR.TabIndex = 53
        Me.TextBoxSR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxFoot
        '
        Me.TextBoxFoot.BackColor = System.Drawing.Color.Silver
        Me.TextBoxFoot.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFoot.Location = New System.Drawing.Point(74, 82)
        Me.TextBoxFoot.Name = "TextBoxFoot"
        Me.TextBoxFoot.ReadOnly = True
        Me.TextBoxFoot.Size = New System.Drawing.Size(330, 29)
        Me.TextBoxFoot.TabIndex = 55
        Me.TextBoxFoot.TabStop = False
        Me.TextBoxFoot.Text = "[ 4000 <-> 40000 ]"
        Me.TextBoxFoot.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHeader
        '
        Me.TextBoxHeader.BackColor = System.Drawing.Color.Silver
        Me.TextBoxHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHeader.Location = New System.Drawing.Point(12, 12)
        Me.TextBoxHeader.Name = "TextBoxHeader"
        Me.TextBoxHeader.ReadOnly = True
        Me.TextBoxHeader.Size = New System.Drawing.Size(473, 29)
        Me.TextBoxHeader.TabIndex = 54
        Me.TextBoxHeader.TabStop = False
        Me.TextBoxHeader.Text = "INSERIRE SYMBOL RATE E PREMERE INVIO"
        Me.TextBoxHeader.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FormSR_DTS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(494, 127)
        Me.Controls.Add(Me.Pulsante1)
        Me.Controls.Add(Me.TextBoxSR)
        Me.Controls.Add(Me.TextBoxFoot)
        Me.Controls.Add(Me.TextBoxHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormSR_DTS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormSR_DTS"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Pulsante1 As LEM_Controls.Pulsante
    Friend WithEvents TextBoxSR As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFoot As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxHeader As System.Windows.Forms.TextBox
End Class
