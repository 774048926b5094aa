''' <summary>
''' Dialog that reads a whole number from TextBoxLCN and stores it in the shared LCNimpostato. On
''' Enter, empty text stores 0 and a value from 0 to 999 is converted and stored, and either way the
''' form closes. Anything else shows a message in the current language and clears the box for
''' another try. Keystrokes other than digits and backspace are discarded.
''' </summary>
Public Class FormDTS300_LCN

    Private Sub TextBoxLCN_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBoxLCN.KeyPress

        Try
            If Asc(e.KeyChar) = 13 Then

                If TextBoxLCN.Text = "" Then
                    LCNimpostato = 0
                    Me.Close()
                ElseIf (CDbl(TextBoxLCN.Text) >= 0 And CDbl(TextBoxLCN.Text) <= 999) Then
                    Try

                        ' A fractional entry such as 12.5 passes the range check but fails here,
                        ' so it is rejected like any other invalid number.
                        LCNimpostato = System.Convert.ToInt16(TextBoxLCN.Text)
                    Catch ex As Exception
                        Throw
                    End Try

                    Me.Close()
                Else

                    Select Case language
                        Case "ITA"
                            MsgBox("NUMERO NON VALIDO.", MsgBoxStyle.Exclamation, "ERRORE")
                            Exit Select
                        Case "FRA"
                            MsgBox("NUMERO NON VALIDE", MsgBoxStyle.Exclamation, "ERREUR")
                            Exit Select
                        Case Else
                            MsgBox("NOT A VALID NUMBER.", MsgBoxStyle.Exclamation, "ERRORE")
                            Exit Select
                    End Select


                    TextBoxLCN.Text = ""

                End If

            End If

            ' Enter (13) also lands here after being handled, so it is swallowed like any other
            ' non-digit key; 8 is backspace.
            If Not IsNumeric(e.KeyChar) And Asc(e.KeyChar) <> 8 Then e.Handled = True

        Catch ex As Exception

            Select Case language
                Case "ITA"
                    MsgBox("NUMERO NON VALIDO.", MsgBoxStyle.Exclamation, "ERRORE")
                    Exit Select
                Case "FRA"
                    MsgBox("NUMERO NON VALIDE", MsgBoxStyle.Exclamation, "ERREUR")
                    Exit Select
                Case Else
                    MsgBox("NOT A VALID NUMBER.", MsgBoxStyle.Exclamation, "ERRORE")
                    Exit Select
            End Select

            TextBoxLCN.Text = ""

        End Try

    End Sub

    Private Sub FormDTS300_LCN_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Focus the box on open so typing goes straight into it.
        Me.TextBoxLCN.Select()

    End Sub
End Class
