Partial Class FormPRG_Main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.ButtonMSWonly.Text = "Enable RX MSW only"
        Me.ButtonMSWonly.UseVisualStyleBackColor = True
        '
        'ButtonDis1318
        '
        Me.ButtonDis1318.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonDis1318.Location = New System.Drawing.Point(780, 71)
        Me.ButtonDis1318.Name = "ButtonDis1318"
        Me.ButtonDis1318.Size = New System.Drawing.Size(151, 23)
        Me.ButtonDis1318.TabIndex = 1010
        Me.ButtonDis1318.Text = "Disable 13/18 Transition"
        Me.ButtonDis1318.UseVisualStyleBackColor = True
        '
        'ButtonEn1318
        '
        Me.ButtonEn1318.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonEn1318.Location = New System.Drawing.Point(780, 41)
        Me.ButtonEn1318.Name = "ButtonEn1318"
        Me.ButtonEn1318.Size = New System.Drawing.Size(151, 23)
        Me.ButtonEn1318.TabIndex = 1009
        Me.ButtonEn1318.Text = "Enable 13/18 Transition"
        Me.ButtonEn1318.UseVisualStyleBackColor = True
        '
        'GroupBoxUBs
        '
        Me.GroupBoxUBs.BackColor = System.Drawing.Color.White
        Me.GroupBoxUBs.Location = New System.Drawing.Point(5, 31)
        Me.GroupBoxUBs.Name = "GroupBoxUBs"
        Me.GroupBoxUBs.Size = New System.Drawing.Size(977, 84)
        Me.GroupBoxUBs.TabIndex = 1008
        Me.GroupBoxUBs.TabStop = False
        Me.GroupBoxUBs.Text = "UBs"
        '
        'RectangleShape1
        '
        Me.RectangleShape1.BackColor = System.Drawing.Color.White
        Me.RectangleShape1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.RectangleShape1.CornerRadius = 20
        Me.RectangleShape1.FillColor = System.Drawing.Color.White
        Me.RectangleShape1.FillGradientColor = System.Drawing.Color.DarkGray
        Me.RectangleShape1.Location = New System.Drawing.Point(3, 2)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.Size = New System.Drawing.Size(978, 623)
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShapeDAC2, Me.OvalShapeDAC0, Me.RectangleShapeMSW, Me.RectangleShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(985, 1017)
        Me.ShapeContainer1.TabIndex = 1015
        Me.ShapeContainer1.TabStop = False
        '
        'OvalShapeDAC2
        '
        Me.OvalShapeDAC2.BackColor = System.Drawing.Color.Lime
        Me.OvalShapeDAC2.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShapeDAC2.BorderWidth = 3
        Me.OvalShapeDAC2.Location = New System.Drawing.Point(840, 9)
        Me.OvalShapeDAC2.Name = "OvalShapeDAC2"
        Me.OvalShapeDAC2.Size = New System.Drawing.Size(26, 19)
        Me.OvalShapeDAC2.Visible = False
        '
        'OvalShapeDAC0
        '
        Me.OvalShapeDAC0.BackColor = System.Drawing.Color.Lime
        Me.OvalShapeDAC0.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShapeDAC0.BorderWidth = 3
        Me.OvalShapeDAC0.Location = New System.Drawing.Point(808, 9)
        Me.OvalShapeDAC0.Name = "OvalShapeDAC0"
        Me.OvalShapeDAC0.Size = New System.Drawing.Size(26, 19)
        Me.OvalShapeDAC0.Visible = False
        '
        'RectangleShapeMSW
        '
        Me.RectangleShapeMSW.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.RectangleShapeMSW.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.RectangleShapeMSW.BorderWidth = 3
        Me.RectangleShapeMSW.Location = New System.Drawing.Point(776, 8)
        Me.RectangleShapeMSW.Name = "RectangleShapeMSW"
        Me.RectangleShapeMSW.Size = New System.Drawing.Size(22, 21)
        Me.RectangleShapeMSW.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'TimerTimeout
        '
        Me.TimerTimeout.Interval = 2000
        '
        'TimerError
        '
        Me.TimerError.Interval = 4000
        '
        'ButtonMove
        '
        Me.ButtonMove.BackColor = System.Drawing.Color.White
        Me.ButtonMove.BackgroundImage = Global.DORLANIX.My.Resources.Resources.ICOHand_480x480
        Me.ButtonMove.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonMove.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonMove.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonMove.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonMove.Location = New System.Drawing.Point(946, 9)
        Me.ButtonMove.Name = "ButtonMove"
        Me.ButtonMove.Size = New System.Drawing.Size(20, 20)
        Me.ButtonMove.TabIndex = 44
        Me.ButtonMove.TabStop = False
        Me.ButtonMove.UseVisualStyleBackColor = False
        '
        'ButtonDown
        '
        Me.ButtonDown.BackColor = System.Drawing.Color.White
        Me.ButtonDown.BackgroundImage = Global.DORLANIX.My.Resources.Resources.ICOMinimize_420x420
        Me.ButtonDown.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonDown.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonDown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDown.Location = New System.Drawing.Point(924, 9)
        Me.ButtonDown.Name = "ButtonDown"
        Me.ButtonDown.Size = New System.Drawing.Size(20, 20)
        Me.ButtonDown.TabIndex = 1016
        Me.ButtonDown.TabStop = False
        Me.ButtonDown.UseVisualStyleBackColor = False
        '
        'ButtonExp
        '
        Me.ButtonExp.BackColor = System.Drawing.Color.White
        Me.ButtonExp.BackgroundImage = Global.DORLANIX.My.Resources.Resources.switchV_35x35
        Me.ButtonExp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonExp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonExp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonExp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonExp.Location = New System.Drawing.Point(902, 9)
        Me.ButtonExp.Name = "ButtonExp"
        Me.ButtonExp.Size = New System.Drawing.Size(20, 20)
        Me.ButtonExp.TabIndex = 1017
        Me.ButtonExp.TabStop = False
        Me.ButtonExp.UseVisualStyleBackColor = False
        '
        'GroupBoxDSQ
        '
        Me.GroupBoxDSQ.BackColor = System.Drawing.Color.White
        Me.GroupBoxDSQ.Controls.Add(Me.TextBoxM1)
        Me.GroupBoxDSQ.Controls.Add(Me.TextBoxM1b)
        Me.GroupBoxDSQ.Controls.Add(Me.TextBoxM1d)
        Me.GroupBoxDSQ.Controls.Add(Me.TextBoxM2)
        Me.GroupBoxDSQ.Controls.Add(Me.TextBoxM2b)
        Me.GroupBoxDSQ.Controls.Add(Me.CheckBoxM5)
        Me.GroupBoxDSQ.Controls.Add(Me.TextBoxM2d)
        Me.GroupBoxDSQ.Controls.Add(Me.CheckBoxM4)
        Me.GroupBoxDSQ.Controls.Add(Me.TextBoxM3)
        Me.GroupBoxDSQ.Controls.Add(Me.CheckBoxM3)
        Me.GroupBoxDSQ.Controls.Add(Me.TextBoxM3b)
        Me.GroupBoxDSQ.Controls.Add(Me.CheckBoxM2)
        Me.GroupBoxDSQ.Controls.Add(Me.TextBoxM3d)
        Me.GroupBoxDSQ.Controls.Add(Me.CheckBoxM1)
        Me.GroupBoxDSQ.Controls.Add(Me.TextBoxM4)
        Me.GroupBoxDSQ.Controls.Add(Me.ButtonSend)
        Me.GroupBoxDSQ.Controls.Add(Me.TextBoxM4b)
        Me.GroupBoxDSQ.Controls.Add(Me.TextBoxM5d)
        Me.GroupBoxDSQ.Controls.Add(Me.TextBoxM4d)
        Me.GroupBoxDSQ.Controls.Add(Me.TextBoxM5b)
        Me.GroupBoxDSQ.Controls.Add(Me.TextBoxM5)
        Me.GroupBoxDSQ.Location = New System.Drawing.Point(14, 948)
        Me.GroupBoxDSQ.Name = "GroupBoxDSQ"
        Me.GroupBoxDSQ.Size = New System.Drawing.Size(522, 70)
        Me.GroupBoxDSQ.TabIndex = 47
        Me.GroupBoxDSQ.TabStop = False
        Me.GroupBoxDSQ.Visible = False
        '
        'FormPRG_Main
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(985, 1017)
        Me.Controls.Add(Me.GroupBoxDSQ)
        Me.Controls.Add(Me.ButtonExp)
        Me.Controls.Add(Me.ButtonDown)
        Me.Controls.Add(Me.ButtonMove)
        Me.Controls.Add(Me.GroupBoxUBs)
        Me.Controls.Add(Me.TabControlCFG)
        Me.Controls.Add(Me.TextBoxHWSW)
        Me.Controls.Add(Me.TextBoxDebug)
        Me.Controls.Add(Me.PictureBoxLogo)
        Me.Controls.Add(Me.ButtonInfo)
        Me.Controls.Add(Me.GroupBoxCONN)
        Me.Controls.Add(Me.ButtonExit)
        Me.Controls.Add(Me.ButtonBack)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormPRG_Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SCD PROGRAMMER"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBoxCONN.ResumeLayout(False)
        CType(Me.PictureBoxCONN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxComandi.ResumeLayout(False)
        Me.GroupBoxComandi.PerformLayout()
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlCFG.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DataGridViewDCSS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabControlProtocol.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        Me.TabControlUPGRADE.ResumeLayout(False)
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage11.PerformLayout()
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage12.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBoxUSB.ResumeLayout(False)
        Me.GroupBoxUSB.PerformLayout()
        Me.GroupBoxDSQ.ResumeLayout(False)
        Me.GroupBoxDSQ.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
