Imports System.Windows.Forms.Control
Imports System.Threading
Imports System.IO.Ports
Imports System.Drawing.Printing
Imports Newtonsoft.Json

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormAT50_Main
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ' Configurazione modalita
    Private Configurazione As VarGlobali.ConfigAT50
    ''' <summary>
    ''' Read once, when the form instance is built and before the constructor body runs. Later
    ''' assignments to Configurazione fields do not update these entries. There are three entries
    ''' per group, in the order Fns, Fne, An, so group n starts at index (n-1)*3. Group 4 starts at
    ''' 9, and group 10 takes indexes 27 to 29, giving 30 entries in all.
    ''' </summary>
    Public ElencoCFG() As Object = {Configurazione.F1s, Configurazione.F1e, Configurazione.A1, _
                                    Configurazione.F2s, Configurazione.F2e, Configurazione.A2, _
                                    Configurazione.F3s, Configurazione.F3e, Configurazione.A3, _
                                    Configurazione.F4s, Configurazione.F4e, Configurazione.A4, _
                                    Configurazione.F5s, Configurazione.F5e, Configurazione.A5, _
                                    Configurazione.F6s, Configurazione.F6e, Configurazione.A6, _
                                    Configurazione.F7s, Configurazione.F7e, Configurazione.A7, _
                                    Configurazione.F8s, Configurazione.F8e, Configurazione.A8, _
                                    Configurazione.F9s, Configurazione.F9e, Configurazione.A9, _
                                    Configurazione.F10s, Configurazione.F10e, Configurazione.A10}

    Dim ToolTipY As New ToolTip

    ' The 43-byte AT50 record: 'P'/'p' header, then the 42 configuration bytes
    Dim Record(42) As Byte

    ''' <summary>
    ''' Field initializers such as ElencoCFG and ToolTipY have already run by this point. The
    ''' controls only exist after InitializeComponent, so code that touches them must come after
    ''' this call.
    ''' </summary>
    Public Sub New()
        ' The designer's "COM1" selects itself in InitializeComponent: a loaded flag left True by an
        ' earlier window would save it over the chosen port
        loaded = False
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose call, because disposing is
        ' False when called from the finalizer. components stays Nothing if no designer component
        ' was registered, and this check skips that case.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths so the base form always releases its window handle and its own
        ' resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
