<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LEM_UBgraph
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TextBoxCHin = New System.Windows.Forms.TextBox()
        Me.TextBoxCHout = New System.Windows.Forms.TextBox()
        Me.PictureBoxWarning = New System.Windows.Forms.PictureBox()
        Me.TimerW = New System.Windows.Forms.Timer(Me.components)
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LabelID = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.LineShapeu1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShapeu2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LabelBW = New System.Windows.Forms.Label()
        CType(Me.PictureBoxWarning, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextBoxCHin
        '
        Me.TextBoxCHin.BackColor = System.Drawing.Color.CornflowerBlue
        Me.TextBoxCHin.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCHin.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxCHin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCHin.ForeColor = System.Drawing.Color.Black
        Me.TextBoxCHin.Location = New System.Drawing.Point(-2, 1)
        Me.TextBoxCHin.Name = "TextBoxCHin"
        Me.TextBoxCHin.ReadOnly = True
        Me.TextBoxCHin.Size = New System.Drawing.Size(35, 13)
        Me.TextBoxCHin.TabIndex = 0
        Me.TextBoxCHin.TabStop = False
        Me.TextBoxCHin.Text = "1210"
        Me.TextBoxCHin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxCHout
        '
        Me.TextBoxCHout.BackColor = System.Drawing.Color.CornflowerBlue
        Me.TextBoxCHout.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCHout.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxCHout.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCHout.ForeColor = System.Drawing.Color.Black
        Me.TextBoxCHout.Location = New System.Drawing.Point(1, 48)
        Me.TextBoxCHout.Name = "TextBoxCHout"
        Me.TextBoxCHout.ReadOnly = True
        Me.TextBoxCHout.Size = New System.Drawing.Size(35, 13)
        Me.TextBoxCHout.TabIndex = 1
        Me.TextBoxCHout.TabStop = False
        Me.TextBoxCHout.Text = "2340"
        Me.TextBoxCHout.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBoxWarning
        '
        Me.PictureBoxWarning.Image = Global.DORLANIX.My.Resources.Resources.ICOwarning32x32
        Me.PictureBoxWarning.Location = New System.Drawing.Point(5, 66)
        Me.PictureBoxWarning.Name = "PictureBoxWarning"
        Me.PictureBoxWarning.Size = New System.Drawing.Size(25, 25)
        Me.PictureBoxWarning.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxWarning.TabIndex = 11
        Me.PictureBoxWarning.TabStop = False
        '
        'TimerW
        '
        Me.TimerW.Interval = 500
        '
        'ButtonCancel
        '
        Me.ButtonCancel.BackgroundImage = Global.DORLANIX.My.Resources.Resources.delete_new
        Me.ButtonCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonCancel.FlatAppearance.BorderSize = 0
        Me.ButtonCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonCancel.Location = New System.Drawing.Point(2, 99)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(30, 30)
        Me.ButtonCancel.TabIndex = 12
        Me.ButtonCancel.TabStop = False
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShapeu2, Me.LineShapeu1, Me.LineShape3, Me.LineShape2, Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(35, 147)
        Me.ShapeContainer1.TabIndex = 13
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape3
        '
        Me.LineShape3.BorderColor = System.Drawing.Color.Black
        Me.LineShape3.BorderWidth = 3
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 18
        Me.LineShape3.X2 = 9
        Me.LineShape3.Y1 = 40
        Me.LineShape3.Y2 = 30
        '
        'LineShape2
        '
        Me.LineShape2.BorderColor = System.Drawing.Color.Black
        Me.LineShape2.BorderWidth = 3
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 18
        Me.LineShape2.X2 = 27
        Me.LineShape2.Y1 = 40
        Me.LineShape2.Y2 = 30
        '
        'LineShape1
        '
        Me.LineShape1.BorderColor = System.Drawing.Color.Black
        Me.LineShape1.BorderWidth = 3
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 18
        Me.LineShape1.X2 = 18
        Me.LineShape1.Y1 = 20
        Me.LineShape1.Y2 = 40
        '
        'LabelID
        '
        Me.LabelID.AutoSize = True
        Me.LabelID.Location = New System.Drawing.Point(5, 133)
        Me.LabelID.Name = "LabelID"
        Me.LabelID.Size = New System.Drawing.Size(25, 13)
        Me.LabelID.TabIndex = 14
        Me.LabelID.Text = "F32"
        Me.LabelID.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToolTip1
        '
        Me.ToolTip1.ToolTipTitle = "Input Level"
        '
        'LineShapeu1
        '
        Me.LineShapeu1.BorderColor = System.Drawing.Color.Black
        Me.LineShapeu1.BorderWidth = 3
        Me.LineShapeu1.Name = "LineShapeu1"
        Me.LineShapeu1.X1 = 18
        Me.LineShapeu1.X2 = 9
        Me.LineShapeu1.Y1 = 17
        Me.LineShapeu1.Y2 = 28
        '
        'LineShapeu2
        '
        Me.LineShapeu2.BorderColor = System.Drawing.Color.Black
        Me.LineShapeu2.BorderWidth = 3
        Me.LineShapeu2.Name = "LineShapeu2"
        Me.LineShapeu2.X1 = 18
        Me.LineShapeu2.X2 = 27
        Me.LineShapeu2.Y1 = 17
        Me.LineShapeu2.Y2 = 27
        '
        'LabelBW
        '
        Me.LabelBW.AutoSize = True
        Me.LabelBW.Location = New System.Drawing.Point(5, 67)
        Me.LabelBW.Name = "LabelBW"
        Me.LabelBW.Size = New System.Drawing.Size(25, 13)
        Me.LabelBW.TabIndex = 15
        Me.LabelBW.Text = "BW"
        Me.LabelBW.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelBW.Visible = False
        '
        'LEM_UBgraph
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.CornflowerBlue
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.LabelBW)
        Me.Controls.Add(Me.LabelID)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.PictureBoxWarning)
        Me.Controls.Add(Me.TextBoxCHout)
        Me.Controls.Add(Me.TextBoxCHin)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Name = "LEM_UBgraph"
        Me.Size = New System.Drawing.Size(35, 147)
        CType(Me.PictureBoxWarning, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBoxCHin As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCHout As System.Windows.Forms.TextBox
    Friend WithEvents PictureBoxWarning As System.Windows.Forms.PictureBox
    Friend WithEvents TimerW As System.Windows.Forms.Timer
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LabelID As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents LineShapeu2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShapeu1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LabelBW As System.Windows.Forms.Label

End Class
