Partial Class FormDM204_Main
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDM204_Main))
        Me.PictureBox14.Image = CType(resources.GetObject("PictureBox14.Image"), System.Drawing.Image)
        Me.PictureBox14.Location = New System.Drawing.Point(76, 160)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox14.TabIndex = 68
        Me.PictureBox14.TabStop = False
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.ButtonFrameRate4)
        Me.GroupBox13.Controls.Add(Me.ButtonAspect4)
        Me.GroupBox13.Controls.Add(Me.ButtonSource4)
        Me.GroupBox13.Controls.Add(Me.ComboBoxSource4)
        Me.GroupBox13.Controls.Add(Me.ComboBoxFrameRate4)
        Me.GroupBox13.Controls.Add(Me.ComboBoxAspect4)
        Me.GroupBox13.Location = New System.Drawing.Point(4, 43)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(190, 114)
        Me.GroupBox13.TabIndex = 71
        Me.GroupBox13.TabStop = False
        '
        'ButtonFrameRate4
        '
        Me.ButtonFrameRate4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonFrameRate4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonFrameRate4.ForeColor = System.Drawing.Color.Black
        Me.ButtonFrameRate4.Location = New System.Drawing.Point(5, 81)
        Me.ButtonFrameRate4.Name = "ButtonFrameRate4"
        Me.ButtonFrameRate4.Size = New System.Drawing.Size(72, 23)
        Me.ButtonFrameRate4.TabIndex = 76
        Me.ButtonFrameRate4.Text = "Frame Rate"
        Me.ButtonFrameRate4.UseVisualStyleBackColor = True
        '
        'ButtonAspect4
        '
        Me.ButtonAspect4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonAspect4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAspect4.ForeColor = System.Drawing.Color.Black
        Me.ButtonAspect4.Location = New System.Drawing.Point(5, 49)
        Me.ButtonAspect4.Name = "ButtonAspect4"
        Me.ButtonAspect4.Size = New System.Drawing.Size(72, 23)
        Me.ButtonAspect4.TabIndex = 75
        Me.ButtonAspect4.Text = "Aspect ratio"
        Me.ButtonAspect4.UseVisualStyleBackColor = True
        '
        'ButtonSource4
        '
        Me.ButtonSource4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonSource4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSource4.ForeColor = System.Drawing.Color.Black
        Me.ButtonSource4.Location = New System.Drawing.Point(5, 19)
        Me.ButtonSource4.Name = "ButtonSource4"
        Me.ButtonSource4.Size = New System.Drawing.Size(72, 23)
        Me.ButtonSource4.TabIndex = 73
        Me.ButtonSource4.Text = "Source"
        Me.ButtonSource4.UseVisualStyleBackColor = True
        '
        'ComboBoxSource4
        '
        Me.ComboBoxSource4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxSource4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxSource4.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxSource4.FormattingEnabled = True
        Me.ComboBoxSource4.Items.AddRange(New Object() {"(0) OFF", "(1) CVBS", "(2) YPbPr", "(3) RGB"})
        Me.ComboBoxSource4.Location = New System.Drawing.Point(83, 21)
        Me.ComboBoxSource4.Name = "ComboBoxSource4"
        Me.ComboBoxSource4.Size = New System.Drawing.Size(97, 21)
        Me.ComboBoxSource4.TabIndex = 72
        Me.ComboBoxSource4.TabStop = False
        Me.ComboBoxSource4.Text = "(1) CVBS"
        '
        'ComboBoxFrameRate4
        '
        Me.ComboBoxFrameRate4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxFrameRate4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxFrameRate4.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxFrameRate4.FormattingEnabled = True
        Me.ComboBoxFrameRate4.Items.AddRange(New Object() {"50Hz", "60Hz"})
        Me.ComboBoxFrameRate4.Location = New System.Drawing.Point(83, 83)
        Me.ComboBoxFrameRate4.Name = "ComboBoxFrameRate4"
        Me.ComboBoxFrameRate4.Size = New System.Drawing.Size(97, 21)
        Me.ComboBoxFrameRate4.TabIndex = 69
        Me.ComboBoxFrameRate4.TabStop = False
        Me.ComboBoxFrameRate4.Text = "50Hz"
        '
        'ComboBoxAspect4
        '
        Me.ComboBoxAspect4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxAspect4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxAspect4.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxAspect4.FormattingEnabled = True
        Me.ComboBoxAspect4.Items.AddRange(New Object() {"(1) 1:1", "(2) 4:3", "(3) 16:9", "(4) 2.21:2"})
        Me.ComboBoxAspect4.Location = New System.Drawing.Point(83, 51)
        Me.ComboBoxAspect4.Name = "ComboBoxAspect4"
        Me.ComboBoxAspect4.Size = New System.Drawing.Size(97, 21)
        Me.ComboBoxAspect4.TabIndex = 20
        Me.ComboBoxAspect4.TabStop = False
        Me.ComboBoxAspect4.Text = "(3) 16:9"
        '
        'PictureBox15
        '
        Me.PictureBox15.Image = CType(resources.GetObject("PictureBox15.Image"), System.Drawing.Image)
        Me.PictureBox15.Location = New System.Drawing.Point(76, 273)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox15.TabIndex = 77
        Me.PictureBox15.TabStop = False
        '
        'Label4M
        '
        Me.Label4M.Location = New System.Drawing.Point(114, 9)
        Me.Label4M.Name = "Label4M"
        Me.Label4M.Size = New System.Drawing.Size(71, 40)
        Me.Label4M.TabIndex = 83
        Me.Label4M.Text = "Impostaz Immagine"
        Me.Label4M.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBoxNSR
        '
        Me.TextBoxNSR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNSR.Location = New System.Drawing.Point(6, 114)
        Me.TextBoxNSR.Name = "TextBoxNSR"
        Me.TextBoxNSR.ReadOnly = True
        Me.TextBoxNSR.Size = New System.Drawing.Size(66, 20)
        Me.TextBoxNSR.TabIndex = 126
        Me.TextBoxNSR.Text = "0"
        Me.TextBoxNSR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxGP
        '
        Me.TextBoxGP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxGP.Location = New System.Drawing.Point(79, 114)
        Me.TextBoxGP.Name = "TextBoxGP"
        Me.TextBoxGP.ReadOnly = True
        Me.TextBoxGP.Size = New System.Drawing.Size(66, 20)
        Me.TextBoxGP.TabIndex = 127
        Me.TextBoxGP.Text = "0"
        Me.TextBoxGP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.White
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(6, 135)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(66, 11)
        Me.TextBox4.TabIndex = 81
        Me.TextBox4.TabStop = False
        Me.TextBox4.Text = "# SERIE"
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.Color.White
        Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.Location = New System.Drawing.Point(79, 135)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.Size = New System.Drawing.Size(66, 11)
        Me.TextBox6.TabIndex = 128
        Me.TextBox6.TabStop = False
        Me.TextBox6.Text = "G PSW"
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TimerTimeout
        '
        Me.TimerTimeout.Interval = 2000
        '
        'GroupBoxCOLL
        '
        Me.GroupBoxCOLL.Controls.Add(Me.GroupBox14)
        Me.GroupBoxCOLL.Controls.Add(Me.GroupBox10)
        Me.GroupBoxCOLL.Controls.Add(Me.GroupBox5)
        Me.GroupBoxCOLL.Location = New System.Drawing.Point(1089, 7)
        Me.GroupBoxCOLL.Name = "GroupBoxCOLL"
        Me.GroupBoxCOLL.Size = New System.Drawing.Size(161, 631)
        Me.GroupBoxCOLL.TabIndex = 129
        Me.GroupBoxCOLL.TabStop = False
        Me.GroupBoxCOLL.Text = "COLLAUDO"
        Me.GroupBoxCOLL.Visible = False
        '
        'GroupBox14
        '
        Me.GroupBox14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox14.Controls.Add(Me.TextBoxSend)
        Me.GroupBox14.Controls.Add(Me.ButtonSend)
        Me.GroupBox14.Location = New System.Drawing.Point(3, 524)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(152, 100)
        Me.GroupBox14.TabIndex = 130
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Passthgrough da USB"
        '
        'GroupBox10
        '
        Me.GroupBox10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox10.Controls.Add(Me.TextBoxFile)
        Me.GroupBox10.Controls.Add(Me.TextBoxRx)
        Me.GroupBox10.Controls.Add(Me.ButtonSendFile)
        Me.GroupBox10.Controls.Add(Me.ButtonFILE)
        Me.GroupBox10.Location = New System.Drawing.Point(3, 390)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(151, 130)
        Me.GroupBox10.TabIndex = 130
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Imposta Flexmod da seriale"
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.White
        Me.GroupBox5.Controls.Add(Me.Button2)
        Me.GroupBox5.Controls.Add(Me.Button1)
        Me.GroupBox5.Controls.Add(Me.TextBoxNS)
        Me.GroupBox5.Controls.Add(Me.TextBox5)
        Me.GroupBox5.Controls.Add(Me.TextBox6)
        Me.GroupBox5.Controls.Add(Me.CheckBox2052)
        Me.GroupBox5.Controls.Add(Me.TextBoxDACstart)
        Me.GroupBox5.Controls.Add(Me.RadioButtonM)
        Me.GroupBox5.Controls.Add(Me.TextBox4)
        Me.GroupBox5.Controls.Add(Me.TextBox3)
        Me.GroupBox5.Controls.Add(Me.TextBoxDACmiddle)
        Me.GroupBox5.Controls.Add(Me.RadioButtonP)
        Me.GroupBox5.Controls.Add(Me.TextBoxGP)
        Me.GroupBox5.Controls.Add(Me.TextBox2)
        Me.GroupBox5.Controls.Add(Me.TextBox1)
        Me.GroupBox5.Controls.Add(Me.TextBoxCorrez)
        Me.GroupBox5.Controls.Add(Me.TextBoxNSR)
        Me.GroupBox5.Controls.Add(Me.ButtonNS)
        Me.GroupBox5.Controls.Add(Me.TextBoxDACend)
        Me.GroupBox5.Controls.Add(Me.ButtonDAC)
        Me.GroupBox5.Controls.Add(Me.ButtonSingle69)
        Me.GroupBox5.Controls.Add(Me.ButtonSingle45)
        Me.GroupBox5.Controls.Add(Me.ButtonSingle21)
        Me.GroupBox5.Location = New System.Drawing.Point(3, 17)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(151, 372)
        Me.GroupBox5.TabIndex = 130
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Dati Calibrati"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(79, 88)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(66, 23)
        Me.Button2.TabIndex = 133
        Me.Button2.Text = "Scrivi"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(6, 88)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(66, 23)
        Me.Button1.TabIndex = 132
        Me.Button1.Text = "Leggi"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBoxAUTO
        '
        Me.GroupBoxAUTO.Controls.Add(Me.CheckBoxAudio)
        Me.GroupBoxAUTO.Controls.Add(Me.CheckBoxAvanti)
        Me.GroupBoxAUTO.Controls.Add(Me.GroupBoxComandi)
        Me.GroupBoxAUTO.Controls.Add(Me.ButtonETLKO)
        Me.GroupBoxAUTO.Controls.Add(Me.CheckBoxETL)
        Me.GroupBoxAUTO.Controls.Add(Me.GroupBoxWindows)
        Me.GroupBoxAUTO.Controls.Add(Me.GroupBoxMODE)
        Me.GroupBoxAUTO.Controls.Add(Me.TextBoxStep)
        Me.GroupBoxAUTO.Controls.Add(Me.TrackBarCollaudo)
        Me.GroupBoxAUTO.Controls.Add(Me.ButtonStopColl)
        Me.GroupBoxAUTO.Controls.Add(Me.ButtonAvanti)
        Me.GroupBoxAUTO.Controls.Add(Me.ButtonIndietro)
        Me.GroupBoxAUTO.Controls.Add(Me.ButtonStartColl)
        Me.GroupBoxAUTO.Controls.Add(Me.ButtonETLOK)
        Me.GroupBoxAUTO.Controls.Add(Me.TextBoxIP)
        Me.GroupBoxAUTO.Controls.Add(Me.ButtonCambiaFileColl)
        Me.GroupBoxAUTO.Controls.Add(Me.TextBox8)
        Me.GroupBoxAUTO.Controls.Add(Me.TextBoxFileColl)
        Me.GroupBoxAUTO.Location = New System.Drawing.Point(1256, 7)
        Me.GroupBoxAUTO.Name = "GroupBoxAUTO"
        Me.GroupBoxAUTO.Size = New System.Drawing.Size(151, 630)
        Me.GroupBoxAUTO.TabIndex = 130
        Me.GroupBoxAUTO.TabStop = False
        Me.GroupBoxAUTO.Text = "COLLAUDO AUTO"
        Me.GroupBoxAUTO.Visible = False
        '
        'CheckBoxAudio
        '
        Me.CheckBoxAudio.AutoSize = True
        Me.CheckBoxAudio.Checked = True
        Me.CheckBoxAudio.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxAudio.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxAudio.Location = New System.Drawing.Point(75, 14)
        Me.CheckBoxAudio.Name = "CheckBoxAudio"
        Me.CheckBoxAudio.Size = New System.Drawing.Size(69, 20)
        Me.CheckBoxAudio.TabIndex = 149
        Me.CheckBoxAudio.Text = "AUDIO"
        Me.CheckBoxAudio.UseVisualStyleBackColor = True
        '
        'CheckBoxAvanti
        '
        Me.CheckBoxAvanti.AutoSize = True
        Me.CheckBoxAvanti.Checked = True
        Me.CheckBoxAvanti.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxAvanti.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxAvanti.Location = New System.Drawing.Point(7, 31)
        Me.CheckBoxAvanti.Name = "CheckBoxAvanti"
        Me.CheckBoxAvanti.Size = New System.Drawing.Size(65, 20)
        Me.CheckBoxAvanti.TabIndex = 148
        Me.CheckBoxAvanti.Text = "AUTO"
        Me.CheckBoxAvanti.UseVisualStyleBackColor = True
        '
        'GroupBoxComandi
        '
        Me.GroupBoxComandi.Controls.Add(Me.ButtonADJ)
        Me.GroupBoxComandi.Controls.Add(Me.ButtonA)
        Me.GroupBoxComandi.Controls.Add(Me.ButtonI)
        Me.GroupBoxComandi.Controls.Add(Me.ButtonLB)
        Me.GroupBoxComandi.Controls.Add(Me.ComboBoxCHtest)
        Me.GroupBoxComandi.Enabled = False
        Me.GroupBoxComandi.Location = New System.Drawing.Point(5, 259)
        Me.GroupBoxComandi.Name = "GroupBoxComandi"
        Me.GroupBoxComandi.Size = New System.Drawing.Size(140, 130)
        Me.GroupBoxComandi.TabIndex = 141
        Me.GroupBoxComandi.TabStop = False
        '
        'ButtonADJ
        '
        Me.ButtonADJ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonADJ.Enabled = False
        Me.ButtonADJ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonADJ.ForeColor = System.Drawing.Color.Black
        Me.ButtonADJ.Location = New System.Drawing.Point(2, 15)
        Me.ButtonADJ.Name = "ButtonADJ"
        Me.ButtonADJ.Size = New System.Drawing.Size(132, 23)
        Me.ButtonADJ.TabIndex = 141
        Me.ButtonADJ.TabStop = False
        Me.ButtonADJ.Text = "ADJ ATTENUATION"
        Me.ButtonADJ.UseVisualStyleBackColor = True
        '
        'ButtonA
        '
        Me.ButtonA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonA.Enabled = False
        Me.ButtonA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonA.ForeColor = System.Drawing.Color.Black
        Me.ButtonA.Location = New System.Drawing.Point(71, 94)
        Me.ButtonA.Name = "ButtonA"
        Me.ButtonA.Size = New System.Drawing.Size(65, 27)
        Me.ButtonA.TabIndex = 145
        Me.ButtonA.TabStop = False
        Me.ButtonA.Text = "-->"
        Me.ButtonA.UseVisualStyleBackColor = True
        '
        'ButtonI
        '
        Me.ButtonI.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonI.Enabled = False
        Me.ButtonI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonI.ForeColor = System.Drawing.Color.Black
        Me.ButtonI.Location = New System.Drawing.Point(2, 94)
        Me.ButtonI.Name = "ButtonI"
        Me.ButtonI.Size = New System.Drawing.Size(65, 27)
        Me.ButtonI.TabIndex = 144
        Me.ButtonI.TabStop = False
        Me.ButtonI.Text = "<--"
        Me.ButtonI.UseVisualStyleBackColor = True
        '
        'ButtonLB
        '
        Me.ButtonLB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonLB.Enabled = False
        Me.ButtonLB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonLB.ForeColor = System.Drawing.Color.Black
        Me.ButtonLB.Location = New System.Drawing.Point(2, 41)
        Me.ButtonLB.Name = "ButtonLB"
        Me.ButtonLB.Size = New System.Drawing.Size(132, 23)
        Me.ButtonLB.TabIndex = 143
        Me.ButtonLB.TabStop = False
        Me.ButtonLB.Text = "LARGA BANDA"
        Me.ButtonLB.UseVisualStyleBackColor = True
        '
        'ComboBoxCHtest
        '
        Me.ComboBoxCHtest.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxCHtest.Enabled = False
        Me.ComboBoxCHtest.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxCHtest.FormattingEnabled = True
        Me.ComboBoxCHtest.Items.AddRange(New Object() {"E05", "E06", "E07", "E08", "E09", "E10", "E11", "E12", "E21", "E22", "E23", "E24", "E25", "E26", "E27", "E28", "E29", "E30", "E31", "E32", "E33", "E34", "E35", "E36", "E37", "E38", "E39", "E40", "E41", "E42", "E43", "E44", "E45", "E46", "E47", "E48", "E49", "E50", "E51", "E52", "E53", "E54", "E55", "E56", "E57", "E58", "E59", "E60", "E61", "E62", "E63", "E64", "E65", "E66", "E67", "E68", "E69"})
        Me.ComboBoxCHtest.Location = New System.Drawing.Point(2, 69)
        Me.ComboBoxCHtest.Name = "ComboBoxCHtest"
        Me.ComboBoxCHtest.Size = New System.Drawing.Size(132, 21)
        Me.ComboBoxCHtest.TabIndex = 81
        Me.ComboBoxCHtest.TabStop = False
        Me.ComboBoxCHtest.Text = "E21"
        '
        'ButtonETLKO
        '
        Me.ButtonETLKO.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonETLKO.Enabled = False
        Me.ButtonETLKO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonETLKO.ForeColor = System.Drawing.Color.Black
        Me.ButtonETLKO.Location = New System.Drawing.Point(101, 79)
        Me.ButtonETLKO.Name = "ButtonETLKO"
        Me.ButtonETLKO.Size = New System.Drawing.Size(44, 23)
        Me.ButtonETLKO.TabIndex = 146
        Me.ButtonETLKO.TabStop = False
        Me.ButtonETLKO.Text = "DISC"
        Me.ButtonETLKO.UseVisualStyleBackColor = True
        '
        'CheckBoxETL
        '
        Me.CheckBoxETL.AutoSize = True
        Me.CheckBoxETL.Checked = True
        Me.CheckBoxETL.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxETL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxETL.Location = New System.Drawing.Point(7, 14)
        Me.CheckBoxETL.Name = "CheckBoxETL"
        Me.CheckBoxETL.Size = New System.Drawing.Size(52, 20)
        Me.CheckBoxETL.TabIndex = 142
        Me.CheckBoxETL.Text = "ETL"
        Me.CheckBoxETL.UseVisualStyleBackColor = True
        '
        'GroupBoxWindows
        '
        Me.GroupBoxWindows.Controls.Add(Me.RadioButtonMER)
        Me.GroupBoxWindows.Controls.Add(Me.RadioButtonConstellation)
        Me.GroupBoxWindows.Controls.Add(Me.RadioButtonSpalla)
        Me.GroupBoxWindows.Controls.Add(Me.RadioButtonOverview)
        Me.GroupBoxWindows.Enabled = False
        Me.GroupBoxWindows.Location = New System.Drawing.Point(5, 164)
        Me.GroupBoxWindows.Name = "GroupBoxWindows"
        Me.GroupBoxWindows.Size = New System.Drawing.Size(139, 95)
        Me.GroupBoxWindows.TabIndex = 140
        Me.GroupBoxWindows.TabStop = False
        '
        'RadioButtonMER
        '
        Me.RadioButtonMER.AutoSize = True
        Me.RadioButtonMER.Location = New System.Drawing.Point(6, 71)
        Me.RadioButtonMER.Name = "RadioButtonMER"
        Me.RadioButtonMER.Size = New System.Drawing.Size(67, 17)
        Me.RadioButtonMER.TabIndex = 3
        Me.RadioButtonMER.Text = "MER ( f )"
        Me.RadioButtonMER.UseVisualStyleBackColor = True
        '
        'RadioButtonConstellation
        '
        Me.RadioButtonConstellation.AutoSize = True
        Me.RadioButtonConstellation.Location = New System.Drawing.Point(6, 52)
        Me.RadioButtonConstellation.Name = "RadioButtonConstellation"
        Me.RadioButtonConstellation.Size = New System.Drawing.Size(114, 17)
        Me.RadioButtonConstellation.TabIndex = 2
        Me.RadioButtonConstellation.Text = "CONSTELLATION"
        Me.RadioButtonConstellation.UseVisualStyleBackColor = True
        '
        'RadioButtonSpalla
        '
        Me.RadioButtonSpalla.AutoSize = True
        Me.RadioButtonSpalla.Location = New System.Drawing.Point(6, 33)
        Me.RadioButtonSpalla.Name = "RadioButtonSpalla"
        Me.RadioButtonSpalla.Size = New System.Drawing.Size(65, 17)
        Me.RadioButtonSpalla.TabIndex = 1
        Me.RadioButtonSpalla.Text = "SPALLA"
        Me.RadioButtonSpalla.UseVisualStyleBackColor = True
        '
        'RadioButtonOverview
        '
        Me.RadioButtonOverview.AutoSize = True
        Me.RadioButtonOverview.Checked = True
        Me.RadioButtonOverview.Location = New System.Drawing.Point(6, 14)
        Me.RadioButtonOverview.Name = "RadioButtonOverview"
        Me.RadioButtonOverview.Size = New System.Drawing.Size(83, 17)
        Me.RadioButtonOverview.TabIndex = 0
        Me.RadioButtonOverview.TabStop = True
        Me.RadioButtonOverview.Text = "OVERVIEW"
        Me.RadioButtonOverview.UseVisualStyleBackColor = True
        '
        'GroupBoxMODE
        '
        Me.GroupBoxMODE.Controls.Add(Me.RadioButtonTV)
        Me.GroupBoxMODE.Controls.Add(Me.RadioButtonSpectMODE)
        Me.GroupBoxMODE.Enabled = False
        Me.GroupBoxMODE.Location = New System.Drawing.Point(5, 105)
        Me.GroupBoxMODE.Name = "GroupBoxMODE"
        Me.GroupBoxMODE.Size = New System.Drawing.Size(139, 60)
        Me.GroupBoxMODE.TabIndex = 139
        Me.GroupBoxMODE.TabStop = False
        Me.GroupBoxMODE.Text = "MODE"
        '
        'RadioButtonTV
        '
        Me.RadioButtonTV.AutoSize = True
        Me.RadioButtonTV.Location = New System.Drawing.Point(6, 34)
        Me.RadioButtonTV.Name = "RadioButtonTV"
        Me.RadioButtonTV.Size = New System.Drawing.Size(99, 17)
        Me.RadioButtonTV.TabIndex = 1
        Me.RadioButtonTV.Text = "TV ANALYZER"
        Me.RadioButtonTV.UseVisualStyleBackColor = True
        '
        'RadioButtonSpectMODE
        '
        Me.RadioButtonSpectMODE.AutoSize = True
        Me.RadioButtonSpectMODE.Checked = True
        Me.RadioButtonSpectMODE.Location = New System.Drawing.Point(6, 14)
        Me.RadioButtonSpectMODE.Name = "RadioButtonSpectMODE"
        Me.RadioButtonSpectMODE.Size = New System.Drawing.Size(85, 17)
        Me.RadioButtonSpectMODE.TabIndex = 0
        Me.RadioButtonSpectMODE.TabStop = True
        Me.RadioButtonSpectMODE.Text = "SPECTRUM"
        Me.RadioButtonSpectMODE.UseVisualStyleBackColor = True
        '
        'TextBoxStep
        '
        Me.TextBoxStep.BackColor = System.Drawing.Color.White
        Me.TextBoxStep.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxStep.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxStep.Location = New System.Drawing.Point(6, 605)
        Me.TextBoxStep.Name = "TextBoxStep"
        Me.TextBoxStep.Size = New System.Drawing.Size(139, 15)
        Me.TextBoxStep.TabIndex = 138
        Me.TextBoxStep.TabStop = False
        Me.TextBoxStep.Text = "0/0"
        Me.TextBoxStep.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TrackBarCollaudo
        '
        Me.TrackBarCollaudo.Enabled = False
        Me.TrackBarCollaudo.Location = New System.Drawing.Point(6, 575)
        Me.TrackBarCollaudo.Minimum = 1
        Me.TrackBarCollaudo.Name = "TrackBarCollaudo"
        Me.TrackBarCollaudo.Size = New System.Drawing.Size(139, 45)
        Me.TrackBarCollaudo.TabIndex = 137
        Me.TrackBarCollaudo.Value = 1
        '
        'ButtonStopColl
        '
        Me.ButtonStopColl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonStopColl.Enabled = False
        Me.ButtonStopColl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonStopColl.ForeColor = System.Drawing.Color.Black
        Me.ButtonStopColl.Location = New System.Drawing.Point(6, 467)
        Me.ButtonStopColl.Name = "ButtonStopColl"
        Me.ButtonStopColl.Size = New System.Drawing.Size(47, 52)
        Me.ButtonStopColl.TabIndex = 136
        Me.ButtonStopColl.TabStop = False
        Me.ButtonStopColl.Text = "STOP"
        Me.ButtonStopColl.UseVisualStyleBackColor = True
        '
        'ButtonAvanti
        '
        Me.ButtonAvanti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonAvanti.Enabled = False
        Me.ButtonAvanti.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAvanti.ForeColor = System.Drawing.Color.Black
        Me.ButtonAvanti.Location = New System.Drawing.Point(76, 525)
        Me.ButtonAvanti.Name = "ButtonAvanti"
        Me.ButtonAvanti.Size = New System.Drawing.Size(69, 44)
        Me.ButtonAvanti.TabIndex = 135
        Me.ButtonAvanti.TabStop = False
        Me.ButtonAvanti.Text = "-->"
        Me.ButtonAvanti.UseVisualStyleBackColor = True
        '
        'ButtonIndietro
        '
        Me.ButtonIndietro.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonIndietro.Enabled = False
        Me.ButtonIndietro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonIndietro.ForeColor = System.Drawing.Color.Black
        Me.ButtonIndietro.Location = New System.Drawing.Point(6, 525)
        Me.ButtonIndietro.Name = "ButtonIndietro"
        Me.ButtonIndietro.Size = New System.Drawing.Size(69, 44)
        Me.ButtonIndietro.TabIndex = 134
        Me.ButtonIndietro.TabStop = False
        Me.ButtonIndietro.Text = "<--"
        Me.ButtonIndietro.UseVisualStyleBackColor = True
        '
        'ButtonStartColl
        '
        Me.ButtonStartColl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonStartColl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonStartColl.ForeColor = System.Drawing.Color.Red
        Me.ButtonStartColl.Location = New System.Drawing.Point(53, 467)
        Me.ButtonStartColl.Name = "ButtonStartColl"
        Me.ButtonStartColl.Size = New System.Drawing.Size(92, 52)
        Me.ButtonStartColl.TabIndex = 133
        Me.ButtonStartColl.TabStop = False
        Me.ButtonStartColl.Text = "START"
        Me.ButtonStartColl.UseVisualStyleBackColor = True
        '
        'ButtonETLOK
        '
        Me.ButtonETLOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonETLOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonETLOK.ForeColor = System.Drawing.Color.Black
        Me.ButtonETLOK.Location = New System.Drawing.Point(6, 79)
        Me.ButtonETLOK.Name = "ButtonETLOK"
        Me.ButtonETLOK.Size = New System.Drawing.Size(89, 23)
        Me.ButtonETLOK.TabIndex = 132
        Me.ButtonETLOK.TabStop = False
        Me.ButtonETLOK.Text = "CONNETTI"
        Me.ButtonETLOK.UseVisualStyleBackColor = True
        '
        'TextBoxIP
        '
        Me.TextBoxIP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxIP.Location = New System.Drawing.Point(6, 55)
        Me.TextBoxIP.Name = "TextBoxIP"
        Me.TextBoxIP.Size = New System.Drawing.Size(139, 20)
        Me.TextBoxIP.TabIndex = 130
        Me.TextBoxIP.Text = My.Settings.ETL_IP
        Me.TextBoxIP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonCambiaFileColl
        '
        Me.ButtonCambiaFileColl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonCambiaFileColl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonCambiaFileColl.ForeColor = System.Drawing.Color.Black
        Me.ButtonCambiaFileColl.Location = New System.Drawing.Point(6, 437)
        Me.ButtonCambiaFileColl.Name = "ButtonCambiaFileColl"
        Me.ButtonCambiaFileColl.Size = New System.Drawing.Size(139, 23)
        Me.ButtonCambiaFileColl.TabIndex = 129
        Me.ButtonCambiaFileColl.TabStop = False
        Me.ButtonCambiaFileColl.Text = "CAMBIA"
        Me.ButtonCambiaFileColl.UseVisualStyleBackColor = True
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = System.Drawing.Color.White
        Me.TextBox8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox8.Location = New System.Drawing.Point(6, 395)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(139, 15)
        Me.TextBox8.TabIndex = 129
        Me.TextBox8.TabStop = False
        Me.TextBox8.Text = "FILE COLLAUDO"
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxFileColl
        '
        Me.TextBoxFileColl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFileColl.Location = New System.Drawing.Point(6, 413)
        Me.TextBoxFileColl.Name = "TextBoxFileColl"
        Me.TextBoxFileColl.ReadOnly = True
        Me.TextBoxFileColl.Size = New System.Drawing.Size(139, 20)
        Me.TextBoxFileColl.TabIndex = 121
        '
        'TextBoxCommenti
        '
        Me.TextBoxCommenti.BackColor = System.Drawing.Color.White
        Me.TextBoxCommenti.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCommenti.ForeColor = System.Drawing.Color.Red
        Me.TextBoxCommenti.Location = New System.Drawing.Point(1089, 644)
        Me.TextBoxCommenti.Multiline = True
        Me.TextBoxCommenti.Name = "TextBoxCommenti"
        Me.TextBoxCommenti.ReadOnly = True
        Me.TextBoxCommenti.Size = New System.Drawing.Size(318, 39)
        Me.TextBoxCommenti.TabIndex = 131
        Me.TextBoxCommenti.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxCommenti.Visible = False
        '
        'ButtonExpand
        '
        Me.ButtonExpand.Location = New System.Drawing.Point(1056, 104)
        Me.ButtonExpand.Name = "ButtonExpand"
        Me.ButtonExpand.Size = New System.Drawing.Size(28, 23)
        Me.ButtonExpand.TabIndex = 84
        Me.ButtonExpand.Text = "+"
        Me.ButtonExpand.UseVisualStyleBackColor = True
        Me.ButtonExpand.Visible = False
        '
        'ButtonEcho0
        '
        Me.ButtonEcho0.Location = New System.Drawing.Point(1000, 105)
        Me.ButtonEcho0.Name = "ButtonEcho0"
        Me.ButtonEcho0.Size = New System.Drawing.Size(28, 23)
        Me.ButtonEcho0.TabIndex = 132
        Me.ButtonEcho0.Text = "I"
        Me.ButtonEcho0.UseVisualStyleBackColor = True
        Me.ButtonEcho0.Visible = False
        '
        'FormDM204_Main
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1088, 696)
        Me.Controls.Add(Me.ButtonEcho0)
        Me.Controls.Add(Me.ButtonExpand)
        Me.Controls.Add(Me.TextBoxCommenti)
        Me.Controls.Add(Me.GroupBoxAUTO)
        Me.Controls.Add(Me.GroupBoxENC3)
        Me.Controls.Add(Me.GroupBoxENC4)
        Me.Controls.Add(Me.GroupBoxCOLL)
        Me.Controls.Add(Me.GroupBoxENC2)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBoxENC)
        Me.Controls.Add(Me.GroupBoxENC1)
        Me.Controls.Add(Me.TextBoxFOOT)
        Me.Controls.Add(Me.ButtonBACK)
        Me.Controls.Add(Me.ButtonEXIT)
        Me.Controls.Add(Me.TextBoxMSG)
        Me.Controls.Add(Me.GroupBoxRel)
        Me.Controls.Add(Me.GroupBoxStatus)
        Me.Controls.Add(Me.PictureBoxLogo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FormDM204_Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GUI"
        Me.GroupBoxRel.ResumeLayout(False)
        Me.GroupBoxRel.PerformLayout()
        Me.GroupBoxStatus.ResumeLayout(False)
        Me.GroupBoxStatus.PerformLayout()
        CType(Me.PictureBoxLED, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxENC1.ResumeLayout(False)
        Me.GroupBoxS1.ResumeLayout(False)
        Me.GroupBoxS1.PerformLayout()
        Me.GroupBoxA1.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxV1.ResumeLayout(False)
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxENC.ResumeLayout(False)
        Me.GroupBoxENC.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxPassword.ResumeLayout(False)
        Me.GroupBoxPassword.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxNetwork.ResumeLayout(False)
        Me.GroupBoxNetwork.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxCountry.ResumeLayout(False)
        Me.GroupBoxCountry.PerformLayout()
        Me.GroupBoxDVB.ResumeLayout(False)
        Me.GroupBoxDVB.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBoxENC2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxENC3.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxENC4.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox13.ResumeLayout(False)
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxCOLL.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBoxAUTO.ResumeLayout(False)
        Me.GroupBoxAUTO.PerformLayout()
        Me.GroupBoxComandi.ResumeLayout(False)
        Me.GroupBoxWindows.ResumeLayout(False)
        Me.GroupBoxWindows.PerformLayout()
        Me.GroupBoxMODE.ResumeLayout(False)
        Me.GroupBoxMODE.PerformLayout()
        CType(Me.TrackBarCollaudo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
