''' <summary>
''' Collects a symbol rate typed into TextBoxSR and hands it to the main form's ComboBoxSRIN, with
''' prompts in Italian or English depending on the shared language setting. The key handler builds
''' the text itself: digits are appended, Backspace trims, and Return validates the value against
''' 4000–40000. An accepted value is added and selected in the main combo, and the form closes. A
''' rejected value shows a message and clears the box. Pulsante1 closes the form without changing
''' anything and switches the cursor while the pointer is over it.
''' </summary>
Public Class FormDTS200_SR

    Private Sub FormSR_DTS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Select Case language
            Case "ITA"

                TextBoxHeader.Text = "INSERIRE SYMBOL RATE E PREMERE INVIO"

            Case Else

                TextBoxHeader.Text = "INSERT SYMBOL RATE AND PRESS RETURN"

        End Select
        ' The range shown here matches the limits checked when Return is pressed.
        TextBoxFoot.Text = "[4000 <-> 40000]"

        TextBoxSR.Select()

    End Sub

    Private Sub Pulsante1_EventoPulsantePremuto(sender As Object) Handles Pulsante1.EventoPulsantePremuto

        Me.Close()

    End Sub

    Private Sub Pulsante1_EventoControlloIN(sender As Object) Handles Pulsante1.EventoControlloIN
        Me.Cursor = Cursors.WaitCursor
    End Sub

    Private Sub Pulsante1_EventoControlloOUT(sender As Object) Handles Pulsante1.EventoControlloOUT
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub TextBoxFreq_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBoxSR.KeyPress
        'SR min=4000 symb/s
        'SR max=40000 symb/s

        Select Case e.KeyChar

            Case ChrW(Keys.Back)

                If TextBoxSR.Text.Length > 0 Then
                    ' Backspace is handled by hand by dropping the last character, and empty text
                    ' is left as it is.
                    TextBoxSR.Text = TextBoxSR.Text.Remove(TextBoxSR.Text.Length - 1, 1)
                End If

            Case ChrW(Keys.Return)

                ' IsNumeric runs first and AndAlso short-circuits, so the string is compared as a
                ' number only when it is numeric; for example "3999" fails and "12000" passes.
                If IsNumeric(TextBoxSR.Text) AndAlso TextBoxSR.Text >= 4000 AndAlso TextBoxSR.Text <= 40000 Then

                    If Not FormDTS200_Main.ComboBoxSRIN.Items.Contains(TextBoxSR.Text) Then FormDTS200_Main.ComboBoxSRIN.Items.Add(TextBoxSR.Text)
                    FormDTS200_Main.ComboBoxSRIN.SelectedItem = TextBoxSR.Text
                    ' Removing and re-adding "MAN" keeps it as the last item after a new rate is
                    ' appended.
                    FormDTS200_Main.ComboBoxSRIN.Items.Remove("MAN")
                    FormDTS200_Main.ComboBoxSRIN.Items.Add("MAN")
                    Me.Close()
                Else
                    Select Case language
                        Case "ITA"

                            MsgBox("NUMERO NON VALIDO.", MsgBoxStyle.Exclamation, "ERRORE")

                        Case Else

                            MsgBox("NOT A VALID NUMBER.", MsgBoxStyle.Exclamation, "ERRORE")
                    End Select

                    TextBoxSR.Text = ""
                End If

            Case "0"c To "9"c
                ' The five-digit cap still allows 40000, and any key other than digits, Backspace
                ' and Return is ignored here.
                If TextBoxSR.Text.Length < 5 Then
                    TextBoxSR.AppendText(e.KeyChar)
                End If

        End Select
    End Sub

End Class
