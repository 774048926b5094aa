''' <summary>
''' Hides the form on Button1 instead of closing it.
''' </summary>
Public Class FormIFIF_SceltaCFG


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Visible = False
    End Sub
End Class
