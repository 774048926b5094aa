' Declares the main form's state for a group of devices identified by one vendor ID and many
' product IDs: known ID constants, the IDs actually detected, a connection flag per model,
' fixed-size input and output byte buffers, two configuration instances and an ordered array of
' the ten channel panels. The constructor builds the designer controls first and only then fills
' that panel array. Disposal frees the designer component container before handing off to the base
' form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAT40_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These hold the vendor and product identifiers of the device found at runtime, kept apart
    ''' from the fixed constants below that list the known models.
    ''' </summary>
    Private VendorID_Actual As UInt32
    Private ProductID_Actual As UInt32

    Private Const VendorID_LEM As UInt32 = &H4D8
    ''' <summary>
    ''' Each hexadecimal constant carries its decimal value in the trailing comment, e.g. &amp;HFAB5
    ''' = 64181; most later IDs step by 10 in decimal.
    ''' </summary>
    Private Const ProductID_AF40610V01 As UInt32 = &HFAB5 '64181

    Private Const ProductID_AF40510V01 As UInt32 = &HFABF '64191
    Private Const ProductID_AF40510V02 As UInt32 = &HFADD '64221

    Private Const ProductID_FT410V01 As UInt32 = &HFAC9 '64201

    Private Const ProductID_FT310V01 As UInt32 = &HFAD3 '64211

    Private Const ProductID_FT310V02 As UInt32 = &HFAFB '64251
    Private Const ProductID_FT207V01 As UInt32 = &HFAF1 '64241

    Private Const ProductID_AF40410V01 As UInt32 = &HFB0F '64271

    Private Const ProductID_AF40406V01 As UInt32 = &HFB19 '64281
    Private Const ProductID_FT210V01 As UInt32 = &HFB23   '64291
    Private Const ProductID_FT206V01 As UInt32 = &HFB2D 'FB2D=64301
    Private Const ProductID_AF35510LV01 As UInt32 = &HFB37  'FB37=64311 dec


    Private Const ProductID_AS35510SAWV01 As UInt32 = &HFB41  'FB41=64321 dec

    Private Const ProductID_AF35510SAWV01 As UInt32 = &HFB43  'FB43=64323 dec

    Private Const ProductID_FT410SAWV01 As UInt32 = &HFB45  'FB45=64325 dec


    Private Const ProductID_AP406V01 As UInt32 = &HFB47  'FB47=64327 dec
    ''' <summary>
    ''' These IDs break the 10-step pattern: &amp;HFB10 = 64272 and &amp;HFB12 = 64274 fall between
    ''' earlier values, and &amp;HFB44 equals 64324.
    ''' </summary>
    Private Const ProductID_ATV40SAW As UInt32 = &HFB10 '64272 decimal
    Private Const ProductID_AT450SAW As UInt32 = &HFB44
    Private Const ProductID_ATV450SAW As UInt32 = &HFB12 '64274 decimal

    ''' <summary>
    ''' There is one flag per product constant, plus a general ConnectedDevice flag; ConnectedAP406
    ''' pairs with ProductID_AP406V01.
    ''' </summary>
    Public ConnectedDevice As Boolean
    Public ConnectedAF40610V01 As Boolean

    Public ConnectedAF40510V01 As Boolean
    Public ConnectedAF40510V02 As Boolean
    Public ConnectedFT410V01 As Boolean

    Public ConnectedFT310V01 As Boolean

    Public ConnectedFT310V02 As Boolean
    Public ConnectedFT207V01 As Boolean
    Public ConnectedAF40410V01 As Boolean

    Public ConnectedAF40406V01 As Boolean
    Public ConnectedFT210V01 As Boolean
    Public ConnectedFT206V01 As Boolean
    Public ConnectedAF35510LV01 As Boolean

    Public ConnectedAS35510SAWV01 As Boolean

    Public ConnectedAF35510SAWV01 As Boolean

    Public ConnectedFT410SAWV01 As Boolean

    Public ConnectedAP406 As Boolean

    Public ConnectedATV40SAW As Boolean
    Public ConnectedAT450SAW As Boolean

    Public ConnectedATV450SAW As Boolean


    Private Const BufferInSize As Short = 65
    Private Const BufferOutSize As Short = 65


    ''' <summary>
    ''' A VB array declared with upper bound 65 has indices 0 to 65, so each buffer holds 66 bytes,
    ''' one more than the constant's value.
    ''' </summary>
    Dim BufferIn(BufferInSize) As [Byte]
    Dim BufferOut(BufferOutSize) As [Byte]

    ''' <summary>
    ''' Each field gets its own new instance when the form is constructed.
    ''' </summary>
    Public CONFIGU As VarGlobali.CONFIGURAZ = New VarGlobali.CONFIGURAZ
    Public CONFIGUcopy As VarGlobali.CONFIGURAZ = New VarGlobali.CONFIGURAZ


    ''' <summary>
    ''' With no element type given, this is an Object array; it is filled only in the constructor.
    ''' </summary>
    Public ElencoCelle()

    Public Sub New()
        InitializeComponent()
        ' This must follow InitializeComponent, because the panel fields are still Nothing before
        ' that call; index 0 is CH1 and index 9 is CH10.
        ElencoCelle = {ControlloPanelCH1, ControlloPanelCH2, ControlloPanelCH3, ControlloPanelCH4, ControlloPanelCH5, ControlloPanelCH6, ControlloPanelCH7, ControlloPanelCH8, ControlloPanelCH9, ControlloPanelCH10}
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit Dispose, not during finalization, while
        ' the base form is always told to dispose.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer


    ''' <summary>
    ''' WithEvents lets Handles clauses bind event handlers to these designer-created controls.
    ''' </summary>
    Friend WithEvents LineShape31 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShapeB11 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape132 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape13 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShapeOUT As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShapeSAT2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShapeSAT1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents TextBoxNserie As System.Windows.Forms.TextBox
    Friend WithEvents NumericUpDownAUTOLEV As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents PanelAutoLev As System.Windows.Forms.Panel
    Friend WithEvents LabelALH As System.Windows.Forms.Label
    Friend WithEvents TextBoxAL As System.Windows.Forms.TextBox
    Friend WithEvents ButtonMeas As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBoxPSW As System.Windows.Forms.TextBox
    Friend WithEvents ButtonADC As System.Windows.Forms.Button
    Friend WithEvents TextBoxADC As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLVLREF As System.Windows.Forms.TextBox
    Friend WithEvents ButtonLVLREF As System.Windows.Forms.Button
    Friend WithEvents NumericUpDownLVLREF As System.Windows.Forms.NumericUpDown

End Class
