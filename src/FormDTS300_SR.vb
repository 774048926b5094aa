''' <summary>
''' Manual symbol rate for the DTS300 input. The caller waits until the form is hidden and reads
''' VarGlobali.SRimpostato; 0 leaves its list unchanged.
''' </summary>
Public Class FormDTS300_SR

    Private Sub FormDTS300_SR_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SRimpostato = 0
        Select Case language
            Case "ITA"
                TextBoxHeader.Text = "INSERIRE SYMBOL RATE E PREMERE INVIO"
            Case Else
                TextBoxHeader.Text = "INSERT SYMBOL RATE AND PRESS RETURN"
        End Select
        TextBoxSR.Select()
    End Sub

    Private Sub TextBoxSR_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBoxSR.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            e.Handled = True
            If IsNumeric(TextBoxSR.Text) AndAlso TextBoxSR.Text >= 4000 AndAlso TextBoxSR.Text <= 40000 Then
                SRimpostato = CInt(TextBoxSR.Text)
                Me.Close()
            Else
                MsgBox("NOT A VALID NUMBER.", MsgBoxStyle.Exclamation, "ERROR")
                TextBoxSR.Text = ""
            End If
        ElseIf Not Char.IsDigit(e.KeyChar) And e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = True
        End If
    End Sub

End Class
