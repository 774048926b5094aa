''' <summary>
''' Lets the user confirm or change a serial number. The box starts at the saved NSERIE_DM plus one.
''' On Enter, a value from 1 to 999999 is saved to settings, nSerieValido is set and the form
''' closes; any other entry shows "NON VALIDO" and restores the suggested value.
''' </summary>
Public Class FormDM200_NSERIE

    Private Sub FormDM200_NSERIE_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        TextBoxNSERIE.Text = (My.Settings.NSERIE_DM + 1)
    End Sub

    Private Sub FormDM200_NSERIE_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown, TextBoxNSERIE.KeyDown

        If e.KeyCode = Keys.Enter Then

            Try
                ' Convert.ToInt32 throws on empty text, non-numeric text or numbers beyond Integer
                ' range, and the Catch treats these the same as the range check.
                Dim n As Integer = Convert.ToInt32(TextBoxNSERIE.Text)
                If n < 1 Or n > 999999 Then
                    MsgBox("NON VALIDO")
                    TextBoxNSERIE.Text = (My.Settings.NSERIE_DM + 1)
                    Exit Sub
                End If
                My.Settings.NSERIE_DM = TextBoxNSERIE.Text
                My.Settings.Save()
                nSerieValido = True
                Me.Close()
            Catch ex As Exception
                MsgBox("NON VALIDO")
                TextBoxNSERIE.Text = (My.Settings.NSERIE_DM + 1)
            End Try
        End If
    End Sub


End Class
