<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormIFIF_Print
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DataGridViewCopy = New System.Windows.Forms.DataGridView()
        Me.ColumnNr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnSlot = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.ColumnIN = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.ColumnSAT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnFREQin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnBW = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.ColumnFREQout = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnOUT = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.ColumnON = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ColumnTrasponder = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonPrint = New System.Windows.Forms.Button()
        Me.ButtonBack = New System.Windows.Forms.Button()
        Me.DataGridViewIO = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBoxDati = New System.Windows.Forms.GroupBox()
        Me.TextBoxData = New System.Windows.Forms.TextBox()
        Me.TextBoxNOTE = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBoxLUOGO = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBoxINSTALL = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBoxCLIENTE = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBoxINFO = New System.Windows.Forms.TextBox()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        CType(Me.DataGridViewCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewIO, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxDati.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGridViewCopy
        '
        Me.DataGridViewCopy.AllowUserToAddRows = False
        Me.DataGridViewCopy.AllowUserToDeleteRows = False
        Me.DataGridViewCopy.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        Me.DataGridViewCopy.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewCopy.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DataGridViewCopy.BackgroundColor = System.Drawing.Color.White
        Me.DataGridViewCopy.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.Format = "N0"
        DataGridViewCellStyle2.NullValue = Nothing
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.DataGridViewCopy.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewCopy.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewCopy.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnNr, Me.ColumnSlot, Me.ColumnIN, Me.ColumnSAT, Me.ColumnFREQin, Me.ColumnBW, Me.ColumnFREQout, Me.ColumnOUT, Me.ColumnON, Me.ColumnTrasponder})
        Me.DataGridViewCopy.Cursor = System.Windows.Forms.Cursors.Default
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.Format = "N0"
        DataGridViewCellStyle3.NullValue = Nothing
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewCopy.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewCopy.Location = New System.Drawing.Point(6, 12)
        Me.DataGridViewCopy.Name = "DataGridViewCopy"
        Me.DataGridViewCopy.RowHeadersVisible = False
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.Format = "N0"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.DataGridViewCopy.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewCopy.Size = New System.Drawing.Size(946, 735)
        Me.DataGridViewCopy.TabIndex = 2
        '
        'ColumnNr
        '
        Me.ColumnNr.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle5.Format = "N0"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.ColumnNr.DefaultCellStyle = DataGridViewCellStyle5
        Me.ColumnNr.HeaderText = "#"
        Me.ColumnNr.MaxInputLength = 2
        Me.ColumnNr.Name = "ColumnNr"
        Me.ColumnNr.ReadOnly = True
        Me.ColumnNr.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColumnNr.Width = 40
        '
        'ColumnSlot
        '
        Me.ColumnSlot.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.Format = "N0"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.ColumnSlot.DefaultCellStyle = DataGridViewCellStyle6
        Me.ColumnSlot.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnSlot.HeaderText = "SLOT"
        Me.ColumnSlot.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32"})
        Me.ColumnSlot.Name = "ColumnSlot"
        Me.ColumnSlot.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColumnSlot.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColumnSlot.Width = 64
        '
        'ColumnIN
        '
        Me.ColumnIN.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.NullValue = Nothing
        Me.ColumnIN.DefaultCellStyle = DataGridViewCellStyle7
        Me.ColumnIN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnIN.HeaderText = "IN #"
        Me.ColumnIN.Items.AddRange(New Object() {"IN1", "IN2", "IN3", "IN4"})
        Me.ColumnIN.Name = "ColumnIN"
        Me.ColumnIN.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColumnIN.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColumnIN.Width = 57
        '
        'ColumnSAT
        '
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColumnSAT.DefaultCellStyle = DataGridViewCellStyle8
        Me.ColumnSAT.HeaderText = "FREQ SAT [kHz]"
        Me.ColumnSAT.Name = "ColumnSAT"
        Me.ColumnSAT.Width = 127
        '
        'ColumnFREQin
        '
        Me.ColumnFREQin.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle9.Format = "N0"
        Me.ColumnFREQin.DefaultCellStyle = DataGridViewCellStyle9
        Me.ColumnFREQin.HeaderText = "FREQ IF [kHz]"
        Me.ColumnFREQin.MaxInputLength = 7
        Me.ColumnFREQin.Name = "ColumnFREQin"
        Me.ColumnFREQin.ReadOnly = True
        Me.ColumnFREQin.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColumnFREQin.Width = 114
        '
        'ColumnBW
        '
        Me.ColumnBW.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.Format = "N0"
        DataGridViewCellStyle10.NullValue = Nothing
        Me.ColumnBW.DefaultCellStyle = DataGridViewCellStyle10
        Me.ColumnBW.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnBW.HeaderText = "BW [MHz]"
        Me.ColumnBW.Items.AddRange(New Object() {"30", "36", "38", "40", "42", "44", "46", "50", "60", "80"})
        Me.ColumnBW.Name = "ColumnBW"
        Me.ColumnBW.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColumnBW.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColumnBW.Width = 89
        '
        'ColumnFREQout
        '
        Me.ColumnFREQout.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.Format = "N0"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.ColumnFREQout.DefaultCellStyle = DataGridViewCellStyle11
        Me.ColumnFREQout.HeaderText = "FREQ OUT [kHz]"
        Me.ColumnFREQout.MaxInputLength = 7
        Me.ColumnFREQout.Name = "ColumnFREQout"
        Me.ColumnFREQout.Width = 129
        '
        'ColumnOUT
        '
        Me.ColumnOUT.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnOUT.DefaultCellStyle = DataGridViewCellStyle12
        Me.ColumnOUT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnOUT.HeaderText = "OUT #"
        Me.ColumnOUT.Items.AddRange(New Object() {"OUT1", "OUT2"})
        Me.ColumnOUT.Name = "ColumnOUT"
        Me.ColumnOUT.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColumnOUT.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColumnOUT.Width = 70
        '
        'ColumnON
        '
        Me.ColumnON.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.ColumnON.HeaderText = "ON"
        Me.ColumnON.Name = "ColumnON"
        Me.ColumnON.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColumnON.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColumnON.Width = 50
        '
        'ColumnTrasponder
        '
        Me.ColumnTrasponder.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.ColumnTrasponder.HeaderText = "Transponder"
        Me.ColumnTrasponder.Name = "ColumnTrasponder"
        Me.ColumnTrasponder.Width = 200
        '
        'ButtonPrint
        '
        Me.ButtonPrint.BackColor = System.Drawing.Color.White
        Me.ButtonPrint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonPrint.Location = New System.Drawing.Point(1150, 664)
        Me.ButtonPrint.Name = "ButtonPrint"
        Me.ButtonPrint.Size = New System.Drawing.Size(50, 50)
        Me.ButtonPrint.TabIndex = 46
        Me.ButtonPrint.TabStop = False
        Me.ButtonPrint.Text = "PRINT"
        Me.ButtonPrint.UseVisualStyleBackColor = False
        '
        'ButtonBack
        '
        Me.ButtonBack.BackColor = System.Drawing.Color.White
        Me.ButtonBack.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonBack.Location = New System.Drawing.Point(1076, 664)
        Me.ButtonBack.Name = "ButtonBack"
        Me.ButtonBack.Size = New System.Drawing.Size(50, 50)
        Me.ButtonBack.TabIndex = 45
        Me.ButtonBack.TabStop = False
        Me.ButtonBack.Text = "BACK"
        Me.ButtonBack.UseVisualStyleBackColor = False
        '
        'DataGridViewIO
        '
        Me.DataGridViewIO.AllowUserToAddRows = False
        Me.DataGridViewIO.AllowUserToDeleteRows = False
        Me.DataGridViewIO.AllowUserToResizeRows = False
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.White
        Me.DataGridViewIO.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewIO.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DataGridViewIO.BackgroundColor = System.Drawing.Color.White
        Me.DataGridViewIO.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.Format = "N0"
        DataGridViewCellStyle14.NullValue = Nothing
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.DataGridViewIO.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewIO.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewIO.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn5})
        Me.DataGridViewIO.Cursor = System.Windows.Forms.Cursors.Default
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle15.Format = "N0"
        DataGridViewCellStyle15.NullValue = Nothing
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewIO.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewIO.Location = New System.Drawing.Point(956, 12)
        Me.DataGridViewIO.Name = "DataGridViewIO"
        Me.DataGridViewIO.RowHeadersVisible = False
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.Format = "N0"
        DataGridViewCellStyle16.NullValue = Nothing
        Me.DataGridViewIO.RowsDefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewIO.Size = New System.Drawing.Size(367, 241)
        Me.DataGridViewIO.TabIndex = 47
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle17.Format = "N0"
        DataGridViewCellStyle17.NullValue = Nothing
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn1.HeaderText = "Param"
        Me.DataGridViewTextBoxColumn1.MaxInputLength = 2
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn1.Width = 60
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn2.HeaderText = "Value"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 150
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn5.HeaderText = "Comments"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 150
        '
        'GroupBoxDati
        '
        Me.GroupBoxDati.Controls.Add(Me.TextBoxData)
        Me.GroupBoxDati.Controls.Add(Me.TextBoxNOTE)
        Me.GroupBoxDati.Controls.Add(Me.TextBox7)
        Me.GroupBoxDati.Controls.Add(Me.TextBoxLUOGO)
        Me.GroupBoxDati.Controls.Add(Me.TextBox6)
        Me.GroupBoxDati.Controls.Add(Me.TextBoxINSTALL)
        Me.GroupBoxDati.Controls.Add(Me.TextBox4)
        Me.GroupBoxDati.Controls.Add(Me.TextBoxCLIENTE)
        Me.GroupBoxDati.Controls.Add(Me.TextBox1)
        Me.GroupBoxDati.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxDati.Location = New System.Drawing.Point(958, 259)
        Me.GroupBoxDati.Name = "GroupBoxDati"
        Me.GroupBoxDati.Size = New System.Drawing.Size(367, 399)
        Me.GroupBoxDati.TabIndex = 48
        Me.GroupBoxDati.TabStop = False
        Me.GroupBoxDati.Text = "DATI INSTALLAZIONE"
        '
        'TextBoxData
        '
        Me.TextBoxData.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxData.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxData.ForeColor = System.Drawing.Color.Black
        Me.TextBoxData.Location = New System.Drawing.Point(6, 367)
        Me.TextBoxData.Name = "TextBoxData"
        Me.TextBoxData.Size = New System.Drawing.Size(355, 17)
        Me.TextBoxData.TabIndex = 50
        Me.TextBoxData.TabStop = False
        Me.TextBoxData.Text = "TESTO"
        Me.TextBoxData.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxNOTE
        '
        Me.TextBoxNOTE.BackColor = System.Drawing.Color.White
        Me.TextBoxNOTE.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxNOTE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNOTE.Location = New System.Drawing.Point(5, 142)
        Me.TextBoxNOTE.Name = "TextBoxNOTE"
        Me.TextBoxNOTE.ReadOnly = True
        Me.TextBoxNOTE.Size = New System.Drawing.Size(126, 15)
        Me.TextBoxNOTE.TabIndex = 7
        Me.TextBoxNOTE.TabStop = False
        Me.TextBoxNOTE.Text = "NOTE"
        Me.TextBoxNOTE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox7
        '
        Me.TextBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.Location = New System.Drawing.Point(137, 133)
        Me.TextBox7.Multiline = True
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(216, 219)
        Me.TextBox7.TabIndex = 3
        '
        'TextBoxLUOGO
        '
        Me.TextBoxLUOGO.BackColor = System.Drawing.Color.White
        Me.TextBoxLUOGO.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxLUOGO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLUOGO.Location = New System.Drawing.Point(5, 107)
        Me.TextBoxLUOGO.Name = "TextBoxLUOGO"
        Me.TextBoxLUOGO.ReadOnly = True
        Me.TextBoxLUOGO.Size = New System.Drawing.Size(126, 15)
        Me.TextBoxLUOGO.TabIndex = 5
        Me.TextBoxLUOGO.TabStop = False
        Me.TextBoxLUOGO.Text = "LUOGO"
        Me.TextBoxLUOGO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox6
        '
        Me.TextBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.Location = New System.Drawing.Point(137, 98)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(216, 29)
        Me.TextBox6.TabIndex = 2
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxINSTALL
        '
        Me.TextBoxINSTALL.BackColor = System.Drawing.Color.White
        Me.TextBoxINSTALL.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxINSTALL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxINSTALL.Location = New System.Drawing.Point(5, 72)
        Me.TextBoxINSTALL.Name = "TextBoxINSTALL"
        Me.TextBoxINSTALL.ReadOnly = True
        Me.TextBoxINSTALL.Size = New System.Drawing.Size(126, 15)
        Me.TextBoxINSTALL.TabIndex = 3
        Me.TextBoxINSTALL.TabStop = False
        Me.TextBoxINSTALL.Text = "INSTALLATORE"
        Me.TextBoxINSTALL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(137, 63)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(216, 29)
        Me.TextBox4.TabIndex = 1
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxCLIENTE
        '
        Me.TextBoxCLIENTE.BackColor = System.Drawing.Color.White
        Me.TextBoxCLIENTE.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCLIENTE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCLIENTE.Location = New System.Drawing.Point(5, 37)
        Me.TextBoxCLIENTE.Name = "TextBoxCLIENTE"
        Me.TextBoxCLIENTE.ReadOnly = True
        Me.TextBoxCLIENTE.Size = New System.Drawing.Size(126, 15)
        Me.TextBoxCLIENTE.TabIndex = 1
        Me.TextBoxCLIENTE.TabStop = False
        Me.TextBoxCLIENTE.Text = "CLIENTE"
        Me.TextBoxCLIENTE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(137, 28)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(216, 29)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxINFO
        '
        Me.TextBoxINFO.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxINFO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxINFO.ForeColor = System.Drawing.Color.Red
        Me.TextBoxINFO.Location = New System.Drawing.Point(962, 730)
        Me.TextBoxINFO.Name = "TextBoxINFO"
        Me.TextBoxINFO.Size = New System.Drawing.Size(361, 13)
        Me.TextBoxINFO.TabIndex = 49
        Me.TextBoxINFO.TabStop = False
        Me.TextBoxINFO.Text = "TESTO"
        Me.TextBoxINFO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintDocument1
        '
        '
        'FormIFIF_Print
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1327, 753)
        Me.Controls.Add(Me.TextBoxINFO)
        Me.Controls.Add(Me.GroupBoxDati)
        Me.Controls.Add(Me.DataGridViewIO)
        Me.Controls.Add(Me.ButtonPrint)
        Me.Controls.Add(Me.ButtonBack)
        Me.Controls.Add(Me.DataGridViewCopy)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormIFIF_Print"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormIFIF_Print"
        CType(Me.DataGridViewCopy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewIO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxDati.ResumeLayout(False)
        Me.GroupBoxDati.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridViewCopy As System.Windows.Forms.DataGridView
    Friend WithEvents ButtonPrint As System.Windows.Forms.Button
    Friend WithEvents ButtonBack As System.Windows.Forms.Button
    Friend WithEvents DataGridViewIO As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBoxDati As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxNOTE As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLUOGO As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxINSTALL As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCLIENTE As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxINFO As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxData As System.Windows.Forms.TextBox
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents ColumnNr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnSlot As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents ColumnIN As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents ColumnSAT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnFREQin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnBW As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents ColumnFREQout As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnOUT As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents ColumnON As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ColumnTrasponder As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
