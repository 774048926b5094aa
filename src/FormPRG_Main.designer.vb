Partial Class FormPRG_Main
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form.
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TextBox2.TabStop = False
        Me.TextBox2.Text = "TAP1"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.Color.White
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox5.Location = New System.Drawing.Point(284, 11)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.Size = New System.Drawing.Size(71, 13)
        Me.TextBox5.TabIndex = 47
        Me.TextBox5.TabStop = False
        Me.TextBox5.Text = "UB TAP1"
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CheckBoxOUT1on
        '
        Me.CheckBoxOUT1on.AutoSize = True
        Me.CheckBoxOUT1on.Checked = True
        Me.CheckBoxOUT1on.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxOUT1on.Location = New System.Drawing.Point(97, 44)
        Me.CheckBoxOUT1on.Name = "CheckBoxOUT1on"
        Me.CheckBoxOUT1on.Size = New System.Drawing.Size(76, 17)
        Me.CheckBoxOUT1on.TabIndex = 4
        Me.CheckBoxOUT1on.Text = "ENABLED"
        Me.CheckBoxOUT1on.UseVisualStyleBackColor = True
        Me.CheckBoxOUT1on.Visible = False
        '
        'CheckBoxOUT2on
        '
        Me.CheckBoxOUT2on.AutoSize = True
        Me.CheckBoxOUT2on.Checked = True
        Me.CheckBoxOUT2on.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxOUT2on.Location = New System.Drawing.Point(192, 44)
        Me.CheckBoxOUT2on.Name = "CheckBoxOUT2on"
        Me.CheckBoxOUT2on.Size = New System.Drawing.Size(76, 17)
        Me.CheckBoxOUT2on.TabIndex = 5
        Me.CheckBoxOUT2on.Text = "ENABLED"
        Me.CheckBoxOUT2on.UseVisualStyleBackColor = True
        Me.CheckBoxOUT2on.Visible = False
        '
        'ComboBoxUBtap1
        '
        Me.ComboBoxUBtap1.FormattingEnabled = True
        Me.ComboBoxUBtap1.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32"})
        Me.ComboBoxUBtap1.Location = New System.Drawing.Point(361, 8)
        Me.ComboBoxUBtap1.Name = "ComboBoxUBtap1"
        Me.ComboBoxUBtap1.Size = New System.Drawing.Size(90, 21)
        Me.ComboBoxUBtap1.TabIndex = 46
        Me.ComboBoxUBtap1.TabStop = False
        Me.ComboBoxUBtap1.Text = "16"
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.White
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Location = New System.Drawing.Point(173, 10)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(103, 13)
        Me.TextBox3.TabIndex = 6
        Me.TextBox3.TabStop = False
        Me.TextBox3.Text = "TAP 2"
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CheckBoxLegacy2on
        '
        Me.CheckBoxLegacy2on.AutoSize = True
        Me.CheckBoxLegacy2on.Checked = True
        Me.CheckBoxLegacy2on.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxLegacy2on.Location = New System.Drawing.Point(192, 27)
        Me.CheckBoxLegacy2on.Name = "CheckBoxLegacy2on"
        Me.CheckBoxLegacy2on.Size = New System.Drawing.Size(68, 17)
        Me.CheckBoxLegacy2on.TabIndex = 8
        Me.CheckBoxLegacy2on.Text = "LEGACY"
        Me.CheckBoxLegacy2on.UseVisualStyleBackColor = True
        '
        'CheckBoxLegacy1on
        '
        Me.CheckBoxLegacy1on.AutoSize = True
        Me.CheckBoxLegacy1on.Checked = True
        Me.CheckBoxLegacy1on.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxLegacy1on.Location = New System.Drawing.Point(97, 27)
        Me.CheckBoxLegacy1on.Name = "CheckBoxLegacy1on"
        Me.CheckBoxLegacy1on.Size = New System.Drawing.Size(68, 17)
        Me.CheckBoxLegacy1on.TabIndex = 7
        Me.CheckBoxLegacy1on.Text = "LEGACY"
        Me.CheckBoxLegacy1on.UseVisualStyleBackColor = True
        '
        'DataGridViewDCSS
        '
        Me.DataGridViewDCSS.AllowUserToAddRows = False
        Me.DataGridViewDCSS.AllowUserToDeleteRows = False
        Me.DataGridViewDCSS.AllowUserToResizeColumns = False
        Me.DataGridViewDCSS.AllowUserToResizeRows = False
        Me.DataGridViewDCSS.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewDCSS.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewDCSS.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewDCSS.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column4, Me.Column10, Me.Column9, Me.Column2, Me.Column3, Me.Column6, Me.Column8, Me.Column5, Me.Column7, Me.Column12, Me.Column11})
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewDCSS.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewDCSS.Location = New System.Drawing.Point(3, 76)
        Me.DataGridViewDCSS.Name = "DataGridViewDCSS"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewDCSS.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewDCSS.RowHeadersVisible = False
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewDCSS.RowsDefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewDCSS.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DataGridViewDCSS.Size = New System.Drawing.Size(960, 733)
        Me.DataGridViewDCSS.TabIndex = 0
        '
        'Column1
        '
        Me.Column1.HeaderText = "ID"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 40
        '
        'Column4
        '
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.Transparent
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.Black
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle15
        Me.Column4.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.Column4.HeaderText = "INass"
        Me.Column4.Items.AddRange(New Object() {"--", "VL", "VH", "HL", "HH"})
        Me.Column4.Name = "Column4"
        Me.Column4.Width = 60
        '
        'Column10
        '
        Me.Column10.HeaderText = "SAT IN [MHz]"
        Me.Column10.Name = "Column10"
        '
        'Column9
        '
        Me.Column9.HeaderText = "UB [MHz]"
        Me.Column9.Name = "Column9"
        '
        'Column2
        '
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.Transparent
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle16
        Me.Column2.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.Column2.HeaderText = "UB ID"
        Me.Column2.Items.AddRange(New Object() {"UB0", "UB1", "UB2", "UB3", "UB4", "UB5", "UB6", "UB7", "UB8", "UB9", "UB10", "UB11", "UB12", "UB13", "UB14", "UB15", "UB16", "UB17", "UB18", "UB19", "UB20", "UB21", "UB22", "UB23", "UB24", "UB25", "UB26", "UB27", "UB28", "UB29", "UB30", "UB31"})
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 60
        '
        'Column3
        '
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.Transparent
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle19
        Me.Column3.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.Column3.HeaderText = "BW [MHz]"
        Me.Column3.Items.AddRange(New Object() {"30", "36", "40", "46", "50", "56", "60", "66", "70", "76", "80"})
        Me.Column3.Name = "Column3"
        '
        'Column6
        '
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.Transparent
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle18
        Me.Column6.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.Column6.HeaderText = "AGC [dB]"
        Me.Column6.Items.AddRange(New Object() {"-4dB", "-3dB", "-2dB", "-1dB", "0dB", "1dB", "2dB", "3dB", "4dB"})
        Me.Column6.Name = "Column6"
        '
        'Column8
        '
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.Transparent
        Me.Column8.DefaultCellStyle = DataGridViewCellStyle20
        Me.Column8.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.Column8.HeaderText = "Protocol"
        Me.Column8.Items.AddRange(New Object() {"EN50494", "EN50607", "EN50494+EN50607"})
        Me.Column8.Name = "Column8"
        Me.Column8.Width = 145
        '
        'Column5
        '
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.Transparent
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle21
        Me.Column5.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.Column5.HeaderText = "OUTass"
        Me.Column5.Items.AddRange(New Object() {"1", "2"})
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Width = 60
        '
        'Column7
        '
        Me.Column7.HeaderText = "on/off"
        Me.Column7.Name = "Column7"
        Me.Column7.Width = 50
        '
        'Column12
        '
        Me.Column12.HeaderText = "Enabled"
        Me.Column12.Name = "Column12"
        Me.Column12.Width = 50
        '
        'Column11
        '
        Me.Column11.HeaderText = "OVERLAP"
        Me.Column11.Image = Global.DORLANIX.My.Resources.Resources.ICOcheck32x32
        Me.Column11.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Zoom
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        Me.Column11.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column11.Width = 65
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.Controls.Add(Me.TabControlProtocol)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(969, 813)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "ADVANCED"
        '
        'TabControlProtocol
        '
        Me.TabControlProtocol.Controls.Add(Me.TabPage8)
        Me.TabControlProtocol.Controls.Add(Me.TabPage9)
        Me.TabControlProtocol.Controls.Add(Me.TabPage4)
        Me.TabControlProtocol.Controls.Add(Me.TabPage5)
        Me.TabControlProtocol.Controls.Add(Me.TabPage7)
        Me.TabControlProtocol.Controls.Add(Me.TabPage6)
        Me.TabControlProtocol.Location = New System.Drawing.Point(0, 24)
        Me.TabControlProtocol.Name = "TabControlProtocol"
        Me.TabControlProtocol.SelectedIndex = 0
        Me.TabControlProtocol.Size = New System.Drawing.Size(959, 465)
        Me.TabControlProtocol.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControlProtocol.TabIndex = 0
        '
        'TabPage8
        '
        Me.TabPage8.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage8.Controls.Add(Me.TabControlUPGRADE)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(951, 439)
        Me.TabPage8.TabIndex = 4
        Me.TabPage8.Text = "UPGRADE"
        '
        'TabControlUPGRADE
        '
        Me.TabControlUPGRADE.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControlUPGRADE.Controls.Add(Me.TabPage11)
        Me.TabControlUPGRADE.Controls.Add(Me.TabPage12)
        Me.TabControlUPGRADE.Controls.Add(Me.TabPage10)
        Me.TabControlUPGRADE.Location = New System.Drawing.Point(3, 29)
        Me.TabControlUPGRADE.Name = "TabControlUPGRADE"
        Me.TabControlUPGRADE.SelectedIndex = 0
        Me.TabControlUPGRADE.Size = New System.Drawing.Size(943, 363)
        Me.TabControlUPGRADE.TabIndex = 6
        '
        'TabPage11
        '
        Me.TabPage11.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TabPage11.Controls.Add(Me.ButtonUpgradeCFG2)
        Me.TabPage11.Controls.Add(Me.ButtonDefaultConfig2)
        Me.TabPage11.Controls.Add(Me.TextBoxCFG2)
        Me.TabPage11.Controls.Add(Me.ButtonDefaultConfig)
        Me.TabPage11.Controls.Add(Me.ButtonUpgradeCFG)
        Me.TabPage11.Controls.Add(Me.TextBoxCFG)
        Me.TabPage11.Location = New System.Drawing.Point(4, 25)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage11.Size = New System.Drawing.Size(935, 334)
        Me.TabPage11.TabIndex = 1
        Me.TabPage11.Text = "MEMORY [1-2] CONFIG"
        '
        'ButtonUpgradeCFG2
        '
        Me.ButtonUpgradeCFG2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonUpgradeCFG2.Enabled = False
        Me.ButtonUpgradeCFG2.Location = New System.Drawing.Point(7, 219)
        Me.ButtonUpgradeCFG2.Name = "ButtonUpgradeCFG2"
        Me.ButtonUpgradeCFG2.Size = New System.Drawing.Size(907, 64)
        Me.ButtonUpgradeCFG2.TabIndex = 11
        Me.ButtonUpgradeCFG2.TabStop = False
        Me.ButtonUpgradeCFG2.Text = "UPGRADE CONFIG 2"
        Me.ButtonUpgradeCFG2.UseVisualStyleBackColor = True
        '
        'ButtonDefaultConfig2
        '
        Me.ButtonDefaultConfig2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonDefaultConfig2.Location = New System.Drawing.Point(7, 182)
        Me.ButtonDefaultConfig2.Name = "ButtonDefaultConfig2"
        Me.ButtonDefaultConfig2.Size = New System.Drawing.Size(110, 31)
        Me.ButtonDefaultConfig2.TabIndex = 9
        Me.ButtonDefaultConfig2.TabStop = False
        Me.ButtonDefaultConfig2.Text = "LOAD CONFIG 2"
        Me.ButtonDefaultConfig2.UseVisualStyleBackColor = True
        '
        'TextBoxCFG2
        '
        Me.TextBoxCFG2.BackColor = System.Drawing.Color.White
        Me.TextBoxCFG2.Location = New System.Drawing.Point(123, 188)
        Me.TextBoxCFG2.Name = "TextBoxCFG2"
        Me.TextBoxCFG2.ReadOnly = True
        Me.TextBoxCFG2.Size = New System.Drawing.Size(791, 20)
        Me.TextBoxCFG2.TabIndex = 10
        Me.TextBoxCFG2.TabStop = False
        '
        'ButtonDefaultConfig
        '
        Me.ButtonDefaultConfig.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonDefaultConfig.Location = New System.Drawing.Point(7, 17)
        Me.ButtonDefaultConfig.Name = "ButtonDefaultConfig"
        Me.ButtonDefaultConfig.Size = New System.Drawing.Size(110, 31)
        Me.ButtonDefaultConfig.TabIndex = 6
        Me.ButtonDefaultConfig.TabStop = False
        Me.ButtonDefaultConfig.Text = "LOAD CONFIG 1"
        Me.ButtonDefaultConfig.UseVisualStyleBackColor = True
        '
        'ButtonUpgradeCFG
        '
        Me.ButtonUpgradeCFG.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonUpgradeCFG.Enabled = False
        Me.ButtonUpgradeCFG.Location = New System.Drawing.Point(7, 54)
        Me.ButtonUpgradeCFG.Name = "ButtonUpgradeCFG"
        Me.ButtonUpgradeCFG.Size = New System.Drawing.Size(907, 64)
        Me.ButtonUpgradeCFG.TabIndex = 7
        Me.ButtonUpgradeCFG.TabStop = False
        Me.ButtonUpgradeCFG.Text = "UPGRADE CONFIG 1"
        Me.ButtonUpgradeCFG.UseVisualStyleBackColor = True
        '
        'TextBoxCFG
        '
        Me.TextBoxCFG.BackColor = System.Drawing.Color.White
        Me.TextBoxCFG.Location = New System.Drawing.Point(123, 23)
        Me.TextBoxCFG.Name = "TextBoxCFG"
        Me.TextBoxCFG.ReadOnly = True
        Me.TextBoxCFG.Size = New System.Drawing.Size(791, 20)
        Me.TextBoxCFG.TabIndex = 8
        Me.TextBoxCFG.TabStop = False
        '
        'TabPage12
        '
        Me.TabPage12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TabPage12.Controls.Add(Me.ButtonCreateSeq)
        Me.TabPage12.Controls.Add(Me.ButtonDefaultSequence)
        Me.TabPage12.Controls.Add(Me.ButtonUpgradeSEQ)
        Me.TabPage12.Controls.Add(Me.TextBoxSEQ)
        Me.TabPage12.Location = New System.Drawing.Point(4, 25)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Size = New System.Drawing.Size(935, 334)
        Me.TabPage12.TabIndex = 2
        Me.TabPage12.Text = "TEST SEQUENCE"
        '
        'ButtonCreateSeq
        '
        Me.ButtonCreateSeq.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonCreateSeq.Location = New System.Drawing.Point(12, 17)
        Me.ButtonCreateSeq.Name = "ButtonCreateSeq"
        Me.ButtonCreateSeq.Size = New System.Drawing.Size(913, 64)
        Me.ButtonCreateSeq.TabIndex = 17
        Me.ButtonCreateSeq.TabStop = False
        Me.ButtonCreateSeq.Text = "CREATE FILE (ONLY CONTOSO): MODIFICA SEQ.BASE NEL CODICE e POI SALVA CON NOME"
        Me.ButtonCreateSeq.UseVisualStyleBackColor = True
        Me.ButtonCreateSeq.Visible = False
        '
        'ButtonDefaultSequence
        '
        Me.ButtonDefaultSequence.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonDefaultSequence.Location = New System.Drawing.Point(12, 87)
        Me.ButtonDefaultSequence.Name = "ButtonDefaultSequence"
        Me.ButtonDefaultSequence.Size = New System.Drawing.Size(148, 44)
        Me.ButtonDefaultSequence.TabIndex = 11
        Me.ButtonDefaultSequence.TabStop = False
        Me.ButtonDefaultSequence.Text = "TEST SEQUENCE FILE"
        Me.ButtonDefaultSequence.UseVisualStyleBackColor = True
        '
        'ButtonUpgradeSEQ
        '
        Me.ButtonUpgradeSEQ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonUpgradeSEQ.Enabled = False
        Me.ButtonUpgradeSEQ.Location = New System.Drawing.Point(12, 137)
        Me.ButtonUpgradeSEQ.Name = "ButtonUpgradeSEQ"
        Me.ButtonUpgradeSEQ.Size = New System.Drawing.Size(913, 64)
        Me.ButtonUpgradeSEQ.TabIndex = 12
        Me.ButtonUpgradeSEQ.TabStop = False
        Me.ButtonUpgradeSEQ.Text = "UPGRADE"
        Me.ButtonUpgradeSEQ.UseVisualStyleBackColor = True
        '
        'TextBoxSEQ
        '
        Me.TextBoxSEQ.BackColor = System.Drawing.Color.White
        Me.TextBoxSEQ.Location = New System.Drawing.Point(170, 100)
        Me.TextBoxSEQ.Name = "TextBoxSEQ"
        Me.TextBoxSEQ.ReadOnly = True
        Me.TextBoxSEQ.Size = New System.Drawing.Size(755, 20)
        Me.TextBoxSEQ.TabIndex = 13
        Me.TextBoxSEQ.TabStop = False
        '
        'TabPage10
        '
        Me.TabPage10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TabPage10.Controls.Add(Me.TextBoxCommento)
        Me.TabPage10.Controls.Add(Me.ButtonSelectFW)
        Me.TabPage10.Controls.Add(Me.TextBoxPB)
        Me.TabPage10.Controls.Add(Me.ButtonUpgradeFW)
        Me.TabPage10.Controls.Add(Me.ProgressBarFW)
        Me.TabPage10.Controls.Add(Me.TextBoxSelectFW)
        Me.TabPage10.Location = New System.Drawing.Point(4, 25)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage10.Size = New System.Drawing.Size(935, 334)
        Me.TabPage10.TabIndex = 0
        Me.TabPage10.Text = "MULTISWITCH FW"
        '
        'TextBoxCommento
        '
        Me.TextBoxCommento.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBoxCommento.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCommento.Location = New System.Drawing.Point(1, 320)
        Me.TextBoxCommento.Name = "TextBoxCommento"
        Me.TextBoxCommento.ReadOnly = True
        Me.TextBoxCommento.Size = New System.Drawing.Size(929, 13)
        Me.TextBoxCommento.TabIndex = 5
        Me.TextBoxCommento.TabStop = False
        Me.TextBoxCommento.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonSelectFW
        '
        Me.ButtonSelectFW.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonSelectFW.Location = New System.Drawing.Point(10, 6)
        Me.ButtonSelectFW.Name = "ButtonSelectFW"
        Me.ButtonSelectFW.Size = New System.Drawing.Size(223, 64)
        Me.ButtonSelectFW.TabIndex = 0
        Me.ButtonSelectFW.TabStop = False
        Me.ButtonSelectFW.Text = "SELECT FILE"
        Me.ButtonSelectFW.UseVisualStyleBackColor = True
        '
        'TextBoxPB
        '
        Me.TextBoxPB.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBoxPB.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxPB.Location = New System.Drawing.Point(10, 208)
        Me.TextBoxPB.Name = "TextBoxPB"
        Me.TextBoxPB.ReadOnly = True
        Me.TextBoxPB.Size = New System.Drawing.Size(895, 13)
        Me.TextBoxPB.TabIndex = 4
        Me.TextBoxPB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxPB.Visible = False
        '
        'ButtonUpgradeFW
        '
        Me.ButtonUpgradeFW.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonUpgradeFW.Enabled = False
        Me.ButtonUpgradeFW.Location = New System.Drawing.Point(10, 138)
        Me.ButtonUpgradeFW.Name = "ButtonUpgradeFW"
        Me.ButtonUpgradeFW.Size = New System.Drawing.Size(223, 64)
        Me.ButtonUpgradeFW.TabIndex = 1
        Me.ButtonUpgradeFW.TabStop = False
        Me.ButtonUpgradeFW.Text = "UPGRADE"
        Me.ButtonUpgradeFW.UseVisualStyleBackColor = True
        '
        'ProgressBarFW
        '
        Me.ProgressBarFW.Location = New System.Drawing.Point(10, 227)
        Me.ProgressBarFW.Name = "ProgressBarFW"
        Me.ProgressBarFW.Size = New System.Drawing.Size(895, 14)
        Me.ProgressBarFW.TabIndex = 3
        Me.ProgressBarFW.Visible = False
        '
        'TextBoxSelectFW
        '
        Me.TextBoxSelectFW.BackColor = System.Drawing.Color.White
        Me.TextBoxSelectFW.Location = New System.Drawing.Point(10, 76)
        Me.TextBoxSelectFW.Name = "TextBoxSelectFW"
        Me.TextBoxSelectFW.ReadOnly = True
        Me.TextBoxSelectFW.Size = New System.Drawing.Size(895, 20)
        Me.TextBoxSelectFW.TabIndex = 2
        Me.TextBoxSelectFW.TabStop = False
        '
        'TabPage9
        '
        Me.TabPage9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TabPage9.Controls.Add(Me.CheckBoxBypassLegacy)
        Me.TabPage9.Controls.Add(Me.ButtonHH)
        Me.TabPage9.Controls.Add(Me.ButtonVH)
        Me.TabPage9.Controls.Add(Me.ButtonHL)
        Me.TabPage9.Controls.Add(Me.ButtonVL)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(951, 439)
        Me.TabPage9.TabIndex = 5
        Me.TabPage9.Text = "Legacy"
        '
        'CheckBoxBypassLegacy
        '
        Me.CheckBoxBypassLegacy.AutoSize = True
        Me.CheckBoxBypassLegacy.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBoxBypassLegacy.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxBypassLegacy.Location = New System.Drawing.Point(69, 117)
        Me.CheckBoxBypassLegacy.Name = "CheckBoxBypassLegacy"
        Me.CheckBoxBypassLegacy.Size = New System.Drawing.Size(192, 29)
        Me.CheckBoxBypassLegacy.TabIndex = 108
        Me.CheckBoxBypassLegacy.Text = "Legacy BYPASS"
        Me.CheckBoxBypassLegacy.UseVisualStyleBackColor = True
        Me.CheckBoxBypassLegacy.Visible = False
        '
        'ButtonHH
        '
        Me.ButtonHH.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonHH.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonHH.Location = New System.Drawing.Point(242, 22)
        Me.ButtonHH.Name = "ButtonHH"
        Me.ButtonHH.Size = New System.Drawing.Size(70, 70)
        Me.ButtonHH.TabIndex = 107
        Me.ButtonHH.Text = "HH"
        Me.ButtonHH.UseVisualStyleBackColor = True
        '
        'ButtonVH
        '
        Me.ButtonVH.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonVH.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonVH.Location = New System.Drawing.Point(166, 22)
        Me.ButtonVH.Name = "ButtonVH"
        Me.ButtonVH.Size = New System.Drawing.Size(70, 70)
        Me.ButtonVH.TabIndex = 106
        Me.ButtonVH.Text = "VH"
        Me.ButtonVH.UseVisualStyleBackColor = True
        '
        'ButtonHL
        '
        Me.ButtonHL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonHL.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonHL.Location = New System.Drawing.Point(90, 22)
        Me.ButtonHL.Name = "ButtonHL"
        Me.ButtonHL.Size = New System.Drawing.Size(70, 70)
        Me.ButtonHL.TabIndex = 105
        Me.ButtonHL.Text = "HL"
        Me.ButtonHL.UseVisualStyleBackColor = True
        '
        'ButtonVL
        '
        Me.ButtonVL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonVL.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonVL.Location = New System.Drawing.Point(14, 22)
        Me.ButtonVL.Name = "ButtonVL"
        Me.ButtonVL.Size = New System.Drawing.Size(70, 70)
        Me.ButtonVL.TabIndex = 104
        Me.ButtonVL.Text = "VL"
        Me.ButtonVL.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TabPage4.Controls.Add(Me.Label9)
        Me.TabPage4.Controls.Add(Me.TextBox494_F7)
        Me.TabPage4.Controls.Add(Me.Label8)
        Me.TabPage4.Controls.Add(Me.TextBox494_F6)
        Me.TabPage4.Controls.Add(Me.Label7)
        Me.TabPage4.Controls.Add(Me.TextBox494_F5)
        Me.TabPage4.Controls.Add(Me.Label6)
        Me.TabPage4.Controls.Add(Me.TextBox494_F4)
        Me.TabPage4.Controls.Add(Me.Label5)
        Me.TabPage4.Controls.Add(Me.TextBox494_F3)
        Me.TabPage4.Controls.Add(Me.Label4)
        Me.TabPage4.Controls.Add(Me.TextBox494_F2)
        Me.TabPage4.Controls.Add(Me.Label3)
        Me.TabPage4.Controls.Add(Me.TextBox494_F1)
        Me.TabPage4.Controls.Add(Me.Label2)
        Me.TabPage4.Controls.Add(Me.TextBox494_F0)
        Me.TabPage4.Controls.Add(Me.Button494_P)
        Me.TabPage4.Controls.Add(Me.Button494_PO)
        Me.TabPage4.Controls.Add(Me.ComboBox494_POub)
        Me.TabPage4.Controls.Add(Me.Button494_CC)
        Me.TabPage4.Controls.Add(Me.Label1)
        Me.TabPage4.Controls.Add(Me.TextBox494_CCf)
        Me.TabPage4.Controls.Add(Me.ComboBox494_CCbank)
        Me.TabPage4.Controls.Add(Me.ComboBox494_CCub)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(951, 439)
        Me.TabPage4.TabIndex = 0
        Me.TabPage4.Text = "EN50494"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(890, 176)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(28, 13)
        Me.Label9.TabIndex = 24
        Me.Label9.Text = "UB7"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox494_F7
        '
        Me.TextBox494_F7.Location = New System.Drawing.Point(876, 153)
        Me.TextBox494_F7.Name = "TextBox494_F7"
        Me.TextBox494_F7.Size = New System.Drawing.Size(57, 20)
        Me.TextBox494_F7.TabIndex = 23
        Me.TextBox494_F7.TabStop = False
        Me.TextBox494_F7.Text = "1275"
        Me.TextBox494_F7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(827, 176)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(28, 13)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "UB6"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox494_F6
        '
        Me.TextBox494_F6.Location = New System.Drawing.Point(813, 153)
        Me.TextBox494_F6.Name = "TextBox494_F6"
        Me.TextBox494_F6.Size = New System.Drawing.Size(57, 20)
        Me.TextBox494_F6.TabIndex = 21
        Me.TextBox494_F6.TabStop = False
        Me.TextBox494_F6.Text = "1115"
        Me.TextBox494_F6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(764, 176)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(28, 13)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "UB5"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox494_F5
        '
        Me.TextBox494_F5.Location = New System.Drawing.Point(750, 153)
        Me.TextBox494_F5.Name = "TextBox494_F5"
        Me.TextBox494_F5.Size = New System.Drawing.Size(57, 20)
        Me.TextBox494_F5.TabIndex = 19
        Me.TextBox494_F5.TabStop = False
        Me.TextBox494_F5.Text = "1050"
        Me.TextBox494_F5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(701, 176)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(28, 13)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "UB4"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox494_F4
        '
        Me.TextBox494_F4.Location = New System.Drawing.Point(687, 153)
        Me.TextBox494_F4.Name = "TextBox494_F4"
        Me.TextBox494_F4.Size = New System.Drawing.Size(57, 20)
        Me.TextBox494_F4.TabIndex = 17
        Me.TextBox494_F4.TabStop = False
        Me.TextBox494_F4.Text = "985"
        Me.TextBox494_F4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(890, 128)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(28, 13)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "UB3"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox494_F3
        '
        Me.TextBox494_F3.Location = New System.Drawing.Point(876, 105)
        Me.TextBox494_F3.Name = "TextBox494_F3"
        Me.TextBox494_F3.Size = New System.Drawing.Size(57, 20)
        Me.TextBox494_F3.TabIndex = 15
        Me.TextBox494_F3.TabStop = False
        Me.TextBox494_F3.Text = "2040"
        Me.TextBox494_F3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(827, 128)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(28, 13)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "UB2"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox494_F2
        '
        Me.TextBox494_F2.Location = New System.Drawing.Point(813, 105)
        Me.TextBox494_F2.Name = "TextBox494_F2"
        Me.TextBox494_F2.Size = New System.Drawing.Size(57, 20)
        Me.TextBox494_F2.TabIndex = 13
        Me.TextBox494_F2.TabStop = False
        Me.TextBox494_F2.Text = "1680"
        Me.TextBox494_F2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(764, 128)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "UB1"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox494_F1
        '
        Me.TextBox494_F1.Location = New System.Drawing.Point(750, 105)
        Me.TextBox494_F1.Name = "TextBox494_F1"
        Me.TextBox494_F1.Size = New System.Drawing.Size(57, 20)
        Me.TextBox494_F1.TabIndex = 11
        Me.TextBox494_F1.TabStop = False
        Me.TextBox494_F1.Text = "1420"
        Me.TextBox494_F1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(701, 128)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(28, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "UB0"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox494_F0
        '
        Me.TextBox494_F0.Location = New System.Drawing.Point(687, 105)
        Me.TextBox494_F0.Name = "TextBox494_F0"
        Me.TextBox494_F0.Size = New System.Drawing.Size(57, 20)
        Me.TextBox494_F0.TabIndex = 9
        Me.TextBox494_F0.TabStop = False
        Me.TextBox494_F0.Text = "1210"
        Me.TextBox494_F0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button494_P
        '
        Me.Button494_P.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button494_P.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button494_P.Location = New System.Drawing.Point(301, 167)
        Me.Button494_P.Name = "Button494_P"
        Me.Button494_P.Size = New System.Drawing.Size(257, 30)
        Me.Button494_P.TabIndex = 8
        Me.Button494_P.Text = "TONE PILOT"
        Me.Button494_P.UseVisualStyleBackColor = True
        '
        'Button494_PO
        '
        Me.Button494_PO.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button494_PO.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button494_PO.Location = New System.Drawing.Point(301, 131)
        Me.Button494_PO.Name = "Button494_PO"
        Me.Button494_PO.Size = New System.Drawing.Size(257, 30)
        Me.Button494_PO.TabIndex = 6
        Me.Button494_PO.Text = "POWER OFF"
        Me.Button494_PO.UseVisualStyleBackColor = True
        '
        'ComboBox494_POub
        '
        Me.ComboBox494_POub.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox494_POub.FormattingEnabled = True
        Me.ComboBox494_POub.Items.AddRange(New Object() {"UB0", "UB1", "UB2", "UB3", "UB4", "UB5", "UB6", "UB7"})
        Me.ComboBox494_POub.Location = New System.Drawing.Point(238, 133)
        Me.ComboBox494_POub.Name = "ComboBox494_POub"
        Me.ComboBox494_POub.Size = New System.Drawing.Size(57, 28)
        Me.ComboBox494_POub.TabIndex = 5
        Me.ComboBox494_POub.TabStop = False
        Me.ComboBox494_POub.Text = "UB0"
        '
        'Button494_CC
        '
        Me.Button494_CC.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button494_CC.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button494_CC.Location = New System.Drawing.Point(301, 95)
        Me.Button494_CC.Name = "Button494_CC"
        Me.Button494_CC.Size = New System.Drawing.Size(257, 30)
        Me.Button494_CC.TabIndex = 4
        Me.Button494_CC.Text = "CHANNEL CHANGE"
        Me.Button494_CC.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(204, 81)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "[10700 - 12747]"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox494_CCf
        '
        Me.TextBox494_CCf.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox494_CCf.Location = New System.Drawing.Point(195, 97)
        Me.TextBox494_CCf.Name = "TextBox494_CCf"
        Me.TextBox494_CCf.Size = New System.Drawing.Size(100, 26)
        Me.TextBox494_CCf.TabIndex = 2
        Me.TextBox494_CCf.TabStop = False
        Me.TextBox494_CCf.Text = "10700"
        Me.TextBox494_CCf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ComboBox494_CCbank
        '
        Me.ComboBox494_CCbank.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox494_CCbank.FormattingEnabled = True
        Me.ComboBox494_CCbank.Items.AddRange(New Object() {"A-VL", "A-VH", "A-HL", "A-HH", "B-VL", "B-VH", "B-HL", "B-HH"})
        Me.ComboBox494_CCbank.Location = New System.Drawing.Point(122, 97)
        Me.ComboBox494_CCbank.Name = "ComboBox494_CCbank"
        Me.ComboBox494_CCbank.Size = New System.Drawing.Size(67, 28)
        Me.ComboBox494_CCbank.TabIndex = 1
        Me.ComboBox494_CCbank.TabStop = False
        Me.ComboBox494_CCbank.Text = "A-VL"
        '
        'ComboBox494_CCub
        '
        Me.ComboBox494_CCub.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox494_CCub.FormattingEnabled = True
        Me.ComboBox494_CCub.Items.AddRange(New Object() {"UB0", "UB1", "UB2", "UB3", "UB4", "UB5", "UB6", "UB7"})
        Me.ComboBox494_CCub.Location = New System.Drawing.Point(59, 97)
        Me.ComboBox494_CCub.Name = "ComboBox494_CCub"
        Me.ComboBox494_CCub.Size = New System.Drawing.Size(57, 28)
        Me.ComboBox494_CCub.TabIndex = 0
        Me.ComboBox494_CCub.TabStop = False
        Me.ComboBox494_CCub.Text = "UB0"
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TabPage5.Controls.Add(Me.ComboBox607_7Eub)
        Me.TabPage5.Controls.Add(Me.Button607_7E)
        Me.TabPage5.Controls.Add(Me.ComboBox607_7Dub)
        Me.TabPage5.Controls.Add(Me.Button607_7D)
        Me.TabPage5.Controls.Add(Me.Button607_7C)
        Me.TabPage5.Controls.Add(Me.Button607_7B)
        Me.TabPage5.Controls.Add(Me.Button607_7A)
        Me.TabPage5.Controls.Add(Me.ComboBox607_Pub)
        Me.TabPage5.Controls.Add(Me.Label35)
        Me.TabPage5.Controls.Add(Me.TextBox607_F31)
        Me.TabPage5.Controls.Add(Me.Label36)
        Me.TabPage5.Controls.Add(Me.TextBox607_F30)
        Me.TabPage5.Controls.Add(Me.Label37)
        Me.TabPage5.Controls.Add(Me.TextBox607_F29)
        Me.TabPage5.Controls.Add(Me.Label38)
        Me.TabPage5.Controls.Add(Me.TextBox607_F28)
        Me.TabPage5.Controls.Add(Me.Label39)
        Me.TabPage5.Controls.Add(Me.TextBox607_F27)
        Me.TabPage5.Controls.Add(Me.Label40)
        Me.TabPage5.Controls.Add(Me.TextBox607_F26)
        Me.TabPage5.Controls.Add(Me.Label41)
        Me.TabPage5.Controls.Add(Me.TextBox607_F25)
        Me.TabPage5.Controls.Add(Me.Label42)
        Me.TabPage5.Controls.Add(Me.TextBox607_F24)
        Me.TabPage5.Controls.Add(Me.Label27)
        Me.TabPage5.Controls.Add(Me.TextBox607_F23)
        Me.TabPage5.Controls.Add(Me.Label28)
        Me.TabPage5.Controls.Add(Me.TextBox607_F22)
        Me.TabPage5.Controls.Add(Me.Label29)
        Me.TabPage5.Controls.Add(Me.TextBox607_F21)
        Me.TabPage5.Controls.Add(Me.Label30)
        Me.TabPage5.Controls.Add(Me.TextBox607_F20)
        Me.TabPage5.Controls.Add(Me.Label31)
        Me.TabPage5.Controls.Add(Me.TextBox607_F19)
        Me.TabPage5.Controls.Add(Me.Label32)
        Me.TabPage5.Controls.Add(Me.TextBox607_F18)
        Me.TabPage5.Controls.Add(Me.Label33)
        Me.TabPage5.Controls.Add(Me.TextBox607_F17)
        Me.TabPage5.Controls.Add(Me.Label34)
        Me.TabPage5.Controls.Add(Me.TextBox607_F16)
        Me.TabPage5.Controls.Add(Me.Label19)
        Me.TabPage5.Controls.Add(Me.TextBox607_F15)
        Me.TabPage5.Controls.Add(Me.Label20)
        Me.TabPage5.Controls.Add(Me.TextBox607_F14)
        Me.TabPage5.Controls.Add(Me.Label21)
        Me.TabPage5.Controls.Add(Me.TextBox607_F13)
        Me.TabPage5.Controls.Add(Me.Label22)
        Me.TabPage5.Controls.Add(Me.TextBox607_F12)
        Me.TabPage5.Controls.Add(Me.Label23)
        Me.TabPage5.Controls.Add(Me.TextBox607_F11)
        Me.TabPage5.Controls.Add(Me.Label24)
        Me.TabPage5.Controls.Add(Me.TextBox607_F10)
        Me.TabPage5.Controls.Add(Me.Label25)
        Me.TabPage5.Controls.Add(Me.TextBox607_F9)
        Me.TabPage5.Controls.Add(Me.Label26)
        Me.TabPage5.Controls.Add(Me.TextBox607_F8)
        Me.TabPage5.Controls.Add(Me.ComboBox607_POub)
        Me.TabPage5.Controls.Add(Me.Label10)
        Me.TabPage5.Controls.Add(Me.TextBox607_F7)
        Me.TabPage5.Controls.Add(Me.Label11)
        Me.TabPage5.Controls.Add(Me.TextBox607_F6)
        Me.TabPage5.Controls.Add(Me.Label12)
        Me.TabPage5.Controls.Add(Me.TextBox607_F5)
        Me.TabPage5.Controls.Add(Me.Label13)
        Me.TabPage5.Controls.Add(Me.TextBox607_F4)
        Me.TabPage5.Controls.Add(Me.Label14)
        Me.TabPage5.Controls.Add(Me.TextBox607_F3)
        Me.TabPage5.Controls.Add(Me.Label15)
        Me.TabPage5.Controls.Add(Me.TextBox607_F2)
        Me.TabPage5.Controls.Add(Me.Label16)
        Me.TabPage5.Controls.Add(Me.TextBox607_F1)
        Me.TabPage5.Controls.Add(Me.Label17)
        Me.TabPage5.Controls.Add(Me.TextBox607_F0)
        Me.TabPage5.Controls.Add(Me.Button607_P)
        Me.TabPage5.Controls.Add(Me.Button607_PO)
        Me.TabPage5.Controls.Add(Me.Button607_CC)
        Me.TabPage5.Controls.Add(Me.Label18)
        Me.TabPage5.Controls.Add(Me.TextBox607_CCf)
        Me.TabPage5.Controls.Add(Me.ComboBox607_CCbank)
        Me.TabPage5.Controls.Add(Me.ComboBox607_CCub)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(951, 439)
        Me.TabPage5.TabIndex = 1
        Me.TabPage5.Text = "EN50607"
        '
        'ComboBox607_7Eub
        '
        Me.ComboBox607_7Eub.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox607_7Eub.FormattingEnabled = True
        Me.ComboBox607_7Eub.Items.AddRange(New Object() {"UB0", "UB1", "UB2", "UB3", "UB4", "UB5", "UB6", "UB7", "UB8", "UB9", "UB10", "UB11", "UB12", "UB13", "UB14", "UB15", "UB16", "UB17", "UB18", "UB19", "UB20", "UB21", "UB22", "UB23", "UB24", "UB25", "UB26", "UB27", "UB28", "UB29", "UB30", "UB31"})
        Me.ComboBox607_7Eub.Location = New System.Drawing.Point(21, 302)
        Me.ComboBox607_7Eub.Name = "ComboBox607_7Eub"
        Me.ComboBox607_7Eub.Size = New System.Drawing.Size(82, 28)
        Me.ComboBox607_7Eub.TabIndex = 105
        Me.ComboBox607_7Eub.TabStop = False
        Me.ComboBox607_7Eub.Text = "UB0"
        '
        'Button607_7E
        '
        Me.Button607_7E.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button607_7E.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button607_7E.Location = New System.Drawing.Point(109, 300)
        Me.Button607_7E.Name = "Button607_7E"
    End Sub

End Class
