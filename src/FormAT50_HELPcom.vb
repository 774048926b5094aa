''' <summary>
''' Connection help for the AT50 (opened by FormAT50_Main's PulsanteHELP, which waits while it is
''' visible): how to join the PC's serial port to the device. OK hides it.
''' </summary>
Public Class FormAT50_HELPcom

    ''' <summary>
    ''' The texts are rebuilt each time the form becomes visible rather than once at load, so a
    ''' language changed while the form is hidden shows on the next opening.
    ''' </summary>
    Private Sub FormAT50_HELPcom_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Hiding also raises VisibleChanged, and this return skips rebuilding the texts in that
        ' case.
        If Not Me.Visible Then Exit Sub
        Select Case language
            Case "ITA"
                Me.Text = "INFO SU CONNESSIONE"
                ' Each step is followed by two line breaks, leaving a blank line between steps.
                LabelHelp.Text = "1) COLLEGARE LA PORTA SERIALE (RS-232) DEL PC AL DISPOSITIVO CON L'INTERFACCIA APPOSITA." & vbCrLf & vbCrLf &
                                 "2) SCEGLIERE LA PORTA COM NELL'ELENCO DELLA FINESTRA PRINCIPALE." & vbCrLf & vbCrLf &
                                 "3) METTERE IL DISPOSITIVO IN MODALITA' 'PC-P' PRIMA DI LEGGERE O SCRIVERE."
            Case "FRA"
                Me.Text = "INFOS DE CONNEXION"
                LabelHelp.Text = "1) CONNECTER LE PORT SERIE (RS-232) DE L'ORDINATEUR A L'APPAREIL AVEC L'INTERFACE ORIGINALE." & vbCrLf & vbCrLf &
                                 "2) CHOISIR LA PORTE COM DANS LA LISTE DE LA FENETRE PRINCIPALE." & vbCrLf & vbCrLf &
                                 "3) METTRE L'APPAREIL EN MODALITE 'PC-P' AVANT DE LIRE OU D'ECRIRE."
            ' Any language other than "ITA" or "FRA" gets the English texts.
            Case Else
                Me.Text = "CONNECTION INFO"
                LabelHelp.Text = "1) CONNECT THE PC SERIAL PORT (RS-232) TO THE DEVICE WITH THE RIGHT INTERFACE." & vbCrLf & vbCrLf &
                                 "2) CHOOSE THE COM PORT IN THE LIST OF THE MAIN WINDOW." & vbCrLf & vbCrLf &
                                 "3) PUT THE DEVICE IN 'PC-P' MODE BEFORE READING OR WRITING."
        End Select
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        ' Hide keeps this instance alive, so the next Show reuses it and VisibleChanged fills in
        ' the texts again.
        Me.Hide()
    End Sub

End Class
