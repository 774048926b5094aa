<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBCM4554_Print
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBoxData = New System.Windows.Forms.GroupBox()
        Me.GroupBoxButtons = New System.Windows.Forms.GroupBox()
        Me.TextBoxData = New System.Windows.Forms.TextBox()
        Me.TextBoxNOTE = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBoxCLIENTE = New System.Windows.Forms.TextBox()
        Me.TextBoxLUOGO = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBoxINSTALL = New System.Windows.Forms.TextBox()
        Me.PictureBoxCFG = New System.Windows.Forms.PictureBox()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.GroupBoxData.SuspendLayout()
        CType(Me.PictureBoxCFG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBoxData
        '
        Me.GroupBoxData.Controls.Add(Me.GroupBoxButtons)
        Me.GroupBoxData.Controls.Add(Me.TextBoxData)
        Me.GroupBoxData.Controls.Add(Me.TextBoxNOTE)
        Me.GroupBoxData.Controls.Add(Me.TextBox1)
        Me.GroupBoxData.Controls.Add(Me.TextBox7)
        Me.GroupBoxData.Controls.Add(Me.TextBoxCLIENTE)
        Me.GroupBoxData.Controls.Add(Me.TextBoxLUOGO)
        Me.GroupBoxData.Controls.Add(Me.TextBox4)
        Me.GroupBoxData.Controls.Add(Me.TextBox6)
        Me.GroupBoxData.Controls.Add(Me.TextBoxINSTALL)
        Me.GroupBoxData.Location = New System.Drawing.Point(12, 3)
        Me.GroupBoxData.Name = "GroupBoxData"
        Me.GroupBoxData.Size = New System.Drawing.Size(860, 131)
        Me.GroupBoxData.TabIndex = 0
        Me.GroupBoxData.TabStop = False
        '
        'GroupBoxButtons
        '
        Me.GroupBoxButtons.Location = New System.Drawing.Point(700, 12)
        Me.GroupBoxButtons.Name = "GroupBoxButtons"
        Me.GroupBoxButtons.Size = New System.Drawing.Size(154, 76)
        Me.GroupBoxButtons.TabIndex = 52
        Me.GroupBoxButtons.TabStop = False
        '
        'TextBoxData
        '
        Me.TextBoxData.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxData.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxData.ForeColor = System.Drawing.Color.Black
        Me.TextBoxData.Location = New System.Drawing.Point(700, 101)
        Me.TextBoxData.Name = "TextBoxData"
        Me.TextBoxData.Size = New System.Drawing.Size(154, 17)
        Me.TextBoxData.TabIndex = 51
        Me.TextBoxData.TabStop = False
        Me.TextBoxData.Text = "TESTO"
        Me.TextBoxData.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxNOTE
        '
        Me.TextBoxNOTE.BackColor = System.Drawing.Color.White
        Me.TextBoxNOTE.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxNOTE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNOTE.Location = New System.Drawing.Point(361, 28)
        Me.TextBoxNOTE.Name = "TextBoxNOTE"
        Me.TextBoxNOTE.ReadOnly = True
        Me.TextBoxNOTE.Size = New System.Drawing.Size(87, 15)
        Me.TextBoxNOTE.TabIndex = 15
        Me.TextBoxNOTE.TabStop = False
        Me.TextBoxNOTE.Text = "NOTE"
        Me.TextBoxNOTE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(139, 19)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(216, 29)
        Me.TextBox1.TabIndex = 8
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox7
        '
        Me.TextBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.Location = New System.Drawing.Point(461, 19)
        Me.TextBox7.Multiline = True
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(233, 99)
        Me.TextBox7.TabIndex = 12
        '
        'TextBoxCLIENTE
        '
        Me.TextBoxCLIENTE.BackColor = System.Drawing.Color.White
        Me.TextBoxCLIENTE.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCLIENTE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCLIENTE.Location = New System.Drawing.Point(7, 28)
        Me.TextBoxCLIENTE.Name = "TextBoxCLIENTE"
        Me.TextBoxCLIENTE.ReadOnly = True
        Me.TextBoxCLIENTE.Size = New System.Drawing.Size(126, 15)
        Me.TextBoxCLIENTE.TabIndex = 10
        Me.TextBoxCLIENTE.TabStop = False
        Me.TextBoxCLIENTE.Text = "CLIENTE"
        Me.TextBoxCLIENTE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxLUOGO
        '
        Me.TextBoxLUOGO.BackColor = System.Drawing.Color.White
        Me.TextBoxLUOGO.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxLUOGO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLUOGO.Location = New System.Drawing.Point(7, 98)
        Me.TextBoxLUOGO.Name = "TextBoxLUOGO"
        Me.TextBoxLUOGO.ReadOnly = True
        Me.TextBoxLUOGO.Size = New System.Drawing.Size(126, 15)
        Me.TextBoxLUOGO.TabIndex = 14
        Me.TextBoxLUOGO.TabStop = False
        Me.TextBoxLUOGO.Text = "LUOGO"
        Me.TextBoxLUOGO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(139, 54)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(216, 29)
        Me.TextBox4.TabIndex = 9
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox6
        '
        Me.TextBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.Location = New System.Drawing.Point(139, 89)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(216, 29)
        Me.TextBox6.TabIndex = 11
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxINSTALL
        '
        Me.TextBoxINSTALL.BackColor = System.Drawing.Color.White
        Me.TextBoxINSTALL.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxINSTALL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxINSTALL.Location = New System.Drawing.Point(7, 63)
        Me.TextBoxINSTALL.Name = "TextBoxINSTALL"
        Me.TextBoxINSTALL.ReadOnly = True
        Me.TextBoxINSTALL.Size = New System.Drawing.Size(126, 15)
        Me.TextBoxINSTALL.TabIndex = 13
        Me.TextBoxINSTALL.TabStop = False
        Me.TextBoxINSTALL.Text = "INSTALLATORE"
        Me.TextBoxINSTALL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PictureBoxCFG
        '
        Me.PictureBoxCFG.Location = New System.Drawing.Point(12, 140)
        Me.PictureBoxCFG.Name = "PictureBoxCFG"
        Me.PictureBoxCFG.Size = New System.Drawing.Size(860, 380)
        Me.PictureBoxCFG.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxCFG.TabIndex = 0
        Me.PictureBoxCFG.TabStop = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        Me.PrintDialog1.UseEXDialog = True
        '
        'FormBCM4554_Print
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(884, 529)
        Me.Controls.Add(Me.PictureBoxCFG)
        Me.Controls.Add(Me.GroupBoxData)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FormBCM4554_Print"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GroupBoxData.ResumeLayout(False)
        Me.GroupBoxData.PerformLayout()
        CType(Me.PictureBoxCFG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBoxData As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBoxCFG As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxNOTE As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCLIENTE As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLUOGO As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxINSTALL As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxButtons As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxData As System.Windows.Forms.TextBox
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
End Class
