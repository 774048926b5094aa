' Holds the state of the main window for a USB device tool: the designer's controls, a software
' version string, public caption strings to be filled for the chosen language, the expected vendor
' and product IDs alongside the IDs actually read, connection flags, and fixed-size input and
' output byte buffers. The constructor builds the controls first. Dispose releases the component
' container before the base form cleans up. Every member is instance state, so any method of this
' partial class sees the same flags and buffers. Option Strict Off also lets narrowing conversions
' compile, leaving range errors to run time.
Option Strict Off
Option Explicit On

Imports System    ' ChrW()
Imports System.IO 'per i file (Path)
Imports System.Xml 'per usare i file xml

Imports System.Threading  'Thread.Sleep
Imports System.Timers 'Timer

Imports System.Reflection ' application.executablepath
Imports System.Security.Permissions ' per accesso file 
Imports System.Runtime.InteropServices 'zeromemory

Imports System.Globalization ' per culture info

Imports VB = Microsoft.VisualBasic

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormDM200_Main
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets Handles clauses in this class bind to these controls. A handler fires only
    ''' for the control object currently stored in the field, so putting a new control in the field
    ''' moves the wiring to that new control.
    ''' </summary>
    Friend WithEvents ButtonUpdateFW As System.Windows.Forms.Button
    Friend WithEvents ButtonPRINT As System.Windows.Forms.Button
    Friend WithEvents TextBoxBitrate As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxDummy As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxFrame1 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxName1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBoxENC1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxENC2 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxSID1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxSend As System.Windows.Forms.TextBox
    Friend WithEvents ButtonSend As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TextBoxRES As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonFR As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonEN As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonIT As System.Windows.Forms.RadioButton
    Friend WithEvents TextBoxNOT As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxSW As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFW As System.Windows.Forms.TextBox
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxHW As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxSource As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxADV As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFREQ As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxPassword As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPassword As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPSW As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonSource As System.Windows.Forms.Button
    Friend WithEvents ButtonResolution As System.Windows.Forms.Button
    Friend WithEvents ButtonAspect As System.Windows.Forms.Button
    Friend WithEvents ButtonFrameRate As System.Windows.Forms.Button
    Friend WithEvents ButtonMode As System.Windows.Forms.Button
    Friend WithEvents ButtonAudioBR As System.Windows.Forms.Button
    Friend WithEvents ButtonEncBR As System.Windows.Forms.Button
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonCH As System.Windows.Forms.Button
    Friend WithEvents ButtonLCN As System.Windows.Forms.Button
    Friend WithEvents ButtonConst As System.Windows.Forms.Button
    Friend WithEvents ButtonCarr As System.Windows.Forms.Button
    Friend WithEvents ButtonFEC As System.Windows.Forms.Button
    Friend WithEvents ButtonTG As System.Windows.Forms.Button
    Friend WithEvents ButtonLevel As System.Windows.Forms.Button
    Friend WithEvents ButtonBW As System.Windows.Forms.Button
    Friend WithEvents ButtonNameN As System.Windows.Forms.Button
    Friend WithEvents ButtonNID As System.Windows.Forms.Button
    Friend WithEvents ButtonONID As System.Windows.Forms.Button
    Friend WithEvents ButtonTSID As System.Windows.Forms.Button
    Friend WithEvents ButtonSID As System.Windows.Forms.Button
    Friend WithEvents ButtonNameS As System.Windows.Forms.Button
    Friend WithEvents ButtonPSW As System.Windows.Forms.Button
    Friend WithEvents TextBoxFPGA As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonHelp As System.Windows.Forms.Button
    Friend WithEvents ButtonTemp As System.Windows.Forms.Button
    Friend WithEvents TextBoxTemp As System.Windows.Forms.TextBox
    Friend WithEvents PictureBoxTemp As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The type is fully qualified because System.Timers is also imported and has its own Timer.
    ''' The Windows Forms timer raises Tick on the UI thread, so its handler can update the controls
    ''' directly without marshalling.
    ''' </summary>
    Friend WithEvents TimerTemp As System.Windows.Forms.Timer
    Friend WithEvents RadioButtonAU As System.Windows.Forms.RadioButton
    Friend WithEvents TextBoxCorrez As System.Windows.Forms.TextBox
    Friend WithEvents RadioButtonP As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonM As System.Windows.Forms.RadioButton

    Public DM200_SW As String = "1.2" 'attenzione la vedi nella seconda schermata

    'variabili per la traduzione automatica
    Public TESTO_VS As String
    ''' <summary>
    ''' Each of these starts as Nothing and stays so until assigned. Because they are Public, other
    ''' forms can read them, so set them before any screen that shows them is built.
    ''' </summary>
    Public TESTO_RES As String
    Public TESTO_AR As String
    Public TESTO_FR As String
    Public TESTO_MODE As String
    Public TESTO_ABR As String
    Public TESTO_EBR As String
    Public TESTO_CH As String
    Public TESTO_LCN As String
    Public TESTO_CONST As String
    Public TESTO_CARR As String
    Public TESTO_FEC As String
    Public TESTO_TG As String
    Public TESTO_BW As String
    Public TESTO_LEV As String
    Public TESTO_SET As String
    Public TESTO_NOT As String
    Public TESTO_PSW As String
    Public TESTO_NAMES As String
    Public TESTO_NAMEN As String
    Public TESTO_LEDOK As String

    ''' <summary>
    ''' Dim at class level makes these private to the form. Both start at 0 until a device's IDs are
    ''' stored, and 0 never equals either nonzero constant below.
    ''' </summary>
    Dim VendorID_Actual As UInteger
    Dim ProductID_Actual As UInteger
    Const VendorID_LEM As UInteger = &H4D8 ' 1240
    Const ProductID_DM200V01 As UInteger = &HFB05 ' 64261

    ''' <summary>
    ''' Booleans start False, so the form begins in the not-connected, not-loaded state until code
    ''' sets them.
    ''' </summary>
    Public ConnectedDM200V01 As Boolean
    Public ConnectedDevice As Boolean
    Public DMloaded As Boolean

    ''' <summary>
    ''' A Byte holds 0 to 255. With Option Strict Off, assigning an Integer outside that range still
    ''' compiles but throws OverflowException when it runs.
    ''' </summary>
    Public CHPress As Byte 'lo uso per rilevare il tasto premuto

    ''' <summary>
    ''' These are used as array upper bounds, not lengths.
    ''' </summary>
    Const BufferInSize As Int16 = 65 'dimensione giusta devo usare uno in più
    Const BufferOutSize As Int16 = 65 'dimensione giusta devo usare uno in più

    ''' <summary>
    ''' In VB the number in parentheses is the highest index, so each buffer has 66 elements,
    ''' indexes 0 to 65. A loop written For i = 0 To BufferInSize visits all 66, while one that
    ''' treats 65 as a count misses the last byte.
    ''' </summary>
    Dim BufferIn(BufferInSize) As Byte
    Dim BufferOut(BufferOutSize) As Byte

    ''' <summary>
    ''' Before this call every control field above is Nothing, so no code may touch the controls
    ''' earlier in the constructor.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes MyBase.Dispose run even if disposing the container throws, so the base
        ' form still releases its window handle and resources.
        Try
            ' disposing is False on the finalizer path, where other managed objects may already be
            ' finalized, so the container is disposed only on an explicit Dispose. components
            ' stays Nothing if it was never assigned, hence the check.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
