' Designer-side part of the main form: it releases the form's component container when the form is
' disposed, and it declares the controls, dialogs, timers and serial port that the rest of the
' class drives. Because they are declared WithEvents, methods marked Handles can receive their
' events. The controls are grouped into boxes for incoming data, outgoing data, services and an
' easy-setup panel with a track bar, plus a combo box in its own group and a tree view. The last
' fields hold the tree font and node, two state values typed from VarGlobali, the meter rectangle
' and Boolean flags that start False.
Imports System.IO.Ports
Imports System.Threading
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports Newtonsoft.Json
Imports System.Runtime.Serialization.Formatters.Binary


Imports Microsoft.Win32

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormDTS200_Main
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose (disposing is True) and only
        ' if the designer created a container, so a call from the finalizer skips this step.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Form disposal runs in every case, after the components, so the form's own
        ' resources are freed even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PictureBoxBandOUT As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxLockIN As System.Windows.Forms.TextBox
    Friend WithEvents PictureBoxPowerIN As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBoxCHout As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxCHOUT As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLockOUT As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxDataIN As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxDataOUT As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxCNIN As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPowerIN As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBandOUT As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxServizi As System.Windows.Forms.GroupBox
    Friend WithEvents PulsanteScan As LEM_Controls.Pulsante
    Friend WithEvents PulsanteRemux As LEM_Controls.Pulsante
    Friend WithEvents GroupBoxEasy As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TrackBarCOFDM As System.Windows.Forms.TrackBar
    Friend WithEvents PulsanteWizard As LEM_Controls.Pulsante
    Friend WithEvents TextBoxEasy As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents PulsanteRefreshIN As LEM_Controls.Pulsante
    Friend WithEvents PulsanteRefreshOUT As LEM_Controls.Pulsante
    Friend WithEvents TextBoxIN As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxOUT As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxServ As System.Windows.Forms.TextBox
    Friend WithEvents ButtonWizard As System.Windows.Forms.Button
    Friend WithEvents PulsanteReadIN As LEM_Controls.Pulsante
    Friend WithEvents PulsanteReadOUT As LEM_Controls.Pulsante
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    ''' <summary>
    ''' PortaSeriale is used here instead of the stock SerialPort type, and WithEvents lets methods
    ''' marked Handles SerialPortDTS receive its events.
    ''' </summary>
    Friend WithEvents SerialPortDTS As PortaSeriale
    Friend WithEvents TextBox1IF As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Both timers are Windows Forms timers, so their Tick handlers run on this form's UI thread
    ''' and may touch the controls directly.
    ''' </summary>
    Friend WithEvents TimerTimeout As System.Windows.Forms.Timer
    Friend WithEvents GroupBox22KHZ As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox22KHZ As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxBitrateOUT As System.Windows.Forms.TextBox
    Friend WithEvents TimerBlink As System.Windows.Forms.Timer
    Friend WithEvents PulsanteSaveFLEX As LEM_Controls.Pulsante
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents PulsanteMANCFG As LEM_Controls.Pulsante
    Friend WithEvents TreeViewInput As System.Windows.Forms.TreeView


    ''' <summary>
    ''' No font is assigned here, so TREEFONT starts as Nothing until other code sets it.
    ''' </summary>
    Dim TREEFONT As Drawing.Font
    Dim node As TreeNode

    ''' <summary>
    ''' Neither state value is initialised here, so each holds its type's default until it is
    ''' assigned.
    ''' </summary>
    Dim STATODTS200 As VarGlobali.STATOTRANS
    Dim STATOFLEX As VarGlobali.STATOBOLLA

    ''' <summary>
    ''' The full 90x21 bar that the meters' gradient spans.
    ''' </summary>
    Dim RETTANGOLO_TOT As Rectangle = New Rectangle(0, 0, 90, 21)

    ''' <summary>
    ''' All three flags start False, the Visual Basic default for Boolean.
    ''' </summary>
    Dim SemaforoLCN, SemaforoLOCKin, SemaforoLOCKout As Boolean
    ''' <summary>
    ''' Unlike the other flags, this one is Public, so code outside the form can read or set it.
    ''' </summary>
    Public semaforoUPDATE As Boolean
    Dim ii As Integer

End Class
