' Declares the designer half of the main window for a device attached over USB: the form's
' controls, the `Dispose` override that releases them, and the state the rest of the class shares.
' That state covers a vendor/product identifier pair with slots for the identifiers actually
' found, connection flags, fixed-size input and output byte buffers, a tree-view font, and string
' and Boolean fields. All fields start at their defaults until other members of the class assign
' them.
Imports System.IO
Imports System.Threading
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Xml.XPath
Imports System.XML.Linq
Imports System.Collections.Generic


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDTS300_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' `InitializeComponent` creates and wires every control below, so each `WithEvents` control
    ''' field is `Nothing` until this call returns. Field initializers such as `TREEFONT` have
    ''' already run by then.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The base `Dispose` sits in `Finally` so the form's own handle and resources are still
        ' released even if disposing the component container throws.
        Try
            ' The container is disposed only on an explicit `Dispose` (`disposing` is `True`), not
            ' from the finalizer path. It is skipped when no components were ever added.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' `Friend WithEvents` lets handlers bind with `Handles` clauses. Assigning a new control to
    ''' one of these fields moves those handlers from the old control to the new one.
    ''' </summary>
    Friend WithEvents TextBoxIN As System.Windows.Forms.TextBox
    Friend WithEvents ButtonSupply As System.Windows.Forms.Button
    Friend WithEvents ComboBoxSupply As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonStandardIN As System.Windows.Forms.Button
    Friend WithEvents ComboBoxStandard As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxPol As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonPol As System.Windows.Forms.Button
    Friend WithEvents Button22KHZ As System.Windows.Forms.Button
    Friend WithEvents ComboBox22KHz As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBoxSupply As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxDVB As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxFECin As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonFECin As System.Windows.Forms.Button
    Friend WithEvents ComboBoxSR As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonSR As System.Windows.Forms.Button
    Friend WithEvents ButtonFreq As System.Windows.Forms.Button
    Friend WithEvents TextBoxFreq As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonREADin As System.Windows.Forms.Button
    Friend WithEvents ButtonWRITEin As System.Windows.Forms.Button
    Friend WithEvents TextBoxRepeatIN As System.Windows.Forms.TextBox
    Friend WithEvents ButtonSCAN As System.Windows.Forms.Button
    Friend WithEvents PictureBoxPowerIN As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxCNIN As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxBandOUT As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxRepeatOUT As System.Windows.Forms.TextBox
    Friend WithEvents ButtonREADout As System.Windows.Forms.Button
    Friend WithEvents ButtonWRITEout As System.Windows.Forms.Button
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxCarr As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonCarr As System.Windows.Forms.Button
    Friend WithEvents TextBoxOUT As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLockIN As System.Windows.Forms.TextBox
    Friend WithEvents PictureBoxLockIN As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxServ As System.Windows.Forms.TextBox
    Friend WithEvents PictureBoxLogo As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBoxStatus As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonUpdateFW As System.Windows.Forms.Button
    Friend WithEvents ButtonPRINT As System.Windows.Forms.Button
    Friend WithEvents TextBoxStatus As System.Windows.Forms.TextBox
    Friend WithEvents ButtonLOAD As System.Windows.Forms.Button
    Friend WithEvents ButtonSAVE As System.Windows.Forms.Button
    Friend WithEvents ButtonINFO As System.Windows.Forms.Button
    Friend WithEvents TextBoxCONN As System.Windows.Forms.TextBox
    Friend WithEvents ButtonPRI As System.Windows.Forms.Button
    Friend WithEvents PictureBoxPRI As System.Windows.Forms.PictureBox
    Friend WithEvents TimerTimeout As System.Windows.Forms.Timer
    Friend WithEvents TreeViewInput As System.Windows.Forms.TreeView
    Friend WithEvents TimerBuffer As System.Windows.Forms.Timer
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxDSQ As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonDSQ As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents RadioButtonAU As System.Windows.Forms.RadioButton
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolTipDVB As System.Windows.Forms.ToolTip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxKSS As System.Windows.Forms.TextBox
    Friend WithEvents ToolTipUpdate As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonSIDon As System.Windows.Forms.Button
    Friend WithEvents TextBoxSID As System.Windows.Forms.TextBox
    Friend WithEvents ButtonSIDoff As System.Windows.Forms.Button
    Friend WithEvents TextBoxLAN As System.Windows.Forms.TextBox
    Friend WithEvents ButtonLAN As System.Windows.Forms.Button
    Friend WithEvents PictureBoxLAN As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonPDSD As System.Windows.Forms.Button
    Friend WithEvents TextBoxPDSD As System.Windows.Forms.TextBox


    ''' <summary>
    ''' Built once per form instance as 8-point bold Microsoft Sans Serif, so every tree node styled
    ''' with it shares this single `Font` object.
    ''' </summary>
    Dim TREEFONT As Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold, GraphicsUnit.Point)
    ''' <summary>
    ''' A single shared node reference that is `Nothing` until assigned; anything that keeps it
    ''' between calls sees whichever node was stored last.
    ''' </summary>
    Dim node As TreeNode
    ''' <summary>
    ''' `Nothing` until assigned. In VB, concatenating it with `&amp;` yields empty text rather than
    ''' an error.
    ''' </summary>
    Dim LowPriServ As String
    Public DTS300_SW As String = "1.3" 'GUI software version

    Dim MultiLangServ As String
    ''' <summary>
    ''' Both actual identifiers are `UInt32` to match the constants below and stay 0 until assigned,
    ''' so they never equal the nonzero constants before then.
    ''' </summary>
    Dim VendorID_Actual As UInt32
    Dim ProductID_Actual As UInt32
    ''' <summary>
    ''' Fixed identifier pair kept as `UInt32` constants (`&amp;H4D8` and `&amp;HFB08`). A device
    ''' matches only when both values agree.
    ''' </summary>
    Const VendorID_RENNEREX As UInt32 = &H4D8
    Const ProductID_DTS300V01 As UInt32 = &HFB08

    Public ConnectedDTS300V01 As Boolean 'Flag used to identify if DTS-300V01 is physically connected After Loading Custumer HEX File
    ''' <summary>
    ''' All three flags start `False`, meaning no device is treated as present until code sets them.
    ''' </summary>
    Public ConnectedDevice As Boolean 'Flag used to identify if any USB device is physically connected
    Public DMloaded As Boolean


    ''' <summary>
    ''' In VB an array bound is the upper index, not the length, so a bound of 65 gives 66 bytes,
    ''' indices 0 through 65.
    ''' </summary>
    Private Const BufferInSize As Int16 = 65
    Private Const BufferOutSize As Int16 = 65
    ''' <summary>
    ''' Both buffers are allocated once with the form and reused; their contents persist between
    ''' transfers unless cleared.
    ''' </summary>
    Public BufferIn(BufferInSize) As Byte
    Public BufferOut(BufferOutSize) As Byte


    ''' <summary>
    ''' Defaults to `FlatStyle.Flat`, the enum's zero value, until assigned.
    ''' </summary>
    Dim MemoryStyle As System.Windows.Forms.FlatStyle


    ''' <summary>
    ''' None of these strings has an initializer, so each is `Nothing` until set. Showing one as a
    ''' caption before then leaves the text blank.
    ''' </summary>
    Dim TESTO_buttonLOAD As String
    Dim TESTO_buttonSAVE As String
    Dim TESTO_GroupboxStatus As String
    Dim TESTO_ButtonMANCFG As String
    Dim TESTO_ButtonTABCH As String
    Dim TESTO_FWupgrade As String
    Dim TESTO_Print As String
    Dim TESTO_info As String
    Dim TESTO_connected As String
    Dim TESTO_unconnected As String
    Dim TESTO_SETONLY As String
    Dim TESTO_SCEGLI As String
    Dim TESTO_GroupSupply As String
    Dim TESTO_ButtonTelealim As String
    Dim TESTO_POL As String
    Dim TESTO_22KHZ As String
    Dim TESTO_FREQIN As String
    Dim TESTO_Readin As String
    Dim TESTO_Writein As String
    Dim TESTO_Scan As String
    Dim TESTO_REMUX As String
    Dim TESTO_CLEAR As String
    Dim TESTO_LCN As String
    Dim TESTO_Readout As String
    Dim TESTO_Writeout As String
    Dim TESTO_Wizard As String
    Dim TESTO_Carr As String
    Dim TESTO_CONST As String
    Dim TESTO_TG As String
    Dim TESTO_Country As String
    Dim TESTO_Network As String
    Dim TESTO_Name As String
    Dim TESTO_ESCI As String
    Dim TESTO_BACK As String
    Dim TESTO_NOTVALID As String
    Dim TESTO_SERV As String
    Dim TESTO_PRIOR As String
    Dim TESTO_noFreqIN As String
    Dim TESTO_TEXTIN As String
    Dim TESTO_TEXTOUT As String
    Dim TESTO_SID As String
    Dim TESTO_SID2 As String
    Dim TESTO_LAN As String
    Dim TESTO_NONDISP As String
    Dim TESTO_MULTI As String
    Dim TESTO_AUDIOMPEG As String
    Dim TESTO_PDSD As String

    ''' <summary>
    ''' All three flags default to `False` until other code sets them.
    ''' </summary>
    Dim LEDLCN As Boolean
    Dim LEDPRI As Boolean
    Dim LEDLANG As Boolean

End Class
