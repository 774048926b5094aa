''' <summary>
''' Lets the user pick a start and stop channel pair for filter number ModificaF, using two track
''' bars, and writes the pick straight into the shared globals ModificaCHStart and ModificaCHStop
''' while the bars move. Load picks one of three numbering modes from My.Settings.PRODOTTO and
''' ModificaF, then turns the stored channels into bar positions. The scroll handlers turn positions
''' back into channel numbers and labels: position 0 means OFF, and position n means channel 5+(n-1)
''' with 177.5+7*(n-1) MHz in ATV40SAW/ATV450SAW mode when ModificaF &gt; 6, otherwise channel
''' 21+(n-1) with 474+8*(n-1) MHz. OK sets ModificaOK before closing, while Cancel only closes, so
''' the caller must check ModificaOK.
''' </summary>
Public Class FormCHSEL
    Private Sub FormCHSEL_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim minimo As String
        Dim massimo As String

        ' The mode test (ATV40SAW or ATV450SAW, with ModificaF above 6) is repeated in every
        ' scroll handler and must stay the same everywhere. minimo is the channel that maps to bar
        ' position 0, and Maximum limits the highest selectable position.
        If (My.Settings.PRODOTTO = "ATV40SAW" Or My.Settings.PRODOTTO = "ATV450SAW") And ModificaF > 6 Then
            minimo = 4
            massimo = 14
            TrackBarStart.Maximum = 8
            TrackBarStop.Maximum = 8
        Else
            If My.Settings.PRODOTTO.Contains("SAW") Then
                minimo = 20
                massimo = 62
                TrackBarStart.Maximum = 40
                TrackBarStop.Maximum = 40
            Else
                minimo = 20
                massimo = 71
                TrackBarStart.Maximum = 49
                TrackBarStop.Maximum = 49
            End If
        End If

        ButtonCANCEL.Image = Immagini.IMG_RESET
        ButtonOK.Image = Immagini.IMG_OK


        TextBoxMSG.Text = ""
        Select Case language
            Case "ITA"
                TextBoxFOOT.Text = "IMPOSTA IL FILTRO"
            Case "FRA"
                TextBoxFOOT.Text = "PROGRAMMATION DU FILTRE"
            Case "SPA"
                TextBoxFOOT.Text = "Establece el filtro"
            Case "SUOMI"
                TextBoxFOOT.Text = "ASETA SUODATIN"
                GroupBoxStart.Text = "ALKAA"
                GroupBoxStop.Text = "LOPPUU"
            Case Else
                TextBoxFOOT.Text = "SET THE FILTER"
        End Select

        TextBoxF.Text = "F" & ModificaF
        ' The stored channel minus minimo must fall between 0 and the bar's Maximum, or setting
        ' Value throws. For example, ModificaCHStart 25 in the default mode gives position 5.
        TrackBarStart.Value = CInt(VarGlobali.ModificaCHStart - minimo)
        TrackBarStop.Value = CInt(VarGlobali.ModificaCHStop - minimo)

        ' The Start position alone decides OFF here, so a nonzero stored Stop is still shown as
        ' OFF when Start is 0.
        If TrackBarStart.Value < 1 Then
            TextBoxStart.Text = "OFF"
            TextBoxStop.Text = "OFF"
        Else
            If (My.Settings.PRODOTTO = "ATV40SAW" Or My.Settings.PRODOTTO = "ATV450SAW") And ModificaF > 6 Then
                ' 4+Value gives the same channel as the scroll handlers' 5+(Value-1). For example,
                ' position 3 shows "E7 - 191.5 MHz".
                TextBoxStart.Text = "E" & (4 + TrackBarStart.Value).ToString & " - " & (177.5 + 7 * (TrackBarStart.Value - 1)).ToString & " MHz"
                TextBoxStop.Text = "E" & (4 + TrackBarStop.Value).ToString & " - " & (177.5 + 7 * (TrackBarStop.Value - 1)).ToString & " MHz"
            Else
                ' For example, position 3 shows "E23 - 490 MHz" (474+8*2).
                TextBoxStart.Text = "E" & (20 + (TrackBarStart.Value)).ToString & " - " & (474 + 8 * (TrackBarStart.Value - 1)).ToString & " MHz"
                TextBoxStop.Text = "E" & (20 + TrackBarStop.Value).ToString & " - " & (474 + 8 * (TrackBarStop.Value - 1)).ToString & " MHz"
            End If
        End If
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        ' The globals were already updated while scrolling, and this flag is the only thing that
        ' tells the caller the choice was accepted.
        ModificaOK = True
        Me.Close()
    End Sub

    Private Sub ButtonOK_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.MouseEnter
        Me.Cursor = Cursors.Hand
        ButtonOK.FlatStyle = FlatStyle.Popup
        Select Case language
            Case "ITA"
                TextBoxMSG.Text = "OK"
                TextBoxFOOT.Text = "IMPOSTA SELEZIONE"
            Case "FRA"
                TextBoxMSG.Text = "OK"
                TextBoxFOOT.Text = "ACCEPTER"
            Case "SPA"
                TextBoxMSG.Text = "OK"
                TextBoxFOOT.Text = "Aceptar"
            Case "SUOMI"
                TextBoxMSG.Text = "OK"
                TextBoxFOOT.Text = "ASETA"
            Case Else
                TextBoxMSG.Text = "OK"
                TextBoxFOOT.Text = "ACCEPT SETTING"
        End Select
    End Sub


    ''' <summary>
    ''' This handler also runs when the mouse leaves Cancel, next to ButtonCANCEL_MouseLeave. That
    ''' is what clears TextBoxMSG for Cancel.
    ''' </summary>
    Private Sub ButtonOK_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.MouseLeave, ButtonCANCEL.MouseLeave
        Me.Cursor = Cursors.Default
        ButtonOK.FlatStyle = FlatStyle.Flat
        TextBoxFOOT.Text = ""
        TextBoxMSG.Text = ""
    End Sub

    Private Sub ButtonCANCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCANCEL.Click
        Me.Close()
    End Sub

    Private Sub ButtonCANCEL_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCANCEL.MouseEnter
        Me.Cursor = Cursors.Hand
        ButtonCANCEL.FlatStyle = FlatStyle.Popup
        Select Case language
            Case "ITA"
                TextBoxMSG.Text = "ESCI"
                TextBoxFOOT.Text = "ANNULLA MODIFICHE"
            Case "FRA"
                TextBoxMSG.Text = "SORTIE"
                TextBoxFOOT.Text = "ANNULLER"
            Case "SPA"
                TextBoxMSG.Text = "Salir"
                TextBoxFOOT.Text = "Cancelar"
            Case "SUOMI"
                TextBoxMSG.Text = "POISTU"
                TextBoxFOOT.Text = "PERUUTA MUUTOKSET"
            Case Else
                TextBoxMSG.Text = "EXIT"
                TextBoxFOOT.Text = "DISCARD SETTING"
        End Select
    End Sub

    Private Sub ButtonCANCEL_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCANCEL.MouseLeave
        Me.Cursor = Cursors.Default
        ButtonCANCEL.FlatStyle = FlatStyle.Flat
        TextBoxFOOT.Text = ""
    End Sub

    Private Sub TrackBarStart_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBarStart.Scroll
        ' Moving Start collapses the range onto one channel, so Stop always restarts from Start
        ' and is then widened with its own bar.
        TrackBarStop.Value = TrackBarStart.Value

        If TrackBarStart.Value = 0 Then
            TextBoxStart.Text = "OFF"
        Else
            If (My.Settings.PRODOTTO = "ATV40SAW" Or My.Settings.PRODOTTO = "ATV450SAW") And ModificaF > 6 Then
                TextBoxStart.Text = "E" & (5 + (TrackBarStart.Value - 1)).ToString & " - " & (177.5 + 7 * (TrackBarStart.Value - 1)).ToString & " MHz"
            Else
                TextBoxStart.Text = "E" & (21 + (TrackBarStart.Value - 1)).ToString & " - " & (474 + 8 * (TrackBarStart.Value - 1)).ToString & " MHz"
            End If
        End If

        If (My.Settings.PRODOTTO = "ATV40SAW" Or My.Settings.PRODOTTO = "ATV450SAW") And ModificaF > 6 Then
            ' At position 0 the formula still runs and stores minimo (4 here, 20 in the other
            ' modes) in both globals, and the label shows OFF.
            ModificaCHStart = 5 + (TrackBarStart.Value - 1)
            ModificaCHStop = 5 + (TrackBarStop.Value - 1)
        Else
            ModificaCHStart = 21 + (TrackBarStart.Value - 1)
            ModificaCHStop = 21 + (TrackBarStop.Value - 1)
        End If
        TextBoxStop.Text = TextBoxStart.Text
    End Sub

    Private Sub TrackBarStop_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBarStop.Scroll
        ' minimo is the channel stored for Stop when the filter is OFF, and it matches the values
        ' used in Load.
        Dim minimo As String, massimo As String
        Dim differenzaCanali As Byte
        If (My.Settings.PRODOTTO = "ATV40SAW" Or My.Settings.PRODOTTO = "ATV450SAW") And ModificaF > 6 Then
            minimo = 4
            massimo = 14
        Else
            If My.Settings.PRODOTTO.Contains("SAW") Then
                minimo = 20
                massimo = 62
            Else
                minimo = 20
                massimo = 71
            End If
        End If

        ' Stop cannot be set while Start is OFF. It is forced back to 0 and the handler returns
        ' before the range clamp.
        If TrackBarStart.Value = 0 Then
            TrackBarStop.Value = 0
            TextBoxStop.Text = "OFF"
            ModificaCHStop = minimo
            Exit Sub
        Else
            ' This sets the widest allowed distance from Start to Stop: 6 by default, and 5 for
            ' AF35510LV01 unless VERSIONE is "VALDANEX". The SAW check below overrides that with 5
            ' for any SAW product, and with 3 in the ATV40SAW/ATV450SAW mode.
            If My.Settings.PRODOTTO = "AF35510LV01" Then
                If VERSIONE = "VALDANEX" Then
                    differenzaCanali = 6
                Else
                    differenzaCanali = 5
                End If
            Else
                differenzaCanali = 6
            End If
            If My.Settings.PRODOTTO.Contains("SAW") Then
                differenzaCanali = 5
                If (My.Settings.PRODOTTO = "ATV40SAW" Or My.Settings.PRODOTTO = "ATV450SAW") And ModificaF > 6 Then
                    differenzaCanali = 3
                End If
            End If
            ' Stop is kept between Start and Start+differenzaCanali. For example, with Start 4, a
            ' drag to 12 and a distance of 6, Stop becomes 10.
            If TrackBarStop.Value > (TrackBarStart.Value + differenzaCanali) Then
                TrackBarStop.Value = TrackBarStart.Value + differenzaCanali
            Else
                If TrackBarStop.Value < TrackBarStart.Value Then
                    TrackBarStop.Value = TrackBarStart.Value
                End If
            End If
        End If

        If (My.Settings.PRODOTTO = "ATV40SAW" Or My.Settings.PRODOTTO = "ATV450SAW") And ModificaF > 6 Then
            ModificaCHStop = 5 + (TrackBarStop.Value - 1)
            TextBoxStop.Text = "E" & (5 + (TrackBarStop.Value - 1)).ToString & " - " & (177.5 + 7 * (TrackBarStop.Value - 1)).ToString & " MHz"
        Else
            ' Continuing the example, position 10 stores channel 30 and shows "E30 - 546 MHz"
            ' (474+8*9).
            ModificaCHStop = 21 + (TrackBarStop.Value - 1)
            TextBoxStop.Text = "E" & (21 + (TrackBarStop.Value - 1)).ToString & " - " & (474 + 8 * (TrackBarStop.Value - 1)).ToString & " MHz"
        End If
    End Sub

End Class
