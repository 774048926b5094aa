' Declares the controls and shared fields of a Windows Forms window: text boxes, combo boxes,
' buttons, grid columns, tab pages, group boxes and radio buttons, each held in a Friend
' WithEvents field so that methods declared with Handles on them receive their events. Alongside
' them are private constants for column and panel indices, byte fields for a five-part message,
' byte buffers, and public configuration objects and lists. Because the class is Partial, the
' compiler merges these members with every other declaration of FormPRG_Main, so the whole form
' shares all of these fields as one state. Apart from the constants, no field is initialized here:
' object fields start as Nothing, numbers at zero, Booleans at False and Colors at Color.Empty.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormPRG_Main
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes each control reachable from any code in the same assembly, not only from this
    ''' form. WithEvents means that assigning a new control to the field moves any Handles-bound
    ''' event handlers onto the new instance.
    ''' </summary>
    Friend WithEvents ComboBoxBSKYB_POub As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxBSKYB_Pub As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Thirty-two text boxes, F0 through F31, are declared in descending order. Declaration order
    ''' has no effect on layout or tab order, which come from the Location and TabIndex settings.
    ''' </summary>
    Friend WithEvents TextBoxBSKYB_F31 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBSKYB_F30 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBSKYB_F29 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBSKYB_F28 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBSKYB_F27 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBSKYB_F26 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBSKYB_F25 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBSKYB_F24 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBSKYB_F23 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBSKYB_F22 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBSKYB_F21 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBSKYB_F20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBSKYB_F19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBSKYB_F18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBSKYB_F17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBSKYB_F16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBSKYB_F15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBSKYB_F14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBSKYB_F13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBSKYB_F12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBSKYB_F11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBSKYB_F10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBSKYB_F9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBSKYB_F8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBSKYB_F7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBSKYB_F6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBSKYB_F5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBSKYB_F4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBSKYB_F3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBSKYB_F2 As System.Windows.Forms.TextBox
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents TextBoxBSKYB_F1 As System.Windows.Forms.TextBox
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents TextBoxBSKYB_F0 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonBSKYB_P As System.Windows.Forms.Button
    Friend WithEvents ButtonBSKYB_PO As System.Windows.Forms.Button
    Friend WithEvents ButtonBSKYB_CC As System.Windows.Forms.Button
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents TextBoxBSKYB_CCf As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxBSKYB_CCbank As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxBSKYB_CCub As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonSKYIT_81 As System.Windows.Forms.Button
    Friend WithEvents ComboBoxSKYIT_81ub As System.Windows.Forms.ComboBox
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSKYIT_CCbw As System.Windows.Forms.TextBox
    Friend WithEvents ButtonSKYIT_CC As System.Windows.Forms.Button
    Friend WithEvents TextBoxSKYIT_CCf As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxSKYIT_CCbank As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxSKYIT_CCub As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonMove As System.Windows.Forms.Button
    Friend WithEvents ButtonDown As System.Windows.Forms.Button
    ''' <summary>
    ''' The grid columns mix text, combo box, check box and image column types. A
    ''' DataGridViewComboBoxColumn cell only accepts values present in its items, and the grid
    ''' raises DataError for any other value.
    ''' </summary>
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents ButtonHH As System.Windows.Forms.Button
    Friend WithEvents ButtonVH As System.Windows.Forms.Button
    Friend WithEvents ButtonHL As System.Windows.Forms.Button
    Friend WithEvents ButtonVL As System.Windows.Forms.Button
    Friend WithEvents CheckBoxBypassLegacy As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonReboot As System.Windows.Forms.Button
    Friend WithEvents RichTextBoxError As System.Windows.Forms.RichTextBox
    Friend WithEvents TabControlUPGRADE As System.Windows.Forms.TabControl
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents ButtonDefaultConfig As System.Windows.Forms.Button
    Friend WithEvents ButtonUpgradeCFG As System.Windows.Forms.Button
    Friend WithEvents TextBoxCFG As System.Windows.Forms.TextBox
    Friend WithEvents ButtonDefaultSequence As System.Windows.Forms.Button
    Friend WithEvents ButtonUpgradeSEQ As System.Windows.Forms.Button
    Friend WithEvents TextBoxSEQ As System.Windows.Forms.TextBox
    Friend WithEvents ButtonCreateSeq As System.Windows.Forms.Button
    Friend WithEvents ButtonDefaultConfig2 As System.Windows.Forms.Button
    Friend WithEvents TextBoxCFG2 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonUpgradeCFG2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonExp As System.Windows.Forms.Button
    Friend WithEvents GroupBoxDSQ As System.Windows.Forms.GroupBox
    Friend WithEvents Button22KM As System.Windows.Forms.Button
    Friend WithEvents Button22KP As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBoxUSB As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonJIG2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonJIG1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonPSCD As System.Windows.Forms.RadioButton
    Friend WithEvents Label78 As System.Windows.Forms.Label

#Region "DEFINE"
    ''' <summary>
    ''' Typed As Object, so any member access on it is late-bound and is checked only at run time,
    ''' which requires Option Strict Off.
    ''' </summary>
    Dim element As Object
    ''' <summary>
    ''' Five Byte fields are declared in one statement, and each holds 0 to 255. Assigning a larger
    ''' Integer, for example 256, throws OverflowException under Visual Basic's default checked
    ''' conversion.
    ''' </summary>
    Dim framing, address, command, data1, data2 As Byte
#End Region

#Region "COSTANTI"
    ''' <summary>
    ''' Const members without an access modifier are Private and are replaced by their values at
    ''' compile time. INDEX_INASS through INDEX_ONOFF take the distinct values 1 to 9, so no two
    ''' names share an index, and changing one means checking that the nine stay unique.
    ''' </summary>
    Const INDEX_BW As Integer = 5
    Const INDEX_INASS As Integer = 1
    Const INDEX_OUTASS As Integer = 8
    Const INDEX_AGC As Integer = 6
    Const INDEX_PROTOCOL As Integer = 7
    Const INDEX_UB As Integer = 4
    Const INDEX_UBMHZ As Integer = 3
    Const INDEX_ONOFF As Integer = 9
    Const INDEX_SATIN As Integer = 2
    ''' <summary>
    ''' 255 equals Byte.MaxValue, so NO_INPUT can be stored in any of the Byte fields above without
    ''' overflow.
    ''' </summary>
    Const NO_INPUT As Integer = 255

    ''' <summary>
    ''' Color is a structure, so these three hold Color.Empty until assigned. Reading one before
    ''' then gives a color whose IsEmpty is True, not black.
    ''' </summary>
    Public COLORE_DAC0 As Drawing.Color
    Public COLORE_DAC2 As Drawing.Color
    Public COLORE_OFF As Drawing.Color

    ''' <summary>
    ''' UInt32 starts at 0 and cannot go negative; subtracting past zero throws OverflowException
    ''' under default checking.
    ''' </summary>
    Public PAUSA As UInt32

#End Region

#Region "VARIABILI GLOBALI"
    ''' <summary>
    ''' BINbytes stays Nothing until assigned, so reading its Length before then throws
    ''' NullReferenceException. lunghFW is an unsigned 64-bit value that starts at 0.
    ''' </summary>
    Dim BINbytes() As Byte
    Dim lunghFW As UInt64
    Dim semaforoErrore As Boolean
    ''' <summary>
    ''' Point is a structure, so mouseOffset starts at (0, 0), while isMouseDown starts at False and
    ''' PID_USB_PSCD01 at 0.
    ''' </summary>
    Dim mouseOffset As Point
    Dim isMouseDown As Boolean
    Dim PID_USB_PSCD01 As UInt32
#End Region

    ''' <summary>
    ''' UB_List gli UB dei vari CORE e LEGACY
    ''' NON VIENE SERIALIZZATO
    ''' </summary>
    Public UB_List As List(Of LEM_UB)

    ''' <summary>
    ''' UB_List gli UB dei vari CORE e LEGACY DISPONIBILI in OUT1
    ''' NON VIENE SERIALIZZATO
    ''' </summary>
    Public UB_List_OUT1 As List(Of LEM_UB)

    ''' <summary>
    ''' UB_List gli UB dei vari CORE e LEGACY DISPONIBILI in OUT2
    ''' NON VIENE SERIALIZZATO
    ''' </summary>
    Public UB_List_OUT2 As List(Of LEM_UB)

#Region "ViaDati verra' sostituita con NewPIPE"
#Region "UB COflex"
    '''<summary>VIA DATI</summary>
    Public UB0 As LEM_UB
    ''' <summary>
    ''' UB0 through UB31 are 32 separate public fields rather than an array, so code can't select
    ''' one by a numeric index without naming each field.
    ''' </summary>
    Public UB1 As LEM_UB
    Public UB2 As LEM_UB
    Public UB3 As LEM_UB
    Public UB4 As LEM_UB
    Public UB5 As LEM_UB
    Public UB6 As LEM_UB
    Public UB7 As LEM_UB
    Public UB8 As LEM_UB
    Public UB9 As LEM_UB
    Public UB10 As LEM_UB
    Public UB11 As LEM_UB
    Public UB12 As LEM_UB
    Public UB13 As LEM_UB
    Public UB14 As LEM_UB
    Public UB15 As LEM_UB
    Public UB16 As LEM_UB
    Public UB17 As LEM_UB
    Public UB18 As LEM_UB
    Public UB19 As LEM_UB
    Public UB20 As LEM_UB
    Public UB21 As LEM_UB
    Public UB22 As LEM_UB
    Public UB23 As LEM_UB
    Public UB24 As LEM_UB
    Public UB25 As LEM_UB
    Public UB26 As LEM_UB
    Public UB27 As LEM_UB
    Public UB28 As LEM_UB
    Public UB29 As LEM_UB
    Public UB30 As LEM_UB
    Public UB31 As LEM_UB

    ''' <summary>
    ''' Declared as an Object array with no size, so it remains Nothing until allocated. Its
    ''' elements are untyped, and reading members of a LEM_UB through them is late-bound.
    ''' </summary>
    Public ListaUB() As Object


#End Region

    '''<summary>VIA DATI</summary>
    Public CORE As LEM_CORE
    '''<summary>VIA DATI</summary>
    Public LEGACY As LEM_LEGACY

#End Region

#Region "NEW PIPE"

    ''' <summary>
    ''' CFG_GLOBAL and CFG_COPY share the type LEM_GLOBAL. Whether assigning one to the other copies
    ''' the data or shares one instance depends on whether LEM_GLOBAL is a class or a structure.
    ''' </summary>
    Public CFG_GLOBAL As LEM_GLOBAL
    Public CFG_COPY As LEM_GLOBAL

    'Indici per PANNELLO UPGRADE FIRMWARE
    Const Indice_Upgrade As Integer = 0
    ''' <summary>
    ''' Indice_Upgrade through Indice_BSkyB are six consecutive values from 0 to 5, and Indice_CFG
    ''' through Indice_Sniff run from 0 to 2. The two groups overlap in value, so a number alone
    ''' doesn't tell which group it belongs to.
    ''' </summary>
    Const Indice_Legacy As Integer = 1
    Const Indice_50494 As Integer = 2
    Const Indice_50607 As Integer = 3
    Const Indice_SkyIT As Integer = 4
    Const Indice_BSkyB As Integer = 5
    'Indici per PANNELLO GESTIONE CONFIGURAZIONE DA FILE
    Const Indice_CFG As Integer = 0
    Const Indice_ADV As Integer = 1
    Const Indice_Sniff As Integer = 2

    ''' <summary>
    ''' These public byte arrays start as Nothing, and any code in the program can replace them, so
    ''' a reader has to check for Nothing before using Length or an index.
    ''' </summary>
    Public byteArrayCopy() As Byte
    Public byteArrayCopy2() As Byte

    Public byteArraySequence() As Byte
    Public SequenzaBase() As Byte

    ''' <summary>
    ''' DimXXL is False until set.
    ''' </summary>
    Public DimXXL As Boolean

#End Region
End Class
