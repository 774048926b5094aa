' Holds the form's instance state, which the other partial-class files of FormBCM4554_debug share.
' It declares the designer's buttons, text boxes, check boxes and labels. It also declares VISA
' resource managers and formatted I/O sessions for the Spectrum, Field and Network instruments,
' with their last id, reply and readings. The remaining fields are UShort and Byte parameter
' buffers, split text arrays, Boolean flags and timing values. A field with no initializer is
' Nothing, False, zero or Date.MinValue until other code assigns it.
Imports Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6
Imports System.IO
Imports System.Threading
Imports System.Drawing.Printing
Imports System.Threading.Thread
Imports Newtonsoft.Json
Imports System.Reflection.Assembly

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormBCM4554_debug
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ButtonPWMuc As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents TextBoxGUN As System.Windows.Forms.TextBox
    Friend WithEvents ButtonGUN As System.Windows.Forms.Button
    Friend WithEvents TextBoxGUNSN As System.Windows.Forms.TextBox
    Friend WithEvents ButtonPIC2 As System.Windows.Forms.Button
    Friend WithEvents ButtonFLASH2 As System.Windows.Forms.Button
    Friend WithEvents GroupBoxPrint As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxText As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCode As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxAdditionalY As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents TextBoxAdditionalH As System.Windows.Forms.TextBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents TextBoxAdditionalX As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxXML As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonXML As System.Windows.Forms.Button

    'Dichiarare SEMPRE le variabili di classe dentro questo file separato
    Dim rmSpectrum As New Ivi.Visa.Interop.ResourceManager
    ''' <summary>
    ''' Like rmSpectrum, this session object is created with each form instance, so it exists before
    ''' any code opens a resource through it.
    ''' </summary>
    Dim ConnessioneSpectrum As New Ivi.Visa.Interop.FormattedIO488
    Dim msgSpectrum As Ivi.Visa.Interop.IMessage
    Dim idSpectrum As String
    Dim rispostaSpectrum As String

    Dim misuraSpectrum As Decimal
    Dim refSpectrum As Decimal

    ''' <summary>
    ''' Unlike the Spectrum and Network pairs, the Field manager and connection have no New. They
    ''' stay Nothing until assigned, so using them before that throws a NullReferenceException.
    ''' </summary>
    Dim rmField As Ivi.Visa.Interop.ResourceManager
    Dim ConnessioneField As Ivi.Visa.Interop.FormattedIO488
    Dim msgField As Ivi.Visa.Interop.IMessage
    Dim idField As String
    Dim rispostaField As String

    Dim rmNetwork As New Ivi.Visa.Interop.ResourceManager
    Dim ConnessioneNetwork As New Ivi.Visa.Interop.FormattedIO488
    Dim msgNetwork As Ivi.Visa.Interop.IMessage
    Dim idNetwork As String
    Dim rispostaNetwork As String
    Dim misuraNetwork As Decimal
    Dim refNetwork As Decimal

    ''' <summary>
    ''' This flag and the other Boolean flags below start as False for every new form instance.
    ''' </summary>
    Dim semaforoCAL As Boolean

    ''' <summary>
    ''' There are nine offsets, spaced 31 apart and starting at 1, so the last entry is 1 + 31 × 8 =
    ''' 249.
    ''' </summary>
    Dim ElencoOffset() As UShort = {1, 32, 63, 94, 125, 156, 187, 218, 249}

    ' Struttura del buffer dati
    Public buffer_DEFAULT() As UShort = Enumerable.Range(0, 280).Select(Function(i) CUShort(If(i = 0, &H79, 0))).ToArray()
    Public buffer1_INT() As UShort          ' copia di backup del DSP (parametri letti dal DSP con firma)
    Public buffer2_INT() As UShort          ' copia dei valori correnti del DSP gestiti dalla GUI
    ''' <summary>
    ''' These Byte buffers have no initializer, so they are Nothing until they are sized and filled.
    ''' </summary>
    Dim buffer1() As Byte
    Dim buffer2() As Byte
    Dim buffer_ATTENUATORI() As UShort

    Dim loaded_dsp As Boolean

    Dim testo_collaudo As String
    Dim testo_pidusb As String

    Dim testo_collaudo_split1() As String
    Dim testo_collaudo_split2() As String
    Dim testo_pidusb_split1() As String
    Dim testo_pidusb_split2() As String
    Dim pidUSBcercatoHEX As String
    Dim pidUSBcercato As UInt32
    Dim passo_salvato As UInt16

    Dim EnableTrackbar As Boolean

    Dim Connected_Spectrum As Boolean                   'variabile che contiene lo stato Connesso(True) o Non connnesso(False)
    Dim Connected_Network As Boolean                    'variabile che contiene lo stato Connesso(True) o Non connnesso(False)
    Dim Connected_Field As Boolean                      'variabile che contiene lo stato Connesso(True) o Non connnesso(False)

    ''' <summary>
    ''' DataInizio and DataFine start at Date.MinValue, and TempoTrascorso starts at TimeSpan.Zero,
    ''' until values are assigned.
    ''' </summary>
    Dim DataInizio As Date
    Dim DataFine As Date
    Dim TempoTrascorso As TimeSpan

    Dim StringaStorico As String
    Dim semaforoStorico As Boolean
    Dim semaforoPWMorATTEN As Boolean

    ''' <summary>
    ''' These arrays are Nothing rather than empty until assigned, so indexing them or running For
    ''' Each over them first throws.
    ''' </summary>
    Dim ElencoHWaccettati() As String
    Dim LastSerialNumbers() As String

End Class
