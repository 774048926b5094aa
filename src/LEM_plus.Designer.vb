<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LEM_plus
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
    'Può essere modificata in Progettazione Windows.  
    'Non modificarla con l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ComboBoxRMTSUPP = New System.Windows.Forms.ComboBox()
        Me.LabelRS = New System.Windows.Forms.Label()
        Me.LabelLTE = New System.Windows.Forms.Label()
        Me.ComboBoxLTE = New System.Windows.Forms.ComboBox()
        Me.LabelTH1 = New System.Windows.Forms.Label()
        Me.NumericUpDownTHRES = New System.Windows.Forms.NumericUpDown()
        Me.LabelTH2 = New System.Windows.Forms.Label()
        Me.TextBoxProdotto = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.NumericUpDownAttenVHF = New System.Windows.Forms.NumericUpDown()
        Me.LabelAttenvhf = New System.Windows.Forms.Label()
        CType(Me.NumericUpDownTHRES, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownAttenVHF, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ComboBoxRMTSUPP
        '
        Me.ComboBoxRMTSUPP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxRMTSUPP.FormattingEnabled = True
        Me.ComboBoxRMTSUPP.Items.AddRange(New Object() {"12V", "24V"})
        Me.ComboBoxRMTSUPP.Location = New System.Drawing.Point(3, 17)
        Me.ComboBoxRMTSUPP.Name = "ComboBoxRMTSUPP"
        Me.ComboBoxRMTSUPP.Size = New System.Drawing.Size(95, 24)
        Me.ComboBoxRMTSUPP.TabIndex = 0
        Me.ComboBoxRMTSUPP.TabStop = False
        Me.ComboBoxRMTSUPP.Text = "12V"
        '
        'LabelRS
        '
        Me.LabelRS.Location = New System.Drawing.Point(7, 2)
        Me.LabelRS.Name = "LabelRS"
        Me.LabelRS.Size = New System.Drawing.Size(91, 13)
        Me.LabelRS.TabIndex = 2
        Me.LabelRS.Text = "REMOTE SUP"
        Me.LabelRS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelLTE
        '
        Me.LabelLTE.Location = New System.Drawing.Point(7, 43)
        Me.LabelLTE.Name = "LabelLTE"
        Me.LabelLTE.Size = New System.Drawing.Size(91, 13)
        Me.LabelLTE.TabIndex = 4
        Me.LabelLTE.Text = "LTE"
        Me.LabelLTE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBoxLTE
        '
        Me.ComboBoxLTE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxLTE.FormattingEnabled = True
        Me.ComboBoxLTE.Items.AddRange(New Object() {"0G (21-69)", "4G (21-60)", "5G (21-48)"})
        Me.ComboBoxLTE.Location = New System.Drawing.Point(3, 59)
        Me.ComboBoxLTE.Name = "ComboBoxLTE"
        Me.ComboBoxLTE.Size = New System.Drawing.Size(95, 24)
        Me.ComboBoxLTE.TabIndex = 3
        Me.ComboBoxLTE.TabStop = False
        Me.ComboBoxLTE.Text = "0G (21-69)"
        '
        'LabelTH1
        '
        Me.LabelTH1.Location = New System.Drawing.Point(130, 2)
        Me.LabelTH1.Name = "LabelTH1"
        Me.LabelTH1.Size = New System.Drawing.Size(91, 13)
        Me.LabelTH1.TabIndex = 6
        Me.LabelTH1.Text = "LEVEL THRES"
        Me.LabelTH1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NumericUpDownTHRES
        '
        Me.NumericUpDownTHRES.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDownTHRES.Location = New System.Drawing.Point(126, 18)
        Me.NumericUpDownTHRES.Name = "NumericUpDownTHRES"
        Me.NumericUpDownTHRES.Size = New System.Drawing.Size(52, 22)
        Me.NumericUpDownTHRES.TabIndex = 7
        Me.NumericUpDownTHRES.TabStop = False
        Me.NumericUpDownTHRES.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDownTHRES.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'LabelTH2
        '
        Me.LabelTH2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTH2.Location = New System.Drawing.Point(179, 18)
        Me.LabelTH2.Name = "LabelTH2"
        Me.LabelTH2.Size = New System.Drawing.Size(43, 24)
        Me.LabelTH2.TabIndex = 8
        Me.LabelTH2.Text = "dBuV"
        Me.LabelTH2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBoxProdotto
        '
        Me.TextBoxProdotto.BackColor = System.Drawing.Color.MintCream
        Me.TextBoxProdotto.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxProdotto.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxProdotto.Location = New System.Drawing.Point(60, 38)
        Me.TextBoxProdotto.Multiline = True
        Me.TextBoxProdotto.Name = "TextBoxProdotto"
        Me.TextBoxProdotto.ReadOnly = True
        Me.TextBoxProdotto.Size = New System.Drawing.Size(118, 23)
        Me.TextBoxProdotto.TabIndex = 9
        Me.TextBoxProdotto.TabStop = False
        Me.TextBoxProdotto.Text = "DSP40 PRO"
        Me.TextBoxProdotto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxProdotto.Visible = False
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(179, 60)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 24)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "dB"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NumericUpDownAttenVHF
        '
        Me.NumericUpDownAttenVHF.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDownAttenVHF.Location = New System.Drawing.Point(126, 60)
        Me.NumericUpDownAttenVHF.Name = "NumericUpDownAttenVHF"
        Me.NumericUpDownAttenVHF.Size = New System.Drawing.Size(52, 22)
        Me.NumericUpDownAttenVHF.TabIndex = 11
        Me.NumericUpDownAttenVHF.TabStop = False
        Me.NumericUpDownAttenVHF.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDownAttenVHF.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'LabelAttenvhf
        '
        Me.LabelAttenvhf.Location = New System.Drawing.Point(130, 44)
        Me.LabelAttenvhf.Name = "LabelAttenvhf"
        Me.LabelAttenvhf.Size = New System.Drawing.Size(91, 13)
        Me.LabelAttenvhf.TabIndex = 10
        Me.LabelAttenvhf.Text = "ATTEN VHF"
        Me.LabelAttenvhf.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LEM_plus
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.MintCream
        Me.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.NumericUpDownAttenVHF)
        Me.Controls.Add(Me.LabelAttenvhf)
        Me.Controls.Add(Me.TextBoxProdotto)
        Me.Controls.Add(Me.LabelTH2)
        Me.Controls.Add(Me.NumericUpDownTHRES)
        Me.Controls.Add(Me.LabelTH1)
        Me.Controls.Add(Me.LabelLTE)
        Me.Controls.Add(Me.ComboBoxLTE)
        Me.Controls.Add(Me.LabelRS)
        Me.Controls.Add(Me.ComboBoxRMTSUPP)
        Me.Name = "LEM_plus"
        Me.Size = New System.Drawing.Size(226, 90)
        CType(Me.NumericUpDownTHRES, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownAttenVHF, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ComboBoxRMTSUPP As System.Windows.Forms.ComboBox
    Friend WithEvents LabelRS As System.Windows.Forms.Label
    Friend WithEvents LabelLTE As System.Windows.Forms.Label
    Friend WithEvents ComboBoxLTE As System.Windows.Forms.ComboBox
    Friend WithEvents LabelTH1 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownTHRES As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelTH2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxProdotto As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownAttenVHF As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelAttenvhf As System.Windows.Forms.Label
End Class
