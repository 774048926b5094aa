<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDM200_Print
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDM200_Print))
        Me.TextBoxDATA = New System.Windows.Forms.TextBox()
        Me.GroupBoxCelle = New System.Windows.Forms.GroupBox()
        Me.TextBoxsn = New System.Windows.Forms.TextBox()
        Me.TextBoxSName = New System.Windows.Forms.TextBox()
        Me.TextBoxsid = New System.Windows.Forms.TextBox()
        Me.TextBoxNT = New System.Windows.Forms.TextBox()
        Me.TextBoxNV = New System.Windows.Forms.TextBox()
        Me.TextBoxts = New System.Windows.Forms.TextBox()
        Me.TextBoxSID1 = New System.Windows.Forms.TextBox()
        Me.TextBoxlcn = New System.Windows.Forms.TextBox()
        Me.TextBoxBV = New System.Windows.Forms.TextBox()
        Me.TextBoxLCN1V = New System.Windows.Forms.TextBox()
        Me.TextBoxTSID = New System.Windows.Forms.TextBox()
        Me.TextBoxBT = New System.Windows.Forms.TextBox()
        Me.TextBoxon = New System.Windows.Forms.TextBox()
        Me.TextBoxOAV = New System.Windows.Forms.TextBox()
        Me.TextBoxONID = New System.Windows.Forms.TextBox()
        Me.TextBoxOAT = New System.Windows.Forms.TextBox()
        Me.TextBoxni = New System.Windows.Forms.TextBox()
        Me.TextBoxNID = New System.Windows.Forms.TextBox()
        Me.TextBoxGT = New System.Windows.Forms.TextBox()
        Me.TextBoxOCV = New System.Windows.Forms.TextBox()
        Me.TextBoxGV = New System.Windows.Forms.TextBox()
        Me.TextBoxOCT = New System.Windows.Forms.TextBox()
        Me.TextBoxFT = New System.Windows.Forms.TextBox()
        Me.TextBoxCOV = New System.Windows.Forms.TextBox()
        Me.TextBoxFV = New System.Windows.Forms.TextBox()
        Me.TextBoxCOT = New System.Windows.Forms.TextBox()
        Me.TextBoxCAT = New System.Windows.Forms.TextBox()
        Me.TextBoxCAV = New System.Windows.Forms.TextBox()
        Me.GroupBoxENC1 = New System.Windows.Forms.GroupBox()
        Me.TextBoxVF = New System.Windows.Forms.TextBox()
        Me.TextBoxFrame1 = New System.Windows.Forms.TextBox()
        Me.TextBoxVAR1T = New System.Windows.Forms.TextBox()
        Me.TextBoxVAR1V = New System.Windows.Forms.TextBox()
        Me.TextBoxAM1T = New System.Windows.Forms.TextBox()
        Me.TextBoxAM1V = New System.Windows.Forms.TextBox()
        Me.TextBoxAB1T = New System.Windows.Forms.TextBox()
        Me.TextBoxAB1V = New System.Windows.Forms.TextBox()
        Me.TextBoxVBT = New System.Windows.Forms.TextBox()
        Me.TextBoxVBV = New System.Windows.Forms.TextBox()
        Me.GroupBoxDati = New System.Windows.Forms.GroupBox()
        Me.TextBoxNOTE = New System.Windows.Forms.TextBox()
        Me.TextBoxD = New System.Windows.Forms.TextBox()
        Me.TextBoxLUOGO = New System.Windows.Forms.TextBox()
        Me.TextBoxC = New System.Windows.Forms.TextBox()
        Me.TextBoxINSTALL = New System.Windows.Forms.TextBox()
        Me.TextBoxB = New System.Windows.Forms.TextBox()
        Me.TextBoxCLIENTE = New System.Windows.Forms.TextBox()
        Me.TextBoxA = New System.Windows.Forms.TextBox()
        Me.TextBoxMSG = New System.Windows.Forms.TextBox()
        Me.ButtonPRINT = New System.Windows.Forms.Button()
        Me.ButtonBACK = New System.Windows.Forms.Button()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.GroupBoxR = New System.Windows.Forms.GroupBox()
        Me.TextBoxvr = New System.Windows.Forms.TextBox()
        Me.TextBoxRV = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TextBoxpsw = New System.Windows.Forms.TextBox()
        Me.TextBoxPassword = New System.Windows.Forms.TextBox()
        Me.GroupBoxCelle.SuspendLayout()
        Me.GroupBoxENC1.SuspendLayout()
        Me.GroupBoxDati.SuspendLayout()
        Me.GroupBoxR.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBoxDATA
        '
        Me.TextBoxDATA.BackColor = System.Drawing.Color.White
        Me.TextBoxDATA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxDATA.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxDATA.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDATA.Location = New System.Drawing.Point(10, 735)
        Me.TextBoxDATA.Name = "TextBoxDATA"
        Me.TextBoxDATA.ReadOnly = True
        Me.TextBoxDATA.Size = New System.Drawing.Size(632, 28)
        Me.TextBoxDATA.TabIndex = 41
        Me.TextBoxDATA.TabStop = False
        Me.TextBoxDATA.Text = "ITALIANO"
        '
        'GroupBoxCelle
        '
        Me.GroupBoxCelle.Controls.Add(Me.TextBoxsn)
        Me.GroupBoxCelle.Controls.Add(Me.TextBoxSName)
        Me.GroupBoxCelle.Controls.Add(Me.TextBoxsid)
        Me.GroupBoxCelle.Controls.Add(Me.TextBoxNT)
        Me.GroupBoxCelle.Controls.Add(Me.TextBoxNV)
        Me.GroupBoxCelle.Controls.Add(Me.TextBoxts)
        Me.GroupBoxCelle.Controls.Add(Me.TextBoxSID1)
        Me.GroupBoxCelle.Controls.Add(Me.TextBoxlcn)
        Me.GroupBoxCelle.Controls.Add(Me.TextBoxBV)
        Me.GroupBoxCelle.Controls.Add(Me.TextBoxLCN1V)
        Me.GroupBoxCelle.Controls.Add(Me.TextBoxTSID)
        Me.GroupBoxCelle.Controls.Add(Me.TextBoxBT)
        Me.GroupBoxCelle.Controls.Add(Me.TextBoxon)
        Me.GroupBoxCelle.Controls.Add(Me.TextBoxOAV)
        Me.GroupBoxCelle.Controls.Add(Me.TextBoxONID)
        Me.GroupBoxCelle.Controls.Add(Me.TextBoxOAT)
        Me.GroupBoxCelle.Controls.Add(Me.TextBoxni)
        Me.GroupBoxCelle.Controls.Add(Me.TextBoxNID)
        Me.GroupBoxCelle.Controls.Add(Me.TextBoxGT)
        Me.GroupBoxCelle.Controls.Add(Me.TextBoxOCV)
        Me.GroupBoxCelle.Controls.Add(Me.TextBoxGV)
        Me.GroupBoxCelle.Controls.Add(Me.TextBoxOCT)
        Me.GroupBoxCelle.Controls.Add(Me.TextBoxFT)
        Me.GroupBoxCelle.Controls.Add(Me.TextBoxCOV)
        Me.GroupBoxCelle.Controls.Add(Me.TextBoxFV)
        Me.GroupBoxCelle.Controls.Add(Me.TextBoxCOT)
        Me.GroupBoxCelle.Controls.Add(Me.TextBoxCAT)
        Me.GroupBoxCelle.Controls.Add(Me.TextBoxCAV)
        Me.GroupBoxCelle.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxCelle.Location = New System.Drawing.Point(7, 415)
        Me.GroupBoxCelle.Name = "GroupBoxCelle"
        Me.GroupBoxCelle.Size = New System.Drawing.Size(863, 303)
        Me.GroupBoxCelle.TabIndex = 40
        Me.GroupBoxCelle.TabStop = False
        Me.GroupBoxCelle.Text = "MODULATOR"
        '
        'TextBoxsn
        '
        Me.TextBoxsn.BackColor = System.Drawing.Color.White
        Me.TextBoxsn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxsn.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxsn.Location = New System.Drawing.Point(474, 102)
        Me.TextBoxsn.Name = "TextBoxsn"
        Me.TextBoxsn.ReadOnly = True
        Me.TextBoxsn.Size = New System.Drawing.Size(155, 19)
        Me.TextBoxsn.TabIndex = 91
        Me.TextBoxsn.TabStop = False
        Me.TextBoxsn.Text = "Service Name"
        Me.TextBoxsn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxSName
        '
        Me.TextBoxSName.BackColor = System.Drawing.Color.White
        Me.TextBoxSName.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSName.Location = New System.Drawing.Point(635, 96)
        Me.TextBoxSName.Name = "TextBoxSName"
        Me.TextBoxSName.ReadOnly = True
        Me.TextBoxSName.Size = New System.Drawing.Size(213, 29)
        Me.TextBoxSName.TabIndex = 90
        Me.TextBoxSName.TabStop = False
        Me.TextBoxSName.Text = "0dB"
        Me.TextBoxSName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxsid
        '
        Me.TextBoxsid.BackColor = System.Drawing.Color.White
        Me.TextBoxsid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxsid.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxsid.Location = New System.Drawing.Point(474, 67)
        Me.TextBoxsid.Name = "TextBoxsid"
        Me.TextBoxsid.ReadOnly = True
        Me.TextBoxsid.Size = New System.Drawing.Size(155, 19)
        Me.TextBoxsid.TabIndex = 71
        Me.TextBoxsid.TabStop = False
        Me.TextBoxsid.Text = "SID"
        Me.TextBoxsid.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxNT
        '
        Me.TextBoxNT.BackColor = System.Drawing.Color.White
        Me.TextBoxNT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxNT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNT.Location = New System.Drawing.Point(474, 211)
        Me.TextBoxNT.Name = "TextBoxNT"
        Me.TextBoxNT.ReadOnly = True
        Me.TextBoxNT.Size = New System.Drawing.Size(155, 19)
        Me.TextBoxNT.TabIndex = 89
        Me.TextBoxNT.TabStop = False
        Me.TextBoxNT.Text = "Network Name"
        Me.TextBoxNT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxNV
        '
        Me.TextBoxNV.BackColor = System.Drawing.Color.White
        Me.TextBoxNV.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNV.Location = New System.Drawing.Point(635, 205)
        Me.TextBoxNV.Name = "TextBoxNV"
        Me.TextBoxNV.ReadOnly = True
        Me.TextBoxNV.Size = New System.Drawing.Size(213, 29)
        Me.TextBoxNV.TabIndex = 88
        Me.TextBoxNV.TabStop = False
        Me.TextBoxNV.Text = "0dB"
        Me.TextBoxNV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxts
        '
        Me.TextBoxts.BackColor = System.Drawing.Color.White
        Me.TextBoxts.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxts.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxts.Location = New System.Drawing.Point(474, 172)
        Me.TextBoxts.Name = "TextBoxts"
        Me.TextBoxts.ReadOnly = True
        Me.TextBoxts.Size = New System.Drawing.Size(155, 19)
        Me.TextBoxts.TabIndex = 87
        Me.TextBoxts.TabStop = False
        Me.TextBoxts.Text = "TSID"
        Me.TextBoxts.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxSID1
        '
        Me.TextBoxSID1.BackColor = System.Drawing.Color.White
        Me.TextBoxSID1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSID1.Location = New System.Drawing.Point(635, 61)
        Me.TextBoxSID1.Name = "TextBoxSID1"
        Me.TextBoxSID1.ReadOnly = True
        Me.TextBoxSID1.Size = New System.Drawing.Size(213, 29)
        Me.TextBoxSID1.TabIndex = 70
        Me.TextBoxSID1.TabStop = False
        Me.TextBoxSID1.Text = "0dB"
        Me.TextBoxSID1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxlcn
        '
        Me.TextBoxlcn.BackColor = System.Drawing.Color.White
        Me.TextBoxlcn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxlcn.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxlcn.Location = New System.Drawing.Point(474, 32)
        Me.TextBoxlcn.Name = "TextBoxlcn"
        Me.TextBoxlcn.ReadOnly = True
        Me.TextBoxlcn.Size = New System.Drawing.Size(155, 19)
        Me.TextBoxlcn.TabIndex = 67
        Me.TextBoxlcn.TabStop = False
        Me.TextBoxlcn.Text = "LCN (0=OFF)"
        Me.TextBoxlcn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxBV
        '
        Me.TextBoxBV.BackColor = System.Drawing.Color.White
        Me.TextBoxBV.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxBV.Location = New System.Drawing.Point(178, 205)
        Me.TextBoxBV.Name = "TextBoxBV"
        Me.TextBoxBV.ReadOnly = True
        Me.TextBoxBV.Size = New System.Drawing.Size(213, 29)
        Me.TextBoxBV.TabIndex = 78
        Me.TextBoxBV.TabStop = False
        Me.TextBoxBV.Text = "2531"
        Me.TextBoxBV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxLCN1V
        '
        Me.TextBoxLCN1V.BackColor = System.Drawing.Color.White
        Me.TextBoxLCN1V.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLCN1V.Location = New System.Drawing.Point(635, 26)
        Me.TextBoxLCN1V.Name = "TextBoxLCN1V"
        Me.TextBoxLCN1V.ReadOnly = True
        Me.TextBoxLCN1V.Size = New System.Drawing.Size(213, 29)
        Me.TextBoxLCN1V.TabIndex = 66
        Me.TextBoxLCN1V.TabStop = False
        Me.TextBoxLCN1V.Text = "0dB"
        Me.TextBoxLCN1V.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxTSID
        '
        Me.TextBoxTSID.BackColor = System.Drawing.Color.White
        Me.TextBoxTSID.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTSID.Location = New System.Drawing.Point(635, 166)
        Me.TextBoxTSID.Name = "TextBoxTSID"
        Me.TextBoxTSID.ReadOnly = True
        Me.TextBoxTSID.Size = New System.Drawing.Size(213, 29)
        Me.TextBoxTSID.TabIndex = 86
        Me.TextBoxTSID.TabStop = False
        Me.TextBoxTSID.Text = "0dB"
        Me.TextBoxTSID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxBT
        '
        Me.TextBoxBT.BackColor = System.Drawing.Color.White
        Me.TextBoxBT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxBT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxBT.Location = New System.Drawing.Point(17, 211)
        Me.TextBoxBT.Name = "TextBoxBT"
        Me.TextBoxBT.ReadOnly = True
        Me.TextBoxBT.Size = New System.Drawing.Size(155, 19)
        Me.TextBoxBT.TabIndex = 79
        Me.TextBoxBT.TabStop = False
        Me.TextBoxBT.Text = "Bandwidth"
        Me.TextBoxBT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxon
        '
        Me.TextBoxon.BackColor = System.Drawing.Color.White
        Me.TextBoxon.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxon.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxon.Location = New System.Drawing.Point(474, 137)
        Me.TextBoxon.Name = "TextBoxon"
        Me.TextBoxon.ReadOnly = True
        Me.TextBoxon.Size = New System.Drawing.Size(155, 19)
        Me.TextBoxon.TabIndex = 85
        Me.TextBoxon.TabStop = False
        Me.TextBoxon.Text = "ONID"
        Me.TextBoxon.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxOAV
        '
        Me.TextBoxOAV.BackColor = System.Drawing.Color.White
        Me.TextBoxOAV.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxOAV.Location = New System.Drawing.Point(178, 240)
        Me.TextBoxOAV.Name = "TextBoxOAV"
        Me.TextBoxOAV.ReadOnly = True
        Me.TextBoxOAV.Size = New System.Drawing.Size(213, 29)
        Me.TextBoxOAV.TabIndex = 80
        Me.TextBoxOAV.TabStop = False
        Me.TextBoxOAV.Text = "0dB"
        Me.TextBoxOAV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxONID
        '
        Me.TextBoxONID.BackColor = System.Drawing.Color.White
        Me.TextBoxONID.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxONID.Location = New System.Drawing.Point(635, 131)
        Me.TextBoxONID.Name = "TextBoxONID"
        Me.TextBoxONID.ReadOnly = True
        Me.TextBoxONID.Size = New System.Drawing.Size(213, 29)
        Me.TextBoxONID.TabIndex = 84
        Me.TextBoxONID.TabStop = False
        Me.TextBoxONID.Text = "0dB"
        Me.TextBoxONID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxOAT
        '
        Me.TextBoxOAT.BackColor = System.Drawing.Color.White
        Me.TextBoxOAT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxOAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxOAT.Location = New System.Drawing.Point(17, 246)
        Me.TextBoxOAT.Name = "TextBoxOAT"
        Me.TextBoxOAT.ReadOnly = True
        Me.TextBoxOAT.Size = New System.Drawing.Size(155, 19)
        Me.TextBoxOAT.TabIndex = 81
        Me.TextBoxOAT.TabStop = False
        Me.TextBoxOAT.Text = "Output Attenuation"
        Me.TextBoxOAT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxni
        '
        Me.TextBoxni.BackColor = System.Drawing.Color.White
        Me.TextBoxni.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxni.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxni.Location = New System.Drawing.Point(474, 246)
        Me.TextBoxni.Name = "TextBoxni"
        Me.TextBoxni.ReadOnly = True
        Me.TextBoxni.Size = New System.Drawing.Size(155, 19)
        Me.TextBoxni.TabIndex = 83
        Me.TextBoxni.TabStop = False
        Me.TextBoxni.Text = "NID"
        Me.TextBoxni.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxNID
        '
        Me.TextBoxNID.BackColor = System.Drawing.Color.White
        Me.TextBoxNID.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNID.Location = New System.Drawing.Point(635, 240)
        Me.TextBoxNID.Name = "TextBoxNID"
        Me.TextBoxNID.ReadOnly = True
        Me.TextBoxNID.Size = New System.Drawing.Size(213, 29)
        Me.TextBoxNID.TabIndex = 82
        Me.TextBoxNID.TabStop = False
        Me.TextBoxNID.Text = "2531"
        Me.TextBoxNID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxGT
        '
        Me.TextBoxGT.BackColor = System.Drawing.Color.White
        Me.TextBoxGT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxGT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxGT.Location = New System.Drawing.Point(17, 176)
        Me.TextBoxGT.Name = "TextBoxGT"
        Me.TextBoxGT.ReadOnly = True
        Me.TextBoxGT.Size = New System.Drawing.Size(155, 19)
        Me.TextBoxGT.TabIndex = 77
        Me.TextBoxGT.TabStop = False
        Me.TextBoxGT.Text = "Guard"
        Me.TextBoxGT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxOCV
        '
        Me.TextBoxOCV.BackColor = System.Drawing.Color.White
        Me.TextBoxOCV.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxOCV.Location = New System.Drawing.Point(178, 30)
        Me.TextBoxOCV.Name = "TextBoxOCV"
        Me.TextBoxOCV.ReadOnly = True
        Me.TextBoxOCV.Size = New System.Drawing.Size(213, 29)
        Me.TextBoxOCV.TabIndex = 68
        Me.TextBoxOCV.TabStop = False
        Me.TextBoxOCV.Text = "2531"
        Me.TextBoxOCV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxGV
        '
        Me.TextBoxGV.BackColor = System.Drawing.Color.White
        Me.TextBoxGV.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxGV.Location = New System.Drawing.Point(178, 170)
        Me.TextBoxGV.Name = "TextBoxGV"
        Me.TextBoxGV.ReadOnly = True
        Me.TextBoxGV.Size = New System.Drawing.Size(213, 29)
        Me.TextBoxGV.TabIndex = 76
        Me.TextBoxGV.TabStop = False
        Me.TextBoxGV.Text = "0dB"
        Me.TextBoxGV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxOCT
        '
        Me.TextBoxOCT.BackColor = System.Drawing.Color.White
        Me.TextBoxOCT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxOCT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxOCT.Location = New System.Drawing.Point(17, 36)
        Me.TextBoxOCT.Name = "TextBoxOCT"
        Me.TextBoxOCT.ReadOnly = True
        Me.TextBoxOCT.Size = New System.Drawing.Size(155, 19)
        Me.TextBoxOCT.TabIndex = 69
        Me.TextBoxOCT.TabStop = False
        Me.TextBoxOCT.Text = "Output Channel"
        Me.TextBoxOCT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxFT
        '
        Me.TextBoxFT.BackColor = System.Drawing.Color.White
        Me.TextBoxFT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFT.Location = New System.Drawing.Point(17, 141)
        Me.TextBoxFT.Name = "TextBoxFT"
        Me.TextBoxFT.ReadOnly = True
        Me.TextBoxFT.Size = New System.Drawing.Size(155, 19)
        Me.TextBoxFT.TabIndex = 75
        Me.TextBoxFT.TabStop = False
        Me.TextBoxFT.Text = "FEC"
        Me.TextBoxFT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxCOV
        '
        Me.TextBoxCOV.BackColor = System.Drawing.Color.White
        Me.TextBoxCOV.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCOV.Location = New System.Drawing.Point(178, 65)
        Me.TextBoxCOV.Name = "TextBoxCOV"
        Me.TextBoxCOV.ReadOnly = True
        Me.TextBoxCOV.Size = New System.Drawing.Size(213, 29)
        Me.TextBoxCOV.TabIndex = 70
        Me.TextBoxCOV.TabStop = False
        Me.TextBoxCOV.Text = "0dB"
        Me.TextBoxCOV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxFV
        '
        Me.TextBoxFV.BackColor = System.Drawing.Color.White
        Me.TextBoxFV.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFV.Location = New System.Drawing.Point(178, 135)
        Me.TextBoxFV.Name = "TextBoxFV"
        Me.TextBoxFV.ReadOnly = True
        Me.TextBoxFV.Size = New System.Drawing.Size(213, 29)
        Me.TextBoxFV.TabIndex = 74
        Me.TextBoxFV.TabStop = False
        Me.TextBoxFV.Text = "0dB"
        Me.TextBoxFV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxCOT
        '
        Me.TextBoxCOT.BackColor = System.Drawing.Color.White
        Me.TextBoxCOT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCOT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCOT.Location = New System.Drawing.Point(17, 71)
        Me.TextBoxCOT.Name = "TextBoxCOT"
        Me.TextBoxCOT.ReadOnly = True
        Me.TextBoxCOT.Size = New System.Drawing.Size(155, 19)
        Me.TextBoxCOT.TabIndex = 71
        Me.TextBoxCOT.TabStop = False
        Me.TextBoxCOT.Text = "Constellation"
        Me.TextBoxCOT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxCAT
        '
        Me.TextBoxCAT.BackColor = System.Drawing.Color.White
        Me.TextBoxCAT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCAT.Location = New System.Drawing.Point(17, 106)
        Me.TextBoxCAT.Name = "TextBoxCAT"
        Me.TextBoxCAT.ReadOnly = True
        Me.TextBoxCAT.Size = New System.Drawing.Size(155, 19)
        Me.TextBoxCAT.TabIndex = 73
        Me.TextBoxCAT.TabStop = False
        Me.TextBoxCAT.Text = "Carriers"
        Me.TextBoxCAT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxCAV
        '
        Me.TextBoxCAV.BackColor = System.Drawing.Color.White
        Me.TextBoxCAV.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCAV.Location = New System.Drawing.Point(178, 100)
        Me.TextBoxCAV.Name = "TextBoxCAV"
        Me.TextBoxCAV.ReadOnly = True
        Me.TextBoxCAV.Size = New System.Drawing.Size(213, 29)
        Me.TextBoxCAV.TabIndex = 72
        Me.TextBoxCAV.TabStop = False
        Me.TextBoxCAV.Text = "2531"
        Me.TextBoxCAV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBoxENC1
        '
        Me.GroupBoxENC1.Controls.Add(Me.TextBoxVF)
        Me.GroupBoxENC1.Controls.Add(Me.TextBoxFrame1)
        Me.GroupBoxENC1.Controls.Add(Me.TextBoxVAR1T)
        Me.GroupBoxENC1.Controls.Add(Me.TextBoxVAR1V)
        Me.GroupBoxENC1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxENC1.Location = New System.Drawing.Point(7, 174)
        Me.GroupBoxENC1.Name = "GroupBoxENC1"
        Me.GroupBoxENC1.Size = New System.Drawing.Size(406, 120)
        Me.GroupBoxENC1.TabIndex = 39
        Me.GroupBoxENC1.TabStop = False
        Me.GroupBoxENC1.Text = "VIDEO"
        '
        'TextBoxVF
        '
        Me.TextBoxVF.BackColor = System.Drawing.Color.White
        Me.TextBoxVF.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxVF.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxVF.Location = New System.Drawing.Point(17, 74)
        Me.TextBoxVF.Name = "TextBoxVF"
        Me.TextBoxVF.ReadOnly = True
        Me.TextBoxVF.Size = New System.Drawing.Size(155, 19)
        Me.TextBoxVF.TabIndex = 69
        Me.TextBoxVF.TabStop = False
        Me.TextBoxVF.Text = "Video Framerate"
        Me.TextBoxVF.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxFrame1
        '
        Me.TextBoxFrame1.BackColor = System.Drawing.Color.White
        Me.TextBoxFrame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFrame1.Location = New System.Drawing.Point(178, 68)
        Me.TextBoxFrame1.Name = "TextBoxFrame1"
        Me.TextBoxFrame1.ReadOnly = True
        Me.TextBoxFrame1.Size = New System.Drawing.Size(213, 29)
        Me.TextBoxFrame1.TabIndex = 68
        Me.TextBoxFrame1.TabStop = False
        Me.TextBoxFrame1.Text = "0dB"
        Me.TextBoxFrame1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxVAR1T
        '
        Me.TextBoxVAR1T.BackColor = System.Drawing.Color.White
        Me.TextBoxVAR1T.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxVAR1T.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxVAR1T.Location = New System.Drawing.Point(17, 39)
        Me.TextBoxVAR1T.Name = "TextBoxVAR1T"
        Me.TextBoxVAR1T.ReadOnly = True
        Me.TextBoxVAR1T.Size = New System.Drawing.Size(155, 19)
        Me.TextBoxVAR1T.TabIndex = 61
        Me.TextBoxVAR1T.TabStop = False
        Me.TextBoxVAR1T.Text = "Video Aspect Ratio"
        Me.TextBoxVAR1T.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxVAR1V
        '
        Me.TextBoxVAR1V.BackColor = System.Drawing.Color.White
        Me.TextBoxVAR1V.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxVAR1V.Location = New System.Drawing.Point(178, 33)
        Me.TextBoxVAR1V.Name = "TextBoxVAR1V"
        Me.TextBoxVAR1V.ReadOnly = True
        Me.TextBoxVAR1V.Size = New System.Drawing.Size(213, 29)
        Me.TextBoxVAR1V.TabIndex = 45
        Me.TextBoxVAR1V.TabStop = False
        Me.TextBoxVAR1V.Text = "0dB"
        Me.TextBoxVAR1V.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxAM1T
        '
        Me.TextBoxAM1T.BackColor = System.Drawing.Color.White
        Me.TextBoxAM1T.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxAM1T.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAM1T.Location = New System.Drawing.Point(17, 34)
        Me.TextBoxAM1T.Name = "TextBoxAM1T"
        Me.TextBoxAM1T.ReadOnly = True
        Me.TextBoxAM1T.Size = New System.Drawing.Size(155, 19)
        Me.TextBoxAM1T.TabIndex = 65
        Me.TextBoxAM1T.TabStop = False
        Me.TextBoxAM1T.Text = "Audio mode"
        Me.TextBoxAM1T.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxAM1V
        '
        Me.TextBoxAM1V.BackColor = System.Drawing.Color.White
        Me.TextBoxAM1V.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAM1V.Location = New System.Drawing.Point(178, 28)
        Me.TextBoxAM1V.Name = "TextBoxAM1V"
        Me.TextBoxAM1V.ReadOnly = True
        Me.TextBoxAM1V.Size = New System.Drawing.Size(213, 29)
        Me.TextBoxAM1V.TabIndex = 64
        Me.TextBoxAM1V.TabStop = False
        Me.TextBoxAM1V.Text = "0dB"
        Me.TextBoxAM1V.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxAB1T
        '
        Me.TextBoxAB1T.BackColor = System.Drawing.Color.White
        Me.TextBoxAB1T.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxAB1T.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAB1T.Location = New System.Drawing.Point(17, 69)
        Me.TextBoxAB1T.Name = "TextBoxAB1T"
        Me.TextBoxAB1T.ReadOnly = True
        Me.TextBoxAB1T.Size = New System.Drawing.Size(155, 19)
        Me.TextBoxAB1T.TabIndex = 63
        Me.TextBoxAB1T.TabStop = False
        Me.TextBoxAB1T.Text = "Audio Bitrate"
        Me.TextBoxAB1T.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxAB1V
        '
        Me.TextBoxAB1V.BackColor = System.Drawing.Color.White
        Me.TextBoxAB1V.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAB1V.Location = New System.Drawing.Point(178, 63)
        Me.TextBoxAB1V.Name = "TextBoxAB1V"
        Me.TextBoxAB1V.ReadOnly = True
        Me.TextBoxAB1V.Size = New System.Drawing.Size(213, 29)
        Me.TextBoxAB1V.TabIndex = 62
        Me.TextBoxAB1V.TabStop = False
        Me.TextBoxAB1V.Text = "2531"
        Me.TextBoxAB1V.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxVBT
        '
        Me.TextBoxVBT.BackColor = System.Drawing.Color.White
        Me.TextBoxVBT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxVBT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxVBT.Location = New System.Drawing.Point(41, 80)
        Me.TextBoxVBT.Name = "TextBoxVBT"
        Me.TextBoxVBT.ReadOnly = True
        Me.TextBoxVBT.Size = New System.Drawing.Size(155, 19)
        Me.TextBoxVBT.TabIndex = 1
        Me.TextBoxVBT.TabStop = False
        Me.TextBoxVBT.Text = "Video Bitrate"
        Me.TextBoxVBT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxVBV
        '
        Me.TextBoxVBV.BackColor = System.Drawing.Color.White
        Me.TextBoxVBV.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxVBV.Location = New System.Drawing.Point(214, 74)
        Me.TextBoxVBV.Name = "TextBoxVBV"
        Me.TextBoxVBV.ReadOnly = True
        Me.TextBoxVBV.Size = New System.Drawing.Size(213, 29)
        Me.TextBoxVBV.TabIndex = 0
        Me.TextBoxVBV.TabStop = False
        Me.TextBoxVBV.Text = "2531"
        Me.TextBoxVBV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBoxDati
        '
        Me.GroupBoxDati.Controls.Add(Me.TextBoxNOTE)
        Me.GroupBoxDati.Controls.Add(Me.TextBoxD)
        Me.GroupBoxDati.Controls.Add(Me.TextBoxLUOGO)
        Me.GroupBoxDati.Controls.Add(Me.TextBoxC)
        Me.GroupBoxDati.Controls.Add(Me.TextBoxINSTALL)
        Me.GroupBoxDati.Controls.Add(Me.TextBoxB)
        Me.GroupBoxDati.Controls.Add(Me.TextBoxCLIENTE)
        Me.GroupBoxDati.Controls.Add(Me.TextBoxA)
        Me.GroupBoxDati.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxDati.Location = New System.Drawing.Point(7, 12)
        Me.GroupBoxDati.Name = "GroupBoxDati"
        Me.GroupBoxDati.Size = New System.Drawing.Size(863, 156)
        Me.GroupBoxDati.TabIndex = 38
        Me.GroupBoxDati.TabStop = False
        Me.GroupBoxDati.Text = "DATI INSTALLAZIONE"
        '
        'TextBoxNOTE
        '
        Me.TextBoxNOTE.BackColor = System.Drawing.Color.White
        Me.TextBoxNOTE.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxNOTE.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNOTE.Location = New System.Drawing.Point(498, 18)
        Me.TextBoxNOTE.Name = "TextBoxNOTE"
        Me.TextBoxNOTE.ReadOnly = True
        Me.TextBoxNOTE.Size = New System.Drawing.Size(359, 22)
        Me.TextBoxNOTE.TabIndex = 7
        Me.TextBoxNOTE.TabStop = False
        Me.TextBoxNOTE.Text = "NOTE"
        Me.TextBoxNOTE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxD
        '
        Me.TextBoxD.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxD.Location = New System.Drawing.Point(498, 45)
        Me.TextBoxD.Multiline = True
        Me.TextBoxD.Name = "TextBoxD"
        Me.TextBoxD.Size = New System.Drawing.Size(359, 99)
        Me.TextBoxD.TabIndex = 3
        '
        'TextBoxLUOGO
        '
        Me.TextBoxLUOGO.BackColor = System.Drawing.Color.White
        Me.TextBoxLUOGO.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxLUOGO.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLUOGO.Location = New System.Drawing.Point(6, 118)
        Me.TextBoxLUOGO.Name = "TextBoxLUOGO"
        Me.TextBoxLUOGO.ReadOnly = True
        Me.TextBoxLUOGO.Size = New System.Drawing.Size(149, 22)
        Me.TextBoxLUOGO.TabIndex = 5
        Me.TextBoxLUOGO.TabStop = False
        Me.TextBoxLUOGO.Text = "LUOGO"
        Me.TextBoxLUOGO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxC
        '
        Me.TextBoxC.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxC.Location = New System.Drawing.Point(161, 115)
        Me.TextBoxC.Name = "TextBoxC"
        Me.TextBoxC.Size = New System.Drawing.Size(331, 29)
        Me.TextBoxC.TabIndex = 2
        Me.TextBoxC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxINSTALL
        '
        Me.TextBoxINSTALL.BackColor = System.Drawing.Color.White
        Me.TextBoxINSTALL.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxINSTALL.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxINSTALL.Location = New System.Drawing.Point(6, 83)
        Me.TextBoxINSTALL.Name = "TextBoxINSTALL"
        Me.TextBoxINSTALL.ReadOnly = True
        Me.TextBoxINSTALL.Size = New System.Drawing.Size(149, 22)
        Me.TextBoxINSTALL.TabIndex = 3
        Me.TextBoxINSTALL.TabStop = False
        Me.TextBoxINSTALL.Text = "INSTALLATORE"
        Me.TextBoxINSTALL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxB
        '
        Me.TextBoxB.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxB.Location = New System.Drawing.Point(161, 80)
        Me.TextBoxB.Name = "TextBoxB"
        Me.TextBoxB.Size = New System.Drawing.Size(331, 29)
        Me.TextBoxB.TabIndex = 1
        Me.TextBoxB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxCLIENTE
        '
        Me.TextBoxCLIENTE.BackColor = System.Drawing.Color.White
        Me.TextBoxCLIENTE.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCLIENTE.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCLIENTE.Location = New System.Drawing.Point(6, 48)
        Me.TextBoxCLIENTE.Name = "TextBoxCLIENTE"
        Me.TextBoxCLIENTE.ReadOnly = True
        Me.TextBoxCLIENTE.Size = New System.Drawing.Size(149, 22)
        Me.TextBoxCLIENTE.TabIndex = 1
        Me.TextBoxCLIENTE.TabStop = False
        Me.TextBoxCLIENTE.Text = "CLIENTE"
        Me.TextBoxCLIENTE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxA
        '
        Me.TextBoxA.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxA.Location = New System.Drawing.Point(161, 45)
        Me.TextBoxA.Name = "TextBoxA"
        Me.TextBoxA.Size = New System.Drawing.Size(331, 29)
        Me.TextBoxA.TabIndex = 0
        Me.TextBoxA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxMSG
        '
        Me.TextBoxMSG.BackColor = System.Drawing.Color.White
        Me.TextBoxMSG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxMSG.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxMSG.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxMSG.Location = New System.Drawing.Point(628, 735)
        Me.TextBoxMSG.Name = "TextBoxMSG"
        Me.TextBoxMSG.ReadOnly = True
        Me.TextBoxMSG.Size = New System.Drawing.Size(146, 28)
        Me.TextBoxMSG.TabIndex = 35
        Me.TextBoxMSG.TabStop = False
        Me.TextBoxMSG.Text = "ITALIANO"
        Me.TextBoxMSG.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ButtonPRINT
        '
        Me.ButtonPRINT.FlatAppearance.BorderSize = 0
        Me.ButtonPRINT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonPRINT.Image = CType(resources.GetObject("ButtonPRINT.Image"), System.Drawing.Image)
        Me.ButtonPRINT.Location = New System.Drawing.Point(829, 724)
        Me.ButtonPRINT.Name = "ButtonPRINT"
        Me.ButtonPRINT.Size = New System.Drawing.Size(46, 46)
        Me.ButtonPRINT.TabIndex = 37
        Me.ButtonPRINT.TabStop = False
        Me.ButtonPRINT.UseVisualStyleBackColor = True
        '
        'ButtonBACK
        '
        Me.ButtonBACK.FlatAppearance.BorderSize = 0
        Me.ButtonBACK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonBACK.Image = CType(resources.GetObject("ButtonBACK.Image"), System.Drawing.Image)
        Me.ButtonBACK.Location = New System.Drawing.Point(780, 724)
        Me.ButtonBACK.Name = "ButtonBACK"
        Me.ButtonBACK.Size = New System.Drawing.Size(46, 46)
        Me.ButtonBACK.TabIndex = 36
        Me.ButtonBACK.TabStop = False
        Me.ButtonBACK.UseVisualStyleBackColor = True
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintDocument1
        '
        '
        'GroupBoxR
        '
        Me.GroupBoxR.Controls.Add(Me.TextBoxvr)
        Me.GroupBoxR.Controls.Add(Me.TextBoxRV)
        Me.GroupBoxR.Controls.Add(Me.TextBoxVBV)
        Me.GroupBoxR.Controls.Add(Me.TextBoxVBT)
        Me.GroupBoxR.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxR.Location = New System.Drawing.Point(428, 174)
        Me.GroupBoxR.Name = "GroupBoxR"
        Me.GroupBoxR.Size = New System.Drawing.Size(442, 120)
        Me.GroupBoxR.TabIndex = 68
        Me.GroupBoxR.TabStop = False
        Me.GroupBoxR.Text = "ENCODER"
        '
        'TextBoxvr
        '
        Me.TextBoxvr.BackColor = System.Drawing.Color.White
        Me.TextBoxvr.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxvr.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxvr.Location = New System.Drawing.Point(41, 39)
        Me.TextBoxvr.Name = "TextBoxvr"
        Me.TextBoxvr.ReadOnly = True
        Me.TextBoxvr.Size = New System.Drawing.Size(155, 19)
        Me.TextBoxvr.TabIndex = 68
        Me.TextBoxvr.TabStop = False
        Me.TextBoxvr.Text = "Video Resolution"
        Me.TextBoxvr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxRV
        '
        Me.TextBoxRV.BackColor = System.Drawing.Color.White
        Me.TextBoxRV.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRV.Location = New System.Drawing.Point(214, 33)
        Me.TextBoxRV.Name = "TextBoxRV"
        Me.TextBoxRV.ReadOnly = True
        Me.TextBoxRV.Size = New System.Drawing.Size(213, 29)
        Me.TextBoxRV.TabIndex = 0
        Me.TextBoxRV.TabStop = False
        Me.TextBoxRV.Text = "2531"
        Me.TextBoxRV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBoxAM1V)
        Me.GroupBox1.Controls.Add(Me.TextBoxAM1T)
        Me.GroupBox1.Controls.Add(Me.TextBoxAB1V)
        Me.GroupBox1.Controls.Add(Me.TextBoxAB1T)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(7, 300)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(406, 109)
        Me.GroupBox1.TabIndex = 69
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "AUDIO"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TextBoxpsw)
        Me.GroupBox2.Controls.Add(Me.TextBoxPassword)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(429, 300)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(441, 109)
        Me.GroupBox2.TabIndex = 70
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "PASSWORD"
        '
        'TextBoxpsw
        '
        Me.TextBoxpsw.BackColor = System.Drawing.Color.White
        Me.TextBoxpsw.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxpsw.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxpsw.Location = New System.Drawing.Point(52, 54)
        Me.TextBoxpsw.Name = "TextBoxpsw"
        Me.TextBoxpsw.ReadOnly = True
        Me.TextBoxpsw.Size = New System.Drawing.Size(155, 19)
        Me.TextBoxpsw.TabIndex = 61
        Me.TextBoxpsw.TabStop = False
        Me.TextBoxpsw.Text = "PASSWORD"
        Me.TextBoxpsw.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxPassword
        '
        Me.TextBoxPassword.BackColor = System.Drawing.Color.White
        Me.TextBoxPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxPassword.Location = New System.Drawing.Point(213, 48)
        Me.TextBoxPassword.Name = "TextBoxPassword"
        Me.TextBoxPassword.ReadOnly = True
        Me.TextBoxPassword.Size = New System.Drawing.Size(213, 29)
        Me.TextBoxPassword.TabIndex = 45
        Me.TextBoxPassword.TabStop = False
        Me.TextBoxPassword.Text = "0dB"
        Me.TextBoxPassword.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FormDM200_Print
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(881, 780)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBoxR)
        Me.Controls.Add(Me.TextBoxDATA)
        Me.Controls.Add(Me.GroupBoxCelle)
        Me.Controls.Add(Me.GroupBoxENC1)
        Me.Controls.Add(Me.GroupBoxDati)
        Me.Controls.Add(Me.ButtonPRINT)
        Me.Controls.Add(Me.ButtonBACK)
        Me.Controls.Add(Me.TextBoxMSG)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FormDM200_Print"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PRINT"
        Me.TopMost = True
        Me.GroupBoxCelle.ResumeLayout(False)
        Me.GroupBoxCelle.PerformLayout()
        Me.GroupBoxENC1.ResumeLayout(False)
        Me.GroupBoxENC1.PerformLayout()
        Me.GroupBoxDati.ResumeLayout(False)
        Me.GroupBoxDati.PerformLayout()
        Me.GroupBoxR.ResumeLayout(False)
        Me.GroupBoxR.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBoxDATA As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxCelle As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxENC1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxVAR1V As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxVBT As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxVBV As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxDati As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxNOTE As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxD As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLUOGO As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxC As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxINSTALL As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxB As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCLIENTE As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxA As System.Windows.Forms.TextBox
    Friend WithEvents ButtonPRINT As System.Windows.Forms.Button
    Friend WithEvents ButtonBACK As System.Windows.Forms.Button
    Friend WithEvents TextBoxMSG As System.Windows.Forms.TextBox
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents TextBoxVAR1T As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAM1T As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAM1V As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAB1T As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAB1V As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxlcn As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLCN1V As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxR As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxRV As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxts As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBV As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxTSID As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBT As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxon As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxOAV As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxONID As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxOAT As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxni As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxNID As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxGT As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxOCV As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxGV As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxOCT As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFT As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCOV As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFV As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCOT As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCAT As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCAV As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxNT As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxNV As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxVF As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFrame1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxvr As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxsid As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSID1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxsn As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSName As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxpsw As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPassword As System.Windows.Forms.TextBox
End Class
