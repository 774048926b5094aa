Imports System.ComponentModel
Imports System.Configuration.Install


''' <summary>
''' RunInstaller(True) lets installutil and setup custom actions find this class. Install only calls
''' the base, which runs child installers and saves state for rollback.
''' </summary>
<RunInstaller(True)> Public Class InstallerLEM
    Inherits System.Configuration.Install.Installer

    Public Sub New()
        MyBase.New()

    End Sub

    'Installer esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione componenti
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione componenti.
    'Può essere modificata in Progettazione componenti.
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
    End Sub

    Public Overrides Sub Install(ByVal stateSaver As System.Collections.IDictionary)
        MyBase.Install(stateSaver)
    End Sub

End Class
