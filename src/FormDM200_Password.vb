''' <summary>
''' Reads a numeric password of up to three digits. KeyPress filters each typed character, and Enter
''' stores the text in PasswordInseritaUtente and closes the form. Load sets the two captions
''' according to the shared language value, with English as the fallback.
''' </summary>
Public Class FormDM200_Password

    Private Sub MaskedTextBox1_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles MaskedTextBox1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Empty text becomes 0, so PasswordInseritaUtente never receives an empty string.
            If MaskedTextBox1.Text = "" Then
                PasswordInseritaUtente = 0
            Else
                PasswordInseritaUtente = MaskedTextBox1.Text
            End If
            Me.Close()
        End If
    End Sub

    Private Sub MaskedTextBox1_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles MaskedTextBox1.KeyPress
        Dim A As Short = Asc(e.KeyChar)
        ' Once three characters are present, every key except Backspace and Ctrl+X is replaced by
        ' Chr(0), which limits entry to three digits.
        If MaskedTextBox1.Text.Length > 2 And A <> 8 And A <> 24 Then A = 0

        ' Only digits (48 to 57), Backspace (8) and Ctrl+X (24) get through; any other key is
        ' replaced by Chr(0), the same as in the length check above.
        If (A < 48 Or A > 57) And Not (A = 8) And Not (A = 24) Then
            A = 0
        End If
        e.KeyChar = Chr(A)
    End Sub

    Private Sub FormDM200_Password_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        If language = "SPA" Then
            Me.TextBoxH.Text = "Contraseña"
            Me.TextBoxB.Text = "Nueva Contraseña"
        ElseIf language = "SUOMI" Then
            Me.TextBoxH.Text = "SALASANA"
            Me.TextBoxB.Text = "UUSI SALASANA"
        ElseIf language = "CESKY" Then
            Me.TextBoxH.Text = "HESLO"
            Me.TextBoxB.Text = "NOVÉ HESLO"
        Else
            Me.TextBoxH.Text = "PASSWORD"
            Me.TextBoxB.Text = "NEW PASSWORD"
        End If


    End Sub

End Class
