<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDTS200_Print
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle2 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle3 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle7 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle1 = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDTS200_Print))
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.DataGridViewPRINT = New System.Windows.Forms.DataGridView()
        Me.LCN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TYPE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Nome = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBoxOUT = New System.Windows.Forms.GroupBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBoxTG = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBoxFECout = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBoxCO = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBoxCN = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBoxFEC = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBoxSR = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBoxST = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBoxPO = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBoxIF = New System.Windows.Forms.TextBox()
        Me.LabelDescriz = New System.Windows.Forms.Label()
        Me.LabelNome = New System.Windows.Forms.Label()
        Me.LabelData = New System.Windows.Forms.Label()
        Me.TextBoxDescrizione = New System.Windows.Forms.TextBox()
        Me.TextBoxNome = New System.Windows.Forms.TextBox()
        Me.TextBoxData = New System.Windows.Forms.TextBox()
        Me.PulsantePrint = New LEM_Controls.Pulsante()
        Me.PulsanteClear = New LEM_Controls.Pulsante()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.GroupBox3.SuspendLayout()
        CType(Me.DataGridViewPRINT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxOUT.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.DataGridViewPRINT)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 304)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(560, 340)
        Me.GroupBox3.TabIndex = 120
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "SERVICES"
        '
        'DataGridViewPRINT
        '
        Me.DataGridViewPRINT.AllowUserToAddRows = False
        Me.DataGridViewPRINT.AllowUserToDeleteRows = False
        Me.DataGridViewPRINT.AllowUserToResizeColumns = False
        Me.DataGridViewPRINT.AllowUserToResizeRows = False
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewPRINT.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewPRINT.BackgroundColor = System.Drawing.Color.White
        Me.DataGridViewPRINT.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.DataGridViewPRINT.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewPRINT.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridViewPRINT.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.LCN, Me.PID, Me.TYPE, Me.Nome})
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewPRINT.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewPRINT.EnableHeadersVisualStyles = False
        Me.DataGridViewPRINT.GridColor = System.Drawing.Color.Silver
        Me.DataGridViewPRINT.Location = New System.Drawing.Point(6, 19)
        Me.DataGridViewPRINT.Name = "DataGridViewPRINT"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewPRINT.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewPRINT.RowHeadersVisible = False
        Me.DataGridViewPRINT.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewPRINT.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewPRINT.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewPRINT.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DataGridViewPRINT.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DataGridViewPRINT.Size = New System.Drawing.Size(548, 315)
        Me.DataGridViewPRINT.TabIndex = 111
        '
        'LCN
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.LCN.DefaultCellStyle = DataGridViewCellStyle2
        Me.LCN.HeaderText = "LCN"
        Me.LCN.Name = "LCN"
        Me.LCN.Width = 60
        '
        'PID
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PID.DefaultCellStyle = DataGridViewCellStyle3
        Me.PID.HeaderText = "SID"
        Me.PID.Name = "PID"
        Me.PID.ReadOnly = True
        Me.PID.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.PID.Width = 60
        '
        'TYPE
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TYPE.DefaultCellStyle = DataGridViewCellStyle7
        Me.TYPE.HeaderText = "TYPE"
        Me.TYPE.Name = "TYPE"
        Me.TYPE.ReadOnly = True
        Me.TYPE.Width = 60
        '
        'Nome
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.NullValue = Nothing
        Me.Nome.DefaultCellStyle = DataGridViewCellStyle1
        Me.Nome.HeaderText = "NAME"
        Me.Nome.Name = "Nome"
        Me.Nome.ReadOnly = True
        Me.Nome.Width = 360
        '
        'GroupBoxOUT
        '
        Me.GroupBoxOUT.Controls.Add(Me.TextBox6)
        Me.GroupBoxOUT.Controls.Add(Me.TextBoxTG)
        Me.GroupBoxOUT.Controls.Add(Me.TextBox10)
        Me.GroupBoxOUT.Controls.Add(Me.TextBoxFECout)
        Me.GroupBoxOUT.Controls.Add(Me.TextBox12)
        Me.GroupBoxOUT.Controls.Add(Me.TextBoxCO)
        Me.GroupBoxOUT.Controls.Add(Me.TextBox14)
        Me.GroupBoxOUT.Controls.Add(Me.TextBoxCN)
        Me.GroupBoxOUT.Location = New System.Drawing.Point(299, 135)
        Me.GroupBoxOUT.Name = "GroupBoxOUT"
        Me.GroupBoxOUT.Size = New System.Drawing.Size(277, 163)
        Me.GroupBoxOUT.TabIndex = 119
        Me.GroupBoxOUT.TabStop = False
        Me.GroupBoxOUT.Text = "OUTPUT"
        '
        'TextBox6
        '
        Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.ForeColor = System.Drawing.Color.Blue
        Me.TextBox6.Location = New System.Drawing.Point(6, 106)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(124, 15)
        Me.TextBox6.TabIndex = 107
        Me.TextBox6.TabStop = False
        Me.TextBox6.Text = "Guard interval:"
        '
        'TextBoxTG
        '
        Me.TextBoxTG.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTG.ForeColor = System.Drawing.Color.Red
        Me.TextBoxTG.Location = New System.Drawing.Point(136, 99)
        Me.TextBoxTG.Name = "TextBoxTG"
        Me.TextBoxTG.Size = New System.Drawing.Size(135, 26)
        Me.TextBoxTG.TabIndex = 106
        Me.TextBoxTG.TabStop = False
        '
        'TextBox10
        '
        Me.TextBox10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox10.ForeColor = System.Drawing.Color.Blue
        Me.TextBox10.Location = New System.Drawing.Point(6, 76)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(124, 15)
        Me.TextBox10.TabIndex = 105
        Me.TextBox10.TabStop = False
        Me.TextBox10.Text = "FEC:"
        '
        'TextBoxFECout
        '
        Me.TextBoxFECout.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFECout.ForeColor = System.Drawing.Color.Red
        Me.TextBoxFECout.Location = New System.Drawing.Point(136, 69)
        Me.TextBoxFECout.Name = "TextBoxFECout"
        Me.TextBoxFECout.Size = New System.Drawing.Size(135, 26)
        Me.TextBoxFECout.TabIndex = 104
        Me.TextBoxFECout.TabStop = False
        '
        'TextBox12
        '
        Me.TextBox12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox12.ForeColor = System.Drawing.Color.Blue
        Me.TextBox12.Location = New System.Drawing.Point(6, 45)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(124, 15)
        Me.TextBox12.TabIndex = 103
        Me.TextBox12.TabStop = False
        Me.TextBox12.Text = "Constellation:"
        '
        'TextBoxCO
        '
        Me.TextBoxCO.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCO.ForeColor = System.Drawing.Color.Red
        Me.TextBoxCO.Location = New System.Drawing.Point(136, 39)
        Me.TextBoxCO.Name = "TextBoxCO"
        Me.TextBoxCO.Size = New System.Drawing.Size(135, 26)
        Me.TextBoxCO.TabIndex = 102
        Me.TextBoxCO.TabStop = False
        '
        'TextBox14
        '
        Me.TextBox14.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox14.ForeColor = System.Drawing.Color.Blue
        Me.TextBox14.Location = New System.Drawing.Point(6, 19)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(124, 15)
        Me.TextBox14.TabIndex = 101
        Me.TextBox14.TabStop = False
        Me.TextBox14.Text = "Carrier number:"
        '
        'TextBoxCN
        '
        Me.TextBoxCN.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCN.ForeColor = System.Drawing.Color.Red
        Me.TextBoxCN.Location = New System.Drawing.Point(136, 10)
        Me.TextBoxCN.Name = "TextBoxCN"
        Me.TextBoxCN.Size = New System.Drawing.Size(135, 26)
        Me.TextBoxCN.TabIndex = 100
        Me.TextBoxCN.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBox9)
        Me.GroupBox1.Controls.Add(Me.TextBoxFEC)
        Me.GroupBox1.Controls.Add(Me.TextBox7)
        Me.GroupBox1.Controls.Add(Me.TextBoxSR)
        Me.GroupBox1.Controls.Add(Me.TextBox5)
        Me.GroupBox1.Controls.Add(Me.TextBoxST)
        Me.GroupBox1.Controls.Add(Me.TextBox3)
        Me.GroupBox1.Controls.Add(Me.TextBoxPO)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.TextBoxIF)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 135)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(277, 163)
        Me.GroupBox1.TabIndex = 118
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "INPUT"
        '
        'TextBox9
        '
        Me.TextBox9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox9.ForeColor = System.Drawing.Color.Blue
        Me.TextBox9.Location = New System.Drawing.Point(6, 136)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(124, 15)
        Me.TextBox9.TabIndex = 109
        Me.TextBox9.TabStop = False
        Me.TextBox9.Text = "FEC:"
        '
        'TextBoxFEC
        '
        Me.TextBoxFEC.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFEC.ForeColor = System.Drawing.Color.Red
        Me.TextBoxFEC.Location = New System.Drawing.Point(136, 129)
        Me.TextBoxFEC.Name = "TextBoxFEC"
        Me.TextBoxFEC.Size = New System.Drawing.Size(135, 26)
        Me.TextBoxFEC.TabIndex = 108
        Me.TextBoxFEC.TabStop = False
        '
        'TextBox7
        '
        Me.TextBox7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.ForeColor = System.Drawing.Color.Blue
        Me.TextBox7.Location = New System.Drawing.Point(6, 106)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(124, 15)
        Me.TextBox7.TabIndex = 107
        Me.TextBox7.TabStop = False
        Me.TextBox7.Text = "Symbol rate:"
        '
        'TextBoxSR
        '
        Me.TextBoxSR.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSR.ForeColor = System.Drawing.Color.Red
        Me.TextBoxSR.Location = New System.Drawing.Point(136, 99)
        Me.TextBoxSR.Name = "TextBoxSR"
        Me.TextBoxSR.Size = New System.Drawing.Size(135, 26)
        Me.TextBoxSR.TabIndex = 106
        Me.TextBoxSR.TabStop = False
        '
        'TextBox5
        '
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.ForeColor = System.Drawing.Color.Blue
        Me.TextBox5.Location = New System.Drawing.Point(6, 76)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(124, 15)
        Me.TextBox5.TabIndex = 105
        Me.TextBox5.TabStop = False
        Me.TextBox5.Text = "Standard:"
        '
        'TextBoxST
        '
        Me.TextBoxST.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxST.ForeColor = System.Drawing.Color.Red
        Me.TextBoxST.Location = New System.Drawing.Point(136, 69)
        Me.TextBoxST.Name = "TextBoxST"
        Me.TextBoxST.Size = New System.Drawing.Size(135, 26)
        Me.TextBoxST.TabIndex = 104
        Me.TextBoxST.TabStop = False
        '
        'TextBox3
        '
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.ForeColor = System.Drawing.Color.Blue
        Me.TextBox3.Location = New System.Drawing.Point(6, 45)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(124, 15)
        Me.TextBox3.TabIndex = 103
        Me.TextBox3.TabStop = False
        Me.TextBox3.Text = "Polarity:"
        '
        'TextBoxPO
        '
        Me.TextBoxPO.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxPO.ForeColor = System.Drawing.Color.Red
        Me.TextBoxPO.Location = New System.Drawing.Point(136, 39)
        Me.TextBoxPO.Name = "TextBoxPO"
        Me.TextBoxPO.Size = New System.Drawing.Size(135, 26)
        Me.TextBoxPO.TabIndex = 102
        Me.TextBoxPO.TabStop = False
        '
        'TextBox2
        '
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.Color.Blue
        Me.TextBox2.Location = New System.Drawing.Point(6, 19)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(124, 15)
        Me.TextBox2.TabIndex = 101
        Me.TextBox2.TabStop = False
        Me.TextBox2.Text = "Input Frequency:"
        '
        'TextBoxIF
        '
        Me.TextBoxIF.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxIF.ForeColor = System.Drawing.Color.Red
        Me.TextBoxIF.Location = New System.Drawing.Point(136, 10)
        Me.TextBoxIF.Name = "TextBoxIF"
        Me.TextBoxIF.Size = New System.Drawing.Size(135, 26)
        Me.TextBoxIF.TabIndex = 100
        Me.TextBoxIF.TabStop = False
        '
        'LabelDescriz
        '
        Me.LabelDescriz.AutoSize = True
        Me.LabelDescriz.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDescriz.Location = New System.Drawing.Point(12, 85)
        Me.LabelDescriz.Name = "LabelDescriz"
        Me.LabelDescriz.Size = New System.Drawing.Size(81, 20)
        Me.LabelDescriz.TabIndex = 116
        Me.LabelDescriz.Text = "DESCRIZ"
        '
        'LabelNome
        '
        Me.LabelNome.AutoSize = True
        Me.LabelNome.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNome.Location = New System.Drawing.Point(12, 44)
        Me.LabelNome.Name = "LabelNome"
        Me.LabelNome.Size = New System.Drawing.Size(56, 20)
        Me.LabelNome.TabIndex = 115
        Me.LabelNome.Text = "NOME"
        '
        'LabelData
        '
        Me.LabelData.AutoSize = True
        Me.LabelData.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelData.Location = New System.Drawing.Point(12, 9)
        Me.LabelData.Name = "LabelData"
        Me.LabelData.Size = New System.Drawing.Size(52, 20)
        Me.LabelData.TabIndex = 114
        Me.LabelData.Text = "DATA"
        '
        'TextBoxDescrizione
        '
        Me.TextBoxDescrizione.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDescrizione.Location = New System.Drawing.Point(99, 79)
        Me.TextBoxDescrizione.Name = "TextBoxDescrizione"
        Me.TextBoxDescrizione.Size = New System.Drawing.Size(477, 29)
        Me.TextBoxDescrizione.TabIndex = 1
        '
        'TextBoxNome
        '
        Me.TextBoxNome.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNome.Location = New System.Drawing.Point(99, 38)
        Me.TextBoxNome.Name = "TextBoxNome"
        Me.TextBoxNome.Size = New System.Drawing.Size(477, 29)
        Me.TextBoxNome.TabIndex = 0
        '
        'TextBoxData
        '
        Me.TextBoxData.BackColor = System.Drawing.Color.White
        Me.TextBoxData.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxData.Location = New System.Drawing.Point(99, 3)
        Me.TextBoxData.Name = "TextBoxData"
        Me.TextBoxData.ReadOnly = True
        Me.TextBoxData.Size = New System.Drawing.Size(165, 29)
        Me.TextBoxData.TabIndex = 117
        Me.TextBoxData.TabStop = False
        '
        'PulsantePrint
        '
        Me.PulsantePrint.BackColor = System.Drawing.Color.White
        Me.PulsantePrint.Location = New System.Drawing.Point(299, 660)
        Me.PulsantePrint.Margin = New System.Windows.Forms.Padding(0)
        Me.PulsantePrint.Name = "PulsantePrint"
        Me.PulsantePrint.SFONDO = CType(resources.GetObject("PulsantePrint.SFONDO"), System.Drawing.Image)
        Me.PulsantePrint.Size = New System.Drawing.Size(48, 48)
        Me.PulsantePrint.TabIndex = 122
        Me.PulsantePrint.TESTO = "SAVE"
        '
        'PulsanteClear
        '
        Me.PulsanteClear.BackColor = System.Drawing.Color.White
        Me.PulsanteClear.Location = New System.Drawing.Point(233, 660)
        Me.PulsanteClear.Margin = New System.Windows.Forms.Padding(0)
        Me.PulsanteClear.Name = "PulsanteClear"
        Me.PulsanteClear.SFONDO = CType(resources.GetObject("PulsanteClear.SFONDO"), System.Drawing.Image)
        Me.PulsanteClear.Size = New System.Drawing.Size(48, 48)
        Me.PulsanteClear.TabIndex = 121
        Me.PulsanteClear.TESTO = "Label1"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintDocument1
        '
        '
        'FormDTS200_Print
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(595, 717)
        Me.Controls.Add(Me.PulsantePrint)
        Me.Controls.Add(Me.PulsanteClear)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBoxOUT)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.LabelDescriz)
        Me.Controls.Add(Me.LabelNome)
        Me.Controls.Add(Me.LabelData)
        Me.Controls.Add(Me.TextBoxDescrizione)
        Me.Controls.Add(Me.TextBoxNome)
        Me.Controls.Add(Me.TextBoxData)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FormDTS200_Print"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PRINT"
        Me.TopMost = True
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.DataGridViewPRINT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxOUT.ResumeLayout(False)
        Me.GroupBoxOUT.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridViewPRINT As System.Windows.Forms.DataGridView
    Friend WithEvents LCN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TYPE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Nome As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBoxOUT As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxTG As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFECout As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCO As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCN As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFEC As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSR As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxST As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPO As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxIF As System.Windows.Forms.TextBox
    Friend WithEvents LabelDescriz As System.Windows.Forms.Label
    Friend WithEvents LabelNome As System.Windows.Forms.Label
    Friend WithEvents LabelData As System.Windows.Forms.Label
    Friend WithEvents TextBoxDescrizione As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxNome As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxData As System.Windows.Forms.TextBox
    Friend WithEvents PulsantePrint As LEM_Controls.Pulsante
    Friend WithEvents PulsanteClear As LEM_Controls.Pulsante
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
End Class
