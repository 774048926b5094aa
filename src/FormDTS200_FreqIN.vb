' Dialog for typing a frequency in MHz, which is written to FormDTS200_Main's IF text box. The key
' handler accepts up to four digits and handles backspace itself. On Enter it checks the value
' against 950 to 2150 before copying it and closing. Pulsante1 closes the dialog and switches the
' wait cursor.
Imports LEM_Controls
Public Class FormDTS200_FreqIN

    Private Sub FormDTSfreqin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Select Case VarGlobali.language
            Case "ITA"
                TextBoxHeader.Text = "INSERIRE FREQUENZA IN MHZ E PREMERE INVIO"
            Case Else
                TextBoxHeader.Text = "INSERT MHZ AND PRESS RETURN"
        End Select

        ' These bounds match the check made when Enter is pressed.
        TextBoxFoot.Text = "[950 <-> 2150]"
        TextBoxFreq.Select()
    End Sub

    Private Sub Pulsante1_EventoPulsantePremuto(ByVal sender As Object) Handles Pulsante1.EventoPulsantePremuto
        Me.Close()

    End Sub

    Private Sub Pulsante1_EventoControlloIN(ByVal sender As Object) Handles Pulsante1.EventoControlloIN
        Cursor = Cursors.WaitCursor

    End Sub

    Private Sub Pulsante1_EventoControlloOUT(ByVal sender As Object) Handles Pulsante1.EventoControlloOUT
        Cursor = Cursors.Default

    End Sub


    Private Sub TextBoxFreq_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxFreq.KeyPress

        Select Case e.KeyChar


            Case ChrW(Keys.Back)

                If TextBoxFreq.Text.Length > 0 Then
                    TextBoxFreq.Text = TextBoxFreq.Text.Remove(TextBoxFreq.Text.Length - 1, 1)

                End If

            Case ChrW(Keys.Enter)         '13
                ' Comparing the text with numbers converts it to a number, so "1200" passes and is
                ' copied as "1200 MHz", while "800" or "2500" shows the error and clears the box.
                ' The length test keeps an empty box from reaching that conversion.
                If TextBoxFreq.Text.Length > 0 AndAlso (TextBoxFreq.Text >= 950 And TextBoxFreq.Text <= 2150) Then

                    FormDTS200_Main.TextBox1IF.Text = TextBoxFreq.Text & " MHz"
                    Me.Close()
                Else
                    Select Case VarGlobali.language
                        Case "ITA"
                            MsgBox("NUMERO NON VALIDO.", vbOKOnly + vbExclamation, "ERRORE")
                        Case Else
                            MsgBox("NOT A VALID NUMBER.", vbOKOnly + vbExclamation, "ERRORE")
                    End Select
                    TextBoxFreq.Text = ""
                End If

            Case ChrW(Keys.D0), ChrW(Keys.D1), ChrW(Keys.D2), _
            ChrW(Keys.D3), ChrW(Keys.D4), ChrW(Keys.D5), _
            ChrW(Keys.D6), ChrW(Keys.D7), ChrW(Keys.D8), ChrW(Keys.D9)
                ' Four digits are enough to reach the 2150 upper bound.
                If TextBoxFreq.Text.Length < 4 Then
                    TextBoxFreq.AppendText(e.KeyChar)
                End If


        End Select

    End Sub
End Class
