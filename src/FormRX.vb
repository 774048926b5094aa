''' <summary>
''' Empties TextBoxRX when the form loads; clicking Button1 empties it again and sets Label1 to
''' zero.
''' </summary>
Public Class FormRX

    Private Sub FormRX_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TextBoxRX.Text = ""
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        TextBoxRX.Text = ""
        ' The integer 0 is implicitly converted to the label text "0".
        Label1.Text = 0
    End Sub
End Class
