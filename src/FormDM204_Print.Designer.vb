<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDM204_Print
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
    'Può essere modificata mediante Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDM204_Print))
        Me.GroupBoxENCs = New System.Windows.Forms.GroupBox()
        Me.TextBoxEncRes = New System.Windows.Forms.TextBox()
        Me.TextBoxEncBR = New System.Windows.Forms.TextBox()
        Me.GroupBoxENC4 = New System.Windows.Forms.GroupBox()
        Me.TextBoxSID4 = New System.Windows.Forms.TextBox()
        Me.TextBoxN4 = New System.Windows.Forms.TextBox()
        Me.TextBoxLCN4 = New System.Windows.Forms.TextBox()
        Me.TextBoxABR4 = New System.Windows.Forms.TextBox()
        Me.TextBoxAM4 = New System.Windows.Forms.TextBox()
        Me.TextBoxFR4 = New System.Windows.Forms.TextBox()
        Me.TextBoxAspect4 = New System.Windows.Forms.TextBox()
        Me.TextBoxSource4 = New System.Windows.Forms.TextBox()
        Me.GroupBoxENC3 = New System.Windows.Forms.GroupBox()
        Me.TextBoxSID3 = New System.Windows.Forms.TextBox()
        Me.TextBoxN3 = New System.Windows.Forms.TextBox()
        Me.TextBoxLCN3 = New System.Windows.Forms.TextBox()
        Me.TextBoxABR3 = New System.Windows.Forms.TextBox()
        Me.TextBoxAM3 = New System.Windows.Forms.TextBox()
        Me.TextBoxFR3 = New System.Windows.Forms.TextBox()
        Me.TextBoxAspect3 = New System.Windows.Forms.TextBox()
        Me.TextBoxSource3 = New System.Windows.Forms.TextBox()
        Me.GroupBoxENC2 = New System.Windows.Forms.GroupBox()
        Me.TextBoxSID2 = New System.Windows.Forms.TextBox()
        Me.TextBoxN2 = New System.Windows.Forms.TextBox()
        Me.TextBoxLCN2 = New System.Windows.Forms.TextBox()
        Me.TextBoxABR2 = New System.Windows.Forms.TextBox()
        Me.TextBoxAM2 = New System.Windows.Forms.TextBox()
        Me.TextBoxFR2 = New System.Windows.Forms.TextBox()
        Me.TextBoxAspect2 = New System.Windows.Forms.TextBox()
        Me.TextBoxSource2 = New System.Windows.Forms.TextBox()
        Me.GroupBoxENC1 = New System.Windows.Forms.GroupBox()
        Me.TextBoxSID1 = New System.Windows.Forms.TextBox()
        Me.TextBoxN1 = New System.Windows.Forms.TextBox()
        Me.TextBoxLCN1 = New System.Windows.Forms.TextBox()
        Me.TextBoxABR1 = New System.Windows.Forms.TextBox()
        Me.TextBoxAM1 = New System.Windows.Forms.TextBox()
        Me.TextBoxFR1 = New System.Windows.Forms.TextBox()
        Me.TextBoxAspect1 = New System.Windows.Forms.TextBox()
        Me.TextBoxSource1 = New System.Windows.Forms.TextBox()
        Me.TextBoxHCliente = New System.Windows.Forms.TextBox()
        Me.TextBoxCliente = New System.Windows.Forms.TextBox()
        Me.TextBoxData = New System.Windows.Forms.TextBox()
        Me.TextBoxHData = New System.Windows.Forms.TextBox()
        Me.TextBoxNote = New System.Windows.Forms.TextBox()
        Me.TextBoxHNote = New System.Windows.Forms.TextBox()
        Me.GroupBoxMod = New System.Windows.Forms.GroupBox()
        Me.TextBoxCanal = New System.Windows.Forms.TextBox()
        Me.TextBoxName = New System.Windows.Forms.TextBox()
        Me.TextBoxNID = New System.Windows.Forms.TextBox()
        Me.TextBoxTSID = New System.Windows.Forms.TextBox()
        Me.TextBoxONID = New System.Windows.Forms.TextBox()
        Me.TextBoxPSW = New System.Windows.Forms.TextBox()
        Me.TextBoxBW = New System.Windows.Forms.TextBox()
        Me.TextBoxAtten = New System.Windows.Forms.TextBox()
        Me.TextBoxCarr = New System.Windows.Forms.TextBox()
        Me.TextBoxStandard = New System.Windows.Forms.TextBox()
        Me.TextBoxTg = New System.Windows.Forms.TextBox()
        Me.TextBoxConst = New System.Windows.Forms.TextBox()
        Me.TextBoxCH = New System.Windows.Forms.TextBox()
        Me.TextBoxFEC = New System.Windows.Forms.TextBox()
        Me.ButtonBACK = New System.Windows.Forms.Button()
        Me.ButtonPRINT = New System.Windows.Forms.Button()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.GroupBoxENCs.SuspendLayout()
        Me.GroupBoxENC4.SuspendLayout()
        Me.GroupBoxENC3.SuspendLayout()
        Me.GroupBoxENC2.SuspendLayout()
        Me.GroupBoxENC1.SuspendLayout()
        Me.GroupBoxMod.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBoxENCs
        '
        Me.GroupBoxENCs.Controls.Add(Me.TextBoxEncRes)
        Me.GroupBoxENCs.Controls.Add(Me.TextBoxEncBR)
        Me.GroupBoxENCs.Controls.Add(Me.GroupBoxENC4)
        Me.GroupBoxENCs.Controls.Add(Me.GroupBoxENC3)
        Me.GroupBoxENCs.Controls.Add(Me.GroupBoxENC2)
        Me.GroupBoxENCs.Controls.Add(Me.GroupBoxENC1)
        Me.GroupBoxENCs.Location = New System.Drawing.Point(1, 73)
        Me.GroupBoxENCs.Name = "GroupBoxENCs"
        Me.GroupBoxENCs.Size = New System.Drawing.Size(781, 368)
        Me.GroupBoxENCs.TabIndex = 0
        Me.GroupBoxENCs.TabStop = False
        Me.GroupBoxENCs.Text = "ENCODERs"
        '
        'TextBoxEncRes
        '
        Me.TextBoxEncRes.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxEncRes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxEncRes.Location = New System.Drawing.Point(202, 338)
        Me.TextBoxEncRes.Multiline = True
        Me.TextBoxEncRes.Name = "TextBoxEncRes"
        Me.TextBoxEncRes.ReadOnly = True
        Me.TextBoxEncRes.Size = New System.Drawing.Size(184, 20)
        Me.TextBoxEncRes.TabIndex = 136
        Me.TextBoxEncRes.TabStop = False
        Me.TextBoxEncRes.Text = "ENCRES"
        '
        'TextBoxEncBR
        '
        Me.TextBoxEncBR.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxEncBR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxEncBR.Location = New System.Drawing.Point(11, 338)
        Me.TextBoxEncBR.Multiline = True
        Me.TextBoxEncBR.Name = "TextBoxEncBR"
        Me.TextBoxEncBR.ReadOnly = True
        Me.TextBoxEncBR.Size = New System.Drawing.Size(184, 20)
        Me.TextBoxEncBR.TabIndex = 135
        Me.TextBoxEncBR.TabStop = False
        Me.TextBoxEncBR.Text = "ENCBR"
        '
        'GroupBoxENC4
        '
        Me.GroupBoxENC4.Controls.Add(Me.TextBoxSID4)
        Me.GroupBoxENC4.Controls.Add(Me.TextBoxN4)
        Me.GroupBoxENC4.Controls.Add(Me.TextBoxLCN4)
        Me.GroupBoxENC4.Controls.Add(Me.TextBoxABR4)
        Me.GroupBoxENC4.Controls.Add(Me.TextBoxAM4)
        Me.GroupBoxENC4.Controls.Add(Me.TextBoxFR4)
        Me.GroupBoxENC4.Controls.Add(Me.TextBoxAspect4)
        Me.GroupBoxENC4.Controls.Add(Me.TextBoxSource4)
        Me.GroupBoxENC4.Location = New System.Drawing.Point(6, 254)
        Me.GroupBoxENC4.Name = "GroupBoxENC4"
        Me.GroupBoxENC4.Size = New System.Drawing.Size(768, 72)
        Me.GroupBoxENC4.TabIndex = 135
        Me.GroupBoxENC4.TabStop = False
        Me.GroupBoxENC4.Text = "4"
        '
        'TextBoxSID4
        '
        Me.TextBoxSID4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxSID4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSID4.Location = New System.Drawing.Point(576, 45)
        Me.TextBoxSID4.Multiline = True
        Me.TextBoxSID4.Name = "TextBoxSID4"
        Me.TextBoxSID4.ReadOnly = True
        Me.TextBoxSID4.Size = New System.Drawing.Size(184, 20)
        Me.TextBoxSID4.TabIndex = 134
        Me.TextBoxSID4.TabStop = False
        Me.TextBoxSID4.Text = "SID"
        '
        'TextBoxN4
        '
        Me.TextBoxN4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxN4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxN4.Location = New System.Drawing.Point(576, 19)
        Me.TextBoxN4.Multiline = True
        Me.TextBoxN4.Name = "TextBoxN4"
        Me.TextBoxN4.ReadOnly = True
        Me.TextBoxN4.Size = New System.Drawing.Size(184, 20)
        Me.TextBoxN4.TabIndex = 133
        Me.TextBoxN4.TabStop = False
        Me.TextBoxN4.Text = "Nome"
        '
        'TextBoxLCN4
        '
        Me.TextBoxLCN4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxLCN4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLCN4.Location = New System.Drawing.Point(386, 45)
        Me.TextBoxLCN4.Multiline = True
        Me.TextBoxLCN4.Name = "TextBoxLCN4"
        Me.TextBoxLCN4.ReadOnly = True
        Me.TextBoxLCN4.Size = New System.Drawing.Size(184, 20)
        Me.TextBoxLCN4.TabIndex = 132
        Me.TextBoxLCN4.TabStop = False
        Me.TextBoxLCN4.Text = "LCN"
        '
        'TextBoxABR4
        '
        Me.TextBoxABR4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxABR4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxABR4.Location = New System.Drawing.Point(386, 19)
        Me.TextBoxABR4.Multiline = True
        Me.TextBoxABR4.Name = "TextBoxABR4"
        Me.TextBoxABR4.ReadOnly = True
        Me.TextBoxABR4.Size = New System.Drawing.Size(184, 20)
        Me.TextBoxABR4.TabIndex = 131
        Me.TextBoxABR4.TabStop = False
        Me.TextBoxABR4.Text = "AudioBR"
        '
        'TextBoxAM4
        '
        Me.TextBoxAM4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxAM4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAM4.Location = New System.Drawing.Point(196, 45)
        Me.TextBoxAM4.Multiline = True
        Me.TextBoxAM4.Name = "TextBoxAM4"
        Me.TextBoxAM4.ReadOnly = True
        Me.TextBoxAM4.Size = New System.Drawing.Size(184, 20)
        Me.TextBoxAM4.TabIndex = 130
        Me.TextBoxAM4.TabStop = False
        Me.TextBoxAM4.Text = "AudioMode"
        '
        'TextBoxFR4
        '
        Me.TextBoxFR4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFR4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFR4.Location = New System.Drawing.Point(196, 19)
        Me.TextBoxFR4.Multiline = True
        Me.TextBoxFR4.Name = "TextBoxFR4"
        Me.TextBoxFR4.ReadOnly = True
        Me.TextBoxFR4.Size = New System.Drawing.Size(184, 20)
        Me.TextBoxFR4.TabIndex = 129
        Me.TextBoxFR4.TabStop = False
        Me.TextBoxFR4.Text = "Framerate"
        '
        'TextBoxAspect4
        '
        Me.TextBoxAspect4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxAspect4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAspect4.Location = New System.Drawing.Point(7, 45)
        Me.TextBoxAspect4.Multiline = True
        Me.TextBoxAspect4.Name = "TextBoxAspect4"
        Me.TextBoxAspect4.ReadOnly = True
        Me.TextBoxAspect4.Size = New System.Drawing.Size(184, 20)
        Me.TextBoxAspect4.TabIndex = 128
        Me.TextBoxAspect4.TabStop = False
        Me.TextBoxAspect4.Text = "Aspect"
        '
        'TextBoxSource4
        '
        Me.TextBoxSource4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxSource4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSource4.Location = New System.Drawing.Point(6, 19)
        Me.TextBoxSource4.Multiline = True
        Me.TextBoxSource4.Name = "TextBoxSource4"
        Me.TextBoxSource4.ReadOnly = True
        Me.TextBoxSource4.Size = New System.Drawing.Size(184, 20)
        Me.TextBoxSource4.TabIndex = 127
        Me.TextBoxSource4.TabStop = False
        Me.TextBoxSource4.Text = "Source"
        '
        'GroupBoxENC3
        '
        Me.GroupBoxENC3.Controls.Add(Me.TextBoxSID3)
        Me.GroupBoxENC3.Controls.Add(Me.TextBoxN3)
        Me.GroupBoxENC3.Controls.Add(Me.TextBoxLCN3)
        Me.GroupBoxENC3.Controls.Add(Me.TextBoxABR3)
        Me.GroupBoxENC3.Controls.Add(Me.TextBoxAM3)
        Me.GroupBoxENC3.Controls.Add(Me.TextBoxFR3)
        Me.GroupBoxENC3.Controls.Add(Me.TextBoxAspect3)
        Me.GroupBoxENC3.Controls.Add(Me.TextBoxSource3)
        Me.GroupBoxENC3.Location = New System.Drawing.Point(6, 176)
        Me.GroupBoxENC3.Name = "GroupBoxENC3"
        Me.GroupBoxENC3.Size = New System.Drawing.Size(768, 72)
        Me.GroupBoxENC3.TabIndex = 135
        Me.GroupBoxENC3.TabStop = False
        Me.GroupBoxENC3.Text = "3"
        '
        'TextBoxSID3
        '
        Me.TextBoxSID3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxSID3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSID3.Location = New System.Drawing.Point(576, 45)
        Me.TextBoxSID3.Multiline = True
        Me.TextBoxSID3.Name = "TextBoxSID3"
        Me.TextBoxSID3.ReadOnly = True
        Me.TextBoxSID3.Size = New System.Drawing.Size(184, 20)
        Me.TextBoxSID3.TabIndex = 134
        Me.TextBoxSID3.TabStop = False
        Me.TextBoxSID3.Text = "SID"
        '
        'TextBoxN3
        '
        Me.TextBoxN3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxN3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxN3.Location = New System.Drawing.Point(577, 19)
        Me.TextBoxN3.Multiline = True
        Me.TextBoxN3.Name = "TextBoxN3"
        Me.TextBoxN3.ReadOnly = True
        Me.TextBoxN3.Size = New System.Drawing.Size(184, 20)
        Me.TextBoxN3.TabIndex = 133
        Me.TextBoxN3.TabStop = False
        Me.TextBoxN3.Text = "Nome"
        '
        'TextBoxLCN3
        '
        Me.TextBoxLCN3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxLCN3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLCN3.Location = New System.Drawing.Point(386, 45)
        Me.TextBoxLCN3.Multiline = True
        Me.TextBoxLCN3.Name = "TextBoxLCN3"
        Me.TextBoxLCN3.ReadOnly = True
        Me.TextBoxLCN3.Size = New System.Drawing.Size(184, 20)
        Me.TextBoxLCN3.TabIndex = 132
        Me.TextBoxLCN3.TabStop = False
        Me.TextBoxLCN3.Text = "LCN"
        '
        'TextBoxABR3
        '
        Me.TextBoxABR3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxABR3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxABR3.Location = New System.Drawing.Point(387, 19)
        Me.TextBoxABR3.Multiline = True
        Me.TextBoxABR3.Name = "TextBoxABR3"
        Me.TextBoxABR3.ReadOnly = True
        Me.TextBoxABR3.Size = New System.Drawing.Size(184, 20)
        Me.TextBoxABR3.TabIndex = 131
        Me.TextBoxABR3.TabStop = False
        Me.TextBoxABR3.Text = "AudioBR"
        '
        'TextBoxAM3
        '
        Me.TextBoxAM3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxAM3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAM3.Location = New System.Drawing.Point(197, 45)
        Me.TextBoxAM3.Multiline = True
        Me.TextBoxAM3.Name = "TextBoxAM3"
        Me.TextBoxAM3.ReadOnly = True
        Me.TextBoxAM3.Size = New System.Drawing.Size(184, 20)
        Me.TextBoxAM3.TabIndex = 130
        Me.TextBoxAM3.TabStop = False
        Me.TextBoxAM3.Text = "AudioMode"
        '
        'TextBoxFR3
        '
        Me.TextBoxFR3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFR3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFR3.Location = New System.Drawing.Point(196, 19)
        Me.TextBoxFR3.Multiline = True
        Me.TextBoxFR3.Name = "TextBoxFR3"
        Me.TextBoxFR3.ReadOnly = True
        Me.TextBoxFR3.Size = New System.Drawing.Size(184, 20)
        Me.TextBoxFR3.TabIndex = 129
        Me.TextBoxFR3.TabStop = False
        Me.TextBoxFR3.Text = "Framerate"
        '
        'TextBoxAspect3
        '
        Me.TextBoxAspect3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxAspect3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAspect3.Location = New System.Drawing.Point(6, 45)
        Me.TextBoxAspect3.Multiline = True
        Me.TextBoxAspect3.Name = "TextBoxAspect3"
        Me.TextBoxAspect3.ReadOnly = True
        Me.TextBoxAspect3.Size = New System.Drawing.Size(184, 20)
        Me.TextBoxAspect3.TabIndex = 128
        Me.TextBoxAspect3.TabStop = False
        Me.TextBoxAspect3.Text = "Aspect"
        '
        'TextBoxSource3
        '
        Me.TextBoxSource3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxSource3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSource3.Location = New System.Drawing.Point(6, 19)
        Me.TextBoxSource3.Multiline = True
        Me.TextBoxSource3.Name = "TextBoxSource3"
        Me.TextBoxSource3.ReadOnly = True
        Me.TextBoxSource3.Size = New System.Drawing.Size(184, 20)
        Me.TextBoxSource3.TabIndex = 127
        Me.TextBoxSource3.TabStop = False
        Me.TextBoxSource3.Text = "Source"
        '
        'GroupBoxENC2
        '
        Me.GroupBoxENC2.Controls.Add(Me.TextBoxSID2)
        Me.GroupBoxENC2.Controls.Add(Me.TextBoxN2)
        Me.GroupBoxENC2.Controls.Add(Me.TextBoxLCN2)
        Me.GroupBoxENC2.Controls.Add(Me.TextBoxABR2)
        Me.GroupBoxENC2.Controls.Add(Me.TextBoxAM2)
        Me.GroupBoxENC2.Controls.Add(Me.TextBoxFR2)
        Me.GroupBoxENC2.Controls.Add(Me.TextBoxAspect2)
        Me.GroupBoxENC2.Controls.Add(Me.TextBoxSource2)
        Me.GroupBoxENC2.Location = New System.Drawing.Point(7, 98)
        Me.GroupBoxENC2.Name = "GroupBoxENC2"
        Me.GroupBoxENC2.Size = New System.Drawing.Size(768, 72)
        Me.GroupBoxENC2.TabIndex = 135
        Me.GroupBoxENC2.TabStop = False
        Me.GroupBoxENC2.Text = "2"
        '
        'TextBoxSID2
        '
        Me.TextBoxSID2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxSID2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSID2.Location = New System.Drawing.Point(576, 45)
        Me.TextBoxSID2.Multiline = True
        Me.TextBoxSID2.Name = "TextBoxSID2"
        Me.TextBoxSID2.ReadOnly = True
        Me.TextBoxSID2.Size = New System.Drawing.Size(184, 20)
        Me.TextBoxSID2.TabIndex = 134
        Me.TextBoxSID2.TabStop = False
        Me.TextBoxSID2.Text = "SID"
        '
        'TextBoxN2
        '
        Me.TextBoxN2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxN2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxN2.Location = New System.Drawing.Point(576, 19)
        Me.TextBoxN2.Multiline = True
        Me.TextBoxN2.Name = "TextBoxN2"
        Me.TextBoxN2.ReadOnly = True
        Me.TextBoxN2.Size = New System.Drawing.Size(184, 20)
        Me.TextBoxN2.TabIndex = 133
        Me.TextBoxN2.TabStop = False
        Me.TextBoxN2.Text = "Nome"
        '
        'TextBoxLCN2
        '
        Me.TextBoxLCN2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxLCN2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLCN2.Location = New System.Drawing.Point(386, 45)
        Me.TextBoxLCN2.Multiline = True
        Me.TextBoxLCN2.Name = "TextBoxLCN2"
        Me.TextBoxLCN2.ReadOnly = True
        Me.TextBoxLCN2.Size = New System.Drawing.Size(184, 20)
        Me.TextBoxLCN2.TabIndex = 132
        Me.TextBoxLCN2.TabStop = False
        Me.TextBoxLCN2.Text = "LCN"
        '
        'TextBoxABR2
        '
        Me.TextBoxABR2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxABR2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxABR2.Location = New System.Drawing.Point(386, 19)
        Me.TextBoxABR2.Multiline = True
        Me.TextBoxABR2.Name = "TextBoxABR2"
        Me.TextBoxABR2.ReadOnly = True
        Me.TextBoxABR2.Size = New System.Drawing.Size(184, 20)
        Me.TextBoxABR2.TabIndex = 131
        Me.TextBoxABR2.TabStop = False
        Me.TextBoxABR2.Text = "AudioBR"
        '
        'TextBoxAM2
        '
        Me.TextBoxAM2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxAM2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAM2.Location = New System.Drawing.Point(196, 45)
        Me.TextBoxAM2.Multiline = True
        Me.TextBoxAM2.Name = "TextBoxAM2"
        Me.TextBoxAM2.ReadOnly = True
        Me.TextBoxAM2.Size = New System.Drawing.Size(184, 20)
        Me.TextBoxAM2.TabIndex = 130
        Me.TextBoxAM2.TabStop = False
        Me.TextBoxAM2.Text = "AudioMode"
        '
        'TextBoxFR2
        '
        Me.TextBoxFR2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFR2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFR2.Location = New System.Drawing.Point(196, 19)
        Me.TextBoxFR2.Multiline = True
        Me.TextBoxFR2.Name = "TextBoxFR2"
        Me.TextBoxFR2.ReadOnly = True
        Me.TextBoxFR2.Size = New System.Drawing.Size(184, 20)
        Me.TextBoxFR2.TabIndex = 129
        Me.TextBoxFR2.TabStop = False
        Me.TextBoxFR2.Text = "Framerate"
        '
        'TextBoxAspect2
        '
        Me.TextBoxAspect2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxAspect2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAspect2.Location = New System.Drawing.Point(6, 45)
        Me.TextBoxAspect2.Multiline = True
        Me.TextBoxAspect2.Name = "TextBoxAspect2"
        Me.TextBoxAspect2.ReadOnly = True
        Me.TextBoxAspect2.Size = New System.Drawing.Size(184, 20)
        Me.TextBoxAspect2.TabIndex = 128
        Me.TextBoxAspect2.TabStop = False
        Me.TextBoxAspect2.Text = "Aspect"
        '
        'TextBoxSource2
        '
        Me.TextBoxSource2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxSource2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSource2.Location = New System.Drawing.Point(6, 19)
        Me.TextBoxSource2.Multiline = True
        Me.TextBoxSource2.Name = "TextBoxSource2"
        Me.TextBoxSource2.ReadOnly = True
        Me.TextBoxSource2.Size = New System.Drawing.Size(184, 20)
        Me.TextBoxSource2.TabIndex = 127
        Me.TextBoxSource2.TabStop = False
        Me.TextBoxSource2.Text = "Source"
        '
        'GroupBoxENC1
        '
        Me.GroupBoxENC1.Controls.Add(Me.TextBoxSID1)
        Me.GroupBoxENC1.Controls.Add(Me.TextBoxN1)
        Me.GroupBoxENC1.Controls.Add(Me.TextBoxLCN1)
        Me.GroupBoxENC1.Controls.Add(Me.TextBoxABR1)
        Me.GroupBoxENC1.Controls.Add(Me.TextBoxAM1)
        Me.GroupBoxENC1.Controls.Add(Me.TextBoxFR1)
        Me.GroupBoxENC1.Controls.Add(Me.TextBoxAspect1)
        Me.GroupBoxENC1.Controls.Add(Me.TextBoxSource1)
        Me.GroupBoxENC1.Location = New System.Drawing.Point(7, 20)
        Me.GroupBoxENC1.Name = "GroupBoxENC1"
        Me.GroupBoxENC1.Size = New System.Drawing.Size(768, 72)
        Me.GroupBoxENC1.TabIndex = 0
        Me.GroupBoxENC1.TabStop = False
        Me.GroupBoxENC1.Text = "1"
        '
        'TextBoxSID1
        '
        Me.TextBoxSID1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxSID1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSID1.Location = New System.Drawing.Point(576, 46)
        Me.TextBoxSID1.Multiline = True
        Me.TextBoxSID1.Name = "TextBoxSID1"
        Me.TextBoxSID1.ReadOnly = True
        Me.TextBoxSID1.Size = New System.Drawing.Size(184, 20)
        Me.TextBoxSID1.TabIndex = 134
        Me.TextBoxSID1.TabStop = False
        Me.TextBoxSID1.Text = "SID"
        '
        'TextBoxN1
        '
        Me.TextBoxN1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxN1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxN1.Location = New System.Drawing.Point(576, 19)
        Me.TextBoxN1.Multiline = True
        Me.TextBoxN1.Name = "TextBoxN1"
        Me.TextBoxN1.ReadOnly = True
        Me.TextBoxN1.Size = New System.Drawing.Size(184, 20)
        Me.TextBoxN1.TabIndex = 133
        Me.TextBoxN1.TabStop = False
        Me.TextBoxN1.Text = "Nome"
        '
        'TextBoxLCN1
        '
        Me.TextBoxLCN1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxLCN1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLCN1.Location = New System.Drawing.Point(386, 46)
        Me.TextBoxLCN1.Multiline = True
        Me.TextBoxLCN1.Name = "TextBoxLCN1"
        Me.TextBoxLCN1.ReadOnly = True
        Me.TextBoxLCN1.Size = New System.Drawing.Size(184, 20)
        Me.TextBoxLCN1.TabIndex = 132
        Me.TextBoxLCN1.TabStop = False
        Me.TextBoxLCN1.Text = "LCN"
        '
        'TextBoxABR1
        '
        Me.TextBoxABR1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxABR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxABR1.Location = New System.Drawing.Point(386, 19)
        Me.TextBoxABR1.Multiline = True
        Me.TextBoxABR1.Name = "TextBoxABR1"
        Me.TextBoxABR1.ReadOnly = True
        Me.TextBoxABR1.Size = New System.Drawing.Size(184, 20)
        Me.TextBoxABR1.TabIndex = 131
        Me.TextBoxABR1.TabStop = False
        Me.TextBoxABR1.Text = "AudioBR"
        '
        'TextBoxAM1
        '
        Me.TextBoxAM1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxAM1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAM1.Location = New System.Drawing.Point(196, 46)
        Me.TextBoxAM1.Multiline = True
        Me.TextBoxAM1.Name = "TextBoxAM1"
        Me.TextBoxAM1.ReadOnly = True
        Me.TextBoxAM1.Size = New System.Drawing.Size(184, 20)
        Me.TextBoxAM1.TabIndex = 130
        Me.TextBoxAM1.TabStop = False
        Me.TextBoxAM1.Text = "AudioMode"
        '
        'TextBoxFR1
        '
        Me.TextBoxFR1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFR1.Location = New System.Drawing.Point(196, 19)
        Me.TextBoxFR1.Multiline = True
        Me.TextBoxFR1.Name = "TextBoxFR1"
        Me.TextBoxFR1.ReadOnly = True
        Me.TextBoxFR1.Size = New System.Drawing.Size(184, 20)
        Me.TextBoxFR1.TabIndex = 129
        Me.TextBoxFR1.TabStop = False
        Me.TextBoxFR1.Text = "Framerate"
        '
        'TextBoxAspect1
        '
        Me.TextBoxAspect1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxAspect1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAspect1.Location = New System.Drawing.Point(6, 46)
        Me.TextBoxAspect1.Multiline = True
        Me.TextBoxAspect1.Name = "TextBoxAspect1"
        Me.TextBoxAspect1.ReadOnly = True
        Me.TextBoxAspect1.Size = New System.Drawing.Size(184, 20)
        Me.TextBoxAspect1.TabIndex = 128
        Me.TextBoxAspect1.TabStop = False
        Me.TextBoxAspect1.Text = "Aspect"
        '
        'TextBoxSource1
        '
        Me.TextBoxSource1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxSource1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSource1.Location = New System.Drawing.Point(6, 19)
        Me.TextBoxSource1.Multiline = True
        Me.TextBoxSource1.Name = "TextBoxSource1"
        Me.TextBoxSource1.ReadOnly = True
        Me.TextBoxSource1.Size = New System.Drawing.Size(184, 20)
        Me.TextBoxSource1.TabIndex = 127
        Me.TextBoxSource1.TabStop = False
        Me.TextBoxSource1.Text = "Source"
        '
        'TextBoxHCliente
        '
        Me.TextBoxHCliente.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxHCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHCliente.Location = New System.Drawing.Point(13, 16)
        Me.TextBoxHCliente.Name = "TextBoxHCliente"
        Me.TextBoxHCliente.ReadOnly = True
        Me.TextBoxHCliente.Size = New System.Drawing.Size(100, 19)
        Me.TextBoxHCliente.TabIndex = 1
        Me.TextBoxHCliente.TabStop = False
        Me.TextBoxHCliente.Text = "CLIENTE"
        Me.TextBoxHCliente.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxCliente
        '
        Me.TextBoxCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCliente.Location = New System.Drawing.Point(119, 13)
        Me.TextBoxCliente.Name = "TextBoxCliente"
        Me.TextBoxCliente.Size = New System.Drawing.Size(380, 26)
        Me.TextBoxCliente.TabIndex = 2
        Me.TextBoxCliente.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxData
        '
        Me.TextBoxData.BackColor = System.Drawing.Color.White
        Me.TextBoxData.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxData.Location = New System.Drawing.Point(618, 13)
        Me.TextBoxData.Name = "TextBoxData"
        Me.TextBoxData.ReadOnly = True
        Me.TextBoxData.Size = New System.Drawing.Size(154, 26)
        Me.TextBoxData.TabIndex = 4
        Me.TextBoxData.TabStop = False
        Me.TextBoxData.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHData
        '
        Me.TextBoxHData.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxHData.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHData.Location = New System.Drawing.Point(512, 16)
        Me.TextBoxHData.Name = "TextBoxHData"
        Me.TextBoxHData.ReadOnly = True
        Me.TextBoxHData.Size = New System.Drawing.Size(100, 19)
        Me.TextBoxHData.TabIndex = 3
        Me.TextBoxHData.TabStop = False
        Me.TextBoxHData.Text = "DATA"
        Me.TextBoxHData.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxNote
        '
        Me.TextBoxNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNote.Location = New System.Drawing.Point(119, 45)
        Me.TextBoxNote.Name = "TextBoxNote"
        Me.TextBoxNote.Size = New System.Drawing.Size(653, 26)
        Me.TextBoxNote.TabIndex = 126
        Me.TextBoxNote.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHNote
        '
        Me.TextBoxHNote.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxHNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHNote.Location = New System.Drawing.Point(13, 48)
        Me.TextBoxHNote.Name = "TextBoxHNote"
        Me.TextBoxHNote.ReadOnly = True
        Me.TextBoxHNote.Size = New System.Drawing.Size(100, 19)
        Me.TextBoxHNote.TabIndex = 125
        Me.TextBoxHNote.TabStop = False
        Me.TextBoxHNote.Text = "NOTE"
        Me.TextBoxHNote.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBoxMod
        '
        Me.GroupBoxMod.Controls.Add(Me.TextBoxCanal)
        Me.GroupBoxMod.Controls.Add(Me.TextBoxName)
        Me.GroupBoxMod.Controls.Add(Me.TextBoxNID)
        Me.GroupBoxMod.Controls.Add(Me.TextBoxTSID)
        Me.GroupBoxMod.Controls.Add(Me.TextBoxONID)
        Me.GroupBoxMod.Controls.Add(Me.TextBoxPSW)
        Me.GroupBoxMod.Controls.Add(Me.TextBoxBW)
        Me.GroupBoxMod.Controls.Add(Me.TextBoxAtten)
        Me.GroupBoxMod.Controls.Add(Me.TextBoxCarr)
        Me.GroupBoxMod.Controls.Add(Me.TextBoxStandard)
        Me.GroupBoxMod.Controls.Add(Me.TextBoxTg)
        Me.GroupBoxMod.Controls.Add(Me.TextBoxConst)
        Me.GroupBoxMod.Controls.Add(Me.TextBoxCH)
        Me.GroupBoxMod.Controls.Add(Me.TextBoxFEC)
        Me.GroupBoxMod.Location = New System.Drawing.Point(1, 447)
        Me.GroupBoxMod.Name = "GroupBoxMod"
        Me.GroupBoxMod.Size = New System.Drawing.Size(781, 127)
        Me.GroupBoxMod.TabIndex = 127
        Me.GroupBoxMod.TabStop = False
        Me.GroupBoxMod.Text = "MODULATOR"
        '
        'TextBoxCanal
        '
        Me.TextBoxCanal.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCanal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCanal.Location = New System.Drawing.Point(201, 97)
        Me.TextBoxCanal.Multiline = True
        Me.TextBoxCanal.Name = "TextBoxCanal"
        Me.TextBoxCanal.ReadOnly = True
        Me.TextBoxCanal.Size = New System.Drawing.Size(184, 20)
        Me.TextBoxCanal.TabIndex = 148
        Me.TextBoxCanal.TabStop = False
        Me.TextBoxCanal.Text = "Canalizzaz"
        '
        'TextBoxName
        '
        Me.TextBoxName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxName.Location = New System.Drawing.Point(582, 71)
        Me.TextBoxName.Multiline = True
        Me.TextBoxName.Name = "TextBoxName"
        Me.TextBoxName.ReadOnly = True
        Me.TextBoxName.Size = New System.Drawing.Size(184, 20)
        Me.TextBoxName.TabIndex = 147
        Me.TextBoxName.TabStop = False
        Me.TextBoxName.Text = "Name"
        '
        'TextBoxNID
        '
        Me.TextBoxNID.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxNID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNID.Location = New System.Drawing.Point(392, 71)
        Me.TextBoxNID.Multiline = True
        Me.TextBoxNID.Name = "TextBoxNID"
        Me.TextBoxNID.ReadOnly = True
        Me.TextBoxNID.Size = New System.Drawing.Size(184, 20)
        Me.TextBoxNID.TabIndex = 146
        Me.TextBoxNID.TabStop = False
        Me.TextBoxNID.Text = "NID"
        '
        'TextBoxTSID
        '
        Me.TextBoxTSID.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxTSID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTSID.Location = New System.Drawing.Point(11, 71)
        Me.TextBoxTSID.Multiline = True
        Me.TextBoxTSID.Name = "TextBoxTSID"
        Me.TextBoxTSID.ReadOnly = True
        Me.TextBoxTSID.Size = New System.Drawing.Size(184, 20)
        Me.TextBoxTSID.TabIndex = 144
        Me.TextBoxTSID.TabStop = False
        Me.TextBoxTSID.Text = "TSID"
        '
        'TextBoxONID
        '
        Me.TextBoxONID.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxONID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxONID.Location = New System.Drawing.Point(201, 71)
        Me.TextBoxONID.Multiline = True
        Me.TextBoxONID.Name = "TextBoxONID"
        Me.TextBoxONID.ReadOnly = True
        Me.TextBoxONID.Size = New System.Drawing.Size(184, 20)
        Me.TextBoxONID.TabIndex = 145
        Me.TextBoxONID.TabStop = False
        Me.TextBoxONID.Text = "ONID"
        '
        'TextBoxPSW
        '
        Me.TextBoxPSW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxPSW.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxPSW.Location = New System.Drawing.Point(11, 97)
        Me.TextBoxPSW.Multiline = True
        Me.TextBoxPSW.Name = "TextBoxPSW"
        Me.TextBoxPSW.ReadOnly = True
        Me.TextBoxPSW.Size = New System.Drawing.Size(184, 20)
        Me.TextBoxPSW.TabIndex = 143
        Me.TextBoxPSW.TabStop = False
        Me.TextBoxPSW.Text = "Password"
        '
        'TextBoxBW
        '
        Me.TextBoxBW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxBW.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxBW.Location = New System.Drawing.Point(582, 45)
        Me.TextBoxBW.Multiline = True
        Me.TextBoxBW.Name = "TextBoxBW"
        Me.TextBoxBW.ReadOnly = True
        Me.TextBoxBW.Size = New System.Drawing.Size(184, 20)
        Me.TextBoxBW.TabIndex = 142
        Me.TextBoxBW.TabStop = False
        Me.TextBoxBW.Text = "Banda"
        '
        'TextBoxAtten
        '
        Me.TextBoxAtten.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxAtten.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAtten.Location = New System.Drawing.Point(393, 19)
        Me.TextBoxAtten.Multiline = True
        Me.TextBoxAtten.Name = "TextBoxAtten"
        Me.TextBoxAtten.ReadOnly = True
        Me.TextBoxAtten.Size = New System.Drawing.Size(184, 20)
        Me.TextBoxAtten.TabIndex = 139
        Me.TextBoxAtten.TabStop = False
        Me.TextBoxAtten.Text = "Attenuazione"
        '
        'TextBoxCarr
        '
        Me.TextBoxCarr.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCarr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCarr.Location = New System.Drawing.Point(582, 19)
        Me.TextBoxCarr.Multiline = True
        Me.TextBoxCarr.Name = "TextBoxCarr"
        Me.TextBoxCarr.ReadOnly = True
        Me.TextBoxCarr.Size = New System.Drawing.Size(184, 20)
        Me.TextBoxCarr.TabIndex = 141
        Me.TextBoxCarr.TabStop = False
        Me.TextBoxCarr.Text = "Portanti"
        '
        'TextBoxStandard
        '
        Me.TextBoxStandard.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxStandard.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxStandard.Location = New System.Drawing.Point(12, 19)
        Me.TextBoxStandard.Multiline = True
        Me.TextBoxStandard.Name = "TextBoxStandard"
        Me.TextBoxStandard.ReadOnly = True
        Me.TextBoxStandard.Size = New System.Drawing.Size(184, 20)
        Me.TextBoxStandard.TabIndex = 135
        Me.TextBoxStandard.TabStop = False
        Me.TextBoxStandard.Text = "Standard"
        '
        'TextBoxTg
        '
        Me.TextBoxTg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxTg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTg.Location = New System.Drawing.Point(392, 45)
        Me.TextBoxTg.Multiline = True
        Me.TextBoxTg.Name = "TextBoxTg"
        Me.TextBoxTg.ReadOnly = True
        Me.TextBoxTg.Size = New System.Drawing.Size(184, 20)
        Me.TextBoxTg.TabIndex = 140
        Me.TextBoxTg.TabStop = False
        Me.TextBoxTg.Text = "guardia"
        '
        'TextBoxConst
        '
        Me.TextBoxConst.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxConst.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxConst.Location = New System.Drawing.Point(11, 45)
        Me.TextBoxConst.Multiline = True
        Me.TextBoxConst.Name = "TextBoxConst"
        Me.TextBoxConst.ReadOnly = True
        Me.TextBoxConst.Size = New System.Drawing.Size(184, 20)
        Me.TextBoxConst.TabIndex = 136
        Me.TextBoxConst.TabStop = False
        Me.TextBoxConst.Text = "Costellazione"
        '
        'TextBoxCH
        '
        Me.TextBoxCH.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCH.Location = New System.Drawing.Point(201, 19)
        Me.TextBoxCH.Multiline = True
        Me.TextBoxCH.Name = "TextBoxCH"
        Me.TextBoxCH.ReadOnly = True
        Me.TextBoxCH.Size = New System.Drawing.Size(184, 20)
        Me.TextBoxCH.TabIndex = 137
        Me.TextBoxCH.TabStop = False
        Me.TextBoxCH.Text = "CH"
        '
        'TextBoxFEC
        '
        Me.TextBoxFEC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFEC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFEC.Location = New System.Drawing.Point(201, 45)
        Me.TextBoxFEC.Multiline = True
        Me.TextBoxFEC.Name = "TextBoxFEC"
        Me.TextBoxFEC.ReadOnly = True
        Me.TextBoxFEC.Size = New System.Drawing.Size(184, 20)
        Me.TextBoxFEC.TabIndex = 138
        Me.TextBoxFEC.TabStop = False
        Me.TextBoxFEC.Text = "FEC"
        '
        'ButtonBACK
        '
        Me.ButtonBACK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonBACK.FlatAppearance.BorderSize = 0
        Me.ButtonBACK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonBACK.Image = CType(resources.GetObject("ButtonBACK.Image"), System.Drawing.Image)
        Me.ButtonBACK.Location = New System.Drawing.Point(322, 580)
        Me.ButtonBACK.Name = "ButtonBACK"
        Me.ButtonBACK.Size = New System.Drawing.Size(46, 46)
        Me.ButtonBACK.TabIndex = 129
        Me.ButtonBACK.TabStop = False
        Me.ButtonBACK.UseVisualStyleBackColor = True
        '
        'ButtonPRINT
        '
        Me.ButtonPRINT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonPRINT.FlatAppearance.BorderSize = 0
        Me.ButtonPRINT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonPRINT.Image = CType(resources.GetObject("ButtonPRINT.Image"), System.Drawing.Image)
        Me.ButtonPRINT.Location = New System.Drawing.Point(413, 580)
        Me.ButtonPRINT.Name = "ButtonPRINT"
        Me.ButtonPRINT.Size = New System.Drawing.Size(46, 46)
        Me.ButtonPRINT.TabIndex = 128
        Me.ButtonPRINT.TabStop = False
        Me.ButtonPRINT.UseVisualStyleBackColor = True
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        Me.PrintDialog1.UseEXDialog = True
        '
        'FormDM204_Print
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(784, 640)
        Me.Controls.Add(Me.ButtonBACK)
        Me.Controls.Add(Me.ButtonPRINT)
        Me.Controls.Add(Me.GroupBoxMod)
        Me.Controls.Add(Me.TextBoxNote)
        Me.Controls.Add(Me.TextBoxHNote)
        Me.Controls.Add(Me.TextBoxData)
        Me.Controls.Add(Me.TextBoxHData)
        Me.Controls.Add(Me.TextBoxCliente)
        Me.Controls.Add(Me.TextBoxHCliente)
        Me.Controls.Add(Me.GroupBoxENCs)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FormDM204_Print"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GroupBoxENCs.ResumeLayout(False)
        Me.GroupBoxENCs.PerformLayout()
        Me.GroupBoxENC4.ResumeLayout(False)
        Me.GroupBoxENC4.PerformLayout()
        Me.GroupBoxENC3.ResumeLayout(False)
        Me.GroupBoxENC3.PerformLayout()
        Me.GroupBoxENC2.ResumeLayout(False)
        Me.GroupBoxENC2.PerformLayout()
        Me.GroupBoxENC1.ResumeLayout(False)
        Me.GroupBoxENC1.PerformLayout()
        Me.GroupBoxMod.ResumeLayout(False)
        Me.GroupBoxMod.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBoxENCs As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxHCliente As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCliente As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxData As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxHData As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxNote As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxHNote As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxENC1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxSource1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSID1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxN1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLCN1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxABR1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAM1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFR1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAspect1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxEncRes As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxEncBR As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxENC4 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxSID4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxN4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLCN4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxABR4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAM4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFR4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAspect4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSource4 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxENC3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxSID3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxN3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLCN3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxABR3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAM3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFR3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAspect3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSource3 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxENC2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxSID2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxN2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLCN2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxABR2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAM2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFR2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAspect2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSource2 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxMod As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxBW As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAtten As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCarr As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxStandard As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxTg As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxConst As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCH As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFEC As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPSW As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxName As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxNID As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxTSID As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxONID As System.Windows.Forms.TextBox
    Friend WithEvents ButtonBACK As System.Windows.Forms.Button
    Friend WithEvents ButtonPRINT As System.Windows.Forms.Button
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents TextBoxCanal As System.Windows.Forms.TextBox
End Class
