''' <summary>
''' Wait dialog for serial transfers; its button hides the form, not closes it.
''' </summary>
Public Class FormAT50_WaitCOM

    Private Sub ButtonGo_Click(sender As Object, e As System.EventArgs) Handles ButtonGo.Click
        Me.Hide()
    End Sub
End Class
