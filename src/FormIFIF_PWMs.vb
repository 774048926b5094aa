' Declares a Windows Forms window whose constructor builds its controls through
' InitializeComponent and whose Dispose releases the component container before the base form. It
' keeps WithEvents text boxes, labels and a button, plus form-level boolean, string, array,
' unsigned, date and time-span fields shared across the partial class.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormIFIF_PWMs
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit Dispose (disposing True); this step is
            ' skipped during finalization or when the container is Nothing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is disposed even if releasing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer


    ''' <summary>
    ''' WithEvents lets this class's methods handle these controls' events through Handles clauses.
    ''' </summary>
    Friend WithEvents TextBoxML As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLL As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents TextBoxNtent As System.Windows.Forms.TextBox
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox

    Dim loaded_sat32 As Boolean

    Dim testo_collaudo As String
    Dim testo_collaudo_split1() As String
    Dim testo_collaudo_split2() As String

    Dim passo_salvato As UInt16
    Dim EnableTrackbar As Boolean


    Dim DataInizio As Date
    Dim DataFine As Date
    Dim TempoTrascorso As System.TimeSpan
End Class
