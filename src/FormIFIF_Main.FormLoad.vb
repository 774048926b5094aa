' On load, clears the loaded flag, initializes the form, tries the HID connection with the window
' handle, then sets the flag.
Partial Public Class FormIFIF_Main
    Inherits System.Windows.Forms.Form

    Private Sub FormIFIF_Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        VarGlobali.loaded = False
        just1time = True
        unita_misura = 1  'intera potenza 1 tensione  
        InizializzaForm()
        ' Connection errors are swallowed, so loading still completes.
        Try
            ConnectToHID(Me.Handle.ToInt32)
        Catch ex As Exception

        End Try

        VarGlobali.loaded = True
    End Sub
End Class
