''' <summary>
''' Picks one of the services enabled in the DTS300 (low-priority stream or multi-audio service).
''' The caller waits until the form is hidden and then looks up VarGlobali.LOWPRI_SERV by name;
''' "0" means nothing was chosen.
''' </summary>
Public Class FormDTS300_LowPri

    Private Sub FormDTS300_LowPri_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LOWPRI_SERV = "0"
        Select Case language
            Case "ITA"
                TextBoxHeader.Text = "SELEZIONA SERVIZIO A BASSA PRIORITA'"
            Case "FRA"
                TextBoxHeader.Text = "SELECTIONNER LE SERVICE A BASSE PRIORITE"
            Case Else
                TextBoxHeader.Text = "SELECT LOW PRIORITY SERVICE"
        End Select
        ListBoxServ.Items.Clear()
        For i = 0 To 31
            If SERVIZI_FLEX(i).NAME <> "" Then ListBoxServ.Items.Add(SERVIZI_FLEX(i).NAME)
        Next
    End Sub

    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click, ListBoxServ.DoubleClick
        If ListBoxServ.SelectedItem IsNot Nothing Then LOWPRI_SERV = ListBoxServ.SelectedItem
        Me.Close()
    End Sub

End Class
