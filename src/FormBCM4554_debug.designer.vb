Partial Class FormBCM4554_debug
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBoxFoot As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxserial As System.Windows.Forms.TextBox
    Friend WithEvents Buttonsetpswserial As System.Windows.Forms.Button
    Friend WithEvents TextBoxpswglobal As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ButtonCLEAR As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonStop As System.Windows.Forms.Button
    Friend WithEvents TextBoxStep As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxAudio As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxDebug As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxAvantiAuto As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxStrumento As System.Windows.Forms.CheckBox
    Friend WithEvents TrackBarColl As System.Windows.Forms.TrackBar
    Friend WithEvents ButtonIndietro As System.Windows.Forms.Button
    Friend WithEvents ButtonAvanti As System.Windows.Forms.Button
    Friend WithEvents TextBoxTesto As System.Windows.Forms.TextBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents ButtonSetUserPsw As System.Windows.Forms.Button
    Friend WithEvents TextBoxpswuser As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ButtonPilots As System.Windows.Forms.Button
    Friend WithEvents ComboBoxPilots As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonReadCFG As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TextBoxX1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxX2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxX3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxX4 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonLevel As System.Windows.Forms.Button
    Friend WithEvents TextBoxUB As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxNsamples As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBoxLevel As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ButtonTemp As System.Windows.Forms.Button
    Friend WithEvents TextBoxT As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPID As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxProdotto As System.Windows.Forms.TextBox
    Friend WithEvents PictureBoxConnesso As System.Windows.Forms.PictureBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownAtten As System.Windows.Forms.NumericUpDown
    Friend WithEvents ButtonPreATT As System.Windows.Forms.Button
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents ComboBoxEsempio As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonExamplePWM As System.Windows.Forms.Button
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonSENDPWM As System.Windows.Forms.Button
    Friend WithEvents TextBoxU1 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxPWM As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownPWM As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBoxPWM As System.Windows.Forms.TextBox
    Friend WithEvents ButtonPWM As System.Windows.Forms.Button
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxOUT As System.Windows.Forms.TextBox
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAUX As System.Windows.Forms.TextBox
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxB3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxB1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxU4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxU3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxU2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSLOPE As System.Windows.Forms.TextBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TextBoxThresI24 As System.Windows.Forms.TextBox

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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.TextBoxFoot = New System.Windows.Forms.TextBox()
        Me.ButtonCLEAR = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxProdotto = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxPID = New System.Windows.Forms.TextBox()
        Me.PictureBoxConnesso = New System.Windows.Forms.PictureBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TextBoxFileCopy = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ButtonAvanti = New System.Windows.Forms.Button()
        Me.ButtonIndietro = New System.Windows.Forms.Button()
        Me.ButtonRiTX = New System.Windows.Forms.Button()
        Me.ButtonStop = New System.Windows.Forms.Button()
        Me.TextBoxStep = New System.Windows.Forms.TextBox()
        Me.TrackBarColl = New System.Windows.Forms.TrackBar()
        Me.TextBoxTesto = New System.Windows.Forms.TextBox()
        Me.TextBoxRiassunto = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CheckBoxAudio = New System.Windows.Forms.CheckBox()
        Me.CheckBoxDebug = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAvantiAuto = New System.Windows.Forms.CheckBox()
        Me.CheckBoxStrumento = New System.Windows.Forms.CheckBox()
        Me.CheckBoxBarcode = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCheckPID = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSetNserie = New System.Windows.Forms.CheckBox()
        Me.CheckBoxXML = New System.Windows.Forms.CheckBox()
        Me.GroupBoxMisure = New System.Windows.Forms.GroupBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TextBoxLEV = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TextBoxLL = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TextBoxMER = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TextBoxML = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TextBoxNM = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TextBoxNL = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TextBoxATTEN = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TextBoxDIV = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TextBoxRIF = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TextBoxVAL = New System.Windows.Forms.TextBox()
        Me.LabelPWM = New System.Windows.Forms.Label()
        Me.ButtonM5 = New System.Windows.Forms.Button()
        Me.ButtonM3 = New System.Windows.Forms.Button()
        Me.ButtonM = New System.Windows.Forms.Button()
        Me.ButtonP = New System.Windows.Forms.Button()
        Me.ButtonP3 = New System.Windows.Forms.Button()
        Me.ButtonP5 = New System.Windows.Forms.Button()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TextBoxGUN = New System.Windows.Forms.TextBox()
        Me.TextBoxGUNSN = New System.Windows.Forms.TextBox()
        Me.ButtonGUN = New System.Windows.Forms.Button()
        Me.ButtonFLASH2 = New System.Windows.Forms.Button()
        Me.ButtonPIC2 = New System.Windows.Forms.Button()
        Me.ButtonTemp = New System.Windows.Forms.Button()
        Me.TextBoxT = New System.Windows.Forms.TextBox()
        Me.ButtonLevel = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxUB = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxNsamples = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBoxLevel = New System.Windows.Forms.TextBox()
        Me.ButtonADC = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.NumericUpDownADC = New System.Windows.Forms.NumericUpDown()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TextBoxMeas = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBoxMisura = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBoxMisura12 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBoxMisura24 = New System.Windows.Forms.TextBox()
        Me.Buttonsetpswserial = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBoxserial = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBoxpswglobal = New System.Windows.Forms.TextBox()
        Me.ButtonSetUserPsw = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxpswuser = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TextBoxX1 = New System.Windows.Forms.TextBox()
        Me.TextBoxX2 = New System.Windows.Forms.TextBox()
        Me.TextBoxX3 = New System.Windows.Forms.TextBox()
        Me.TextBoxX4 = New System.Windows.Forms.TextBox()
        Me.ButtonPilots = New System.Windows.Forms.Button()
        Me.ComboBoxPilots = New System.Windows.Forms.ComboBox()
        Me.ButtonPreATT = New System.Windows.Forms.Button()
        Me.NumericUpDownAtten = New System.Windows.Forms.NumericUpDown()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBoxThresDClo = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBoxThresDChi = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextBoxThresI12 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBoxThresI24 = New System.Windows.Forms.TextBox()
        Me.ButtonReadCFG = New System.Windows.Forms.Button()
        Me.ButtonReadPWM = New System.Windows.Forms.Button()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBoxU1 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBoxU2 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBoxU3 = New System.Windows.Forms.TextBox()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.TextBoxU4 = New System.Windows.Forms.TextBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.TextBoxB1 = New System.Windows.Forms.TextBox()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.TextBoxB3 = New System.Windows.Forms.TextBox()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.TextBoxAUX = New System.Windows.Forms.TextBox()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.TextBoxOUT = New System.Windows.Forms.TextBox()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.TextBoxSLOPE = New System.Windows.Forms.TextBox()
        Me.ButtonSENDPWM = New System.Windows.Forms.Button()
        Me.ComboBoxEsempio = New System.Windows.Forms.ComboBox()
        Me.ButtonExamplePWM = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.NumericUpDownPWM = New System.Windows.Forms.NumericUpDown()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBoxPWM = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.ComboBoxPWM = New System.Windows.Forms.ComboBox()
        Me.ButtonPWM = New System.Windows.Forms.Button()
        Me.ButtonPWMuc = New System.Windows.Forms.Button()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBoxFileColl = New System.Windows.Forms.TextBox()
        Me.ButtonFileColl = New System.Windows.Forms.Button()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBoxFileUSB = New System.Windows.Forms.TextBox()
        Me.ButtonFileUSB = New System.Windows.Forms.Button()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.TextBoxFilePWM = New System.Windows.Forms.TextBox()
        Me.ButtonFilePWM = New System.Windows.Forms.Button()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.TextBoxStorico = New System.Windows.Forms.TextBox()
        Me.ButtonStorico = New System.Windows.Forms.Button()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.TextBoxPrinter = New System.Windows.Forms.TextBox()
        Me.ButtonLoadPrinter = New System.Windows.Forms.Button()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBoxAudioStep = New System.Windows.Forms.TextBox()
        Me.ButtonAudioStep = New System.Windows.Forms.Button()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.TextBoxAudioStepStop = New System.Windows.Forms.TextBox()
        Me.ButtonAudioStepStop = New System.Windows.Forms.Button()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBoxAudioEnd = New System.Windows.Forms.TextBox()
        Me.ButtonAudioEnd = New System.Windows.Forms.Button()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBoxFileFlash = New System.Windows.Forms.TextBox()
        Me.ButtonFILEflash = New System.Windows.Forms.Button()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBoxFilePic = New System.Windows.Forms.TextBox()
        Me.ButtonFILEpic = New System.Windows.Forms.Button()
        Me.ButtonFLASH = New System.Windows.Forms.Button()
        Me.ButtonPIC = New System.Windows.Forms.Button()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBoxIPspectrum = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBoxIPnetwork = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBoxIPfield = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.ComboBoxMODELLO = New System.Windows.Forms.ComboBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.ComboBoxCOLLAUDATORE = New System.Windows.Forms.ComboBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.ComboBoxBANCO = New System.Windows.Forms.ComboBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.TextBoxDATA = New System.Windows.Forms.TextBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.TextBoxHW = New System.Windows.Forms.TextBox()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.TextBoxFW = New System.Windows.Forms.TextBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.TextBoxNserie = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TextBoxDummy = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TextBoxWeek = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.TextBoxBC_modello = New System.Windows.Forms.TextBox()
        Me.TextBoxBC_banco = New System.Windows.Forms.TextBox()
        Me.TextBoxBC_serial = New System.Windows.Forms.TextBox()
        Me.TextBoxBC_data = New System.Windows.Forms.TextBox()
        Me.TextBoxBC_collaudatore = New System.Windows.Forms.TextBox()
        Me.TextBoxBC_hw = New System.Windows.Forms.TextBox()
        Me.TextBoxBC_fw = New System.Windows.Forms.TextBox()
        Me.TextBoxBC_dummy = New System.Windows.Forms.TextBox()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.NumericUpDownNstampe = New System.Windows.Forms.NumericUpDown()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.NumericUpDownNriga = New System.Windows.Forms.NumericUpDown()
        Me.ButtonStampaBarcode = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TextBoxLastSerial = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.TextBoxPrinterAddress = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.TextBoxPrinterOffsetX = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.TextBoxPrinterOffsetY = New System.Windows.Forms.TextBox()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.TextBoxTick = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.TextBoxNarrow = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.TextBoxHeight = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.TextBoxX = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.TextBoxY = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.TextBoxOffsetBCx = New System.Windows.Forms.TextBox()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.TextBoxTestoHeight = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.TextBoxTestoX = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.TextBoxTestoY = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.TextBoxFont = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBoxOffsetTextx = New System.Windows.Forms.TextBox()
        Me.GroupBoxPrint = New System.Windows.Forms.GroupBox()
        Me.CheckBoxCode = New System.Windows.Forms.CheckBox()
        Me.CheckBoxText = New System.Windows.Forms.CheckBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.TextBoxAdditionalX = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.TextBoxAdditionalY = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.TextBoxAdditionalH = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.ButtonXML = New System.Windows.Forms.Button()
        Me.TimerCAL = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBoxMisure.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBoxPrint.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Location = New System.Drawing.Point(6, 6)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(980, 580)
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.TextBoxProdotto)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.TextBoxPID)
        Me.TabPage1.Controls.Add(Me.PictureBoxConnesso)
        Me.TabPage1.Controls.Add(Me.Label38)
        Me.TabPage1.Controls.Add(Me.TextBoxFileCopy)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.TextBoxTesto)
        Me.TabPage1.Controls.Add(Me.TextBoxRiassunto)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.GroupBoxMisure)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.Label36)
        Me.TabPage1.Controls.Add(Me.TextBoxGUN)
        Me.TabPage1.Controls.Add(Me.TextBoxGUNSN)
        Me.TabPage1.Controls.Add(Me.ButtonGUN)
        Me.TabPage1.Controls.Add(Me.ButtonFLASH2)
        Me.TabPage1.Controls.Add(Me.ButtonPIC2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(972, 554)
        Me.TabPage1.Text = "COLLAUDO"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.ButtonTemp)
        Me.TabPage2.Controls.Add(Me.TextBoxT)
        Me.TabPage2.Controls.Add(Me.ButtonLevel)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.TextBoxUB)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.TextBoxNsamples)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.TextBoxLevel)
        Me.TabPage2.Controls.Add(Me.ButtonADC)
        Me.TabPage2.Controls.Add(Me.Label20)
        Me.TabPage2.Controls.Add(Me.NumericUpDownADC)
        Me.TabPage2.Controls.Add(Me.Label21)
        Me.TabPage2.Controls.Add(Me.TextBoxMeas)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.TextBoxMisura)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.TextBoxMisura12)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.TextBoxMisura24)
        Me.TabPage2.Controls.Add(Me.Buttonsetpswserial)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.TextBoxserial)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Controls.Add(Me.TextBoxpswglobal)
        Me.TabPage2.Controls.Add(Me.ButtonSetUserPsw)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.TextBoxpswuser)
        Me.TabPage2.Controls.Add(Me.Button1)
        Me.TabPage2.Controls.Add(Me.TextBoxX1)
        Me.TabPage2.Controls.Add(Me.TextBoxX2)
        Me.TabPage2.Controls.Add(Me.TextBoxX3)
        Me.TabPage2.Controls.Add(Me.TextBoxX4)
        Me.TabPage2.Controls.Add(Me.ButtonPilots)
        Me.TabPage2.Controls.Add(Me.ComboBoxPilots)
        Me.TabPage2.Controls.Add(Me.ButtonPreATT)
        Me.TabPage2.Controls.Add(Me.NumericUpDownAtten)
        Me.TabPage2.Controls.Add(Me.Label19)
        Me.TabPage2.Controls.Add(Me.Button2)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.TextBoxThresDClo)
        Me.TabPage2.Controls.Add(Me.Label16)
        Me.TabPage2.Controls.Add(Me.TextBoxThresDChi)
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.Controls.Add(Me.TextBoxThresI12)
        Me.TabPage2.Controls.Add(Me.Label18)
        Me.TabPage2.Controls.Add(Me.TextBoxThresI24)
        Me.TabPage2.Controls.Add(Me.ButtonReadCFG)
        Me.TabPage2.Controls.Add(Me.ButtonReadPWM)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(972, 554)
        Me.TabPage2.Text = "COMANDI"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.TextBox11)
        Me.TabPage3.Controls.Add(Me.TextBoxU1)
        Me.TabPage3.Controls.Add(Me.TextBox13)
        Me.TabPage3.Controls.Add(Me.TextBoxU2)
        Me.TabPage3.Controls.Add(Me.TextBox15)
        Me.TabPage3.Controls.Add(Me.TextBoxU3)
        Me.TabPage3.Controls.Add(Me.TextBox17)
        Me.TabPage3.Controls.Add(Me.TextBoxU4)
        Me.TabPage3.Controls.Add(Me.TextBox19)
        Me.TabPage3.Controls.Add(Me.TextBoxB1)
        Me.TabPage3.Controls.Add(Me.TextBox21)
        Me.TabPage3.Controls.Add(Me.TextBoxB3)
        Me.TabPage3.Controls.Add(Me.TextBox23)
        Me.TabPage3.Controls.Add(Me.TextBoxAUX)
        Me.TabPage3.Controls.Add(Me.TextBox25)
        Me.TabPage3.Controls.Add(Me.TextBoxOUT)
        Me.TabPage3.Controls.Add(Me.TextBox27)
        Me.TabPage3.Controls.Add(Me.TextBoxSLOPE)
        Me.TabPage3.Controls.Add(Me.ButtonSENDPWM)
        Me.TabPage3.Controls.Add(Me.ComboBoxEsempio)
        Me.TabPage3.Controls.Add(Me.ButtonExamplePWM)
        Me.TabPage3.Controls.Add(Me.Label14)
        Me.TabPage3.Controls.Add(Me.NumericUpDownPWM)
        Me.TabPage3.Controls.Add(Me.Label12)
        Me.TabPage3.Controls.Add(Me.TextBoxPWM)
        Me.TabPage3.Controls.Add(Me.TextBox2)
        Me.TabPage3.Controls.Add(Me.ComboBoxPWM)
        Me.TabPage3.Controls.Add(Me.ButtonPWM)
        Me.TabPage3.Controls.Add(Me.ButtonPWMuc)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(972, 554)
        Me.TabPage3.Text = "PWM"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.TextBox3)
        Me.TabPage4.Controls.Add(Me.TextBoxFileColl)
        Me.TabPage4.Controls.Add(Me.ButtonFileColl)
        Me.TabPage4.Controls.Add(Me.TextBox5)
        Me.TabPage4.Controls.Add(Me.TextBoxFileUSB)
        Me.TabPage4.Controls.Add(Me.ButtonFileUSB)
        Me.TabPage4.Controls.Add(Me.TextBox16)
        Me.TabPage4.Controls.Add(Me.TextBoxFilePWM)
        Me.TabPage4.Controls.Add(Me.ButtonFilePWM)
        Me.TabPage4.Controls.Add(Me.TextBox20)
        Me.TabPage4.Controls.Add(Me.TextBoxStorico)
        Me.TabPage4.Controls.Add(Me.ButtonStorico)
        Me.TabPage4.Controls.Add(Me.TextBox26)
        Me.TabPage4.Controls.Add(Me.TextBoxPrinter)
        Me.TabPage4.Controls.Add(Me.ButtonLoadPrinter)
        Me.TabPage4.Controls.Add(Me.TextBox6)
        Me.TabPage4.Controls.Add(Me.TextBoxAudioStep)
        Me.TabPage4.Controls.Add(Me.ButtonAudioStep)
        Me.TabPage4.Controls.Add(Me.TextBox28)
        Me.TabPage4.Controls.Add(Me.TextBoxAudioStepStop)
        Me.TabPage4.Controls.Add(Me.ButtonAudioStepStop)
        Me.TabPage4.Controls.Add(Me.TextBox10)
        Me.TabPage4.Controls.Add(Me.TextBoxAudioEnd)
        Me.TabPage4.Controls.Add(Me.ButtonAudioEnd)
        Me.TabPage4.Controls.Add(Me.TextBox14)
        Me.TabPage4.Controls.Add(Me.TextBoxFileFlash)
        Me.TabPage4.Controls.Add(Me.ButtonFILEflash)
        Me.TabPage4.Controls.Add(Me.TextBox18)
        Me.TabPage4.Controls.Add(Me.TextBoxFilePic)
        Me.TabPage4.Controls.Add(Me.ButtonFILEpic)
        Me.TabPage4.Controls.Add(Me.ButtonFLASH)
        Me.TabPage4.Controls.Add(Me.ButtonPIC)
        Me.TabPage4.Controls.Add(Me.TextBox7)
        Me.TabPage4.Controls.Add(Me.TextBoxIPspectrum)
        Me.TabPage4.Controls.Add(Me.TextBox4)
        Me.TabPage4.Controls.Add(Me.TextBoxIPnetwork)
        Me.TabPage4.Controls.Add(Me.TextBox9)
        Me.TabPage4.Controls.Add(Me.TextBoxIPfield)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(972, 554)
        Me.TabPage4.Text = "FILE"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox5)
        Me.TabPage5.Controls.Add(Me.GroupBox10)
        Me.TabPage5.Controls.Add(Me.GroupBox9)
        Me.TabPage5.Controls.Add(Me.GroupBox7)
        Me.TabPage5.Controls.Add(Me.GroupBox11)
        Me.TabPage5.Controls.Add(Me.GroupBox12)
        Me.TabPage5.Controls.Add(Me.GroupBox8)
        Me.TabPage5.Controls.Add(Me.Label37)
        Me.TabPage5.Controls.Add(Me.TextBoxDummy)
        Me.TabPage5.Controls.Add(Me.Label39)
        Me.TabPage5.Controls.Add(Me.TextBoxWeek)
        Me.TabPage5.Controls.Add(Me.GroupBox6)
        Me.TabPage5.Controls.Add(Me.GroupBox13)
        Me.TabPage5.Controls.Add(Me.ButtonStampaBarcode)
        Me.TabPage5.Controls.Add(Me.GroupBox4)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(972, 554)
        Me.TabPage5.Text = "BARCODE"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.Label42)
        Me.TabPage6.Controls.Add(Me.TextBoxPrinterAddress)
        Me.TabPage6.Controls.Add(Me.Label43)
        Me.TabPage6.Controls.Add(Me.TextBoxPrinterOffsetX)
        Me.TabPage6.Controls.Add(Me.Label44)
        Me.TabPage6.Controls.Add(Me.TextBoxPrinterOffsetY)
        Me.TabPage6.Controls.Add(Me.GroupBox14)
        Me.TabPage6.Controls.Add(Me.GroupBox15)
        Me.TabPage6.Controls.Add(Me.GroupBoxPrint)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(972, 554)
        Me.TabPage6.Text = "STAMPANTE"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.Button3)
        Me.TabPage7.Controls.Add(Me.Button4)
        Me.TabPage7.Controls.Add(Me.ButtonXML)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(972, 554)
        Me.TabPage7.Text = "UTILITA'"
        '
        'TextBoxFoot
        '
        Me.TextBoxFoot.Location = New System.Drawing.Point(992, 28)
        Me.TextBoxFoot.Name = "TextBoxFoot"
        Me.TextBoxFoot.Size = New System.Drawing.Size(200, 520)
        Me.TextBoxFoot.Text = ""
        Me.TextBoxFoot.Multiline = True
        Me.TextBoxFoot.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxFoot.Font = New System.Drawing.Font("Courier New", 8.0!)
        '
        'ButtonCLEAR
        '
        Me.ButtonCLEAR.Location = New System.Drawing.Point(992, 556)
        Me.ButtonCLEAR.Name = "ButtonCLEAR"
        Me.ButtonCLEAR.Size = New System.Drawing.Size(200, 28)
        Me.ButtonCLEAR.Text = "CLEAR"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 17)
        Me.Label1.Text = "PRODOTTO"
        '
        'TextBoxProdotto
        '
        Me.TextBoxProdotto.Location = New System.Drawing.Point(100, 10)
        Me.TextBoxProdotto.Name = "TextBoxProdotto"
        Me.TextBoxProdotto.Size = New System.Drawing.Size(200, 20)
        Me.TextBoxProdotto.Text = ""
        Me.TextBoxProdotto.ReadOnly = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(320, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 17)
        Me.Label2.Text = "PID USB"
        '
        'TextBoxPID
        '
        Me.TextBoxPID.Location = New System.Drawing.Point(390, 10)
        Me.TextBoxPID.Name = "TextBoxPID"
        Me.TextBoxPID.Size = New System.Drawing.Size(160, 20)
        Me.TextBoxPID.Text = ""
        Me.TextBoxPID.ReadOnly = True
        '
        'PictureBoxConnesso
        '
        Me.PictureBoxConnesso.Location = New System.Drawing.Point(560, 6)
        Me.PictureBoxConnesso.Name = "PictureBoxConnesso"
        Me.PictureBoxConnesso.Size = New System.Drawing.Size(28, 28)
        Me.PictureBoxConnesso.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(600, 13)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(40, 17)
        Me.Label38.Text = "FILE"
        '
        'TextBoxFileCopy
        '
        Me.TextBoxFileCopy.Location = New System.Drawing.Point(640, 10)
        Me.TextBoxFileCopy.Name = "TextBoxFileCopy"
        Me.TextBoxFileCopy.Size = New System.Drawing.Size(320, 20)
        Me.TextBoxFileCopy.Text = ""
        Me.TextBoxFileCopy.ReadOnly = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ButtonAvanti)
        Me.GroupBox2.Controls.Add(Me.ButtonIndietro)
        Me.GroupBox2.Controls.Add(Me.ButtonRiTX)
        Me.GroupBox2.Controls.Add(Me.ButtonStop)
        Me.GroupBox2.Controls.Add(Me.TextBoxStep)
        Me.GroupBox2.Controls.Add(Me.TrackBarColl)
        Me.GroupBox2.Location = New System.Drawing.Point(10, 40)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(950, 90)
        Me.GroupBox2.Text = "PASSO"
        '
        'ButtonAvanti
        '
        Me.ButtonAvanti.Location = New System.Drawing.Point(10, 22)
        Me.ButtonAvanti.Name = "ButtonAvanti"
        Me.ButtonAvanti.Size = New System.Drawing.Size(120, 34)
        Me.ButtonAvanti.Text = "START"
        '
        'ButtonIndietro
        '
        Me.ButtonIndietro.Location = New System.Drawing.Point(140, 22)
        Me.ButtonIndietro.Name = "ButtonIndietro"
        Me.ButtonIndietro.Size = New System.Drawing.Size(110, 34)
        Me.ButtonIndietro.Text = "INDIETRO"
        '
        'ButtonRiTX
        '
        Me.ButtonRiTX.Location = New System.Drawing.Point(260, 22)
        Me.ButtonRiTX.Name = "ButtonRiTX"
        Me.ButtonRiTX.Size = New System.Drawing.Size(110, 34)
        Me.ButtonRiTX.Text = "RIPETI"
        '
        'ButtonStop
        '
        Me.ButtonStop.Location = New System.Drawing.Point(380, 22)
        Me.ButtonStop.Name = "ButtonStop"
        Me.ButtonStop.Size = New System.Drawing.Size(110, 34)
        Me.ButtonStop.Text = "STOP"
        '
        'TextBoxStep
        '
        Me.TextBoxStep.Location = New System.Drawing.Point(500, 28)
        Me.TextBoxStep.Name = "TextBoxStep"
        Me.TextBoxStep.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxStep.Text = ""
        Me.TextBoxStep.ReadOnly = True
        '
        'TrackBarColl
        '
        Me.TrackBarColl.Location = New System.Drawing.Point(580, 22)
        Me.TrackBarColl.Name = "TrackBarColl"
        Me.TrackBarColl.Size = New System.Drawing.Size(360, 45)
        Me.TrackBarColl.Minimum = 1
        Me.TrackBarColl.Maximum = 1
        Me.TrackBarColl.Value = 1
        '
        'TextBoxTesto
        '
        Me.TextBoxTesto.Location = New System.Drawing.Point(10, 140)
        Me.TextBoxTesto.Name = "TextBoxTesto"
        Me.TextBoxTesto.Size = New System.Drawing.Size(620, 110)
        Me.TextBoxTesto.Text = ""
        Me.TextBoxTesto.Multiline = True
        Me.TextBoxTesto.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxTesto.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        '
        'TextBoxRiassunto
        '
        Me.TextBoxRiassunto.Location = New System.Drawing.Point(640, 140)
        Me.TextBoxRiassunto.Name = "TextBoxRiassunto"
        Me.TextBoxRiassunto.Size = New System.Drawing.Size(320, 110)
        Me.TextBoxRiassunto.Text = ""
        Me.TextBoxRiassunto.Multiline = True
        Me.TextBoxRiassunto.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckBoxAudio)
        Me.GroupBox1.Controls.Add(Me.CheckBoxDebug)
        Me.GroupBox1.Controls.Add(Me.CheckBoxAvantiAuto)
        Me.GroupBox1.Controls.Add(Me.CheckBoxStrumento)
        Me.GroupBox1.Controls.Add(Me.CheckBoxBarcode)
        Me.GroupBox1.Controls.Add(Me.CheckBoxCheckPID)
        Me.GroupBox1.Controls.Add(Me.CheckBoxSetNserie)
        Me.GroupBox1.Controls.Add(Me.CheckBoxXML)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 260)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(300, 130)
        Me.GroupBox1.Text = "OPZIONI"
        '
        'CheckBoxAudio
        '
        Me.CheckBoxAudio.Location = New System.Drawing.Point(10, 20)
        Me.CheckBoxAudio.Name = "CheckBoxAudio"
        Me.CheckBoxAudio.Size = New System.Drawing.Size(140, 20)
        Me.CheckBoxAudio.Text = "AUDIO"
        '
        'CheckBoxDebug
        '
        Me.CheckBoxDebug.Location = New System.Drawing.Point(155, 20)
        Me.CheckBoxDebug.Name = "CheckBoxDebug"
        Me.CheckBoxDebug.Size = New System.Drawing.Size(140, 20)
        Me.CheckBoxDebug.Text = "DEBUG"
        '
        'CheckBoxAvantiAuto
        '
        Me.CheckBoxAvantiAuto.Location = New System.Drawing.Point(10, 46)
        Me.CheckBoxAvantiAuto.Name = "CheckBoxAvantiAuto"
        Me.CheckBoxAvantiAuto.Size = New System.Drawing.Size(140, 20)
        Me.CheckBoxAvantiAuto.Text = "AVANTI AUTOMATICO"
        '
        'CheckBoxStrumento
        '
        Me.CheckBoxStrumento.Location = New System.Drawing.Point(155, 46)
        Me.CheckBoxStrumento.Name = "CheckBoxStrumento"
        Me.CheckBoxStrumento.Size = New System.Drawing.Size(140, 20)
        Me.CheckBoxStrumento.Text = "STRUMENTI"
        '
        'CheckBoxBarcode
        '
        Me.CheckBoxBarcode.Location = New System.Drawing.Point(10, 72)
        Me.CheckBoxBarcode.Name = "CheckBoxBarcode"
        Me.CheckBoxBarcode.Size = New System.Drawing.Size(140, 20)
        Me.CheckBoxBarcode.Text = "STAMPA BARCODE"
        '
        'CheckBoxCheckPID
        '
        Me.CheckBoxCheckPID.Location = New System.Drawing.Point(155, 72)
        Me.CheckBoxCheckPID.Name = "CheckBoxCheckPID"
        Me.CheckBoxCheckPID.Size = New System.Drawing.Size(140, 20)
        Me.CheckBoxCheckPID.Text = "CONTROLLO PID"
        '
        'CheckBoxSetNserie
        '
        Me.CheckBoxSetNserie.Location = New System.Drawing.Point(10, 98)
        Me.CheckBoxSetNserie.Name = "CheckBoxSetNserie"
        Me.CheckBoxSetNserie.Size = New System.Drawing.Size(140, 20)
        Me.CheckBoxSetNserie.Text = "IMPOSTA N. SERIE"
        '
        'CheckBoxXML
        '
        Me.CheckBoxXML.Location = New System.Drawing.Point(155, 98)
        Me.CheckBoxXML.Name = "CheckBoxXML"
        Me.CheckBoxXML.Size = New System.Drawing.Size(140, 20)
        Me.CheckBoxXML.Text = "CREA XML"
        '
        'GroupBoxMisure
        '
        Me.GroupBoxMisure.Controls.Add(Me.Label26)
        Me.GroupBoxMisure.Controls.Add(Me.TextBoxLEV)
        Me.GroupBoxMisure.Controls.Add(Me.Label29)
        Me.GroupBoxMisure.Controls.Add(Me.TextBoxLL)
        Me.GroupBoxMisure.Controls.Add(Me.Label27)
        Me.GroupBoxMisure.Controls.Add(Me.TextBoxMER)
        Me.GroupBoxMisure.Controls.Add(Me.Label30)
        Me.GroupBoxMisure.Controls.Add(Me.TextBoxML)
        Me.GroupBoxMisure.Controls.Add(Me.Label28)
        Me.GroupBoxMisure.Controls.Add(Me.TextBoxNM)
        Me.GroupBoxMisure.Controls.Add(Me.Label31)
        Me.GroupBoxMisure.Controls.Add(Me.TextBoxNL)
        Me.GroupBoxMisure.Location = New System.Drawing.Point(320, 260)
        Me.GroupBoxMisure.Name = "GroupBoxMisure"
        Me.GroupBoxMisure.Size = New System.Drawing.Size(300, 130)
        Me.GroupBoxMisure.Text = "MISURE CAMPO"
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(10, 27)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(70, 17)
        Me.Label26.Text = "LIVELLO"
        '
        'TextBoxLEV
        '
        Me.TextBoxLEV.Location = New System.Drawing.Point(80, 24)
        Me.TextBoxLEV.Name = "TextBoxLEV"
        Me.TextBoxLEV.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxLEV.Text = ""
        Me.TextBoxLEV.ReadOnly = True
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(160, 27)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(40, 17)
        Me.Label29.Text = "MIN"
        '
        'TextBoxLL
        '
        Me.TextBoxLL.Location = New System.Drawing.Point(200, 24)
        Me.TextBoxLL.Name = "TextBoxLL"
        Me.TextBoxLL.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxLL.Text = ""
        Me.TextBoxLL.ReadOnly = True
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(10, 57)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(70, 17)
        Me.Label27.Text = "MER"
        '
        'TextBoxMER
        '
        Me.TextBoxMER.Location = New System.Drawing.Point(80, 54)
        Me.TextBoxMER.Name = "TextBoxMER"
        Me.TextBoxMER.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxMER.Text = ""
        Me.TextBoxMER.ReadOnly = True
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(160, 57)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(40, 17)
        Me.Label30.Text = "MIN"
        '
        'TextBoxML
        '
        Me.TextBoxML.Location = New System.Drawing.Point(200, 54)
        Me.TextBoxML.Name = "TextBoxML"
        Me.TextBoxML.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxML.Text = ""
        Me.TextBoxML.ReadOnly = True
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(10, 87)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(70, 17)
        Me.Label28.Text = "NM"
        '
        'TextBoxNM
        '
        Me.TextBoxNM.Location = New System.Drawing.Point(80, 84)
        Me.TextBoxNM.Name = "TextBoxNM"
        Me.TextBoxNM.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxNM.Text = ""
        Me.TextBoxNM.ReadOnly = True
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(160, 87)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(40, 17)
        Me.Label31.Text = "MIN"
        '
        'TextBoxNL
        '
        Me.TextBoxNL.Location = New System.Drawing.Point(200, 84)
        Me.TextBoxNL.Name = "TextBoxNL"
        Me.TextBoxNL.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxNL.Text = ""
        Me.TextBoxNL.ReadOnly = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.TextBoxATTEN)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Controls.Add(Me.TextBoxDIV)
        Me.GroupBox3.Controls.Add(Me.Label34)
        Me.GroupBox3.Controls.Add(Me.TextBoxRIF)
        Me.GroupBox3.Controls.Add(Me.Label35)
        Me.GroupBox3.Controls.Add(Me.TextBoxVAL)
        Me.GroupBox3.Controls.Add(Me.LabelPWM)
        Me.GroupBox3.Controls.Add(Me.ButtonM5)
        Me.GroupBox3.Controls.Add(Me.ButtonM3)
        Me.GroupBox3.Controls.Add(Me.ButtonM)
        Me.GroupBox3.Controls.Add(Me.ButtonP)
        Me.GroupBox3.Controls.Add(Me.ButtonP3)
        Me.GroupBox3.Controls.Add(Me.ButtonP5)
        Me.GroupBox3.Location = New System.Drawing.Point(630, 260)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(330, 130)
        Me.GroupBox3.Text = "CALIBRAZIONE"
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(10, 25)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(70, 17)
        Me.Label32.Text = "ATTEN"
        '
        'TextBoxATTEN
        '
        Me.TextBoxATTEN.Location = New System.Drawing.Point(80, 22)
        Me.TextBoxATTEN.Name = "TextBoxATTEN"
        Me.TextBoxATTEN.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxATTEN.Text = ""
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(170, 25)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(70, 17)
        Me.Label33.Text = "DIVISORE"
        '
        'TextBoxDIV
        '
        Me.TextBoxDIV.Location = New System.Drawing.Point(240, 22)
        Me.TextBoxDIV.Name = "TextBoxDIV"
        Me.TextBoxDIV.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxDIV.Text = ""
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(10, 53)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(70, 17)
        Me.Label34.Text = "RIF"
        '
        'TextBoxRIF
        '
        Me.TextBoxRIF.Location = New System.Drawing.Point(80, 50)
        Me.TextBoxRIF.Name = "TextBoxRIF"
        Me.TextBoxRIF.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxRIF.Text = ""
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(170, 53)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(70, 17)
        Me.Label35.Text = "VAL"
        '
        'TextBoxVAL
        '
        Me.TextBoxVAL.Location = New System.Drawing.Point(240, 50)
        Me.TextBoxVAL.Name = "TextBoxVAL"
        Me.TextBoxVAL.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxVAL.Text = ""
        '
        'LabelPWM
        '
        Me.LabelPWM.Location = New System.Drawing.Point(10, 82)
        Me.LabelPWM.Name = "LabelPWM"
        Me.LabelPWM.Size = New System.Drawing.Size(60, 17)
        Me.LabelPWM.Text = ""
        '
        'ButtonM5
        '
        Me.ButtonM5.Location = New System.Drawing.Point(70, 78)
        Me.ButtonM5.Name = "ButtonM5"
        Me.ButtonM5.Size = New System.Drawing.Size(40, 26)
        Me.ButtonM5.Text = "-5"
        '
        'ButtonM3
        '
        Me.ButtonM3.Location = New System.Drawing.Point(112, 78)
        Me.ButtonM3.Name = "ButtonM3"
        Me.ButtonM3.Size = New System.Drawing.Size(40, 26)
        Me.ButtonM3.Text = "-2"
        '
        'ButtonM
        '
        Me.ButtonM.Location = New System.Drawing.Point(154, 78)
        Me.ButtonM.Name = "ButtonM"
        Me.ButtonM.Size = New System.Drawing.Size(40, 26)
        Me.ButtonM.Text = "-1"
        '
        'ButtonP
        '
        Me.ButtonP.Location = New System.Drawing.Point(196, 78)
        Me.ButtonP.Name = "ButtonP"
        Me.ButtonP.Size = New System.Drawing.Size(40, 26)
        Me.ButtonP.Text = "+1"
        '
        'ButtonP3
        '
        Me.ButtonP3.Location = New System.Drawing.Point(238, 78)
        Me.ButtonP3.Name = "ButtonP3"
        Me.ButtonP3.Size = New System.Drawing.Size(40, 26)
        Me.ButtonP3.Text = "+2"
        '
        'ButtonP5
        '
        Me.ButtonP5.Location = New System.Drawing.Point(280, 78)
        Me.ButtonP5.Name = "ButtonP5"
        Me.ButtonP5.Size = New System.Drawing.Size(40, 26)
        Me.ButtonP5.Text = "+5"
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(10, 407)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(70, 17)
        Me.Label36.Text = "PISTOLA"
        '
        'TextBoxGUN
        '
        Me.TextBoxGUN.Location = New System.Drawing.Point(80, 404)
        Me.TextBoxGUN.Name = "TextBoxGUN"
        Me.TextBoxGUN.Size = New System.Drawing.Size(160, 20)
        Me.TextBoxGUN.Text = ""
        '
        'TextBoxGUNSN
        '
        Me.TextBoxGUNSN.Location = New System.Drawing.Point(250, 404)
        Me.TextBoxGUNSN.Name = "TextBoxGUNSN"
        Me.TextBoxGUNSN.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxGUNSN.Text = ""
        Me.TextBoxGUNSN.ReadOnly = True
        '
        'ButtonGUN
        '
        Me.ButtonGUN.Location = New System.Drawing.Point(330, 401)
        Me.ButtonGUN.Name = "ButtonGUN"
        Me.ButtonGUN.Size = New System.Drawing.Size(170, 26)
        Me.ButtonGUN.Text = "N. SERIE DA PISTOLA"
        '
        'ButtonFLASH2
        '
        Me.ButtonFLASH2.Location = New System.Drawing.Point(520, 401)
        Me.ButtonFLASH2.Name = "ButtonFLASH2"
        Me.ButtonFLASH2.Size = New System.Drawing.Size(100, 26)
        Me.ButtonFLASH2.Text = "FLASH"
        '
        'ButtonPIC2
        '
        Me.ButtonPIC2.Location = New System.Drawing.Point(630, 401)
        Me.ButtonPIC2.Name = "ButtonPIC2"
        Me.ButtonPIC2.Size = New System.Drawing.Size(100, 26)
        Me.ButtonPIC2.Text = "PIC"
        '
        'ButtonTemp
        '
        Me.ButtonTemp.Location = New System.Drawing.Point(10, 12)
        Me.ButtonTemp.Name = "ButtonTemp"
        Me.ButtonTemp.Size = New System.Drawing.Size(150, 26)
        Me.ButtonTemp.Text = "TEMPERATURA"
        '
        'TextBoxT
        '
        Me.TextBoxT.Location = New System.Drawing.Point(170, 15)
        Me.TextBoxT.Name = "TextBoxT"
        Me.TextBoxT.Size = New System.Drawing.Size(80, 20)
        Me.TextBoxT.Text = ""
        Me.TextBoxT.ReadOnly = True
        '
        'ButtonLevel
        '
        Me.ButtonLevel.Location = New System.Drawing.Point(10, 48)
        Me.ButtonLevel.Name = "ButtonLevel"
        Me.ButtonLevel.Size = New System.Drawing.Size(150, 26)
        Me.ButtonLevel.Text = "LIVELLO"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(170, 54)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 17)
        Me.Label4.Text = "UB"
        '
        'TextBoxUB
        '
        Me.TextBoxUB.Location = New System.Drawing.Point(200, 51)
        Me.TextBoxUB.Name = "TextBoxUB"
        Me.TextBoxUB.Size = New System.Drawing.Size(40, 20)
        Me.TextBoxUB.Text = "0"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(250, 54)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 17)
        Me.Label5.Text = "CAMPIONI"
        '
        'TextBoxNsamples
        '
        Me.TextBoxNsamples.Location = New System.Drawing.Point(320, 51)
        Me.TextBoxNsamples.Name = "TextBoxNsamples"
        Me.TextBoxNsamples.Size = New System.Drawing.Size(60, 20)
        Me.TextBoxNsamples.Text = "100"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(390, 54)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(20, 17)
        Me.Label6.Text = "="
        '
        'TextBoxLevel
        '
        Me.TextBoxLevel.Location = New System.Drawing.Point(410, 51)
        Me.TextBoxLevel.Name = "TextBoxLevel"
        Me.TextBoxLevel.Size = New System.Drawing.Size(90, 20)
        Me.TextBoxLevel.Text = ""
        Me.TextBoxLevel.ReadOnly = True
        '
        'ButtonADC
        '
        Me.ButtonADC.Location = New System.Drawing.Point(10, 84)
        Me.ButtonADC.Name = "ButtonADC"
        Me.ButtonADC.Size = New System.Drawing.Size(150, 26)
        Me.ButtonADC.Text = "ADC"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(170, 90)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(60, 17)
        Me.Label20.Text = "CANALE"
        '
        'NumericUpDownADC
        '
        Me.NumericUpDownADC.Location = New System.Drawing.Point(230, 87)
        Me.NumericUpDownADC.Name = "NumericUpDownADC"
        Me.NumericUpDownADC.Size = New System.Drawing.Size(50, 20)
        Me.NumericUpDownADC.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(290, 90)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(60, 17)
        Me.Label21.Text = "MISURA"
        '
        'TextBoxMeas
        '
        Me.TextBoxMeas.Location = New System.Drawing.Point(350, 87)
        Me.TextBoxMeas.Name = "TextBoxMeas"
        Me.TextBoxMeas.Size = New System.Drawing.Size(40, 20)
        Me.TextBoxMeas.Text = "0"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(400, 90)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(20, 17)
        Me.Label7.Text = "V"
        '
        'TextBoxMisura
        '
        Me.TextBoxMisura.Location = New System.Drawing.Point(420, 87)
        Me.TextBoxMisura.Name = "TextBoxMisura"
        Me.TextBoxMisura.Size = New System.Drawing.Size(130, 20)
        Me.TextBoxMisura.Text = ""
        Me.TextBoxMisura.ReadOnly = True
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(560, 90)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(30, 17)
        Me.Label8.Text = "12V"
        '
        'TextBoxMisura12
        '
        Me.TextBoxMisura12.Location = New System.Drawing.Point(590, 87)
        Me.TextBoxMisura12.Name = "TextBoxMisura12"
        Me.TextBoxMisura12.Size = New System.Drawing.Size(130, 20)
        Me.TextBoxMisura12.Text = ""
        Me.TextBoxMisura12.ReadOnly = True
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(730, 90)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(30, 17)
        Me.Label9.Text = "24V"
        '
        'TextBoxMisura24
        '
        Me.TextBoxMisura24.Location = New System.Drawing.Point(760, 87)
        Me.TextBoxMisura24.Name = "TextBoxMisura24"
        Me.TextBoxMisura24.Size = New System.Drawing.Size(130, 20)
        Me.TextBoxMisura24.Text = ""
        Me.TextBoxMisura24.ReadOnly = True
        '
        'Buttonsetpswserial
        '
        Me.Buttonsetpswserial.Location = New System.Drawing.Point(10, 120)
        Me.Buttonsetpswserial.Name = "Buttonsetpswserial"
        Me.Buttonsetpswserial.Size = New System.Drawing.Size(150, 26)
        Me.Buttonsetpswserial.Text = "N. SERIE + PSW GLOBALE"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(170, 126)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 17)
        Me.Label10.Text = "N. SERIE"
        '
        'TextBoxserial
        '
        Me.TextBoxserial.Location = New System.Drawing.Point(230, 123)
        Me.TextBoxserial.Name = "TextBoxserial"
        Me.TextBoxserial.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxserial.Text = ""
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(310, 126)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(90, 17)
        Me.Label11.Text = "PSW GLOBALE"
        '
        'TextBoxpswglobal
        '
        Me.TextBoxpswglobal.Location = New System.Drawing.Point(400, 123)
        Me.TextBoxpswglobal.Name = "TextBoxpswglobal"
        Me.TextBoxpswglobal.Size = New System.Drawing.Size(60, 20)
        Me.TextBoxpswglobal.Text = ""
        '
        'ButtonSetUserPsw
        '
        Me.ButtonSetUserPsw.Location = New System.Drawing.Point(10, 156)
        Me.ButtonSetUserPsw.Name = "ButtonSetUserPsw"
        Me.ButtonSetUserPsw.Size = New System.Drawing.Size(150, 26)
        Me.ButtonSetUserPsw.Text = "PSW UTENTE"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(170, 162)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 17)
        Me.Label3.Text = "PSW UTENTE"
        '
        'TextBoxpswuser
        '
        Me.TextBoxpswuser.Location = New System.Drawing.Point(250, 159)
        Me.TextBoxpswuser.Name = "TextBoxpswuser"
        Me.TextBoxpswuser.Size = New System.Drawing.Size(60, 20)
        Me.TextBoxpswuser.Text = "0"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(10, 192)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(150, 26)
        Me.Button1.Text = "X1..X4"
        '
        'TextBoxX1
        '
        Me.TextBoxX1.Location = New System.Drawing.Point(170, 195)
        Me.TextBoxX1.Name = "TextBoxX1"
        Me.TextBoxX1.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxX1.Text = "0"
        '
        'TextBoxX2
        '
        Me.TextBoxX2.Location = New System.Drawing.Point(230, 195)
        Me.TextBoxX2.Name = "TextBoxX2"
        Me.TextBoxX2.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxX2.Text = "0"
        '
        'TextBoxX3
        '
        Me.TextBoxX3.Location = New System.Drawing.Point(290, 195)
        Me.TextBoxX3.Name = "TextBoxX3"
        Me.TextBoxX3.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxX3.Text = "0"
        '
        'TextBoxX4
        '
        Me.TextBoxX4.Location = New System.Drawing.Point(350, 195)
        Me.TextBoxX4.Name = "TextBoxX4"
        Me.TextBoxX4.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxX4.Text = "0"
        '
        'ButtonPilots
        '
        Me.ButtonPilots.Location = New System.Drawing.Point(10, 228)
        Me.ButtonPilots.Name = "ButtonPilots"
        Me.ButtonPilots.Size = New System.Drawing.Size(150, 26)
        Me.ButtonPilots.Text = "PILOTA"
        '
        'ComboBoxPilots
        '
        Me.ComboBoxPilots.Location = New System.Drawing.Point(170, 231)
        Me.ComboBoxPilots.Name = "ComboBoxPilots"
        Me.ComboBoxPilots.Size = New System.Drawing.Size(80, 21)
        Me.ComboBoxPilots.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPilots.Items.AddRange(New Object() {"OFF", "ON"})
        '
        'ButtonPreATT
        '
        Me.ButtonPreATT.Location = New System.Drawing.Point(10, 264)
        Me.ButtonPreATT.Name = "ButtonPreATT"
        Me.ButtonPreATT.Size = New System.Drawing.Size(150, 26)
        Me.ButtonPreATT.Text = "PREATTENUATORE"
        '
        'NumericUpDownAtten
        '
        Me.NumericUpDownAtten.Location = New System.Drawing.Point(170, 267)
        Me.NumericUpDownAtten.Name = "NumericUpDownAtten"
        Me.NumericUpDownAtten.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDownAtten.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(235, 270)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(30, 17)
        Me.Label19.Text = "dB"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(10, 300)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(150, 26)
        Me.Button2.Text = "SOGLIE"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(170, 306)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(60, 17)
        Me.Label15.Text = "DDC LO"
        '
        'TextBoxThresDClo
        '
        Me.TextBoxThresDClo.Location = New System.Drawing.Point(230, 303)
        Me.TextBoxThresDClo.Name = "TextBoxThresDClo"
        Me.TextBoxThresDClo.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxThresDClo.Text = "0"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(320, 306)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(60, 17)
        Me.Label16.Text = "DDC HI"
        '
        'TextBoxThresDChi
        '
        Me.TextBoxThresDChi.Location = New System.Drawing.Point(380, 303)
        Me.TextBoxThresDChi.Name = "TextBoxThresDChi"
        Me.TextBoxThresDChi.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxThresDChi.Text = "0"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(470, 306)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(60, 17)
        Me.Label17.Text = "I 12V"
        '
        'TextBoxThresI12
        '
        Me.TextBoxThresI12.Location = New System.Drawing.Point(530, 303)
        Me.TextBoxThresI12.Name = "TextBoxThresI12"
        Me.TextBoxThresI12.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxThresI12.Text = "0"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(620, 306)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(60, 17)
        Me.Label18.Text = "I 24V"
        '
        'TextBoxThresI24
        '
        Me.TextBoxThresI24.Location = New System.Drawing.Point(680, 303)
        Me.TextBoxThresI24.Name = "TextBoxThresI24"
        Me.TextBoxThresI24.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxThresI24.Text = "0"
        '
        'ButtonReadCFG
        '
        Me.ButtonReadCFG.Location = New System.Drawing.Point(10, 336)
        Me.ButtonReadCFG.Name = "ButtonReadCFG"
        Me.ButtonReadCFG.Size = New System.Drawing.Size(150, 26)
        Me.ButtonReadCFG.Text = "LEGGI CONFIGURAZIONE"
        '
        'ButtonReadPWM
        '
        Me.ButtonReadPWM.Location = New System.Drawing.Point(10, 372)
        Me.ButtonReadPWM.Name = "ButtonReadPWM"
        Me.ButtonReadPWM.Size = New System.Drawing.Size(150, 26)
        Me.ButtonReadPWM.Text = "LEGGI TABELLA PWM"
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(10, 10)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(66, 20)
        Me.TextBox11.Text = "U1"
        Me.TextBox11.ReadOnly = True
        Me.TextBox11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox11.BackColor = System.Drawing.SystemColors.Control
        '
        'TextBoxU1
        '
        Me.TextBoxU1.Location = New System.Drawing.Point(10, 32)
        Me.TextBoxU1.Name = "TextBoxU1"
        Me.TextBoxU1.Size = New System.Drawing.Size(66, 420)
        Me.TextBoxU1.Text = ""
        Me.TextBoxU1.Multiline = True
        Me.TextBoxU1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(82, 10)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(66, 20)
        Me.TextBox13.Text = "U2"
        Me.TextBox13.ReadOnly = True
        Me.TextBox13.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox13.BackColor = System.Drawing.SystemColors.Control
        '
        'TextBoxU2
        '
        Me.TextBoxU2.Location = New System.Drawing.Point(82, 32)
        Me.TextBoxU2.Name = "TextBoxU2"
        Me.TextBoxU2.Size = New System.Drawing.Size(66, 420)
        Me.TextBoxU2.Text = ""
        Me.TextBoxU2.Multiline = True
        Me.TextBoxU2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(154, 10)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(66, 20)
        Me.TextBox15.Text = "U3"
        Me.TextBox15.ReadOnly = True
        Me.TextBox15.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox15.BackColor = System.Drawing.SystemColors.Control
        '
        'TextBoxU3
        '
        Me.TextBoxU3.Location = New System.Drawing.Point(154, 32)
        Me.TextBoxU3.Name = "TextBoxU3"
        Me.TextBoxU3.Size = New System.Drawing.Size(66, 420)
        Me.TextBoxU3.Text = ""
        Me.TextBoxU3.Multiline = True
        Me.TextBoxU3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(226, 10)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(66, 20)
        Me.TextBox17.Text = "U4"
        Me.TextBox17.ReadOnly = True
        Me.TextBox17.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox17.BackColor = System.Drawing.SystemColors.Control
        '
        'TextBoxU4
        '
        Me.TextBoxU4.Location = New System.Drawing.Point(226, 32)
        Me.TextBoxU4.Name = "TextBoxU4"
        Me.TextBoxU4.Size = New System.Drawing.Size(66, 420)
        Me.TextBoxU4.Text = ""
        Me.TextBoxU4.Multiline = True
        Me.TextBoxU4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(298, 10)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(66, 20)
        Me.TextBox19.Text = "B1"
        Me.TextBox19.ReadOnly = True
        Me.TextBox19.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox19.BackColor = System.Drawing.SystemColors.Control
        '
        'TextBoxB1
        '
        Me.TextBoxB1.Location = New System.Drawing.Point(298, 32)
        Me.TextBoxB1.Name = "TextBoxB1"
        Me.TextBoxB1.Size = New System.Drawing.Size(66, 420)
        Me.TextBoxB1.Text = ""
        Me.TextBoxB1.Multiline = True
        Me.TextBoxB1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'TextBox21
        '
        Me.TextBox21.Location = New System.Drawing.Point(370, 10)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(66, 20)
        Me.TextBox21.Text = "B3"
        Me.TextBox21.ReadOnly = True
        Me.TextBox21.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox21.BackColor = System.Drawing.SystemColors.Control
        '
        'TextBoxB3
        '
        Me.TextBoxB3.Location = New System.Drawing.Point(370, 32)
        Me.TextBoxB3.Name = "TextBoxB3"
        Me.TextBoxB3.Size = New System.Drawing.Size(66, 420)
        Me.TextBoxB3.Text = ""
        Me.TextBoxB3.Multiline = True
        Me.TextBoxB3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'TextBox23
        '
        Me.TextBox23.Location = New System.Drawing.Point(442, 10)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(66, 20)
        Me.TextBox23.Text = "AUX"
        Me.TextBox23.ReadOnly = True
        Me.TextBox23.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox23.BackColor = System.Drawing.SystemColors.Control
        '
        'TextBoxAUX
        '
        Me.TextBoxAUX.Location = New System.Drawing.Point(442, 32)
        Me.TextBoxAUX.Name = "TextBoxAUX"
        Me.TextBoxAUX.Size = New System.Drawing.Size(66, 420)
        Me.TextBoxAUX.Text = ""
        Me.TextBoxAUX.Multiline = True
        Me.TextBoxAUX.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'TextBox25
        '
        Me.TextBox25.Location = New System.Drawing.Point(514, 10)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(66, 20)
        Me.TextBox25.Text = "OUT"
        Me.TextBox25.ReadOnly = True
        Me.TextBox25.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox25.BackColor = System.Drawing.SystemColors.Control
        '
        'TextBoxOUT
        '
        Me.TextBoxOUT.Location = New System.Drawing.Point(514, 32)
        Me.TextBoxOUT.Name = "TextBoxOUT"
        Me.TextBoxOUT.Size = New System.Drawing.Size(66, 420)
        Me.TextBoxOUT.Text = ""
        Me.TextBoxOUT.Multiline = True
        Me.TextBoxOUT.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'TextBox27
        '
        Me.TextBox27.Location = New System.Drawing.Point(586, 10)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(66, 20)
        Me.TextBox27.Text = "SLOPE"
        Me.TextBox27.ReadOnly = True
        Me.TextBox27.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox27.BackColor = System.Drawing.SystemColors.Control
        '
        'TextBoxSLOPE
        '
        Me.TextBoxSLOPE.Location = New System.Drawing.Point(586, 32)
        Me.TextBoxSLOPE.Name = "TextBoxSLOPE"
        Me.TextBoxSLOPE.Size = New System.Drawing.Size(66, 420)
        Me.TextBoxSLOPE.Text = ""
        Me.TextBoxSLOPE.Multiline = True
        Me.TextBoxSLOPE.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'ButtonSENDPWM
        '
        Me.ButtonSENDPWM.Location = New System.Drawing.Point(10, 462)
        Me.ButtonSENDPWM.Name = "ButtonSENDPWM"
        Me.ButtonSENDPWM.Size = New System.Drawing.Size(150, 26)
        Me.ButtonSENDPWM.Text = "INVIA TABELLA"
        '
        'ComboBoxEsempio
        '
        Me.ComboBoxEsempio.Location = New System.Drawing.Point(170, 465)
        Me.ComboBoxEsempio.Name = "ComboBoxEsempio"
        Me.ComboBoxEsempio.Size = New System.Drawing.Size(100, 21)
        Me.ComboBoxEsempio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEsempio.Items.AddRange(New Object() {"ESEMPIO1", "ESEMPIO2"})
        '
        'ButtonExamplePWM
        '
        Me.ButtonExamplePWM.Location = New System.Drawing.Point(280, 462)
        Me.ButtonExamplePWM.Name = "ButtonExamplePWM"
        Me.ButtonExamplePWM.Size = New System.Drawing.Size(150, 26)
        Me.ButtonExamplePWM.Text = "INVIA ESEMPIO"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(10, 503)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(40, 17)
        Me.Label14.Text = "PWM"
        '
        'NumericUpDownPWM
        '
        Me.NumericUpDownPWM.Location = New System.Drawing.Point(50, 500)
        Me.NumericUpDownPWM.Name = "NumericUpDownPWM"
        Me.NumericUpDownPWM.Size = New System.Drawing.Size(50, 20)
        Me.NumericUpDownPWM.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(110, 503)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(60, 17)
        Me.Label12.Text = "VALORE"
        '
        'TextBoxPWM
        '
        Me.TextBoxPWM.Location = New System.Drawing.Point(170, 500)
        Me.TextBoxPWM.Name = "TextBoxPWM"
        Me.TextBoxPWM.Size = New System.Drawing.Size(60, 20)
        Me.TextBoxPWM.Text = "0"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(240, 500)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(100, 20)
        Me.TextBox2.Text = "AGGIORNA TUTTI"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.BackColor = System.Drawing.SystemColors.Control
        '
        'ComboBoxPWM
        '
        Me.ComboBoxPWM.Location = New System.Drawing.Point(340, 500)
        Me.ComboBoxPWM.Name = "ComboBoxPWM"
        Me.ComboBoxPWM.Size = New System.Drawing.Size(80, 21)
        Me.ComboBoxPWM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPWM.Items.AddRange(New Object() {"FALSE", "TRUE"})
        '
        'ButtonPWM
        '
        Me.ButtonPWM.Location = New System.Drawing.Point(430, 497)
        Me.ButtonPWM.Name = "ButtonPWM"
        Me.ButtonPWM.Size = New System.Drawing.Size(120, 26)
        Me.ButtonPWM.Text = "IMPOSTA PWM"
        '
        'ButtonPWMuc
        '
        Me.ButtonPWMuc.Location = New System.Drawing.Point(560, 497)
        Me.ButtonPWMuc.Name = "ButtonPWMuc"
        Me.ButtonPWMuc.Size = New System.Drawing.Size(120, 26)
        Me.ButtonPWMuc.Text = "PWM -> uC"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(10, 12)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(130, 20)
        Me.TextBox3.Text = "FILE COLLAUDO"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.BackColor = System.Drawing.SystemColors.Control
        '
        'TextBoxFileColl
        '
        Me.TextBoxFileColl.Location = New System.Drawing.Point(140, 12)
        Me.TextBoxFileColl.Name = "TextBoxFileColl"
        Me.TextBoxFileColl.Size = New System.Drawing.Size(600, 20)
        Me.TextBoxFileColl.Text = ""
        Me.TextBoxFileColl.ReadOnly = True
        '
        'ButtonFileColl
        '
        Me.ButtonFileColl.Location = New System.Drawing.Point(750, 9)
        Me.ButtonFileColl.Name = "ButtonFileColl"
        Me.ButtonFileColl.Size = New System.Drawing.Size(40, 26)
        Me.ButtonFileColl.Text = "..."
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(10, 44)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(130, 20)
        Me.TextBox5.Text = "FILE USB"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox5.BackColor = System.Drawing.SystemColors.Control
        '
        'TextBoxFileUSB
        '
        Me.TextBoxFileUSB.Location = New System.Drawing.Point(140, 44)
        Me.TextBoxFileUSB.Name = "TextBoxFileUSB"
        Me.TextBoxFileUSB.Size = New System.Drawing.Size(600, 20)
        Me.TextBoxFileUSB.Text = ""
        Me.TextBoxFileUSB.ReadOnly = True
        '
        'ButtonFileUSB
        '
        Me.ButtonFileUSB.Location = New System.Drawing.Point(750, 41)
        Me.ButtonFileUSB.Name = "ButtonFileUSB"
        Me.ButtonFileUSB.Size = New System.Drawing.Size(40, 26)
        Me.ButtonFileUSB.Text = "..."
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(10, 76)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(130, 20)
        Me.TextBox16.Text = "FILE PWM"
        Me.TextBox16.ReadOnly = True
        Me.TextBox16.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox16.BackColor = System.Drawing.SystemColors.Control
        '
        'TextBoxFilePWM
        '
        Me.TextBoxFilePWM.Location = New System.Drawing.Point(140, 76)
        Me.TextBoxFilePWM.Name = "TextBoxFilePWM"
        Me.TextBoxFilePWM.Size = New System.Drawing.Size(600, 20)
        Me.TextBoxFilePWM.Text = ""
        Me.TextBoxFilePWM.ReadOnly = True
        '
        'ButtonFilePWM
        '
        Me.ButtonFilePWM.Location = New System.Drawing.Point(750, 73)
        Me.ButtonFilePWM.Name = "ButtonFilePWM"
        Me.ButtonFilePWM.Size = New System.Drawing.Size(40, 26)
        Me.ButtonFilePWM.Text = "..."
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(10, 108)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(130, 20)
        Me.TextBox20.Text = "FILE STORICO"
        Me.TextBox20.ReadOnly = True
        Me.TextBox20.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox20.BackColor = System.Drawing.SystemColors.Control
        '
        'TextBoxStorico
        '
        Me.TextBoxStorico.Location = New System.Drawing.Point(140, 108)
        Me.TextBoxStorico.Name = "TextBoxStorico"
        Me.TextBoxStorico.Size = New System.Drawing.Size(600, 20)
        Me.TextBoxStorico.Text = ""
        Me.TextBoxStorico.ReadOnly = True
        '
        'ButtonStorico
        '
        Me.ButtonStorico.Location = New System.Drawing.Point(750, 105)
        Me.ButtonStorico.Name = "ButtonStorico"
        Me.ButtonStorico.Size = New System.Drawing.Size(40, 26)
        Me.ButtonStorico.Text = "..."
        '
        'TextBox26
        '
        Me.TextBox26.Location = New System.Drawing.Point(10, 140)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(130, 20)
        Me.TextBox26.Text = "FILE STAMPANTE"
        Me.TextBox26.ReadOnly = True
        Me.TextBox26.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox26.BackColor = System.Drawing.SystemColors.Control
        '
        'TextBoxPrinter
        '
        Me.TextBoxPrinter.Location = New System.Drawing.Point(140, 140)
        Me.TextBoxPrinter.Name = "TextBoxPrinter"
        Me.TextBoxPrinter.Size = New System.Drawing.Size(600, 20)
        Me.TextBoxPrinter.Text = ""
        Me.TextBoxPrinter.ReadOnly = True
        '
        'ButtonLoadPrinter
        '
        Me.ButtonLoadPrinter.Location = New System.Drawing.Point(750, 137)
        Me.ButtonLoadPrinter.Name = "ButtonLoadPrinter"
        Me.ButtonLoadPrinter.Size = New System.Drawing.Size(40, 26)
        Me.ButtonLoadPrinter.Text = "..."
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(10, 172)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(130, 20)
        Me.TextBox6.Text = "AUDIO PASSO"
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox6.BackColor = System.Drawing.SystemColors.Control
        '
        'TextBoxAudioStep
        '
        Me.TextBoxAudioStep.Location = New System.Drawing.Point(140, 172)
        Me.TextBoxAudioStep.Name = "TextBoxAudioStep"
        Me.TextBoxAudioStep.Size = New System.Drawing.Size(600, 20)
        Me.TextBoxAudioStep.Text = ""
        Me.TextBoxAudioStep.ReadOnly = True
        '
        'ButtonAudioStep
        '
        Me.ButtonAudioStep.Location = New System.Drawing.Point(750, 169)
        Me.ButtonAudioStep.Name = "ButtonAudioStep"
        Me.ButtonAudioStep.Size = New System.Drawing.Size(40, 26)
        Me.ButtonAudioStep.Text = "..."
        '
        'TextBox28
        '
        Me.TextBox28.Location = New System.Drawing.Point(10, 204)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(130, 20)
        Me.TextBox28.Text = "AUDIO PASSO STOP"
        Me.TextBox28.ReadOnly = True
        Me.TextBox28.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox28.BackColor = System.Drawing.SystemColors.Control
        '
        'TextBoxAudioStepStop
        '
        Me.TextBoxAudioStepStop.Location = New System.Drawing.Point(140, 204)
        Me.TextBoxAudioStepStop.Name = "TextBoxAudioStepStop"
        Me.TextBoxAudioStepStop.Size = New System.Drawing.Size(600, 20)
        Me.TextBoxAudioStepStop.Text = ""
        Me.TextBoxAudioStepStop.ReadOnly = True
        '
        'ButtonAudioStepStop
        '
        Me.ButtonAudioStepStop.Location = New System.Drawing.Point(750, 201)
        Me.ButtonAudioStepStop.Name = "ButtonAudioStepStop"
        Me.ButtonAudioStepStop.Size = New System.Drawing.Size(40, 26)
        Me.ButtonAudioStepStop.Text = "..."
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(10, 236)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(130, 20)
        Me.TextBox10.Text = "AUDIO FINE"
        Me.TextBox10.ReadOnly = True
        Me.TextBox10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox10.BackColor = System.Drawing.SystemColors.Control
        '
        'TextBoxAudioEnd
        '
        Me.TextBoxAudioEnd.Location = New System.Drawing.Point(140, 236)
        Me.TextBoxAudioEnd.Name = "TextBoxAudioEnd"
        Me.TextBoxAudioEnd.Size = New System.Drawing.Size(600, 20)
        Me.TextBoxAudioEnd.Text = ""
        Me.TextBoxAudioEnd.ReadOnly = True
        '
        'ButtonAudioEnd
        '
        Me.ButtonAudioEnd.Location = New System.Drawing.Point(750, 233)
        Me.ButtonAudioEnd.Name = "ButtonAudioEnd"
        Me.ButtonAudioEnd.Size = New System.Drawing.Size(40, 26)
        Me.ButtonAudioEnd.Text = "..."
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(10, 268)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(130, 20)
        Me.TextBox14.Text = "BATCH FLASHCAT"
        Me.TextBox14.ReadOnly = True
        Me.TextBox14.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox14.BackColor = System.Drawing.SystemColors.Control
        '
        'TextBoxFileFlash
        '
        Me.TextBoxFileFlash.Location = New System.Drawing.Point(140, 268)
        Me.TextBoxFileFlash.Name = "TextBoxFileFlash"
        Me.TextBoxFileFlash.Size = New System.Drawing.Size(600, 20)
        Me.TextBoxFileFlash.Text = ""
        Me.TextBoxFileFlash.ReadOnly = True
        '
        'ButtonFILEflash
        '
        Me.ButtonFILEflash.Location = New System.Drawing.Point(750, 265)
        Me.ButtonFILEflash.Name = "ButtonFILEflash"
        Me.ButtonFILEflash.Size = New System.Drawing.Size(40, 26)
        Me.ButtonFILEflash.Text = "..."
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(10, 300)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(130, 20)
        Me.TextBox18.Text = "BATCH PICKIT"
        Me.TextBox18.ReadOnly = True
        Me.TextBox18.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox18.BackColor = System.Drawing.SystemColors.Control
        '
        'TextBoxFilePic
        '
        Me.TextBoxFilePic.Location = New System.Drawing.Point(140, 300)
        Me.TextBoxFilePic.Name = "TextBoxFilePic"
        Me.TextBoxFilePic.Size = New System.Drawing.Size(600, 20)
        Me.TextBoxFilePic.Text = ""
        Me.TextBoxFilePic.ReadOnly = True
        '
        'ButtonFILEpic
        '
        Me.ButtonFILEpic.Location = New System.Drawing.Point(750, 297)
        Me.ButtonFILEpic.Name = "ButtonFILEpic"
        Me.ButtonFILEpic.Size = New System.Drawing.Size(40, 26)
        Me.ButtonFILEpic.Text = "..."
        '
        'ButtonFLASH
        '
        Me.ButtonFLASH.Location = New System.Drawing.Point(800, 265)
        Me.ButtonFLASH.Name = "ButtonFLASH"
        Me.ButtonFLASH.Size = New System.Drawing.Size(100, 26)
        Me.ButtonFLASH.Text = "FLASH"
        '
        'ButtonPIC
        '
        Me.ButtonPIC.Location = New System.Drawing.Point(800, 297)
        Me.ButtonPIC.Name = "ButtonPIC"
        Me.ButtonPIC.Size = New System.Drawing.Size(100, 26)
        Me.ButtonPIC.Text = "PIC"
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(10, 332)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(130, 20)
        Me.TextBox7.Text = "IP SPECTRUM"
        Me.TextBox7.ReadOnly = True
        Me.TextBox7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox7.BackColor = System.Drawing.SystemColors.Control
        '
        'TextBoxIPspectrum
        '
        Me.TextBoxIPspectrum.Location = New System.Drawing.Point(140, 332)
        Me.TextBoxIPspectrum.Name = "TextBoxIPspectrum"
        Me.TextBoxIPspectrum.Size = New System.Drawing.Size(200, 20)
        Me.TextBoxIPspectrum.Text = ""
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(10, 364)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(130, 20)
        Me.TextBox4.Text = "IP NETWORK"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.BackColor = System.Drawing.SystemColors.Control
        '
        'TextBoxIPnetwork
        '
        Me.TextBoxIPnetwork.Location = New System.Drawing.Point(140, 364)
        Me.TextBoxIPnetwork.Name = "TextBoxIPnetwork"
        Me.TextBoxIPnetwork.Size = New System.Drawing.Size(200, 20)
        Me.TextBoxIPnetwork.Text = ""
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(10, 396)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(130, 20)
        Me.TextBox9.Text = "IP FIELD"
        Me.TextBox9.ReadOnly = True
        Me.TextBox9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox9.BackColor = System.Drawing.SystemColors.Control
        '
        'TextBoxIPfield
        '
        Me.TextBoxIPfield.Location = New System.Drawing.Point(140, 396)
        Me.TextBoxIPfield.Name = "TextBoxIPfield"
        Me.TextBoxIPfield.Size = New System.Drawing.Size(200, 20)
        Me.TextBoxIPfield.Text = ""
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.ComboBoxMODELLO)
        Me.GroupBox5.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(225, 52)
        Me.GroupBox5.Text = "MODELLO"
        '
        'ComboBoxMODELLO
        '
        Me.ComboBoxMODELLO.Location = New System.Drawing.Point(10, 20)
        Me.ComboBoxMODELLO.Name = "ComboBoxMODELLO"
        Me.ComboBoxMODELLO.Size = New System.Drawing.Size(205, 21)
        Me.ComboBoxMODELLO.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.ComboBoxCOLLAUDATORE)
        Me.GroupBox10.Location = New System.Drawing.Point(245, 10)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(225, 52)
        Me.GroupBox10.Text = "COLLAUDATORE"
        '
        'ComboBoxCOLLAUDATORE
        '
        Me.ComboBoxCOLLAUDATORE.Location = New System.Drawing.Point(10, 20)
        Me.ComboBoxCOLLAUDATORE.Name = "ComboBoxCOLLAUDATORE"
        Me.ComboBoxCOLLAUDATORE.Size = New System.Drawing.Size(205, 21)
        Me.ComboBoxCOLLAUDATORE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.ComboBoxBANCO)
        Me.GroupBox9.Location = New System.Drawing.Point(480, 10)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(225, 52)
        Me.GroupBox9.Text = "BANCO"
        '
        'ComboBoxBANCO
        '
        Me.ComboBoxBANCO.Location = New System.Drawing.Point(10, 20)
        Me.ComboBoxBANCO.Name = "ComboBoxBANCO"
        Me.ComboBoxBANCO.Size = New System.Drawing.Size(205, 21)
        Me.ComboBoxBANCO.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.TextBoxDATA)
        Me.GroupBox7.Location = New System.Drawing.Point(715, 10)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(225, 52)
        Me.GroupBox7.Text = "DATA"
        '
        'TextBoxDATA
        '
        Me.TextBoxDATA.Location = New System.Drawing.Point(10, 20)
        Me.TextBoxDATA.Name = "TextBoxDATA"
        Me.TextBoxDATA.Size = New System.Drawing.Size(205, 20)
        Me.TextBoxDATA.Text = ""
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.TextBoxHW)
        Me.GroupBox11.Location = New System.Drawing.Point(10, 70)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(225, 52)
        Me.GroupBox11.Text = "HW"
        '
        'TextBoxHW
        '
        Me.TextBoxHW.Location = New System.Drawing.Point(10, 20)
        Me.TextBoxHW.Name = "TextBoxHW"
        Me.TextBoxHW.Size = New System.Drawing.Size(205, 20)
        Me.TextBoxHW.Text = ""
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.TextBoxFW)
        Me.GroupBox12.Location = New System.Drawing.Point(245, 70)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(225, 52)
        Me.GroupBox12.Text = "FW"
        '
        'TextBoxFW
        '
        Me.TextBoxFW.Location = New System.Drawing.Point(10, 20)
        Me.TextBoxFW.Name = "TextBoxFW"
        Me.TextBoxFW.Size = New System.Drawing.Size(205, 20)
        Me.TextBoxFW.Text = ""
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.TextBoxNserie)
        Me.GroupBox8.Location = New System.Drawing.Point(480, 70)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(225, 52)
        Me.GroupBox8.Text = "N. SERIE"
        '
        'TextBoxNserie
        '
        Me.TextBoxNserie.Location = New System.Drawing.Point(10, 20)
        Me.TextBoxNserie.Name = "TextBoxNserie"
        Me.TextBoxNserie.Size = New System.Drawing.Size(205, 20)
        Me.TextBoxNserie.Text = ""
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(715, 93)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(60, 17)
        Me.Label37.Text = "DUMMY"
        '
        'TextBoxDummy
        '
        Me.TextBoxDummy.Location = New System.Drawing.Point(775, 90)
        Me.TextBoxDummy.Name = "TextBoxDummy"
        Me.TextBoxDummy.Size = New System.Drawing.Size(150, 20)
        Me.TextBoxDummy.Text = ""
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(10, 137)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(80, 17)
        Me.Label39.Text = "SETTIMANA"
        '
        'TextBoxWeek
        '
        Me.TextBoxWeek.Location = New System.Drawing.Point(90, 134)
        Me.TextBoxWeek.Name = "TextBoxWeek"
        Me.TextBoxWeek.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxWeek.Text = ""
        Me.TextBoxWeek.ReadOnly = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.TextBoxBC_modello)
        Me.GroupBox6.Controls.Add(Me.TextBoxBC_banco)
        Me.GroupBox6.Controls.Add(Me.TextBoxBC_serial)
        Me.GroupBox6.Controls.Add(Me.TextBoxBC_data)
        Me.GroupBox6.Controls.Add(Me.TextBoxBC_collaudatore)
        Me.GroupBox6.Controls.Add(Me.TextBoxBC_hw)
        Me.GroupBox6.Controls.Add(Me.TextBoxBC_fw)
        Me.GroupBox6.Controls.Add(Me.TextBoxBC_dummy)
        Me.GroupBox6.Location = New System.Drawing.Point(10, 165)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(950, 60)
        Me.GroupBox6.Text = "CODICE"
        '
        'TextBoxBC_modello
        '
        Me.TextBoxBC_modello.Location = New System.Drawing.Point(10, 24)
        Me.TextBoxBC_modello.Name = "TextBoxBC_modello"
        Me.TextBoxBC_modello.Size = New System.Drawing.Size(80, 20)
        Me.TextBoxBC_modello.Text = ""
        Me.TextBoxBC_modello.ReadOnly = True
        '
        'TextBoxBC_banco
        '
        Me.TextBoxBC_banco.Location = New System.Drawing.Point(100, 24)
        Me.TextBoxBC_banco.Name = "TextBoxBC_banco"
        Me.TextBoxBC_banco.Size = New System.Drawing.Size(80, 20)
        Me.TextBoxBC_banco.Text = ""
        Me.TextBoxBC_banco.ReadOnly = True
        '
        'TextBoxBC_serial
        '
        Me.TextBoxBC_serial.Location = New System.Drawing.Point(190, 24)
        Me.TextBoxBC_serial.Name = "TextBoxBC_serial"
        Me.TextBoxBC_serial.Size = New System.Drawing.Size(80, 20)
        Me.TextBoxBC_serial.Text = ""
        Me.TextBoxBC_serial.ReadOnly = True
        '
        'TextBoxBC_data
        '
        Me.TextBoxBC_data.Location = New System.Drawing.Point(280, 24)
        Me.TextBoxBC_data.Name = "TextBoxBC_data"
        Me.TextBoxBC_data.Size = New System.Drawing.Size(80, 20)
        Me.TextBoxBC_data.Text = ""
        Me.TextBoxBC_data.ReadOnly = True
        '
        'TextBoxBC_collaudatore
        '
        Me.TextBoxBC_collaudatore.Location = New System.Drawing.Point(370, 24)
        Me.TextBoxBC_collaudatore.Name = "TextBoxBC_collaudatore"
        Me.TextBoxBC_collaudatore.Size = New System.Drawing.Size(80, 20)
        Me.TextBoxBC_collaudatore.Text = ""
        Me.TextBoxBC_collaudatore.ReadOnly = True
        '
        'TextBoxBC_hw
        '
        Me.TextBoxBC_hw.Location = New System.Drawing.Point(460, 24)
        Me.TextBoxBC_hw.Name = "TextBoxBC_hw"
        Me.TextBoxBC_hw.Size = New System.Drawing.Size(80, 20)
        Me.TextBoxBC_hw.Text = ""
        Me.TextBoxBC_hw.ReadOnly = True
        '
        'TextBoxBC_fw
        '
        Me.TextBoxBC_fw.Location = New System.Drawing.Point(550, 24)
        Me.TextBoxBC_fw.Name = "TextBoxBC_fw"
        Me.TextBoxBC_fw.Size = New System.Drawing.Size(80, 20)
        Me.TextBoxBC_fw.Text = ""
        Me.TextBoxBC_fw.ReadOnly = True
        '
        'TextBoxBC_dummy
        '
        Me.TextBoxBC_dummy.Location = New System.Drawing.Point(640, 24)
        Me.TextBoxBC_dummy.Name = "TextBoxBC_dummy"
        Me.TextBoxBC_dummy.Size = New System.Drawing.Size(80, 20)
        Me.TextBoxBC_dummy.Text = ""
        Me.TextBoxBC_dummy.ReadOnly = True
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Label40)
        Me.GroupBox13.Controls.Add(Me.NumericUpDownNstampe)
        Me.GroupBox13.Controls.Add(Me.Label41)
        Me.GroupBox13.Controls.Add(Me.NumericUpDownNriga)
        Me.GroupBox13.Location = New System.Drawing.Point(10, 235)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(300, 60)
        Me.GroupBox13.Text = "STAMPA"
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(10, 27)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(50, 17)
        Me.Label40.Text = "COPIE"
        '
        'NumericUpDownNstampe
        '
        Me.NumericUpDownNstampe.Location = New System.Drawing.Point(60, 24)
        Me.NumericUpDownNstampe.Name = "NumericUpDownNstampe"
        Me.NumericUpDownNstampe.Size = New System.Drawing.Size(50, 20)
        Me.NumericUpDownNstampe.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDownNstampe.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownNstampe.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(130, 27)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(50, 17)
        Me.Label41.Text = "RIGA"
        '
        'NumericUpDownNriga
        '
        Me.NumericUpDownNriga.Location = New System.Drawing.Point(180, 24)
        Me.NumericUpDownNriga.Name = "NumericUpDownNriga"
        Me.NumericUpDownNriga.Size = New System.Drawing.Size(50, 20)
        Me.NumericUpDownNriga.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'ButtonStampaBarcode
        '
        Me.ButtonStampaBarcode.Location = New System.Drawing.Point(330, 250)
        Me.ButtonStampaBarcode.Name = "ButtonStampaBarcode"
        Me.ButtonStampaBarcode.Size = New System.Drawing.Size(180, 34)
        Me.ButtonStampaBarcode.Text = "STAMPA ETICHETTA"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TextBoxLastSerial)
        Me.GroupBox4.Location = New System.Drawing.Point(10, 305)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(500, 200)
        Me.GroupBox4.Text = "ULTIMI N. SERIE"
        '
        'TextBoxLastSerial
        '
        Me.TextBoxLastSerial.Location = New System.Drawing.Point(10, 20)
        Me.TextBoxLastSerial.Name = "TextBoxLastSerial"
        Me.TextBoxLastSerial.Size = New System.Drawing.Size(480, 170)
        Me.TextBoxLastSerial.Text = ""
        Me.TextBoxLastSerial.Multiline = True
        Me.TextBoxLastSerial.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxLastSerial.ReadOnly = True
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(10, 15)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(80, 17)
        Me.Label42.Text = "INDIRIZZO"
        '
        'TextBoxPrinterAddress
        '
        Me.TextBoxPrinterAddress.Location = New System.Drawing.Point(90, 12)
        Me.TextBoxPrinterAddress.Name = "TextBoxPrinterAddress"
        Me.TextBoxPrinterAddress.Size = New System.Drawing.Size(150, 20)
        Me.TextBoxPrinterAddress.Text = ""
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(260, 15)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(80, 17)
        Me.Label43.Text = "OFFSET X"
        '
        'TextBoxPrinterOffsetX
        '
        Me.TextBoxPrinterOffsetX.Location = New System.Drawing.Point(340, 12)
        Me.TextBoxPrinterOffsetX.Name = "TextBoxPrinterOffsetX"
        Me.TextBoxPrinterOffsetX.Size = New System.Drawing.Size(60, 20)
        Me.TextBoxPrinterOffsetX.Text = "0"
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(510, 15)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(80, 17)
        Me.Label44.Text = "OFFSET Y"
        '
        'TextBoxPrinterOffsetY
        '
        Me.TextBoxPrinterOffsetY.Location = New System.Drawing.Point(590, 12)
        Me.TextBoxPrinterOffsetY.Name = "TextBoxPrinterOffsetY"
        Me.TextBoxPrinterOffsetY.Size = New System.Drawing.Size(60, 20)
        Me.TextBoxPrinterOffsetY.Text = "0"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.Label47)
        Me.GroupBox14.Controls.Add(Me.TextBoxTick)
        Me.GroupBox14.Controls.Add(Me.Label48)
        Me.GroupBox14.Controls.Add(Me.TextBoxNarrow)
        Me.GroupBox14.Controls.Add(Me.Label49)
        Me.GroupBox14.Controls.Add(Me.TextBoxHeight)
        Me.GroupBox14.Controls.Add(Me.Label50)
        Me.GroupBox14.Controls.Add(Me.TextBoxX)
        Me.GroupBox14.Controls.Add(Me.Label52)
        Me.GroupBox14.Controls.Add(Me.TextBoxY)
        Me.GroupBox14.Controls.Add(Me.Label53)
        Me.GroupBox14.Controls.Add(Me.TextBoxOffsetBCx)
        Me.GroupBox14.Location = New System.Drawing.Point(10, 45)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(460, 120)
        Me.GroupBox14.Text = "BARCODE"
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(10, 27)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(70, 17)
        Me.Label47.Text = "SPESSO"
        '
        'TextBoxTick
        '
        Me.TextBoxTick.Location = New System.Drawing.Point(80, 24)
        Me.TextBoxTick.Name = "TextBoxTick"
        Me.TextBoxTick.Size = New System.Drawing.Size(60, 20)
        Me.TextBoxTick.Text = "0"
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(160, 27)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(70, 17)
        Me.Label48.Text = "STRETTO"
        '
        'TextBoxNarrow
        '
        Me.TextBoxNarrow.Location = New System.Drawing.Point(230, 24)
        Me.TextBoxNarrow.Name = "TextBoxNarrow"
        Me.TextBoxNarrow.Size = New System.Drawing.Size(60, 20)
        Me.TextBoxNarrow.Text = "0"
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(310, 27)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(70, 17)
        Me.Label49.Text = "ALTEZZA"
        '
        'TextBoxHeight
        '
        Me.TextBoxHeight.Location = New System.Drawing.Point(380, 24)
        Me.TextBoxHeight.Name = "TextBoxHeight"
        Me.TextBoxHeight.Size = New System.Drawing.Size(60, 20)
        Me.TextBoxHeight.Text = "0"
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(10, 57)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(70, 17)
        Me.Label50.Text = "X"
        '
        'TextBoxX
        '
        Me.TextBoxX.Location = New System.Drawing.Point(80, 54)
        Me.TextBoxX.Name = "TextBoxX"
        Me.TextBoxX.Size = New System.Drawing.Size(60, 20)
        Me.TextBoxX.Text = "0"
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(160, 57)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(70, 17)
        Me.Label52.Text = "Y"
        '
        'TextBoxY
        '
        Me.TextBoxY.Location = New System.Drawing.Point(230, 54)
        Me.TextBoxY.Name = "TextBoxY"
        Me.TextBoxY.Size = New System.Drawing.Size(60, 20)
        Me.TextBoxY.Text = "0"
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(310, 57)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(70, 17)
        Me.Label53.Text = "2a X"
        '
        'TextBoxOffsetBCx
        '
        Me.TextBoxOffsetBCx.Location = New System.Drawing.Point(380, 54)
        Me.TextBoxOffsetBCx.Name = "TextBoxOffsetBCx"
        Me.TextBoxOffsetBCx.Size = New System.Drawing.Size(60, 20)
        Me.TextBoxOffsetBCx.Text = "0"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.Label54)
        Me.GroupBox15.Controls.Add(Me.TextBoxTestoHeight)
        Me.GroupBox15.Controls.Add(Me.Label55)
        Me.GroupBox15.Controls.Add(Me.TextBoxTestoX)
        Me.GroupBox15.Controls.Add(Me.Label56)
        Me.GroupBox15.Controls.Add(Me.TextBoxTestoY)
        Me.GroupBox15.Controls.Add(Me.Label57)
        Me.GroupBox15.Controls.Add(Me.TextBoxFont)
        Me.GroupBox15.Controls.Add(Me.Label13)
        Me.GroupBox15.Controls.Add(Me.TextBoxOffsetTextx)
        Me.GroupBox15.Location = New System.Drawing.Point(480, 45)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(460, 120)
        Me.GroupBox15.Text = "TESTO"
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(10, 27)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(70, 17)
        Me.Label54.Text = "ALTEZZA"
        '
        'TextBoxTestoHeight
        '
        Me.TextBoxTestoHeight.Location = New System.Drawing.Point(80, 24)
        Me.TextBoxTestoHeight.Name = "TextBoxTestoHeight"
        Me.TextBoxTestoHeight.Size = New System.Drawing.Size(60, 20)
        Me.TextBoxTestoHeight.Text = "0"
        '
        'Label55
        '
        Me.Label55.Location = New System.Drawing.Point(160, 27)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(70, 17)
        Me.Label55.Text = "X"
        '
        'TextBoxTestoX
        '
        Me.TextBoxTestoX.Location = New System.Drawing.Point(230, 24)
        Me.TextBoxTestoX.Name = "TextBoxTestoX"
        Me.TextBoxTestoX.Size = New System.Drawing.Size(60, 20)
        Me.TextBoxTestoX.Text = "0"
        '
        'Label56
        '
        Me.Label56.Location = New System.Drawing.Point(310, 27)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(70, 17)
        Me.Label56.Text = "Y"
        '
        'TextBoxTestoY
        '
        Me.TextBoxTestoY.Location = New System.Drawing.Point(380, 24)
        Me.TextBoxTestoY.Name = "TextBoxTestoY"
        Me.TextBoxTestoY.Size = New System.Drawing.Size(60, 20)
        Me.TextBoxTestoY.Text = "0"
        '
        'Label57
        '
        Me.Label57.Location = New System.Drawing.Point(10, 57)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(70, 17)
        Me.Label57.Text = "FONT"
        '
        'TextBoxFont
        '
        Me.TextBoxFont.Location = New System.Drawing.Point(80, 54)
        Me.TextBoxFont.Name = "TextBoxFont"
        Me.TextBoxFont.Size = New System.Drawing.Size(60, 20)
        Me.TextBoxFont.Text = ""
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(160, 57)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(70, 17)
        Me.Label13.Text = "2a X"
        '
        'TextBoxOffsetTextx
        '
        Me.TextBoxOffsetTextx.Location = New System.Drawing.Point(230, 54)
        Me.TextBoxOffsetTextx.Name = "TextBoxOffsetTextx"
        Me.TextBoxOffsetTextx.Size = New System.Drawing.Size(60, 20)
        Me.TextBoxOffsetTextx.Text = "0"
        '
        'GroupBoxPrint
        '
        Me.GroupBoxPrint.Controls.Add(Me.CheckBoxCode)
        Me.GroupBoxPrint.Controls.Add(Me.CheckBoxText)
        Me.GroupBoxPrint.Controls.Add(Me.Label45)
        Me.GroupBoxPrint.Controls.Add(Me.TextBoxAdditionalX)
        Me.GroupBoxPrint.Controls.Add(Me.Label46)
        Me.GroupBoxPrint.Controls.Add(Me.TextBoxAdditionalY)
        Me.GroupBoxPrint.Controls.Add(Me.Label51)
        Me.GroupBoxPrint.Controls.Add(Me.TextBoxAdditionalH)
        Me.GroupBoxPrint.Location = New System.Drawing.Point(10, 175)
        Me.GroupBoxPrint.Name = "GroupBoxPrint"
        Me.GroupBoxPrint.Size = New System.Drawing.Size(460, 90)
        Me.GroupBoxPrint.Text = "CODICE / TESTO"
        '
        'CheckBoxCode
        '
        Me.CheckBoxCode.Location = New System.Drawing.Point(10, 22)
        Me.CheckBoxCode.Name = "CheckBoxCode"
        Me.CheckBoxCode.Size = New System.Drawing.Size(100, 20)
        Me.CheckBoxCode.Text = "BARCODE"
        Me.CheckBoxCode.Checked = True
        '
        'CheckBoxText
        '
        Me.CheckBoxText.Location = New System.Drawing.Point(120, 22)
        Me.CheckBoxText.Name = "CheckBoxText"
        Me.CheckBoxText.Size = New System.Drawing.Size(100, 20)
        Me.CheckBoxText.Text = "TESTO"
        Me.CheckBoxText.Checked = True
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(10, 57)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(60, 17)
        Me.Label45.Text = "X +"
        '
        'TextBoxAdditionalX
        '
        Me.TextBoxAdditionalX.Location = New System.Drawing.Point(70, 54)
        Me.TextBoxAdditionalX.Name = "TextBoxAdditionalX"
        Me.TextBoxAdditionalX.Size = New System.Drawing.Size(60, 20)
        Me.TextBoxAdditionalX.Text = "0"
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(160, 57)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(60, 17)
        Me.Label46.Text = "Y +"
        '
        'TextBoxAdditionalY
        '
        Me.TextBoxAdditionalY.Location = New System.Drawing.Point(220, 54)
        Me.TextBoxAdditionalY.Name = "TextBoxAdditionalY"
        Me.TextBoxAdditionalY.Size = New System.Drawing.Size(60, 20)
        Me.TextBoxAdditionalY.Text = "0"
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(310, 57)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(60, 17)
        Me.Label51.Text = "ALTEZZA"
        '
        'TextBoxAdditionalH
        '
        Me.TextBoxAdditionalH.Location = New System.Drawing.Point(370, 54)
        Me.TextBoxAdditionalH.Name = "TextBoxAdditionalH"
        Me.TextBoxAdditionalH.Size = New System.Drawing.Size(60, 20)
        Me.TextBoxAdditionalH.Text = "0"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(10, 12)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(200, 34)
        Me.Button3.Text = "CRIPTA .upg"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(10, 56)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(200, 34)
        Me.Button4.Text = "CRIPTA .b45"
        '
        'ButtonXML
        '
        Me.ButtonXML.Location = New System.Drawing.Point(10, 100)
        Me.ButtonXML.Name = "ButtonXML"
        Me.ButtonXML.Size = New System.Drawing.Size(200, 34)
        Me.ButtonXML.Text = "BINARIO -> XML"
        '
        'FormBCM4554_debug
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1200, 592)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.TextBoxFoot)
        Me.Controls.Add(Me.ButtonCLEAR)
        Me.Name = "FormBCM4554_debug"
        Me.Text = "COLLAUDO DSP"
        Me.GroupBoxPrint.ResumeLayout(False)
        Me.GroupBoxPrint.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBoxMisure.ResumeLayout(False)
        Me.GroupBoxMisure.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
