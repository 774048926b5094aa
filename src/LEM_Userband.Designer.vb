<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LEM_Userband
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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
        Me.components = New System.ComponentModel.Container()
        Me.ButtonSETub = New System.Windows.Forms.Button()
        Me.TextBoxS1 = New System.Windows.Forms.TextBox()
        Me.TextBoxCHin = New System.Windows.Forms.TextBox()
        Me.TextBoxCHout = New System.Windows.Forms.TextBox()
        Me.TextBoxS2 = New System.Windows.Forms.TextBox()
        Me.TextBoxS3 = New System.Windows.Forms.TextBox()
        Me.TextBoxCHatten = New System.Windows.Forms.TextBox()
        Me.PictureBoxWarning = New System.Windows.Forms.PictureBox()
        Me.TextBoxClick2set = New System.Windows.Forms.TextBox()
        Me.TimerW = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PictureBoxWarning, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonSETub
        '
        Me.ButtonSETub.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonSETub.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSETub.Location = New System.Drawing.Point(3, 3)
        Me.ButtonSETub.Name = "ButtonSETub"
        Me.ButtonSETub.Size = New System.Drawing.Size(85, 27)
        Me.ButtonSETub.TabIndex = 1
        Me.ButtonSETub.Text = "UB1"
        Me.ButtonSETub.UseVisualStyleBackColor = True
        '
        'TextBoxS1
        '
        Me.TextBoxS1.BackColor = System.Drawing.Color.White
        Me.TextBoxS1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxS1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxS1.Location = New System.Drawing.Point(4, 31)
        Me.TextBoxS1.Name = "TextBoxS1"
        Me.TextBoxS1.ReadOnly = True
        Me.TextBoxS1.Size = New System.Drawing.Size(82, 15)
        Me.TextBoxS1.TabIndex = 3
        Me.TextBoxS1.Text = "IN"
        Me.TextBoxS1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxCHin
        '
        Me.TextBoxCHin.BackColor = System.Drawing.Color.White
        Me.TextBoxCHin.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCHin.Location = New System.Drawing.Point(3, 47)
        Me.TextBoxCHin.Name = "TextBoxCHin"
        Me.TextBoxCHin.ReadOnly = True
        Me.TextBoxCHin.Size = New System.Drawing.Size(82, 26)
        Me.TextBoxCHin.TabIndex = 4
        Me.TextBoxCHin.Text = "474"
        Me.TextBoxCHin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxCHout
        '
        Me.TextBoxCHout.BackColor = System.Drawing.Color.White
        Me.TextBoxCHout.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCHout.Location = New System.Drawing.Point(3, 97)
        Me.TextBoxCHout.Name = "TextBoxCHout"
        Me.TextBoxCHout.ReadOnly = True
        Me.TextBoxCHout.Size = New System.Drawing.Size(82, 26)
        Me.TextBoxCHout.TabIndex = 6
        Me.TextBoxCHout.Text = "858"
        Me.TextBoxCHout.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxS2
        '
        Me.TextBoxS2.BackColor = System.Drawing.Color.White
        Me.TextBoxS2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxS2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxS2.Location = New System.Drawing.Point(3, 81)
        Me.TextBoxS2.Name = "TextBoxS2"
        Me.TextBoxS2.ReadOnly = True
        Me.TextBoxS2.Size = New System.Drawing.Size(82, 15)
        Me.TextBoxS2.TabIndex = 7
        Me.TextBoxS2.Text = "OUT"
        Me.TextBoxS2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxS3
        '
        Me.TextBoxS3.BackColor = System.Drawing.Color.White
        Me.TextBoxS3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxS3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxS3.Location = New System.Drawing.Point(3, 128)
        Me.TextBoxS3.Name = "TextBoxS3"
        Me.TextBoxS3.ReadOnly = True
        Me.TextBoxS3.Size = New System.Drawing.Size(82, 15)
        Me.TextBoxS3.TabIndex = 9
        Me.TextBoxS3.Text = "LEVEL"
        Me.TextBoxS3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxCHatten
        '
        Me.TextBoxCHatten.BackColor = System.Drawing.Color.White
        Me.TextBoxCHatten.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCHatten.Location = New System.Drawing.Point(3, 144)
        Me.TextBoxCHatten.Name = "TextBoxCHatten"
        Me.TextBoxCHatten.ReadOnly = True
        Me.TextBoxCHatten.Size = New System.Drawing.Size(82, 26)
        Me.TextBoxCHatten.TabIndex = 8
        Me.TextBoxCHatten.Text = "0dB"
        Me.TextBoxCHatten.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBoxWarning
        '
        Me.PictureBoxWarning.Image = Global.DORLANIX.My.Resources.Resources.ICOwarning32x32
        Me.PictureBoxWarning.Location = New System.Drawing.Point(33, 170)
        Me.PictureBoxWarning.Name = "PictureBoxWarning"
        Me.PictureBoxWarning.Size = New System.Drawing.Size(25, 25)
        Me.PictureBoxWarning.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxWarning.TabIndex = 10
        Me.PictureBoxWarning.TabStop = False
        '
        'TextBoxClick2set
        '
        Me.TextBoxClick2set.BackColor = System.Drawing.Color.White
        Me.TextBoxClick2set.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxClick2set.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxClick2set.Location = New System.Drawing.Point(3, 58)
        Me.TextBoxClick2set.Multiline = True
        Me.TextBoxClick2set.Name = "TextBoxClick2set"
        Me.TextBoxClick2set.ReadOnly = True
        Me.TextBoxClick2set.Size = New System.Drawing.Size(82, 65)
        Me.TextBoxClick2set.TabIndex = 11
        Me.TextBoxClick2set.Text = "CLICK TO SET"
        Me.TextBoxClick2set.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxClick2set.Visible = False
        '
        'TimerW
        '
        Me.TimerW.Interval = 500
        '
        'LEM_Userband
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Controls.Add(Me.TextBoxClick2set)
        Me.Controls.Add(Me.PictureBoxWarning)
        Me.Controls.Add(Me.TextBoxS3)
        Me.Controls.Add(Me.TextBoxCHatten)
        Me.Controls.Add(Me.TextBoxS2)
        Me.Controls.Add(Me.TextBoxCHout)
        Me.Controls.Add(Me.TextBoxCHin)
        Me.Controls.Add(Me.TextBoxS1)
        Me.Controls.Add(Me.ButtonSETub)
        Me.Name = "LEM_Userband"
        Me.Size = New System.Drawing.Size(92, 200)
        CType(Me.PictureBoxWarning, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButtonSETub As System.Windows.Forms.Button
    Friend WithEvents TextBoxS1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCHin As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCHout As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxS2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxS3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCHatten As System.Windows.Forms.TextBox
    Friend WithEvents PictureBoxWarning As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxClick2set As System.Windows.Forms.TextBox
    Friend WithEvents TimerW As System.Windows.Forms.Timer

End Class
