''' <summary>
''' Shown by FormDTS200_Main while it waits for the device's reply; closed when the reply (or the
''' timeout) has come.
''' </summary>
Public Class FormDTS200_Wait

    Private Sub FormDTS200_Wait_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If VarGlobali.language = "ITA" Then
            LabelWait.Text = "ATTENDERE..."
        Else
            LabelWait.Text = "PLEASE WAIT..."
        End If
    End Sub

End Class
