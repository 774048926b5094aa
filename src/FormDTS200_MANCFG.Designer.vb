<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDTS200_MANCFG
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
        Dim cellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim cellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDTS200_MANCFG))
        Me.TextBoxSID = New System.Windows.Forms.TextBox()
        Me.TextBoxNome1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBoxLCN = New System.Windows.Forms.TextBox()
        Me.DataGridViewSID = New System.Windows.Forms.DataGridView()
        Me.ColumnClear = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.ColumnSID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnLCN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PulsanteADD = New LEM_Controls.Pulsante()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBoxInfo = New System.Windows.Forms.TextBox()
        Me.PulsanteBACK = New LEM_Controls.Pulsante()
        Me.PulsanteSAVE = New LEM_Controls.Pulsante()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TextBoxIstruz = New System.Windows.Forms.TextBox()
        CType(Me.DataGridViewSID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBoxSID
        '
        Me.TextBoxSID.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSID.Location = New System.Drawing.Point(12, 299)
        Me.TextBoxSID.Name = "TextBoxSID"
        Me.TextBoxSID.Size = New System.Drawing.Size(100, 29)
        Me.TextBoxSID.TabIndex = 0
        Me.TextBoxSID.Text = "0"
        Me.TextBoxSID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxNome1
        '
        Me.TextBoxNome1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxNome1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNome1.Location = New System.Drawing.Point(12, 278)
        Me.TextBoxNome1.Name = "TextBoxNome1"
        Me.TextBoxNome1.ReadOnly = True
        Me.TextBoxNome1.Size = New System.Drawing.Size(100, 15)
        Me.TextBoxNome1.TabIndex = 10
        Me.TextBoxNome1.TabStop = False
        Me.TextBoxNome1.Text = "Service ID"
        Me.TextBoxNome1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox2
        '
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(118, 278)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(100, 15)
        Me.TextBox2.TabIndex = 3
        Me.TextBox2.TabStop = False
        Me.TextBox2.Text = "LCN"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxLCN
        '
        Me.TextBoxLCN.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLCN.Location = New System.Drawing.Point(118, 299)
        Me.TextBoxLCN.Name = "TextBoxLCN"
        Me.TextBoxLCN.Size = New System.Drawing.Size(100, 29)
        Me.TextBoxLCN.TabIndex = 1
        Me.TextBoxLCN.Text = "0"
        Me.TextBoxLCN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DataGridViewSID
        '
        Me.DataGridViewSID.BackgroundColor = System.Drawing.Color.White
        Me.DataGridViewSID.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridViewSID.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewSID.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnClear, Me.ColumnSID, Me.ColumnLCN})
        Me.DataGridViewSID.Location = New System.Drawing.Point(295, 12)
        Me.DataGridViewSID.Name = "DataGridViewSID"
        Me.DataGridViewSID.RowHeadersVisible = False
        Me.DataGridViewSID.Size = New System.Drawing.Size(245, 478)
        Me.DataGridViewSID.TabIndex = 4
        Me.DataGridViewSID.TabStop = False
        '
        'ColumnClear
        '
        Me.ColumnClear.HeaderText = "Clear"
        Me.ColumnClear.Name = "ColumnClear"
        Me.ColumnClear.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColumnClear.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnClear.Text = ""
        Me.ColumnClear.Width = 40
        '
        'ColumnSID
        '
        cellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnSID.DefaultCellStyle = cellStyle8
        Me.ColumnSID.HeaderText = "SID"
        Me.ColumnSID.Name = "ColumnSID"
        Me.ColumnSID.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ColumnLCN
        '
        cellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnLCN.DefaultCellStyle = cellStyle7
        Me.ColumnLCN.HeaderText = "LCN"
        Me.ColumnLCN.Name = "ColumnLCN"
        Me.ColumnLCN.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'PulsanteADD
        '
        Me.PulsanteADD.BackColor = System.Drawing.Color.White
        Me.PulsanteADD.Location = New System.Drawing.Point(224, 290)
        Me.PulsanteADD.Margin = New System.Windows.Forms.Padding(0)
        Me.PulsanteADD.Name = "PulsanteADD"
        Me.PulsanteADD.SFONDO = CType(resources.GetObject("PulsanteADD.SFONDO"), System.Drawing.Image)
        Me.PulsanteADD.Size = New System.Drawing.Size(48, 48)
        Me.PulsanteADD.TabIndex = 7
        Me.PulsanteADD.TabStop = False
        Me.PulsanteADD.TESTO = "SAVE CONFIGURATION"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.TextBoxInfo)
        Me.GroupBox1.Controls.Add(Me.PulsanteBACK)
        Me.GroupBox1.Controls.Add(Me.PulsanteSAVE)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 358)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(206, 122)
        Me.GroupBox1.TabIndex = 31
        Me.GroupBox1.TabStop = False
        '
        'TextBoxInfo
        '
        Me.TextBoxInfo.BackColor = System.Drawing.Color.White
        Me.TextBoxInfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxInfo.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxInfo.Location = New System.Drawing.Point(6, 81)
        Me.TextBoxInfo.Name = "TextBoxInfo"
        Me.TextBoxInfo.ReadOnly = True
        Me.TextBoxInfo.Size = New System.Drawing.Size(194, 22)
        Me.TextBoxInfo.TabIndex = 27
        Me.TextBoxInfo.TabStop = False
        Me.TextBoxInfo.Text = "ITALIANO"
        Me.TextBoxInfo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PulsanteBACK
        '
        Me.PulsanteBACK.BackColor = System.Drawing.Color.White
        Me.PulsanteBACK.Location = New System.Drawing.Point(104, 16)
        Me.PulsanteBACK.Margin = New System.Windows.Forms.Padding(0)
        Me.PulsanteBACK.Name = "PulsanteBACK"
        Me.PulsanteBACK.SFONDO = CType(resources.GetObject("PulsanteBACK.SFONDO"), System.Drawing.Image)
        Me.PulsanteBACK.Size = New System.Drawing.Size(48, 48)
        Me.PulsanteBACK.TabIndex = 12
        Me.PulsanteBACK.TabStop = False
        Me.PulsanteBACK.TESTO = "Label1"
        '
        'PulsanteSAVE
        '
        Me.PulsanteSAVE.BackColor = System.Drawing.Color.White
        Me.PulsanteSAVE.Location = New System.Drawing.Point(52, 16)
        Me.PulsanteSAVE.Margin = New System.Windows.Forms.Padding(0)
        Me.PulsanteSAVE.Name = "PulsanteSAVE"
        Me.PulsanteSAVE.SFONDO = CType(resources.GetObject("PulsanteSAVE.SFONDO"), System.Drawing.Image)
        Me.PulsanteSAVE.Size = New System.Drawing.Size(48, 48)
        Me.PulsanteSAVE.TabIndex = 7
        Me.PulsanteSAVE.TabStop = False
        Me.PulsanteSAVE.TESTO = "SAVE CONFIGURATION"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.GroupBox2.Controls.Add(Me.TextBoxIstruz)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(206, 234)
        Me.GroupBox2.TabIndex = 32
        Me.GroupBox2.TabStop = False
        '
        'TextBoxIstruz
        '
        Me.TextBoxIstruz.BackColor = System.Drawing.Color.White
        Me.TextBoxIstruz.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxIstruz.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxIstruz.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxIstruz.Location = New System.Drawing.Point(6, 26)
        Me.TextBoxIstruz.Multiline = True
        Me.TextBoxIstruz.Name = "TextBoxIstruz"
        Me.TextBoxIstruz.ReadOnly = True
        Me.TextBoxIstruz.Size = New System.Drawing.Size(194, 195)
        Me.TextBoxIstruz.TabIndex = 27
        Me.TextBoxIstruz.TabStop = False
        Me.TextBoxIstruz.Text = "ITALIANO"
        Me.TextBoxIstruz.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FormDTS200_MANCFG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(548, 502)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.PulsanteADD)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.DataGridViewSID)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBoxLCN)
        Me.Controls.Add(Me.TextBoxNome1)
        Me.Controls.Add(Me.TextBoxSID)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FormDTS200_MANCFG"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SID - USE ONLY WITH SD CARD"
        CType(Me.DataGridViewSID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBoxSID As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxNome1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLCN As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewSID As System.Windows.Forms.DataGridView
    Friend WithEvents PulsanteADD As LEM_Controls.Pulsante
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxInfo As System.Windows.Forms.TextBox
    Friend WithEvents PulsanteBACK As LEM_Controls.Pulsante
    Friend WithEvents PulsanteSAVE As LEM_Controls.Pulsante
    Friend WithEvents ColumnClear As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents ColumnSID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnLCN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxIstruz As System.Windows.Forms.TextBox
End Class
