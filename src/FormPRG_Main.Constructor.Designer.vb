Partial Class FormPRG_Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TextBox607_F15 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TextBox607_F14 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TextBox607_F13 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TextBox607_F12 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TextBox607_F11 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TextBox607_F10 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TextBox607_F9 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TextBox607_F8 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox607_POub As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBox607_F7 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBox607_F6 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBox607_F5 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBox607_F4 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBox607_F3 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TextBox607_F2 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TextBox607_F1 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TextBox607_F0 As System.Windows.Forms.TextBox
    Friend WithEvents Button607_P As System.Windows.Forms.Button
    Friend WithEvents Button607_PO As System.Windows.Forms.Button
    Friend WithEvents Button607_CC As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TextBox607_CCf As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox607_CCbank As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox607_CCub As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxCYBENIX_POub As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxCYBENIX_Pub As System.Windows.Forms.ComboBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCYBENIX_F31 As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCYBENIX_F30 As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCYBENIX_F29 As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCYBENIX_F28 As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCYBENIX_F27 As System.Windows.Forms.TextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCYBENIX_F26 As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCYBENIX_F25 As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCYBENIX_F24 As System.Windows.Forms.TextBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCYBENIX_F23 As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCYBENIX_F22 As System.Windows.Forms.TextBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCYBENIX_F21 As System.Windows.Forms.TextBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCYBENIX_F20 As System.Windows.Forms.TextBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCYBENIX_F19 As System.Windows.Forms.TextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCYBENIX_F18 As System.Windows.Forms.TextBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCYBENIX_F17 As System.Windows.Forms.TextBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCYBENIX_F16 As System.Windows.Forms.TextBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCYBENIX_F15 As System.Windows.Forms.TextBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCYBENIX_F14 As System.Windows.Forms.TextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCYBENIX_F13 As System.Windows.Forms.TextBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCYBENIX_F12 As System.Windows.Forms.TextBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCYBENIX_F11 As System.Windows.Forms.TextBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCYBENIX_F10 As System.Windows.Forms.TextBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCYBENIX_F9 As System.Windows.Forms.TextBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCYBENIX_F8 As System.Windows.Forms.TextBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCYBENIX_F7 As System.Windows.Forms.TextBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCYBENIX_F6 As System.Windows.Forms.TextBox
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCYBENIX_F5 As System.Windows.Forms.TextBox
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCYBENIX_F4 As System.Windows.Forms.TextBox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCYBENIX_F3 As System.Windows.Forms.TextBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCYBENIX_F2 As System.Windows.Forms.TextBox

    'Il form costruisce i suoi controlli con InitializeComponent e le sue parti 2-5.
    Public Sub New()
        InitializeComponent()
        UB_List = New List(Of LEM_UB)
        UB_List_OUT1 = New List(Of LEM_UB)
        UB_List_OUT2 = New List(Of LEM_UB)
        ListaUB = {UB0, UB1, UB2, UB3, UB4, UB5, UB6, UB7, UB8, UB9, UB10, UB11, UB12, UB13, UB14, UB15, _
                   UB16, UB17, UB18, UB19, UB20, UB21, UB22, UB23, UB24, UB25, UB26, UB27, UB28, UB29, UB30, UB31}
        ReDim BINbytes(&HFFFF)
        COLORE_DAC0 = Color.Yellow
        COLORE_DAC2 = Color.Violet
        COLORE_OFF = Color.LightGray
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ComboBoxBSKYB_POub = New System.Windows.Forms.ComboBox()
        Me.ComboBoxBSKYB_Pub = New System.Windows.Forms.ComboBox()
        Me.TextBoxBSKYB_F31 = New System.Windows.Forms.TextBox()
        Me.TextBoxBSKYB_F30 = New System.Windows.Forms.TextBox()
        Me.TextBoxBSKYB_F29 = New System.Windows.Forms.TextBox()
        Me.TextBoxBSKYB_F28 = New System.Windows.Forms.TextBox()
        Me.TextBoxBSKYB_F27 = New System.Windows.Forms.TextBox()
        Me.TextBoxBSKYB_F26 = New System.Windows.Forms.TextBox()
        Me.TextBoxBSKYB_F25 = New System.Windows.Forms.TextBox()
        Me.TextBoxBSKYB_F24 = New System.Windows.Forms.TextBox()
        Me.TextBoxBSKYB_F23 = New System.Windows.Forms.TextBox()
        Me.TextBoxBSKYB_F22 = New System.Windows.Forms.TextBox()
        Me.TextBoxBSKYB_F21 = New System.Windows.Forms.TextBox()
        Me.TextBoxBSKYB_F20 = New System.Windows.Forms.TextBox()
        Me.TextBoxBSKYB_F19 = New System.Windows.Forms.TextBox()
        Me.TextBoxBSKYB_F18 = New System.Windows.Forms.TextBox()
        Me.TextBoxBSKYB_F17 = New System.Windows.Forms.TextBox()
        Me.TextBoxBSKYB_F16 = New System.Windows.Forms.TextBox()
        Me.TextBoxBSKYB_F15 = New System.Windows.Forms.TextBox()
        Me.TextBoxBSKYB_F14 = New System.Windows.Forms.TextBox()
        Me.TextBoxBSKYB_F13 = New System.Windows.Forms.TextBox()
        Me.TextBoxBSKYB_F12 = New System.Windows.Forms.TextBox()
        Me.TextBoxBSKYB_F11 = New System.Windows.Forms.TextBox()
        Me.TextBoxBSKYB_F10 = New System.Windows.Forms.TextBox()
        Me.TextBoxBSKYB_F9 = New System.Windows.Forms.TextBox()
        Me.TextBoxBSKYB_F8 = New System.Windows.Forms.TextBox()
        Me.TextBoxBSKYB_F7 = New System.Windows.Forms.TextBox()
        Me.TextBoxBSKYB_F6 = New System.Windows.Forms.TextBox()
        Me.TextBoxBSKYB_F5 = New System.Windows.Forms.TextBox()
        Me.TextBoxBSKYB_F4 = New System.Windows.Forms.TextBox()
        Me.TextBoxBSKYB_F3 = New System.Windows.Forms.TextBox()
        Me.TextBoxBSKYB_F2 = New System.Windows.Forms.TextBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.TextBoxBSKYB_F1 = New System.Windows.Forms.TextBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.TextBoxBSKYB_F0 = New System.Windows.Forms.TextBox()
        Me.ButtonBSKYB_P = New System.Windows.Forms.Button()
        Me.ButtonBSKYB_PO = New System.Windows.Forms.Button()
        Me.ButtonBSKYB_CC = New System.Windows.Forms.Button()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.TextBoxBSKYB_CCf = New System.Windows.Forms.TextBox()
        Me.ComboBoxBSKYB_CCbank = New System.Windows.Forms.ComboBox()
        Me.ComboBoxBSKYB_CCub = New System.Windows.Forms.ComboBox()
        Me.ButtonSKYIT_81 = New System.Windows.Forms.Button()
        Me.ComboBoxSKYIT_81ub = New System.Windows.Forms.ComboBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.TextBoxSKYIT_CCbw = New System.Windows.Forms.TextBox()
        Me.ButtonSKYIT_CC = New System.Windows.Forms.Button()
        Me.TextBoxSKYIT_CCf = New System.Windows.Forms.TextBox()
        Me.ComboBoxSKYIT_CCbank = New System.Windows.Forms.ComboBox()
        Me.ComboBoxSKYIT_CCub = New System.Windows.Forms.ComboBox()
        Me.ButtonMove = New System.Windows.Forms.Button()
        Me.ButtonDown = New System.Windows.Forms.Button()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.ButtonHH = New System.Windows.Forms.Button()
        Me.ButtonVH = New System.Windows.Forms.Button()
        Me.ButtonHL = New System.Windows.Forms.Button()
        Me.ButtonVL = New System.Windows.Forms.Button()
        Me.CheckBoxBypassLegacy = New System.Windows.Forms.CheckBox()
        Me.ButtonReboot = New System.Windows.Forms.Button()
        Me.RichTextBoxError = New System.Windows.Forms.RichTextBox()
        Me.TabControlUPGRADE = New System.Windows.Forms.TabControl()
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.TabPage12 = New System.Windows.Forms.TabPage()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.ButtonDefaultConfig = New System.Windows.Forms.Button()
        Me.ButtonUpgradeCFG = New System.Windows.Forms.Button()
        Me.TextBoxCFG = New System.Windows.Forms.TextBox()
        Me.ButtonDefaultSequence = New System.Windows.Forms.Button()
        Me.ButtonUpgradeSEQ = New System.Windows.Forms.Button()
        Me.TextBoxSEQ = New System.Windows.Forms.TextBox()
        Me.ButtonCreateSeq = New System.Windows.Forms.Button()
        Me.ButtonDefaultConfig2 = New System.Windows.Forms.Button()
        Me.TextBoxCFG2 = New System.Windows.Forms.TextBox()
        Me.ButtonUpgradeCFG2 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ButtonExp = New System.Windows.Forms.Button()
        Me.GroupBoxDSQ = New System.Windows.Forms.GroupBox()
        Me.Button22KM = New System.Windows.Forms.Button()
        Me.Button22KP = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBoxUSB = New System.Windows.Forms.GroupBox()
        Me.RadioButtonJIG2 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonJIG1 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonPSCD = New System.Windows.Forms.RadioButton()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.ButtonInfo = New System.Windows.Forms.Button()
        Me.GroupBoxCONN = New System.Windows.Forms.GroupBox()
        Me.PictureBoxCONN = New System.Windows.Forms.PictureBox()
        Me.ButtonExit = New System.Windows.Forms.Button()
        Me.ButtonBack = New System.Windows.Forms.Button()
        Me.GroupBoxComandi = New System.Windows.Forms.GroupBox()
        Me.ButtonRESET = New System.Windows.Forms.Button()
        Me.TextBoxINFO = New System.Windows.Forms.TextBox()
        Me.ButtonUpdate = New System.Windows.Forms.Button()
        Me.ButtonPrint = New System.Windows.Forms.Button()
        Me.ButtonPsw = New System.Windows.Forms.Button()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.ButtonLoad = New System.Windows.Forms.Button()
        Me.ButtonWrite = New System.Windows.Forms.Button()
        Me.ButtonRead = New System.Windows.Forms.Button()
        Me.PictureBoxLogo = New System.Windows.Forms.PictureBox()
        Me.TextBoxHWSW = New System.Windows.Forms.TextBox()
        Me.TextBoxDebug = New System.Windows.Forms.TextBox()
        Me.TextBoxM1 = New System.Windows.Forms.TextBox()
        Me.TextBoxM1b = New System.Windows.Forms.TextBox()
        Me.TextBoxM1d = New System.Windows.Forms.TextBox()
        Me.TextBoxM2d = New System.Windows.Forms.TextBox()
        Me.TextBoxM2b = New System.Windows.Forms.TextBox()
        Me.TextBoxM2 = New System.Windows.Forms.TextBox()
        Me.TextBoxM3d = New System.Windows.Forms.TextBox()
        Me.TextBoxM3b = New System.Windows.Forms.TextBox()
        Me.TextBoxM3 = New System.Windows.Forms.TextBox()
        Me.TextBoxM4d = New System.Windows.Forms.TextBox()
        Me.TextBoxM4b = New System.Windows.Forms.TextBox()
        Me.TextBoxM4 = New System.Windows.Forms.TextBox()
        Me.TextBoxM5d = New System.Windows.Forms.TextBox()
        Me.TextBoxM5b = New System.Windows.Forms.TextBox()
        Me.TextBoxM5 = New System.Windows.Forms.TextBox()
        Me.RichTextBoxRX = New System.Windows.Forms.RichTextBox()
        Me.ButtonClear = New System.Windows.Forms.Button()
        Me.CheckBoxPass = New System.Windows.Forms.CheckBox()
        Me.ButtonSend = New System.Windows.Forms.Button()
        Me.CheckBoxM1 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxM2 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxM3 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxM4 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxM5 = New System.Windows.Forms.CheckBox()
        Me.TabControlCFG = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBoxUBs = New System.Windows.Forms.GroupBox()
        Me.DataGridViewDCSS = New System.Windows.Forms.DataGridView()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabControlProtocol = New System.Windows.Forms.TabControl()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.ComboBoxXref = New System.Windows.Forms.ComboBox()
        Me.CheckBoxLegacy2on = New System.Windows.Forms.CheckBox()
        Me.CheckBoxLegacy1on = New System.Windows.Forms.CheckBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.CheckBoxOUT2on = New System.Windows.Forms.CheckBox()
        Me.CheckBoxOUT1on = New System.Windows.Forms.CheckBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ComboBoxModalita = New System.Windows.Forms.ComboBox()
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.OvalShapeDAC2 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.OvalShapeDAC0 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.RectangleShapeMSW = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.ComboBoxUBtap1 = New System.Windows.Forms.ComboBox()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ButtonDis1318 = New System.Windows.Forms.Button()
        Me.ButtonEn1318 = New System.Windows.Forms.Button()
        Me.ButtonDEConly = New System.Windows.Forms.Button()
        Me.ButtonMSWonly = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TimerTimeout = New System.Windows.Forms.Timer(Me.components)
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.ComboBoxOptPos = New System.Windows.Forms.ComboBox()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.TextBoxSelectFW = New System.Windows.Forms.TextBox()
        Me.ButtonUpgradeFW = New System.Windows.Forms.Button()
        Me.ButtonSelectFW = New System.Windows.Forms.Button()
        Me.ProgressBarFW = New System.Windows.Forms.ProgressBar()
        Me.TextBoxPB = New System.Windows.Forms.TextBox()
        Me.TextBoxCommento = New System.Windows.Forms.TextBox()
        Me.TimerError = New System.Windows.Forms.Timer(Me.components)
        Me.CheckBoxAutoFreq = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBox494_F7 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBox494_F6 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox494_F5 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox494_F4 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox494_F3 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox494_F2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox494_F1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox494_F0 = New System.Windows.Forms.TextBox()
        Me.Button494_P = New System.Windows.Forms.Button()
        Me.Button494_PO = New System.Windows.Forms.Button()
        Me.ComboBox494_POub = New System.Windows.Forms.ComboBox()
        Me.Button494_CC = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox494_CCf = New System.Windows.Forms.TextBox()
        Me.ComboBox494_CCbank = New System.Windows.Forms.ComboBox()
        Me.ComboBox494_CCub = New System.Windows.Forms.ComboBox()
        Me.ComboBox607_7Eub = New System.Windows.Forms.ComboBox()
        Me.Button607_7E = New System.Windows.Forms.Button()
        Me.ComboBox607_7Dub = New System.Windows.Forms.ComboBox()
        Me.Button607_7D = New System.Windows.Forms.Button()
        Me.Button607_7C = New System.Windows.Forms.Button()
        Me.Button607_7B = New System.Windows.Forms.Button()
        Me.Button607_7A = New System.Windows.Forms.Button()
        Me.ComboBox607_Pub = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TextBox607_F31 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TextBox607_F30 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TextBox607_F29 = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TextBox607_F28 = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TextBox607_F27 = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TextBox607_F26 = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.TextBox607_F25 = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.TextBox607_F24 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TextBox607_F23 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TextBox607_F22 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TextBox607_F21 = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TextBox607_F20 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TextBox607_F19 = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TextBox607_F18 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TextBox607_F17 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TextBox607_F16 = New System.Windows.Forms.TextBox()
        Me.TextBoxCYBENIX_F1 = New System.Windows.Forms.TextBox()
        Me.TextBoxCYBENIX_F0 = New System.Windows.Forms.TextBox()
        Me.ButtonCYBENIX_P = New System.Windows.Forms.Button()
        Me.ButtonCYBENIX_PO = New System.Windows.Forms.Button()
        Me.ButtonCYBENIX_CC = New System.Windows.Forms.Button()
        Me.TextBoxCYBENIX_CCf = New System.Windows.Forms.TextBox()
        Me.ComboBoxCYBENIX_CCbank = New System.Windows.Forms.ComboBox()
        Me.ComboBoxCYBENIX_CCub = New System.Windows.Forms.ComboBox()
        Me.ButtonSYRETRA_81 = New System.Windows.Forms.Button()
        Me.ComboBoxSYRETRA_81ub = New System.Windows.Forms.ComboBox()
        Me.TextBoxSYRETRA_CCbw = New System.Windows.Forms.TextBox()
        Me.ButtonSYRETRA_CC = New System.Windows.Forms.Button()
        Me.TextBoxSYRETRA_CCf = New System.Windows.Forms.TextBox()
        Me.ComboBoxSYRETRA_CCbank = New System.Windows.Forms.ComboBox()
        Me.ComboBoxSYRETRA_CCub = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBox607_F15 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBox607_F14 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TextBox607_F13 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextBox607_F12 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TextBox607_F11 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TextBox607_F10 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TextBox607_F9 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TextBox607_F8 = New System.Windows.Forms.TextBox()
        Me.ComboBox607_POub = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBox607_F7 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBox607_F6 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox607_F5 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox607_F4 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBox607_F3 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBox607_F2 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBox607_F1 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextBox607_F0 = New System.Windows.Forms.TextBox()
        Me.Button607_P = New System.Windows.Forms.Button()
        Me.Button607_PO = New System.Windows.Forms.Button()
        Me.Button607_CC = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBox607_CCf = New System.Windows.Forms.TextBox()
        Me.ComboBox607_CCbank = New System.Windows.Forms.ComboBox()
        Me.ComboBox607_CCub = New System.Windows.Forms.ComboBox()
        Me.ComboBoxCYBENIX_POub = New System.Windows.Forms.ComboBox()
        Me.ComboBoxCYBENIX_Pub = New System.Windows.Forms.ComboBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.TextBoxCYBENIX_F31 = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.TextBoxCYBENIX_F30 = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.TextBoxCYBENIX_F29 = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.TextBoxCYBENIX_F28 = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.TextBoxCYBENIX_F27 = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.TextBoxCYBENIX_F26 = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.TextBoxCYBENIX_F25 = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.TextBoxCYBENIX_F24 = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.TextBoxCYBENIX_F23 = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.TextBoxCYBENIX_F22 = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.TextBoxCYBENIX_F21 = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.TextBoxCYBENIX_F20 = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.TextBoxCYBENIX_F19 = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.TextBoxCYBENIX_F18 = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.TextBoxCYBENIX_F17 = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.TextBoxCYBENIX_F16 = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.TextBoxCYBENIX_F15 = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.TextBoxCYBENIX_F14 = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.TextBoxCYBENIX_F13 = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.TextBoxCYBENIX_F12 = New System.Windows.Forms.TextBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.TextBoxCYBENIX_F11 = New System.Windows.Forms.TextBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.TextBoxCYBENIX_F10 = New System.Windows.Forms.TextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.TextBoxCYBENIX_F9 = New System.Windows.Forms.TextBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.TextBoxCYBENIX_F8 = New System.Windows.Forms.TextBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.TextBoxCYBENIX_F7 = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.TextBoxCYBENIX_F6 = New System.Windows.Forms.TextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.TextBoxCYBENIX_F5 = New System.Windows.Forms.TextBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.TextBoxCYBENIX_F4 = New System.Windows.Forms.TextBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.TextBoxCYBENIX_F3 = New System.Windows.Forms.TextBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.TextBoxCYBENIX_F2 = New System.Windows.Forms.TextBox()
        Me.GroupBoxCONN.SuspendLayout()
        Me.GroupBoxComandi.SuspendLayout()
        Me.TabControlCFG.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabControlProtocol.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TabControlUPGRADE.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBoxUSB.SuspendLayout()
        Me.GroupBoxDSQ.SuspendLayout()
        CType(Me.PictureBoxCONN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewDCSS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBoxLogo
        '
        Me.PictureBoxLogo.Location = New System.Drawing.Point(12, 6)
        Me.PictureBoxLogo.Size = New System.Drawing.Size(250, 22)
        Me.PictureBoxLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxLogo.Name = "PictureBoxLogo"
        Me.PictureBoxLogo.TabStop = False
        '
        'TextBoxHWSW
        '
        Me.TextBoxHWSW.BackColor = System.Drawing.Color.White
        Me.TextBoxHWSW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxHWSW.ReadOnly = True
        Me.TextBoxHWSW.Location = New System.Drawing.Point(270, 11)
        Me.TextBoxHWSW.Size = New System.Drawing.Size(330, 13)
        Me.TextBoxHWSW.Name = "TextBoxHWSW"
        Me.TextBoxHWSW.TabStop = False
        '
        'TextBoxDebug
        '
        Me.TextBoxDebug.BackColor = System.Drawing.Color.White
        Me.TextBoxDebug.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxDebug.ForeColor = System.Drawing.Color.Red
        Me.TextBoxDebug.ReadOnly = True
        Me.TextBoxDebug.Location = New System.Drawing.Point(606, 11)
        Me.TextBoxDebug.Size = New System.Drawing.Size(160, 13)
        Me.TextBoxDebug.Name = "TextBoxDebug"
        Me.TextBoxDebug.TabStop = False
        Me.TextBoxDebug.Visible = False
        '
        'TabControlCFG
        '
        Me.TabControlCFG.Controls.Add(Me.TabPage1)
        Me.TabControlCFG.Controls.Add(Me.TabPage3)
        Me.TabControlCFG.Controls.Add(Me.TabPage2)
        Me.TabControlCFG.Location = New System.Drawing.Point(5, 115)
        Me.TabControlCFG.Size = New System.Drawing.Size(977, 839)
        Me.TabControlCFG.SelectedIndex = 0
        Me.TabControlCFG.Name = "TabControlCFG"
        Me.TabControlCFG.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.DataGridViewDCSS)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Size = New System.Drawing.Size(969, 813)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "SETUP"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.TextBox3)
        Me.GroupBox1.Controls.Add(Me.CheckBoxLegacy1on)
        Me.GroupBox1.Controls.Add(Me.CheckBoxLegacy2on)
        Me.GroupBox1.Controls.Add(Me.CheckBoxOUT1on)
        Me.GroupBox1.Controls.Add(Me.CheckBoxOUT2on)
        Me.GroupBox1.Controls.Add(Me.TextBox5)
        Me.GroupBox1.Controls.Add(Me.ComboBoxUBtap1)
        Me.GroupBox1.Controls.Add(Me.ComboBoxModalita)
        Me.GroupBox1.Controls.Add(Me.CheckBoxAutoFreq)
        Me.GroupBox1.Controls.Add(Me.TextBox4)
        Me.GroupBox1.Controls.Add(Me.ComboBoxXref)
        Me.GroupBox1.Controls.Add(Me.TextBox6)
        Me.GroupBox1.Controls.Add(Me.ComboBoxOptPos)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Size = New System.Drawing.Size(960, 70)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.TabStop = False
        Me.TextBox1.Location = New System.Drawing.Point(6, 28)
        Me.TextBox1.Size = New System.Drawing.Size(85, 13)
        Me.TextBox1.Text = "OUT"
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.White
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Location = New System.Drawing.Point(78, 10)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(103, 13)
        '
        'ComboBoxModalita
        '
        Me.ComboBoxModalita.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxModalita.Items.AddRange(New Object() {"RADIX", "dCSS"})
        Me.ComboBoxModalita.Location = New System.Drawing.Point(470, 8)
        Me.ComboBoxModalita.Size = New System.Drawing.Size(110, 21)
        Me.ComboBoxModalita.Name = "ComboBoxModalita"
        Me.ComboBoxModalita.TabStop = False
        '
        'CheckBoxAutoFreq
        '
        Me.CheckBoxAutoFreq.AutoSize = True
        Me.CheckBoxAutoFreq.Location = New System.Drawing.Point(470, 40)
        Me.CheckBoxAutoFreq.Name = "CheckBoxAutoFreq"
        Me.CheckBoxAutoFreq.Text = "AUTO FREQ"
        Me.CheckBoxAutoFreq.Visible = False
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.White
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.TabStop = False
        Me.TextBox4.Location = New System.Drawing.Point(600, 11)
        Me.TextBox4.Size = New System.Drawing.Size(50, 13)
        Me.TextBox4.Text = "XREF"
        Me.TextBox4.Visible = False
        '
        'ComboBoxXref
        '
        Me.ComboBoxXref.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxXref.Items.AddRange(New Object() {"3514", "1435", "1453", "1543"})
        Me.ComboBoxXref.Location = New System.Drawing.Point(655, 8)
        Me.ComboBoxXref.Size = New System.Drawing.Size(80, 21)
        Me.ComboBoxXref.Name = "ComboBoxXref"
        Me.ComboBoxXref.TabStop = False
        Me.ComboBoxXref.Visible = False
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.Color.White
        Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.TabStop = False
        Me.TextBox6.Location = New System.Drawing.Point(750, 11)
        Me.TextBox6.Size = New System.Drawing.Size(60, 13)
        Me.TextBox6.Text = "OPT POS"
        Me.TextBox6.Visible = False
        '
        'ComboBoxOptPos
        '
        Me.ComboBoxOptPos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxOptPos.Items.AddRange(New Object() {"0", "1", "2", "3"})
        Me.ComboBoxOptPos.Location = New System.Drawing.Point(815, 8)
        Me.ComboBoxOptPos.Size = New System.Drawing.Size(60, 21)
        Me.ComboBoxOptPos.Name = "ComboBoxOptPos"
        Me.ComboBoxOptPos.TabStop = False
        Me.ComboBoxOptPos.Visible = False
        '
        'RichTextBoxRX
        '
        Me.RichTextBoxRX.BackColor = System.Drawing.Color.White
        Me.RichTextBoxRX.ReadOnly = True
        Me.RichTextBoxRX.Location = New System.Drawing.Point(6, 6)
        Me.RichTextBoxRX.Size = New System.Drawing.Size(768, 660)
        Me.RichTextBoxRX.Name = "RichTextBoxRX"
        Me.RichTextBoxRX.TabStop = False
        Me.RichTextBoxRX.Text = ""
        '
        'ButtonClear
        '
        Me.ButtonClear.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonClear.Location = New System.Drawing.Point(780, 12)
        Me.ButtonClear.Size = New System.Drawing.Size(151, 23)
        Me.ButtonClear.Name = "ButtonClear"
        Me.ButtonClear.Text = "Clear"
        Me.ButtonClear.UseVisualStyleBackColor = True
        '
        'CheckBoxPass
        '
        Me.CheckBoxPass.AutoSize = True
        Me.CheckBoxPass.Checked = True
        Me.CheckBoxPass.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxPass.Location = New System.Drawing.Point(780, 430)
        Me.CheckBoxPass.Name = "CheckBoxPass"
        Me.CheckBoxPass.Text = "PASS TO MSW"
        '
        'CheckBoxM1
        '
        Me.CheckBoxM1.AutoSize = True
        Me.CheckBoxM1.Checked = True
        Me.CheckBoxM1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxM1.Location = New System.Drawing.Point(6, 14)
        Me.CheckBoxM1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxM1.Name = "CheckBoxM1"
        Me.CheckBoxM1.Visible = False
        '
        'TextBoxM1
        '
        Me.TextBoxM1.Location = New System.Drawing.Point(24, 12)
        Me.TextBoxM1.Size = New System.Drawing.Size(28, 20)
        Me.TextBoxM1.MaxLength = 2
        Me.TextBoxM1.Name = "TextBoxM1"
        Me.TextBoxM1.Text = "00"
        Me.TextBoxM1.Visible = False
        '
        'TextBoxM1d
        '
        Me.TextBoxM1d.ReadOnly = True
        Me.TextBoxM1d.Location = New System.Drawing.Point(56, 12)
        Me.TextBoxM1d.Size = New System.Drawing.Size(34, 20)
        Me.TextBoxM1d.Name = "TextBoxM1d"
        Me.TextBoxM1d.Text = "0"
        Me.TextBoxM1d.TabStop = False
        Me.TextBoxM1d.Visible = False
        '
        'TextBoxM1b
        '
        Me.TextBoxM1b.ReadOnly = True
        Me.TextBoxM1b.Location = New System.Drawing.Point(6, 40)
        Me.TextBoxM1b.Size = New System.Drawing.Size(84, 20)
        Me.TextBoxM1b.Name = "TextBoxM1b"
        Me.TextBoxM1b.Text = "0000 0000"
        Me.TextBoxM1b.TabStop = False
        Me.TextBoxM1b.Visible = False
        '
        'CheckBoxM2
        '
        Me.CheckBoxM2.AutoSize = True
        Me.CheckBoxM2.Checked = True
        Me.CheckBoxM2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxM2.Location = New System.Drawing.Point(96, 14)
        Me.CheckBoxM2.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxM2.Name = "CheckBoxM2"
        Me.CheckBoxM2.Visible = False
        '
        'TextBoxM2
        '
        Me.TextBoxM2.Location = New System.Drawing.Point(114, 12)
        Me.TextBoxM2.Size = New System.Drawing.Size(28, 20)
        Me.TextBoxM2.MaxLength = 2
        Me.TextBoxM2.Name = "TextBoxM2"
        Me.TextBoxM2.Text = "00"
        Me.TextBoxM2.Visible = False
        '
        'TextBoxM2d
        '
        Me.TextBoxM2d.ReadOnly = True
        Me.TextBoxM2d.Location = New System.Drawing.Point(146, 12)
        Me.TextBoxM2d.Size = New System.Drawing.Size(34, 20)
        Me.TextBoxM2d.Name = "TextBoxM2d"
        Me.TextBoxM2d.Text = "0"
        Me.TextBoxM2d.TabStop = False
        Me.TextBoxM2d.Visible = False
        '
        'TextBoxM2b
        '
        Me.TextBoxM2b.ReadOnly = True
        Me.TextBoxM2b.Location = New System.Drawing.Point(96, 40)
        Me.TextBoxM2b.Size = New System.Drawing.Size(84, 20)
        Me.TextBoxM2b.Name = "TextBoxM2b"
        Me.TextBoxM2b.Text = "0000 0000"
        Me.TextBoxM2b.TabStop = False
        Me.TextBoxM2b.Visible = False
        '
        'CheckBoxM3
        '
        Me.CheckBoxM3.AutoSize = True
        Me.CheckBoxM3.Checked = True
        Me.CheckBoxM3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxM3.Location = New System.Drawing.Point(186, 14)
        Me.CheckBoxM3.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxM3.Name = "CheckBoxM3"
        Me.CheckBoxM3.Visible = False
        '
        'TextBoxM3
        '
        Me.TextBoxM3.Location = New System.Drawing.Point(204, 12)
        Me.TextBoxM3.Size = New System.Drawing.Size(28, 20)
        Me.TextBoxM3.MaxLength = 2
        Me.TextBoxM3.Name = "TextBoxM3"
        Me.TextBoxM3.Text = "00"
        Me.TextBoxM3.Visible = False
        '
        'TextBoxM3d
        '
        Me.TextBoxM3d.ReadOnly = True
        Me.TextBoxM3d.Location = New System.Drawing.Point(236, 12)
        Me.TextBoxM3d.Size = New System.Drawing.Size(34, 20)
        Me.TextBoxM3d.Name = "TextBoxM3d"
        Me.TextBoxM3d.Text = "0"
        Me.TextBoxM3d.TabStop = False
        Me.TextBoxM3d.Visible = False
        '
        'TextBoxM3b
        '
        Me.TextBoxM3b.ReadOnly = True
        Me.TextBoxM3b.Location = New System.Drawing.Point(186, 40)
        Me.TextBoxM3b.Size = New System.Drawing.Size(84, 20)
        Me.TextBoxM3b.Name = "TextBoxM3b"
        Me.TextBoxM3b.Text = "0000 0000"
        Me.TextBoxM3b.TabStop = False
        Me.TextBoxM3b.Visible = False
        '
        'CheckBoxM4
        '
        Me.CheckBoxM4.AutoSize = True
        Me.CheckBoxM4.Checked = True
        Me.CheckBoxM4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxM4.Location = New System.Drawing.Point(276, 14)
        Me.CheckBoxM4.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxM4.Name = "CheckBoxM4"
        Me.CheckBoxM4.Visible = False
        '
        'TextBoxM4
        '
        Me.TextBoxM4.Location = New System.Drawing.Point(294, 12)
        Me.TextBoxM4.Size = New System.Drawing.Size(28, 20)
        Me.TextBoxM4.MaxLength = 2
        Me.TextBoxM4.Name = "TextBoxM4"
        Me.TextBoxM4.Text = "00"
        Me.TextBoxM4.Visible = False
        '
        'TextBoxM4d
        '
        Me.TextBoxM4d.ReadOnly = True
        Me.TextBoxM4d.Location = New System.Drawing.Point(326, 12)
        Me.TextBoxM4d.Size = New System.Drawing.Size(34, 20)
        Me.TextBoxM4d.Name = "TextBoxM4d"
        Me.TextBoxM4d.Text = "0"
        Me.TextBoxM4d.TabStop = False
        Me.TextBoxM4d.Visible = False
        '
        'TextBoxM4b
        '
        Me.TextBoxM4b.ReadOnly = True
        Me.TextBoxM4b.Location = New System.Drawing.Point(276, 40)
        Me.TextBoxM4b.Size = New System.Drawing.Size(84, 20)
        Me.TextBoxM4b.Name = "TextBoxM4b"
        Me.TextBoxM4b.Text = "0000 0000"
        Me.TextBoxM4b.TabStop = False
        Me.TextBoxM4b.Visible = False
        '
        'CheckBoxM5
        '
        Me.CheckBoxM5.AutoSize = True
        Me.CheckBoxM5.Checked = True
        Me.CheckBoxM5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxM5.Location = New System.Drawing.Point(366, 14)
        Me.CheckBoxM5.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxM5.Name = "CheckBoxM5"
        Me.CheckBoxM5.Visible = False
        '
        'TextBoxM5
        '
        Me.TextBoxM5.Location = New System.Drawing.Point(384, 12)
        Me.TextBoxM5.Size = New System.Drawing.Size(28, 20)
        Me.TextBoxM5.MaxLength = 2
        Me.TextBoxM5.Name = "TextBoxM5"
        Me.TextBoxM5.Text = "00"
        Me.TextBoxM5.Visible = False
        '
        'TextBoxM5d
        '
        Me.TextBoxM5d.ReadOnly = True
        Me.TextBoxM5d.Location = New System.Drawing.Point(416, 12)
        Me.TextBoxM5d.Size = New System.Drawing.Size(34, 20)
        Me.TextBoxM5d.Name = "TextBoxM5d"
        Me.TextBoxM5d.Text = "0"
        Me.TextBoxM5d.TabStop = False
        Me.TextBoxM5d.Visible = False
        '
        'TextBoxM5b
        '
        Me.TextBoxM5b.ReadOnly = True
        Me.TextBoxM5b.Location = New System.Drawing.Point(366, 40)
        Me.TextBoxM5b.Size = New System.Drawing.Size(84, 20)
        Me.TextBoxM5b.Name = "TextBoxM5b"
        Me.TextBoxM5b.Text = "0000 0000"
        Me.TextBoxM5b.TabStop = False
        Me.TextBoxM5b.Visible = False
        '
        'ButtonSend
        '
        Me.ButtonSend.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonSend.Location = New System.Drawing.Point(460, 12)
        Me.ButtonSend.Size = New System.Drawing.Size(55, 50)
        Me.ButtonSend.Name = "ButtonSend"
        Me.ButtonSend.Text = "SEND"
        Me.ButtonSend.UseVisualStyleBackColor = True
        Me.ButtonSend.Visible = False
        '
        'GroupBoxCONN
        '
        Me.GroupBoxCONN.BackColor = System.Drawing.Color.White
        Me.GroupBoxCONN.Controls.Add(Me.GroupBoxComandi)
        Me.GroupBoxCONN.Controls.Add(Me.PictureBoxCONN)
        Me.GroupBoxCONN.Controls.Add(Me.TextBoxINFO)
        Me.GroupBoxCONN.Location = New System.Drawing.Point(540, 950)
        Me.GroupBoxCONN.Size = New System.Drawing.Size(290, 64)
        Me.GroupBoxCONN.Name = "GroupBoxCONN"
        Me.GroupBoxCONN.TabStop = False
        '
        'GroupBoxComandi
        '
        Me.GroupBoxComandi.BackColor = System.Drawing.Color.White
        Me.GroupBoxComandi.Controls.Add(Me.ButtonLoad)
        Me.GroupBoxComandi.Controls.Add(Me.ButtonSave)
        Me.GroupBoxComandi.Controls.Add(Me.ButtonRead)
        Me.GroupBoxComandi.Controls.Add(Me.ButtonWrite)
        Me.GroupBoxComandi.Controls.Add(Me.ButtonPsw)
        Me.GroupBoxComandi.Controls.Add(Me.ButtonPrint)
        Me.GroupBoxComandi.Controls.Add(Me.ButtonUpdate)
        Me.GroupBoxComandi.Controls.Add(Me.ButtonRESET)
        Me.GroupBoxComandi.Location = New System.Drawing.Point(3, 4)
        Me.GroupBoxComandi.Size = New System.Drawing.Size(284, 44)
        Me.GroupBoxComandi.Name = "GroupBoxComandi"
        Me.GroupBoxComandi.TabStop = False
        '
        'ButtonLoad
        '
        Me.ButtonLoad.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonLoad.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonLoad.Location = New System.Drawing.Point(4, 8)
        Me.ButtonLoad.Size = New System.Drawing.Size(34, 34)
        Me.ButtonLoad.Name = "ButtonLoad"
        Me.ButtonLoad.Text = "LOAD"
        Me.ButtonLoad.UseVisualStyleBackColor = True
        '
        'ButtonSave
        '
        Me.ButtonSave.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonSave.Location = New System.Drawing.Point(39, 8)
        Me.ButtonSave.Size = New System.Drawing.Size(34, 34)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Text = "SAVE"
        Me.ButtonSave.UseVisualStyleBackColor = True
        '
        'ButtonRead
        '
        Me.ButtonRead.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonRead.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonRead.Location = New System.Drawing.Point(74, 8)
        Me.ButtonRead.Size = New System.Drawing.Size(34, 34)
        Me.ButtonRead.Name = "ButtonRead"
        Me.ButtonRead.Text = "READ"
        Me.ButtonRead.UseVisualStyleBackColor = True
        '
        'ButtonWrite
        '
        Me.ButtonWrite.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonWrite.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonWrite.Location = New System.Drawing.Point(109, 8)
        Me.ButtonWrite.Size = New System.Drawing.Size(34, 34)
        Me.ButtonWrite.Name = "ButtonWrite"
        Me.ButtonWrite.Text = "WRITE"
        Me.ButtonWrite.UseVisualStyleBackColor = True
        '
        'ButtonPsw
        '
        Me.ButtonPsw.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonPsw.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonPsw.Location = New System.Drawing.Point(144, 8)
        Me.ButtonPsw.Size = New System.Drawing.Size(34, 34)
        Me.ButtonPsw.Name = "ButtonPsw"
        Me.ButtonPsw.Text = "PSW"
        Me.ButtonPsw.UseVisualStyleBackColor = True
        '
        'ButtonPrint
        '
        Me.ButtonPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonPrint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonPrint.Location = New System.Drawing.Point(179, 8)
        Me.ButtonPrint.Size = New System.Drawing.Size(34, 34)
        Me.ButtonPrint.Name = "ButtonPrint"
        Me.ButtonPrint.Text = "PRINT"
        Me.ButtonPrint.UseVisualStyleBackColor = True
        '
        'ButtonUpdate
        '
        Me.ButtonUpdate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonUpdate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonUpdate.Location = New System.Drawing.Point(214, 8)
        Me.ButtonUpdate.Size = New System.Drawing.Size(34, 34)
        Me.ButtonUpdate.Name = "ButtonUpdate"
        Me.ButtonUpdate.Text = "UPDATE"
        Me.ButtonUpdate.UseVisualStyleBackColor = True
        '
        'ButtonRESET
        '
        Me.ButtonRESET.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonRESET.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonRESET.Location = New System.Drawing.Point(249, 8)
        Me.ButtonRESET.Size = New System.Drawing.Size(34, 34)
        Me.ButtonRESET.Name = "ButtonRESET"
        Me.ButtonRESET.Text = "RESET"
        Me.ButtonRESET.UseVisualStyleBackColor = True
        '
        'TextBoxINFO
        '
        Me.TextBoxINFO.BackColor = System.Drawing.Color.White
        Me.TextBoxINFO.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxINFO.ReadOnly = True
        Me.TextBoxINFO.TabStop = False
        Me.TextBoxINFO.Location = New System.Drawing.Point(6, 48)
        Me.TextBoxINFO.Size = New System.Drawing.Size(220, 13)
        Me.TextBoxINFO.Name = "TextBoxINFO"
        '
        'PictureBoxCONN
        '
        Me.PictureBoxCONN.Location = New System.Drawing.Point(262, 47)
        Me.PictureBoxCONN.Size = New System.Drawing.Size(14, 14)
        Me.PictureBoxCONN.Name = "PictureBoxCONN"
        Me.PictureBoxCONN.TabStop = False
        '
        'ButtonInfo
        '
        Me.ButtonInfo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonInfo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonInfo.Location = New System.Drawing.Point(840, 958)
        Me.ButtonInfo.Size = New System.Drawing.Size(42, 42)
        Me.ButtonInfo.Name = "ButtonInfo"
        Me.ButtonInfo.Text = "INFO"
        Me.ButtonInfo.UseVisualStyleBackColor = True
        '
        'ButtonBack
        '
        Me.ButtonBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonBack.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonBack.Location = New System.Drawing.Point(886, 958)
        Me.ButtonBack.Size = New System.Drawing.Size(42, 42)
        Me.ButtonBack.Name = "ButtonBack"
        Me.ButtonBack.Text = "BACK"
        Me.ButtonBack.UseVisualStyleBackColor = True
        '
        'ButtonExit
        '
        Me.ButtonExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonExit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonExit.Location = New System.Drawing.Point(932, 958)
        Me.ButtonExit.Size = New System.Drawing.Size(42, 42)
        Me.ButtonExit.Name = "ButtonExit"
        Me.ButtonExit.Text = "EXIT"
        Me.ButtonExit.UseVisualStyleBackColor = True
        '
        'SaveFileDialog1
        '
        Me.OpenFileDialog1.FileName = ""
        Me.SaveFileDialog1.FileName = ""
        '
        'CYBENIX / SYRETRA: declared, with no layout and no handler in the window's code: built hidden
        '
        For Each c As System.Windows.Forms.Control In New System.Windows.Forms.Control() {Me.TextBoxCYBENIX_CCf, Me.ComboBoxCYBENIX_CCbank, Me.ComboBoxCYBENIX_CCub, Me.ComboBoxCYBENIX_Pub, Me.ComboBoxCYBENIX_POub, Me.ButtonCYBENIX_P, _
            Me.ButtonCYBENIX_PO, Me.ButtonCYBENIX_CC, Me.ButtonSYRETRA_81, Me.ComboBoxSYRETRA_81ub, Me.TextBoxSYRETRA_CCbw, Me.ButtonSYRETRA_CC, _
            Me.TextBoxSYRETRA_CCf, Me.ComboBoxSYRETRA_CCbank, Me.ComboBoxSYRETRA_CCub, Me.TextBoxCYBENIX_F0, Me.TextBoxCYBENIX_F1, Me.TextBoxCYBENIX_F2, _
            Me.TextBoxCYBENIX_F3, Me.TextBoxCYBENIX_F4, Me.TextBoxCYBENIX_F5, Me.TextBoxCYBENIX_F6, Me.TextBoxCYBENIX_F7, Me.TextBoxCYBENIX_F8, _
            Me.TextBoxCYBENIX_F9, Me.TextBoxCYBENIX_F10, Me.TextBoxCYBENIX_F11, Me.TextBoxCYBENIX_F12, Me.TextBoxCYBENIX_F13, Me.TextBoxCYBENIX_F14, _
            Me.TextBoxCYBENIX_F15, Me.TextBoxCYBENIX_F16, Me.TextBoxCYBENIX_F17, Me.TextBoxCYBENIX_F18, Me.TextBoxCYBENIX_F19, Me.TextBoxCYBENIX_F20, _
            Me.TextBoxCYBENIX_F21, Me.TextBoxCYBENIX_F22, Me.TextBoxCYBENIX_F23, Me.TextBoxCYBENIX_F24, Me.TextBoxCYBENIX_F25, Me.TextBoxCYBENIX_F26, _
            Me.TextBoxCYBENIX_F27, Me.TextBoxCYBENIX_F28, Me.TextBoxCYBENIX_F29, Me.TextBoxCYBENIX_F30, Me.TextBoxCYBENIX_F31}
            c.Visible = False
            Me.Controls.Add(c)
        Next
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
End Class
