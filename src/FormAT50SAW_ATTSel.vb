''' <summary>
''' Lets the user pick an attenuation on a trackbar and hand it to the main form. OK raises
''' ModificaOK, copies the trackbar value into FormAT50SAW_Main.ATTSEL.VALUE and closes; Cancel just
''' closes. Hovering either button shows a hint in TextBoxMSG.
''' </summary>
Public Class FormAT50SAW_ATTSel

    Private Sub ButtonCANCEL_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCANCEL.MouseEnter, ButtonOK.MouseEnter
        ' sender is typed Object, so FlatStyle is set late-bound, which works because only the two
        ' buttons are wired here.
        sender.FlatStyle = FlatStyle.Popup
        If sender Is ButtonOK Then
            TextBoxMSG.Text = TestoLingua.T_SET
        ElseIf sender Is ButtonCANCEL Then
            TextBoxMSG.Text = TestoLingua.T_BACK
        End If

    End Sub

    Private Sub ButtonCANCEL_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.MouseLeave, ButtonCANCEL.MouseLeave
        sender.FlatStyle = FlatStyle.Flat
        If sender Is ButtonOK Then
            TextBoxMSG.Text = ""
        ElseIf sender Is ButtonCANCEL Then
            TextBoxMSG.Text = ""
        End If
    End Sub

    Private Sub ButtonCANCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCANCEL.Click
        ' Closing here leaves ModificaOK and ATTSEL untouched.
        Me.Close()
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        ModificaOK = True
        With FormAT50SAW_Main
            .ATTSEL.VALUE = TrackBarAtten.Value
        End With
        Me.Close()
    End Sub

    Private Sub FormAT50SAW_ATTSel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBoxMSG.Text = ""
        ButtonOK.Image = Immagini.IMG_OK
        ButtonCANCEL.Image = Immagini.IMG_RESET
    End Sub

    Private Sub TrackBarAtten_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarAtten.Scroll
        ' A value of 10 shows as "-10dB". The label updates only on Scroll, not on load.
        TextBoxAtten.Text = "-" & TrackBarAtten.Value & "dB"

    End Sub
End Class
