' Builds and sends the device configuration, changes the password and runs the filter
' auto-selection and auto-levelling, all on the main form. Most device actions follow the same
' path: LeggiDati reads the device under TimerTimeout, an optional password check, then
' SETUP-style edits to AT50SAW followed by SCRIVI_CONFIG. AT50SAW is the working configuration and
' AT50COPY is a snapshot taken by SALVA_E_AGGIORNA; a No answer or the end of a levelling run puts
' AT50COPY back. Child forms are shown modelessly and awaited with Application.DoEvents loops, so
' click handlers stay active while they wait.
Imports DORLANIX.ModuleUSB
Partial Public Class FormAT50SAW_Main
    Inherits System.Windows.Forms.Form

    Public Sub SetupCONFIG()
        ' Serialises AT50SAW into Configurazione one character per byte, in this fixed order.
        ' Before the optional tail the string is 58 characters: 6 + 2 + 8 + 3×10 + 8 single values
        ' + 4 filler.
        Configurazione = ""
        For n = 0 To 5
            Configurazione = Configurazione & ChrW(AT50SAW.TELEALIM(n))
        Next
        Configurazione = Configurazione & ChrW(AT50SAW.CFG) & ChrW(AT50SAW.SUPPLY24)
        For n = 0 To 7
            Configurazione = Configurazione & ChrW(AT50SAW.ATTENUATORI(n))
        Next
        For n = 0 To 9
            Configurazione = Configurazione & ChrW(AT50SAW.STARTCH(n))
        Next
        For n = 0 To 9
            Configurazione = Configurazione & ChrW(AT50SAW.STOPCH(n))
        Next
        For n = 0 To 9
            Configurazione = Configurazione & ChrW(AT50SAW.ATTENCH(n))
        Next


        ' Each password goes low byte first, then high byte; for example 0x1234 gives ChrW(&H34)
        ' then ChrW(&H12).
        Configurazione = Configurazione & ChrW(AT50SAW.AUTOLEVELING) & ChrW(AT50SAW.PSWUSER And 255) & ChrW((AT50SAW.PSWUSER >> 8)) & ChrW(AT50SAW.PSWGLOBAL And 255) & ChrW((AT50SAW.PSWGLOBAL >> 8)) & ChrW(AT50SAW.SATtelealim) & ChrW(AT50SAW.SATcfg) & ChrW(AT50SAW.ATT20DB) & "ÿÿÿÿ"


        ' Only products whose setting contains one of these codes get three more filler characters
        ' and the LTE band byte, making the string 62 characters.
        If My.Settings.PRODOTTO.Contains("ATN406SAW") Or My.Settings.PRODOTTO.Contains("AT407SAW") Or My.Settings.PRODOTTO.Contains("AT50SAW5510") Or My.Settings.PRODOTTO.Contains("AT50SAW556") Or My.Settings.PRODOTTO.Contains("CAP510") Then
            Configurazione = Configurazione & "ÿÿÿ" & ChrW(AT50SAW.LTE)
        End If

    End Sub

    Private Sub ButtonPSW_Click(sender As System.Object, e As System.EventArgs) Handles ButtonPSW.Click
        'IMPOSTA PSW    
        If DeviceConnesso Then 'CASO B: DA PC
            ' Disables the form and starts TimerTimeout around LeggiDati; Semaforo_ErroreUSB left
            ' False afterwards is taken as a good read.
            Me.Enabled = False
            Me.UseWaitCursor = True
            FormWait.Show()
            Semaforo_ErroreUSB = False
            Me.TimerTimeout.Start()
            LeggiDati()
            Me.TimerTimeout.Stop()
            If Semaforo_ErroreUSB = False Then
                ' A stored user password of zero means no password is set, so the change goes
                ' ahead without asking.
                If AT50SAW.PSWUSER <> 0 Then
                    FormWait.Visible = False
                    FormDM200_Password.Show()
                    ' Show is modeless, so this DoEvents loop holds the handler until the password
                    ' form hides itself and PasswordInseritaUtente is filled in.
                    Do While FormDM200_Password.Visible
                        Application.DoEvents()
                    Loop
                    FormWait.Visible = True
                    ' Either the user password or the global password read from the device unlocks
                    ' the change.
                    If PasswordInseritaUtente = AT50SAW.PSWUSER Or PasswordInseritaUtente = AT50SAW.PSWGLOBAL Then
                        OK_SCRIVI_NEWPSW()
                    Else
                        MsgBox(T_WRONGPSW, MsgBoxStyle.Exclamation, "")
                    End If
                Else
                    OK_SCRIVI_NEWPSW()
                End If
            Else
                MsgBox(T_NORISPOSTA, MsgBoxStyle.Exclamation, "")
            End If
            FormWait.Close()
            Me.UseWaitCursor = False
            Me.Enabled = True
        Else
            MsgBox(T_DISCONNECTED, MsgBoxStyle.Exclamation, "")
        End If


    End Sub
    Private Sub OK_SCRIVI_NEWPSW()
        FormWait.Visible = False
        ' TextBoxB is shown for this second prompt, the one that enters the new password.
        FormDM200_Password.TextBoxB.Visible = True
        FormDM200_Password.Show()
        Do While FormDM200_Password.Visible
            Application.DoEvents()
        Loop
        FormWait.Visible = True
        ' The entered value replaces only PSWUSER; SCRIVI_CONFIG then sends the whole
        ' configuration with it.
        AT50SAW.PSWUSER = PasswordInseritaUtente
        SCRIVI_CONFIG()

    End Sub

    Private Sub ButtonLVL_Click(sender As System.Object, e As System.EventArgs) Handles ButtonLVL.Click

        ' Set only when the read succeeded and the password check passed or was not needed.
        Dim PROCEDI As Boolean = False
        If DeviceConnesso Then 'CASO B: DA PC
            Me.Enabled = False
            Me.UseWaitCursor = True
            FormWait.Show()
            Semaforo_ErroreUSB = False
            Me.TimerTimeout.Start()
            LeggiDati()
            Me.TimerTimeout.Stop()
            If Semaforo_ErroreUSB = False Then
                If AT50SAW.PSWUSER <> 0 Then
                    FormWait.Visible = False
                    FormDM200_Password.Show()
                    Do While FormDM200_Password.Visible
                        Application.DoEvents()
                    Loop
                    FormWait.Visible = True
                    If PasswordInseritaUtente = AT50SAW.PSWUSER Or PasswordInseritaUtente = AT50SAW.PSWGLOBAL Then
                        PROCEDI = True
                    Else
                        MsgBox(T_WRONGPSW, MsgBoxStyle.Exclamation, "")
                    End If
                Else
                    PROCEDI = True
                End If
            Else
                MsgBox(T_NORISPOSTA, MsgBoxStyle.Exclamation, "")
            End If

            FormWait.Close()
            Me.UseWaitCursor = False
            Me.Enabled = True

            ' The form is re-enabled before this block, so the levelling dialogs run on an active
            ' main form. Any exception inside restores the panel and is reported to the user.
            If PROCEDI Then

                Try
                    Dim INIZIA As MsgBoxResult
                    INIZIA = MsgBox(T_ALEVSTART, MsgBoxStyle.OkCancel, "")
                    If INIZIA = MsgBoxResult.Ok Then

                        ' Sets up the graph scale and colour limits, then SALVA_E_AGGIORNA(True,
                        ' True) snapshots the device into AT50COPY before clearing the display.
                        If DEBUG Then
                            Panel1.Visible = False
                            PassoPxCh = 20
                            Divisore = 3
                            LimiteRosso = 100
                            Limitegiallo = 300
                            LimiteVerde = 810
                            LimiteSetpoint = 0
                            BoxGrafico.Location = anchorG
                            BoxGrafico.Size = sizeG
                            BoxGrafico.Visible = True

                            AnnullaAutoSel = False
                            SALVA_E_AGGIORNA(True, True)

                            ' Draws the frame 10 pixels smaller than the graph size, starting at
                            ' offset 2.
                            OGr.DrawRectangle(Pens.Black, 2, 2, sizeG.X - 10, sizeG.Y - 10)

                        End If

                        If DEBUG Then
                            CHIEDI_SU_GRAFICO(T_AUTOSELECTION, False)
                            If DialogMsgBOX.DialogResult = Windows.Forms.DialogResult.Yes Then
                                DialogMsgBOX.TextBoxMsg.Text = ""
                                DialogMsgBOX.ButtonAnnulla.Visible = True
                                DialogMsgBOX.ButtonAnnulla.Text = "CANCEL"
                                DialogMsgBOX.BackColor = Color.DimGray
                                DialogMsgBOX.TextBoxMsg.BackColor = Color.DimGray
                                ' The dialog is shown modelessly with a CANCEL button so the user
                                ' can stop DISEGNA_MISURE; cancelling sets AnnullaAutoSel and
                                ' jumps to L0, skipping analysis but still refreshing and writing
                                ' the configuration.
                                DialogMsgBOX.Show()
                                DISEGNA_MISURE(True)
                                DialogMsgBOX.Close()
                                If AnnullaAutoSel Then GoTo L0
                                SALVA_E_AGGIORNA(False, True)
                                GraficoOK = False
                                ' Repeats measuring and analysing until ANALIZZA_VALORI_GRAFICO
                                ' accepts the data; each rejected pass redraws with
                                ' DISEGNA_MISURE(False).
                                Do While GraficoOK = False
                                    GraficoOK = ANALIZZA_VALORI_GRAFICO()
                                    If GraficoOK = False Then
                                        DISEGNA_MISURE(False)
                                    End If
                                Loop
                                CONTORNA_FILTRI()

                                CHIEDI_SU_GRAFICO(T_AUTOFILTER, False)

                                If DialogMsgBOX.DialogResult = Windows.Forms.DialogResult.No Then
                                    ' Refusing the proposed filters puts the pre-selection
                                    ' snapshot back before it is written.
                                    AT50SAW = AT50COPY
                                End If

                            Else
                                AT50SAW = AT50COPY
                            End If
L0:

                            AGGIORNA_GRAFICA()


                            SCRIVI_CONFIG()
                        End If

                        If DEBUG Then
                            CHIEDI_SU_GRAFICO(T_AUTOLEVSTEP2, True)
                            If DialogMsgBOX.DialogResult = Windows.Forms.DialogResult.Yes Then
                                MsgBox("CI SONO 10dB IN PIU' !!!!!")
                                AUTOLEVELING()
                                VISUALIZZA_AUTOLEVELING()
                                ' After levelling, attenuator 6 is set to LivelloImpostato, the
                                ' value the user set in the step-2 dialog.
                                AT50SAW.ATTENUATORI(6) = LivelloImpostato
                            End If

                            CHIEDI_SU_GRAFICO(T_AUTOFILTER, False)



                            ' Answering No puts AT50COPY back, discarding this step's results.
                            If DialogMsgBOX.DialogResult = Windows.Forms.DialogResult.No Then AT50SAW = AT50COPY

                            AGGIORNA_GRAFICA()


                            SCRIVI_CONFIG()


                            Panel1.Visible = True
                            OGr.Clear(BackColor)
                            BoxGrafico.Visible = False
                        End If

                        If DEBUG = False Then
                            ' Outside DEBUG the levelling is left to the device: only the "g"
                            ' command is sent.
                            InviaNotPassthrough("dummy", "g")
                        End If
                    End If
                Catch ex As Exception
                    ' The wait form and graph panel are reset here because an exception can arrive
                    ' while either is shown.
                    FormWait.Close()
                    Panel1.Visible = True
                    BoxGrafico.Visible = False
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation, "")
                End Try

            End If

        Else
            MsgBox(T_DISCONNECTED, MsgBoxStyle.Exclamation, "")
        End If


    End Sub
    ''' <summary>
    ''' Saving always runs first, so the AT50COPY snapshot holds the device state from before the
    ''' mask and cells are cleared.
    ''' </summary>
    Public Sub SALVA_E_AGGIORNA(salva As Boolean, azzera As Boolean)
        If salva Then
            LeggiDati()
            AGGIORNA_GRAFICA()
            LEGGI_GRAFICA()
            AT50COPY = AT50SAW
        End If
        If azzera Then
            AzzeraMaschera()
            AzzeraCelle()
            LEGGI_GRAFICA()
        End If
    End Sub
    ''' <summary>
    ''' Shows the prompt modally, 100 and 200 pixels right of and below the main form; callers read
    ''' DialogMsgBOX.DialogResult after it returns. With the target combo the dialog is 95 pixels
    ''' high instead of 70.
    ''' </summary>
    Public Sub CHIEDI_SU_GRAFICO(Stringa As String, VediCombo As Boolean)
        DialogMsgBOX.StartPosition = FormStartPosition.Manual
        DialogMsgBOX.Location = New Point(Me.Location.X + 100, Me.Location.Y + 200)
        DialogMsgBOX.TextBoxMsg.Text = Stringa
        If VediCombo Then
            DialogMsgBOX.Size = New Point(818, 95)
            DialogMsgBOX.ComboBoxTarget.Visible = True
            DialogMsgBOX.TextBoxTarget.Visible = True
        Else
            DialogMsgBOX.Size = New Point(818, 70)
            DialogMsgBOX.ComboBoxTarget.Visible = False
            DialogMsgBOX.TextBoxTarget.Visible = False
        End If
        DialogMsgBOX.ShowDialog()
    End Sub
    ''' <summary>
    ''' Two passes over MisureLVL: the LimiteVerde pass only when contaAlti is positive, then
    ''' LimiteSetpoint. nF is not reset between them, so second-pass filters are added after the
    ''' first-pass ones.
    ''' </summary>
    Public Sub CONTORNA_FILTRI()

        ' Channel numbering starts at 21, so MisureLVL(n) belongs to channel 21 + n.
        puntCH = 21
        nF = 0
        nCH = 0
        If contaAlti > 0 Then
            CONTORNO(LimiteVerde)
        End If
        puntCH = 21

        nCH = 0
        CONTORNO(LimiteSetpoint)

    End Sub
    Public Sub CONTORNO(LIMITE As UInt16)
        ' Walks channels 21 to VOFF - 2; with VOFF 62, n runs 0 to 39. Stops once 10 filters (nF 0
        ' to 9) are filled.
        For n As Byte = 0 To VOFF - 21 - 2
            If nF > 9 Then Exit For
            ' Each measurement above LIMITE extends the current run and is zeroed, so the next
            ' pass skips channels already used.
            If MisureLVL(n) > LIMITE Then
                If nCH = 0 Then AT50SAW.STARTCH(nF) = puntCH      'INIZIO FILTRO
                nCH = nCH + 1                                   'CHANNEL INSIDE FILTER
                puntCH = puntCH + 1                             'PUNTAMENTO CANALE
                MisureLVL(n) = 0                               'AZZERO MISURA RICONOSCIUTA
                ' STOPCH is set only from the second channel on, so a one-channel filter keeps its
                ' old STOPCH. Example: channels 25 and 26 high give STARTCH 25 and STOPCH 26.
                If nCH > 1 Then
                    AT50SAW.STOPCH(nF) = puntCH - 1  'FINE FILTRO
                    Refresh()
                End If
                ' A run is cut at 6 channels and a new filter starts. The red box is drawn at x =
                ' 2 + PassoPxCh × (start − 21); with PassoPxCh 20, start 25 and 3 channels, x is
                ' 82 and the width 60.
                If nCH = 6 Then                                         'SE IL FILTRO ANALIZZATO VA PIU' GRANDE DI 6 NUOVO FILTRO
                    OGr.DrawRectangle(Pens.Red, 2 + PassoPxCh * (AT50SAW.STARTCH(nF) - 21), 85, PassoPxCh * nCH, 300)
                    nCH = 0
                    nF = nF + 1
                    Refresh()
                End If
                ' On the last iteration puntCH reaches VOFF − 1, so a run still open at the end is
                ' closed here.
                If puntCH = VOFF - 1 And nCH > 0 Then
                    OGr.DrawRectangle(Pens.Red, 2 + PassoPxCh * (AT50SAW.STARTCH(nF) - 21), 85, PassoPxCh * nCH, 300)
                    nF = nF + 1
                End If

            Else
                ' A channel at or below the limit ends any open run, which is drawn and counted as
                ' one filter.
                puntCH = puntCH + 1
                If nCH > 0 Then
                    OGr.DrawRectangle(Pens.Red, 2 + PassoPxCh * (AT50SAW.STARTCH(nF) - 21), 85, PassoPxCh * nCH, 300)
                    nCH = 0
                    nF = nF + 1
                    Refresh()
                End If
            End If

        Next


    End Sub
    ''' <summary>
    ''' For each of the 10 filters, raises the attenuation from 0 dB until the level read back falls
    ''' below the threshold for that filter's width. The chosen values are collected in AT50COPY and
    ''' written at the end. Filters whose snapshot STARTCH equals VOFF are skipped.
    ''' </summary>
    Public Sub AUTOLEVELING()
        FormWait.Show()
        SALVA_E_AGGIORNA(True, False)
        'qui viene salvata la condizione iniziale
        'ciclo per ogni F
        For n As Byte = 0 To 9
            ' Clears the display and writes it before each filter, so only that filter's channels
            ' are copied back from the snapshot below.
            SALVA_E_AGGIORNA(False, True)
            'questo setup deve rimanere per ogni F
            SCRIVI_CONFIG()
            If AT50COPY.STARTCH(n) <> VOFF Then
                AT50SAW.STARTCH(n) = AT50COPY.STARTCH(n)
                AT50SAW.STOPCH(n) = AT50COPY.STOPCH(n)
                Dim att As Byte
                Dim range As Byte
                If AT50SAW.STOPCH(n) <> VOFF Then
                    ' The width is stop minus start: channels 30 to 33 give 3 and use Soglie(2).
                    ' With no stop channel the width counts as 1.
                    range = AT50SAW.STOPCH(n) - AT50SAW.STARTCH(n)
                Else
                    range = 1
                End If
                'ciclo da zero a trenta impostando i dB di attenuazione sul canale di inizio filtro
                For att = 0 To 30
                    AT50SAW.ATTENCH(n) = att
                    FormWait.PictureBoxClessidra.Visible = False
                    FormWait.TextBoxStep.Visible = True
                    If AT50SAW.STOPCH(n) <> VOFF Then
                        FormWait.TextBoxStep.Text = "F" & n + 1 & "-CH" & AT50SAW.STARTCH(n) & "/" & AT50SAW.STOPCH(n) & "-A" & AT50SAW.ATTENCH(n)
                    Else
                        FormWait.TextBoxStep.Text = "F" & n + 1 & "-CH" & AT50SAW.STARTCH(n) & "-A" & AT50SAW.ATTENCH(n)
                    End If

                    SCRIVI_CONFIG()
                    ' Waits 300 ms after writing so the device settles before the "j" request
                    ' returns a level.
                    Threading.Thread.Sleep(300)
                    InviaNotPassthrough("dummy", "j")
                    ' The level is two bytes, low first, from BufferIn positions 11 and 12.
                    ' MisureLVL is reused here, indexed by filter rather than by channel.
                    MisureLVL(n) = BufferIn(11) + BufferIn(12) * 256

                    If MisureLVL(n) < Soglie(range - 1) Then
                        AT50COPY.ATTENCH(n) = AT50SAW.ATTENCH(n)
                        Exit For
                    Else
                        AT50SAW.ATTENCH(n) = att
                        AGGIORNA_GRAFICA()
                    End If
                Next

                ' Zero means the level was already below the threshold with no attenuation. A full
                ' sweep with no break leaves att at 31, and a break at 30 also counts as ALTO.
                If att = 0 Then
                    Risultati(n) = "BASSO"
                Else
                    If att >= 30 Then
                        Risultati(n) = "ALTO"
                    Else
                        Risultati(n) = "OK"
                    End If
                End If
                AT50COPY.ATTENCH(n) = AT50SAW.ATTENCH(n)
            End If
        Next
        'qui il device torna all'attenuazione di partenza
        AT50SAW = AT50COPY
        SCRIVI_CONFIG()
        AGGIORNA_GRAFICA()
        FormWait.Close()
    End Sub

    Private Sub ButtonUpdateFW_Click(sender As System.Object, e As System.EventArgs) Handles ButtonUpdateFW.Click
        If DeviceConnesso Then 'CASO B: DA PC

            Enabled = False

            FormUpdate.Show()
            ' The main form stays disabled until the update form hides itself.
            Do While FormUpdate.Visible
                Application.DoEvents()
            Loop

            Enabled = True
        Else
            MsgBox(T_DISCONNECTED, MsgBoxStyle.Exclamation, "")
        End If


    End Sub

    Private Sub ButtonPRINT_Click(sender As System.Object, e As System.EventArgs) Handles ButtonPRINT.Click
        ' Reads the on-screen values into the configuration first, so the print form sees the
        ' current settings.
        LEGGI_GRAFICA()
        FormPrint.Show()
        Me.Visible = False
        Do While FormPrint.Visible
            Application.DoEvents()
        Loop
        Me.Visible = True
    End Sub

    Private Sub TextBoxDIV_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxDIV.TextChanged
        If loaded Then
            ' SemaforoMODAL stops this handler and TextBoxV_TextChanged from setting each other's
            ' text in a loop. Example: 1000 gives 3.173.
            If SemaforoMODAL = False AndAlso IsNumeric(TextBoxDIV.Text) Then

                SemaforoMODAL = True
                Me.TextBoxV.Text = Math.Round(CDbl(TextBoxDIV.Text) * 3.173 / 1000, 3)
                SemaforoMODAL = False
            End If
        End If
    End Sub

    Private Sub TextBoxV_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxV.TextChanged
        If loaded Then
            If SemaforoMODAL = False AndAlso IsNumeric(TextBoxV.Text) Then

                SemaforoMODAL = True
                ' The inverse conversion, rounded to a whole number: 5 gives 5000 / 3.173 =
                ' 1575.8, which rounds to 1576.
                TextBoxDIV.Text = Math.Round(CDbl(TextBoxV.Text) * 1000 / 3.173, 0)
                SemaforoMODAL = False
            End If
        End If
    End Sub

    Private Sub ButtonSetDIV_Click(sender As System.Object, e As System.EventArgs) Handles ButtonSetDIV.Click
        Dim CHANNEL As Byte
        Dim VALOREDIV As UInt16

        Try
            If DeviceConnesso Then 'CASO B: DA PC

                VALOREDIV = 0
                CHANNEL = 0
                CHANNEL = NumericUpDown1.Value
                ' Text that is not a whole number from 0 to 65535 throws here, and the catch shows
                ' "ERRORE".
                VALOREDIV = Convert.ToUInt16(TextBoxDIV.Text)

                ' The filler has 58 characters, the same count as the block SetupCONFIG builds
                ' before its tail. The channel and the value, low byte first, follow it.
                Configurazione = "xxxxxxxxxx xxxxxxxxxx xxxxxxxxxx xxxxxxxxxx xxxxxxxxxx xxx"

                Configurazione = Configurazione & ChrW(CHANNEL) & ChrW(VALOREDIV And 255) & ChrW((VALOREDIV >> 8))

                If DEBUG Then
                    If MsgBox("IL DISPOSITIVO DEVE ESSERE IN MODALITA' COLLAUDO. PROSEGUIRE?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        InviaNotPassthrough(Configurazione, "k")
                    End If
                Else
                    ' Outside DEBUG the "f" command is sent before the "k" command that carries
                    ' the value.
                    InviaNotPassthrough("ixx", "f")
                    InviaNotPassthrough(Configurazione, "k")
                End If


            Else
                MsgBox(T_DISCONNECTED, MsgBoxStyle.Exclamation, "")
            End If

        Catch ex As Exception
            MsgBox("ERRORE")
        End Try
    End Sub

    Private Sub ButtonRDdiv_Click(sender As System.Object, e As System.EventArgs) Handles ButtonRDdiv.Click
        Try
            If DeviceConnesso Then 'CASO B: DA PC

                ' semaforoUpd is held True while the screen is refreshed from the device data.
                semaforoUpd = True

                Semaforo_ErroreUSB = False
                Me.TimerTimeout.Start()
                LeggiDati()
                Me.TimerTimeout.Stop()


                AGGIORNA_GRAFICA()
                LEGGI_GRAFICA()
                semaforoUpd = False

            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub ComboBox3G4G_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox3G4G.SelectedIndexChanged
        If loaded Then
            ' These two products do not allow index 0, so it is moved to 1; changing SelectedIndex
            ' fires this handler again with the new index.
            If My.Settings.PRODOTTO = "AT407SAWV01" Or My.Settings.PRODOTTO = "ATN406SAWV01" Then
                If ComboBox3G4G.SelectedIndex = 0 Then
                    ComboBox3G4G.SelectedIndex = 1
                End If
            End If

            ' VOFF is the end marker for channel numbers in this band and also marks an unused
            ' filter: index 0 gives 71, 1 gives 62 and 2 gives 50.
            Select Case ComboBox3G4G.SelectedIndex
                Case 0
                    VOFF = 71
                    AT50SAW.LTE = 0
                Case 1
                    VOFF = 62
                    AT50SAW.LTE = 1
                Case 2
                    VOFF = 50
                    AT50SAW.LTE = 2
            End Select

            Try
                Dim FILTRO_FUORI_RANGE As Boolean
                For n As Byte = 0 To 9
                    FILTRO_FUORI_RANGE = False
                    ' Start or stop channels beyond VOFF − 2 are set to VOFF, which turns that
                    ' filter off. Example: with VOFF 50, STARTCH 55 becomes 50.
                    If AT50SAW.STARTCH(n) > VOFF - 2 Then
                        AT50SAW.STARTCH(n) = VOFF
                        FILTRO_FUORI_RANGE = True
                    End If
                    If AT50SAW.STOPCH(n) > VOFF - 2 Then
                        AT50SAW.STOPCH(n) = VOFF
                        FILTRO_FUORI_RANGE = True
                    End If
                    If FILTRO_FUORI_RANGE Then
                        AGGIORNA_GRAFICA()
                        ' When a filter had to be changed, the firmware and hardware labels are
                        ' reset to the unknown placeholder.
                        TextBoxFW.Text = "FW v-.-"
                        TextBoxHW.Text = "HW v-.-"
                    End If
                Next
            Catch ex As Exception
            End Try


            ' LEGGI_GRAFICA is skipped while SemaforoGrafica is set.
            If Not SemaforoGrafica Then LEGGI_GRAFICA()
        End If
    End Sub


End Class
