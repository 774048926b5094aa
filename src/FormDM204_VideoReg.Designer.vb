<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDM204_VideoReg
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDM204_VideoReg))
        Me.TrackBarContrast = New System.Windows.Forms.TrackBar()
        Me.TextBoxContrastH = New System.Windows.Forms.TextBox()
        Me.TextBoxContrastV = New System.Windows.Forms.TextBox()
        Me.TextBoxCbSATV = New System.Windows.Forms.TextBox()
        Me.TextBoxCbSATH = New System.Windows.Forms.TextBox()
        Me.TrackBarCbSat = New System.Windows.Forms.TrackBar()
        Me.TextBoxContrastL = New System.Windows.Forms.TextBox()
        Me.TextBoxCbSATL = New System.Windows.Forms.TextBox()
        Me.TextBoxCrSATL = New System.Windows.Forms.TextBox()
        Me.TextBoxCrSATV = New System.Windows.Forms.TextBox()
        Me.TextBoxCrSATH = New System.Windows.Forms.TextBox()
        Me.TrackBarCrSat = New System.Windows.Forms.TrackBar()
        Me.TextBoxCbOFFL = New System.Windows.Forms.TextBox()
        Me.TextBoxCbOFFV = New System.Windows.Forms.TextBox()
        Me.TextBoxCbOFFH = New System.Windows.Forms.TextBox()
        Me.TrackBarCbOFF = New System.Windows.Forms.TrackBar()
        Me.TextBoxCrOFFL = New System.Windows.Forms.TextBox()
        Me.TextBoxCrOFFV = New System.Windows.Forms.TextBox()
        Me.TextBoxCrOFFH = New System.Windows.Forms.TextBox()
        Me.TrackBarCrOFF = New System.Windows.Forms.TrackBar()
        Me.TextBoxBrightL = New System.Windows.Forms.TextBox()
        Me.TextBoxBrightV = New System.Windows.Forms.TextBox()
        Me.TextBoxBrightH = New System.Windows.Forms.TextBox()
        Me.TrackBarBright = New System.Windows.Forms.TrackBar()
        Me.TextBoxHueL = New System.Windows.Forms.TextBox()
        Me.TextBoxHueV = New System.Windows.Forms.TextBox()
        Me.TextBoxHueH = New System.Windows.Forms.TextBox()
        Me.TrackBarHue = New System.Windows.Forms.TrackBar()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBoxN = New System.Windows.Forms.TextBox()
        Me.ButtonOK = New System.Windows.Forms.Button()
        CType(Me.TrackBarContrast, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarCbSat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarCrSat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarCbOFF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarCrOFF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarBright, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarHue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TrackBarContrast
        '
        Me.TrackBarContrast.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TrackBarContrast.Location = New System.Drawing.Point(155, 83)
        Me.TrackBarContrast.Maximum = 255
        Me.TrackBarContrast.Name = "TrackBarContrast"
        Me.TrackBarContrast.Size = New System.Drawing.Size(715, 45)
        Me.TrackBarContrast.TabIndex = 0
        Me.TrackBarContrast.TabStop = False
        Me.TrackBarContrast.TickFrequency = 5
        Me.TrackBarContrast.Value = 128
        '
        'TextBoxContrastH
        '
        Me.TextBoxContrastH.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxContrastH.Location = New System.Drawing.Point(6, 80)
        Me.TextBoxContrastH.Name = "TextBoxContrastH"
        Me.TextBoxContrastH.Size = New System.Drawing.Size(143, 13)
        Me.TextBoxContrastH.TabIndex = 1
        Me.TextBoxContrastH.TabStop = False
        Me.TextBoxContrastH.Text = "CONTRAST"
        Me.TextBoxContrastH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxContrastV
        '
        Me.TextBoxContrastV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxContrastV.Location = New System.Drawing.Point(463, 115)
        Me.TextBoxContrastV.Name = "TextBoxContrastV"
        Me.TextBoxContrastV.Size = New System.Drawing.Size(100, 13)
        Me.TextBoxContrastV.TabIndex = 2
        Me.TextBoxContrastV.TabStop = False
        Me.TextBoxContrastV.Text = "0"
        Me.TextBoxContrastV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxCbSATV
        '
        Me.TextBoxCbSATV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCbSATV.ForeColor = System.Drawing.Color.Blue
        Me.TextBoxCbSATV.Location = New System.Drawing.Point(463, 307)
        Me.TextBoxCbSATV.Name = "TextBoxCbSATV"
        Me.TextBoxCbSATV.Size = New System.Drawing.Size(100, 13)
        Me.TextBoxCbSATV.TabIndex = 5
        Me.TextBoxCbSATV.TabStop = False
        Me.TextBoxCbSATV.Text = "0"
        Me.TextBoxCbSATV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxCbSATH
        '
        Me.TextBoxCbSATH.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCbSATH.ForeColor = System.Drawing.Color.Blue
        Me.TextBoxCbSATH.Location = New System.Drawing.Point(6, 265)
        Me.TextBoxCbSATH.Name = "TextBoxCbSATH"
        Me.TextBoxCbSATH.Size = New System.Drawing.Size(143, 13)
        Me.TextBoxCbSATH.TabIndex = 4
        Me.TextBoxCbSATH.TabStop = False
        Me.TextBoxCbSATH.Text = "Cb SATURATION"
        Me.TextBoxCbSATH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TrackBarCbSat
        '
        Me.TrackBarCbSat.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TrackBarCbSat.Location = New System.Drawing.Point(155, 275)
        Me.TrackBarCbSat.Maximum = 255
        Me.TrackBarCbSat.Name = "TrackBarCbSat"
        Me.TrackBarCbSat.Size = New System.Drawing.Size(715, 45)
        Me.TrackBarCbSat.TabIndex = 3
        Me.TrackBarCbSat.TabStop = False
        Me.TrackBarCbSat.TickFrequency = 5
        Me.TrackBarCbSat.Value = 128
        '
        'TextBoxContrastL
        '
        Me.TextBoxContrastL.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxContrastL.Location = New System.Drawing.Point(6, 99)
        Me.TextBoxContrastL.Name = "TextBoxContrastL"
        Me.TextBoxContrastL.Size = New System.Drawing.Size(143, 13)
        Me.TextBoxContrastL.TabIndex = 6
        Me.TextBoxContrastL.TabStop = False
        Me.TextBoxContrastL.Text = "Gain on Luma channel"
        Me.TextBoxContrastL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxCbSATL
        '
        Me.TextBoxCbSATL.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCbSATL.ForeColor = System.Drawing.Color.Blue
        Me.TextBoxCbSATL.Location = New System.Drawing.Point(6, 284)
        Me.TextBoxCbSATL.Name = "TextBoxCbSATL"
        Me.TextBoxCbSATL.Size = New System.Drawing.Size(143, 13)
        Me.TextBoxCbSATL.TabIndex = 7
        Me.TextBoxCbSATL.TabStop = False
        Me.TextBoxCbSATL.Text = "Gain on Cb channel"
        Me.TextBoxCbSATL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxCrSATL
        '
        Me.TextBoxCrSATL.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCrSATL.ForeColor = System.Drawing.Color.Red
        Me.TextBoxCrSATL.Location = New System.Drawing.Point(6, 347)
        Me.TextBoxCrSATL.Name = "TextBoxCrSATL"
        Me.TextBoxCrSATL.Size = New System.Drawing.Size(143, 13)
        Me.TextBoxCrSATL.TabIndex = 11
        Me.TextBoxCrSATL.TabStop = False
        Me.TextBoxCrSATL.Text = "Gain on Cr channel"
        Me.TextBoxCrSATL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxCrSATV
        '
        Me.TextBoxCrSATV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCrSATV.ForeColor = System.Drawing.Color.Red
        Me.TextBoxCrSATV.Location = New System.Drawing.Point(463, 372)
        Me.TextBoxCrSATV.Name = "TextBoxCrSATV"
        Me.TextBoxCrSATV.Size = New System.Drawing.Size(100, 13)
        Me.TextBoxCrSATV.TabIndex = 10
        Me.TextBoxCrSATV.TabStop = False
        Me.TextBoxCrSATV.Text = "0"
        Me.TextBoxCrSATV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxCrSATH
        '
        Me.TextBoxCrSATH.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCrSATH.ForeColor = System.Drawing.Color.Red
        Me.TextBoxCrSATH.Location = New System.Drawing.Point(6, 328)
        Me.TextBoxCrSATH.Name = "TextBoxCrSATH"
        Me.TextBoxCrSATH.Size = New System.Drawing.Size(143, 13)
        Me.TextBoxCrSATH.TabIndex = 9
        Me.TextBoxCrSATH.TabStop = False
        Me.TextBoxCrSATH.Text = "Cr SATURATION"
        Me.TextBoxCrSATH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TrackBarCrSat
        '
        Me.TrackBarCrSat.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TrackBarCrSat.Location = New System.Drawing.Point(155, 340)
        Me.TrackBarCrSat.Maximum = 255
        Me.TrackBarCrSat.Name = "TrackBarCrSat"
        Me.TrackBarCrSat.Size = New System.Drawing.Size(715, 45)
        Me.TrackBarCrSat.TabIndex = 8
        Me.TrackBarCrSat.TabStop = False
        Me.TrackBarCrSat.TickFrequency = 5
        Me.TrackBarCrSat.Value = 128
        '
        'TextBoxCbOFFL
        '
        Me.TextBoxCbOFFL.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCbOFFL.ForeColor = System.Drawing.Color.Blue
        Me.TextBoxCbOFFL.Location = New System.Drawing.Point(6, 411)
        Me.TextBoxCbOFFL.Name = "TextBoxCbOFFL"
        Me.TextBoxCbOFFL.Size = New System.Drawing.Size(143, 13)
        Me.TextBoxCbOFFL.TabIndex = 15
        Me.TextBoxCbOFFL.TabStop = False
        Me.TextBoxCbOFFL.Text = "Offset of Cb channel"
        Me.TextBoxCbOFFL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxCbOFFV
        '
        Me.TextBoxCbOFFV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCbOFFV.ForeColor = System.Drawing.Color.Blue
        Me.TextBoxCbOFFV.Location = New System.Drawing.Point(463, 437)
        Me.TextBoxCbOFFV.Name = "TextBoxCbOFFV"
        Me.TextBoxCbOFFV.Size = New System.Drawing.Size(100, 13)
        Me.TextBoxCbOFFV.TabIndex = 14
        Me.TextBoxCbOFFV.TabStop = False
        Me.TextBoxCbOFFV.Text = "0"
        Me.TextBoxCbOFFV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxCbOFFH
        '
        Me.TextBoxCbOFFH.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCbOFFH.ForeColor = System.Drawing.Color.Blue
        Me.TextBoxCbOFFH.Location = New System.Drawing.Point(6, 392)
        Me.TextBoxCbOFFH.Name = "TextBoxCbOFFH"
        Me.TextBoxCbOFFH.Size = New System.Drawing.Size(143, 13)
        Me.TextBoxCbOFFH.TabIndex = 13
        Me.TextBoxCbOFFH.TabStop = False
        Me.TextBoxCbOFFH.Text = "Cb OFFSET"
        Me.TextBoxCbOFFH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TrackBarCbOFF
        '
        Me.TrackBarCbOFF.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TrackBarCbOFF.Location = New System.Drawing.Point(155, 405)
        Me.TrackBarCbOFF.Maximum = 255
        Me.TrackBarCbOFF.Name = "TrackBarCbOFF"
        Me.TrackBarCbOFF.Size = New System.Drawing.Size(715, 45)
        Me.TrackBarCbOFF.TabIndex = 12
        Me.TrackBarCbOFF.TabStop = False
        Me.TrackBarCbOFF.TickFrequency = 5
        Me.TrackBarCbOFF.Value = 128
        '
        'TextBoxCrOFFL
        '
        Me.TextBoxCrOFFL.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCrOFFL.ForeColor = System.Drawing.Color.Red
        Me.TextBoxCrOFFL.Location = New System.Drawing.Point(6, 478)
        Me.TextBoxCrOFFL.Name = "TextBoxCrOFFL"
        Me.TextBoxCrOFFL.Size = New System.Drawing.Size(143, 13)
        Me.TextBoxCrOFFL.TabIndex = 19
        Me.TextBoxCrOFFL.TabStop = False
        Me.TextBoxCrOFFL.Text = "Offset of Cr channel"
        Me.TextBoxCrOFFL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxCrOFFV
        '
        Me.TextBoxCrOFFV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCrOFFV.ForeColor = System.Drawing.Color.Red
        Me.TextBoxCrOFFV.Location = New System.Drawing.Point(463, 502)
        Me.TextBoxCrOFFV.Name = "TextBoxCrOFFV"
        Me.TextBoxCrOFFV.Size = New System.Drawing.Size(100, 13)
        Me.TextBoxCrOFFV.TabIndex = 18
        Me.TextBoxCrOFFV.TabStop = False
        Me.TextBoxCrOFFV.Text = "0"
        Me.TextBoxCrOFFV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxCrOFFH
        '
        Me.TextBoxCrOFFH.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCrOFFH.ForeColor = System.Drawing.Color.Red
        Me.TextBoxCrOFFH.Location = New System.Drawing.Point(6, 459)
        Me.TextBoxCrOFFH.Name = "TextBoxCrOFFH"
        Me.TextBoxCrOFFH.Size = New System.Drawing.Size(143, 13)
        Me.TextBoxCrOFFH.TabIndex = 17
        Me.TextBoxCrOFFH.TabStop = False
        Me.TextBoxCrOFFH.Text = "Cr OFFSET"
        Me.TextBoxCrOFFH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TrackBarCrOFF
        '
        Me.TrackBarCrOFF.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TrackBarCrOFF.Location = New System.Drawing.Point(155, 470)
        Me.TrackBarCrOFF.Maximum = 255
        Me.TrackBarCrOFF.Name = "TrackBarCrOFF"
        Me.TrackBarCrOFF.Size = New System.Drawing.Size(715, 45)
        Me.TrackBarCrOFF.TabIndex = 16
        Me.TrackBarCrOFF.TabStop = False
        Me.TrackBarCrOFF.TickFrequency = 5
        Me.TrackBarCrOFF.Value = 128
        '
        'TextBoxBrightL
        '
        Me.TextBoxBrightL.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxBrightL.Location = New System.Drawing.Point(6, 153)
        Me.TextBoxBrightL.Name = "TextBoxBrightL"
        Me.TextBoxBrightL.Size = New System.Drawing.Size(143, 13)
        Me.TextBoxBrightL.TabIndex = 23
        Me.TextBoxBrightL.TabStop = False
        Me.TextBoxBrightL.Text = "Offset of Luma channel"
        Me.TextBoxBrightL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxBrightV
        '
        Me.TextBoxBrightV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxBrightV.Location = New System.Drawing.Point(463, 178)
        Me.TextBoxBrightV.Name = "TextBoxBrightV"
        Me.TextBoxBrightV.Size = New System.Drawing.Size(100, 13)
        Me.TextBoxBrightV.TabIndex = 22
        Me.TextBoxBrightV.TabStop = False
        Me.TextBoxBrightV.Text = "0"
        Me.TextBoxBrightV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxBrightH
        '
        Me.TextBoxBrightH.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxBrightH.Location = New System.Drawing.Point(6, 134)
        Me.TextBoxBrightH.Name = "TextBoxBrightH"
        Me.TextBoxBrightH.Size = New System.Drawing.Size(143, 13)
        Me.TextBoxBrightH.TabIndex = 21
        Me.TextBoxBrightH.TabStop = False
        Me.TextBoxBrightH.Text = "BRIGHTNESS"
        Me.TextBoxBrightH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TrackBarBright
        '
        Me.TrackBarBright.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TrackBarBright.Location = New System.Drawing.Point(155, 146)
        Me.TrackBarBright.Maximum = 255
        Me.TrackBarBright.Name = "TrackBarBright"
        Me.TrackBarBright.Size = New System.Drawing.Size(715, 45)
        Me.TrackBarBright.TabIndex = 20
        Me.TrackBarBright.TabStop = False
        Me.TrackBarBright.TickFrequency = 5
        Me.TrackBarBright.Value = 128
        '
        'TextBoxHueL
        '
        Me.TextBoxHueL.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxHueL.Location = New System.Drawing.Point(6, 219)
        Me.TextBoxHueL.Name = "TextBoxHueL"
        Me.TextBoxHueL.Size = New System.Drawing.Size(143, 13)
        Me.TextBoxHueL.TabIndex = 27
        Me.TextBoxHueL.TabStop = False
        Me.TextBoxHueL.Text = "Phase of Chroma channel"
        Me.TextBoxHueL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHueV
        '
        Me.TextBoxHueV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxHueV.Location = New System.Drawing.Point(463, 243)
        Me.TextBoxHueV.Name = "TextBoxHueV"
        Me.TextBoxHueV.Size = New System.Drawing.Size(100, 13)
        Me.TextBoxHueV.TabIndex = 26
        Me.TextBoxHueV.TabStop = False
        Me.TextBoxHueV.Text = "0"
        Me.TextBoxHueV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxHueH
        '
        Me.TextBoxHueH.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxHueH.Location = New System.Drawing.Point(6, 200)
        Me.TextBoxHueH.Name = "TextBoxHueH"
        Me.TextBoxHueH.Size = New System.Drawing.Size(143, 13)
        Me.TextBoxHueH.TabIndex = 25
        Me.TextBoxHueH.TabStop = False
        Me.TextBoxHueH.Text = "HUE"
        Me.TextBoxHueH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TrackBarHue
        '
        Me.TrackBarHue.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TrackBarHue.Location = New System.Drawing.Point(155, 211)
        Me.TrackBarHue.Maximum = 255
        Me.TrackBarHue.Name = "TrackBarHue"
        Me.TrackBarHue.Size = New System.Drawing.Size(715, 45)
        Me.TrackBarHue.TabIndex = 24
        Me.TrackBarHue.TabStop = False
        Me.TrackBarHue.TickFrequency = 5
        Me.TrackBarHue.Value = 128
        '
        'TextBox13
        '
        Me.TextBox13.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Strikeout, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox13.Location = New System.Drawing.Point(866, 278)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(44, 13)
        Me.TextBox13.TabIndex = 28
        Me.TextBox13.TabStop = False
        Me.TextBox13.Text = "RGB"
        Me.TextBox13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox13.Visible = False
        '
        'TextBox15
        '
        Me.TextBox15.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Strikeout, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox15.Location = New System.Drawing.Point(866, 342)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(44, 13)
        Me.TextBox15.TabIndex = 29
        Me.TextBox15.TabStop = False
        Me.TextBox15.Text = "RGB"
        Me.TextBox15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox15.Visible = False
        '
        'TextBox16
        '
        Me.TextBox16.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Strikeout, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox16.Location = New System.Drawing.Point(866, 407)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(44, 13)
        Me.TextBox16.TabIndex = 30
        Me.TextBox16.TabStop = False
        Me.TextBox16.Text = "RGB"
        Me.TextBox16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox16.Visible = False
        '
        'TextBox17
        '
        Me.TextBox17.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Strikeout, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox17.Location = New System.Drawing.Point(866, 472)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(44, 13)
        Me.TextBox17.TabIndex = 31
        Me.TextBox17.TabStop = False
        Me.TextBox17.Text = "RGB"
        Me.TextBox17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox17.Visible = False
        '
        'TextBox18
        '
        Me.TextBox18.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Strikeout, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox18.Location = New System.Drawing.Point(863, 213)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(70, 13)
        Me.TextBox18.TabIndex = 32
        Me.TextBox18.TabStop = False
        Me.TextBox18.Text = "RGB, YPbPr"
        Me.TextBox18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox18.Visible = False
        '
        'TextBoxN
        '
        Me.TextBoxN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxN.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxN.Location = New System.Drawing.Point(155, 26)
        Me.TextBoxN.Name = "TextBoxN"
        Me.TextBoxN.Size = New System.Drawing.Size(715, 31)
        Me.TextBoxN.TabIndex = 33
        Me.TextBoxN.TabStop = False
        Me.TextBoxN.Text = "VIDEO"
        Me.TextBoxN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonOK
        '
        Me.ButtonOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonOK.FlatAppearance.BorderSize = 0
        Me.ButtonOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonOK.Image = CType(resources.GetObject("ButtonOK.Image"), System.Drawing.Image)
        Me.ButtonOK.Location = New System.Drawing.Point(490, 532)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(46, 46)
        Me.ButtonOK.TabIndex = 92
        Me.ButtonOK.TabStop = False
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'FormDM204_VideoReg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(942, 586)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.TextBoxN)
        Me.Controls.Add(Me.TextBox18)
        Me.Controls.Add(Me.TextBox17)
        Me.Controls.Add(Me.TextBox16)
        Me.Controls.Add(Me.TextBox15)
        Me.Controls.Add(Me.TextBox13)
        Me.Controls.Add(Me.TextBoxHueL)
        Me.Controls.Add(Me.TextBoxHueV)
        Me.Controls.Add(Me.TextBoxHueH)
        Me.Controls.Add(Me.TrackBarHue)
        Me.Controls.Add(Me.TextBoxBrightL)
        Me.Controls.Add(Me.TextBoxBrightV)
        Me.Controls.Add(Me.TextBoxBrightH)
        Me.Controls.Add(Me.TrackBarBright)
        Me.Controls.Add(Me.TextBoxCrOFFL)
        Me.Controls.Add(Me.TextBoxCrOFFV)
        Me.Controls.Add(Me.TextBoxCrOFFH)
        Me.Controls.Add(Me.TrackBarCrOFF)
        Me.Controls.Add(Me.TextBoxCbOFFL)
        Me.Controls.Add(Me.TextBoxCbOFFV)
        Me.Controls.Add(Me.TextBoxCbOFFH)
        Me.Controls.Add(Me.TrackBarCbOFF)
        Me.Controls.Add(Me.TextBoxCrSATL)
        Me.Controls.Add(Me.TextBoxCrSATV)
        Me.Controls.Add(Me.TextBoxCrSATH)
        Me.Controls.Add(Me.TrackBarCrSat)
        Me.Controls.Add(Me.TextBoxCbSATL)
        Me.Controls.Add(Me.TextBoxContrastL)
        Me.Controls.Add(Me.TextBoxCbSATV)
        Me.Controls.Add(Me.TextBoxCbSATH)
        Me.Controls.Add(Me.TrackBarCbSat)
        Me.Controls.Add(Me.TextBoxContrastV)
        Me.Controls.Add(Me.TextBoxContrastH)
        Me.Controls.Add(Me.TrackBarContrast)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FormDM204_VideoReg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.TrackBarContrast, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarCbSat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarCrSat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarCbOFF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarCrOFF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarBright, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarHue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TrackBarContrast As System.Windows.Forms.TrackBar
    Friend WithEvents TextBoxContrastH As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxContrastV As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCbSATV As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCbSATH As System.Windows.Forms.TextBox
    Friend WithEvents TrackBarCbSat As System.Windows.Forms.TrackBar
    Friend WithEvents TextBoxContrastL As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCbSATL As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCrSATL As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCrSATV As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCrSATH As System.Windows.Forms.TextBox
    Friend WithEvents TrackBarCrSat As System.Windows.Forms.TrackBar
    Friend WithEvents TextBoxCbOFFL As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCbOFFV As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCbOFFH As System.Windows.Forms.TextBox
    Friend WithEvents TrackBarCbOFF As System.Windows.Forms.TrackBar
    Friend WithEvents TextBoxCrOFFL As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCrOFFV As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCrOFFH As System.Windows.Forms.TextBox
    Friend WithEvents TrackBarCrOFF As System.Windows.Forms.TrackBar
    Friend WithEvents TextBoxBrightL As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBrightV As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBrightH As System.Windows.Forms.TextBox
    Friend WithEvents TrackBarBright As System.Windows.Forms.TrackBar
    Friend WithEvents TextBoxHueL As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxHueV As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxHueH As System.Windows.Forms.TextBox
    Friend WithEvents TrackBarHue As System.Windows.Forms.TrackBar
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxN As System.Windows.Forms.TextBox
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
End Class
