''' <summary>
''' Prompts for an LCN of up to three digits and returns it through VarGlobali.LCNimpostato before
''' closing. The load handler sets the header text for the chosen language and focuses the text box.
''' The key handler builds the number one digit at a time and accepts it on Return, while Pulsante1
''' cancels by storing "0".
''' </summary>
Public Class FormDTS200_LCN

    Private Sub FormLCN_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If VarGlobali.language = "ITA" Then
            TextBoxHeader.Text = "SELEZIONA LCN E PREMI INVIO"
        Else
            TextBoxHeader.Text = "SELECT LCN AND PRESS RETURN"
        End If
        TextBoxLCN.Select()
    End Sub

    Private Sub Pulsante1_EventoControlloIN(ByVal sender As Object) Handles Pulsante1.EventoControlloIN
        Cursor = Cursors.Hand
    End Sub

    Private Sub Pulsante1_EventoControlloOUT(ByVal sender As Object) Handles Pulsante1.EventoControlloOUT
        Cursor = Cursors.Default
    End Sub


    Private Sub Pulsante1_EventoPulsantePremuto(ByVal sender As Object) Handles Pulsante1.EventoPulsantePremuto
        ' Cancelling stores "0" instead of keeping the earlier value, so the caller reads zero
        ' after the form is dismissed.
        VarGlobali.LCNimpostato = CStr(0)
        Me.Close()
    End Sub

    Private Sub TextBoxLCN_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxLCN.KeyPress

        Select Case e.KeyChar
            Case ChrW(Keys.Back)
                If TextBoxLCN.Text.Length > 0 Then
                    ' Backspace drops only the last character, so "12" becomes "1".
                    TextBoxLCN.Text = TextBoxLCN.Text.Remove(TextBoxLCN.Text.Length - 1, 1)
                End If
            Case ChrW(Keys.Return)
                ' The text holds at most three digits, so any non-empty value such as "042"
                ' compares as 42 and falls within 0 to 999. An empty box shows the error instead.
                If TextBoxLCN.Text <> "" AndAlso (TextBoxLCN.Text >= 0 And TextBoxLCN.Text <= 999) Then
                    VarGlobali.LCNimpostato = TextBoxLCN.Text
                    Me.Close()
                Else
                    If VarGlobali.language = "ITA" Then
                        MsgBox("NUMERO NON VALIDO.", MsgBoxStyle.Exclamation, "ERRORE")
                    Else
                        MsgBox("NOT A VALID NUMBER.", MsgBoxStyle.Exclamation, "ERRORE")
                    End If
                    TextBoxLCN.Text = ""
                End If
            Case "0"c To "9"c
                ' The length cap enforces the three-digit limit, so a fourth digit typed after
                ' "123" is ignored.
                If TextBoxLCN.Text.Length < 3 Then
                    TextBoxLCN.AppendText(e.KeyChar)
                End If
        End Select
    End Sub


End Class
