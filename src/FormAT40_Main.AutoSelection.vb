Imports System.Array
Imports System.Math

Imports Newtonsoft.Json
Imports System.Web.Script.Serialization
Imports System.Drawing.Drawing2D


Imports System.Configuration

Partial Friend Class FormAT40_Main
    Inherits System.Windows.Forms.Form

    Private Sub DomainUpDownATT_SelectedIndexChanged(sender As Object, e As EventArgs) Handles DomainUpDownU1.SelectedItemChanged, DomainUpDownU2.SelectedItemChanged, DomainUpDownU3.SelectedItemChanged, DomainUpDownU4.SelectedItemChanged

        'se Programma visibile e non sto modificando per comando da RS232 allora posso memorizzare in configu le modifice
        If Not Me.Visible Then Exit Sub
        ' AUTOLEV raises this flag around ScriviGrafica and ControllaOverlap, so changes made
        ' during that refresh are not stored.
        If modifica_in_corso Then Exit Sub

        If Not My.Settings.PRODOTTO = "ATV40SAW" And Not My.Settings.PRODOTTO = "ATV450SAW" Then
            ' Assigning the index raises this handler again, and both passes store the clamped
            ' value.
            If sender Is DomainUpDownU4 Then
                If DomainUpDownU4.SelectedIndex > 20 Then
                    DomainUpDownU4.SelectedIndex = 20

                End If
            End If
        End If

        configu.ATTU1 = DomainUpDownU1.SelectedIndex
        configu.ATTU2 = DomainUpDownU2.SelectedIndex
        configu.ATTU3 = DomainUpDownU3.SelectedIndex
        configu.ATTU4 = DomainUpDownU4.SelectedIndex


    End Sub

    Private Sub DomainUpDown_SelectedItemChanged(sender As Object, e As EventArgs) Handles DomainUpDownSAT.SelectedItemChanged, DomainUpDownINTERS.SelectedItemChanged, DomainUpDownB3.SelectedItemChanged, DomainUpDownB1.SelectedItemChanged

        'se Programma visibile e non sto modificando per comando da RS232 allora posso memorizzare in configu le modifice
        If Not Me.Visible Then Exit Sub
        If modifica_in_corso Then Exit Sub


        If My.Settings.PRODOTTO.Contains("FT410SAW") Then
            ' Reassigning the item re-enters this handler. The match relies on the exact item
            ' text.
            If DomainUpDownB3.SelectedItem = "-16dB" Then
                DomainUpDownB3.SelectedItem = "-15dB"

            End If
        End If

        If My.Settings.PRODOTTO.Contains("AF35510") Or My.Settings.PRODOTTO.Contains("AP406") Or My.Settings.PRODOTTO.Contains("AS35510") Or My.Settings.PRODOTTO = "ATV40SAW" Then
            ' For AP406 with these VERSIONE values, -21dB is mapped down to -20dB; the other
            ' listed products map -16dB to -15dB.
            If My.Settings.PRODOTTO.Contains("AP406") And (VERSIONE = "RENNEREX" Or VERSIONE = "VALDANEX") Then
                If DomainUpDownB1.SelectedItem = "-21dB" Then
                    DomainUpDownB1.SelectedItem = "-20dB"

                End If
                If DomainUpDownB3.SelectedItem = "-21dB" Then
                    DomainUpDownB3.SelectedItem = "-20dB"

                End If
            Else
                If DomainUpDownB1.SelectedItem = "-16dB" Then
                    DomainUpDownB1.SelectedItem = "-15dB"

                End If
                If DomainUpDownB3.SelectedItem = "-16dB" Then
                    DomainUpDownB3.SelectedItem = "-15dB"

                End If
            End If
        End If

        configu.ATTB1 = DomainUpDownB1.SelectedIndex
        configu.ATTB3 = DomainUpDownB3.SelectedIndex
        configu.ATTSAT = DomainUpDownSAT.SelectedIndex
        configu.ATTINTERST = DomainUpDownINTERS.SelectedIndex

    End Sub

    Private Sub ButtonReset_MouseEnter(sender As Object, e As EventArgs) Handles ButtonResetMask.MouseEnter
        Me.Cursor = Cursors.Hand
        ButtonResetMask.FlatStyle = FlatStyle.Popup
        Select Case language
            Case "ITA"
                TextBoxFOOT.Text = "RESET MASCHERA"
                TextBoxRepeat.Text = "RESET MASCHERA"
            Case "FRA"
                TextBoxFOOT.Text = "RESET DE LA CONFIGURATION"
                TextBoxRepeat.Text = "RESET DE LA CONFIGURATION"

            Case "SPA"
                TextBoxFOOT.Text = "Parámetros predefinidos"
                TextBoxRepeat.Text = "Parámetros predefinidos"
            Case "SUOMI"
                TextBoxFOOT.Text = "MASK NOLLAUS"
                TextBoxRepeat.Text = "MASK NOLLAUS"
            Case Else
                TextBoxFOOT.Text = "MASK RESET"
                TextBoxRepeat.Text = "MASK RESET"
        End Select

    End Sub

    Private Sub ButtonReset_MouseLeave(sender As Object, e As EventArgs) Handles ButtonResetMask.MouseLeave
        Me.Cursor = Cursors.Default
        ButtonResetMask.FlatStyle = FlatStyle.Flat
        TextBoxFOOT.Text = ""
        TextBoxRepeat.Text = ""

    End Sub

    Private Sub ButtonResetMask_Click(sender As Object, e As EventArgs) Handles ButtonResetMask.Click
        AzzeraMaschera()
        AzzeraCONFIGU()
        ControllaOverlap()

    End Sub

    Private Sub TimerBlink_Tick(sender As Object, e As EventArgs) Handles TimerBlink.Tick
        ' The order must match the blinkCella indices 0 to 9.
        Dim ControlloPanelCH() As Object = {ControlloPanelCH1, ControlloPanelCH2, ControlloPanelCH3, ControlloPanelCH4, ControlloPanelCH5, ControlloPanelCH6, ControlloPanelCH7, ControlloPanelCH8, ControlloPanelCH9, ControlloPanelCH10}

        blink = Not blink

        ' Flagged cells turn on every other tick and all cells turn off on the ticks between. A
        ' cell unflagged while it is lit goes dark on the next off tick.
        If blink Then
            For k As Byte = 0 To 9
                If blinkCella(k) Then ControlloPanelCH(k).overlap = True
            Next
        Else
            For k As Byte = 0 To 9
                ControlloPanelCH(k).overlap = False
            Next
        End If

    End Sub


    Private Sub ComboBoxTeleAlim_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxTeleAlim.SelectedIndexChanged
        ' Any other index, such as -1 when nothing is selected, leaves SUPPLY24 unchanged.
        Select Case ComboBoxTeleAlim.SelectedIndex
            Case 0
                configu.SUPPLY24 = 0
            Case 1
                configu.SUPPLY24 = 1

        End Select

    End Sub

    Private Sub ControlloPanelCH_EventoCambioAtten(ByVal sender As Object) Handles ControlloPanelCH9.EventoCambioAtten, ControlloPanelCH10.EventoCambioAtten, ControlloPanelCH6.EventoCambioAtten, ControlloPanelCH5.EventoCambioAtten, ControlloPanelCH4.EventoCambioAtten, ControlloPanelCH3.EventoCambioAtten, ControlloPanelCH2.EventoCambioAtten, ControlloPanelCH1.EventoCambioAtten, ControlloPanelCH8.EventoCambioAtten, ControlloPanelCH7.EventoCambioAtten

        If My.Settings.PRODOTTO = "AF35510LV01" AndAlso VERSIONE <> "VALDANEX" Then
            ' GBAT and gbat are the same late-bound member.
            If sender.GBAT = "-21dB" Then sender.gbat = "-20dB"

        End If

    End Sub

    Private Sub ButtonLVL_MouseEnter(sender As Object, e As EventArgs) Handles ButtonLVL.MouseEnter
        If ButtonLVL.Visible Then
            Me.Cursor = Cursors.Hand
            ButtonLVL.FlatStyle = FlatStyle.Popup
            Select Case language
                Case "ITA"
                    TextBoxFOOT.Text = "AUTOLEVELING"
                    TextBoxRepeat.Text = "AUTOLEVELING"
                Case "FRA"
                    TextBoxFOOT.Text = "AUTOLEVELING"
                    TextBoxRepeat.Text = "AUTOLEVELING"
                Case "SPA"
                    TextBoxFOOT.Text = "Autoajustar Niveles"
                    TextBoxRepeat.Text = "Autoajustar Niveles"
                Case "SUOMI"
                    TextBoxFOOT.Text = "AUTOM. TASONSÄÄTÖ"
                    TextBoxRepeat.Text = "AUTOM. TASONSÄÄTÖ"
                Case Else
                    TextBoxFOOT.Text = "AUTOLEVELING"
                    TextBoxRepeat.Text = "AUTOLEVELING"
            End Select
        End If
    End Sub

    Private Sub ButtonLVL_MouseLeave(sender As Object, e As EventArgs) Handles ButtonLVL.MouseLeave
        Me.Cursor = Cursors.Default
        ButtonLVL.FlatStyle = FlatStyle.Flat
        TextBoxFOOT.Text = ""
        TextBoxRepeat.Text = ""

    End Sub

    Private Sub ButtonLVL_Click(sender As Object, e As EventArgs) Handles ButtonLVL.Click
        If ConnectedDevice Then
            ' Both flags are set before LEGGI, and the wait below runs until something else clears
            ' SemaforoAutolev. DoEvents lets other UI events run meanwhile.
            SemaforoAutolev = True
            SemaforoPSWok = True
            Dim letturaOk As Boolean = LEGGI()
            'serve a flaggare tutte le configurazioni

            While SemaforoAutolev
                Application.DoEvents()
            End While

            If letturaOk Then
                'eseguo autolev solo se lettura ok

                If SemaforoChiediPSW And Not SemaforoPSWok Then Exit Sub

                Dim testo As String = ""
                Select Case language
                    Case "ITA"
                        testo = "OK PER AVVIARE LA PROCEDURA DI AUTOLEVELING." + vbCrLf + "VERIFICARE SUL DEVICE IL COMPLETAMENTO DELL'OPERAZIONE."
                    Case "FRA"
                        testo = "OK POUR DEMARRER LA PROCEDURE DE AUTOLEVELING." + vbCrLf + "VERIFIER SUR LE DISPOSITIF QUE L'OPERATION EST TERMINEE."
                    Case "SPA"
                        testo = "OK para iniciar el ajuste automático de niveles." + vbCrLf + "Una vez finalizado, compruebe los ajustes."
                    Case "SUOMI"
                        testo = "OK ALOITA AUTOM. TASONSÄÄTÖ." + vbCrLf + "VARMISTA LAITTEELLA TOIMINNON VALMISTUMINEN."
                    Case Else
                        testo = "OK TO START THE AUTOLEVELING PROCEDURE." + vbCrLf + "VERIFY ON DEVICE THE OPERATION IS COMPLETED."
                End Select

                If MsgBox(testo, MsgBoxStyle.OkCancel, "") = MsgBoxResult.Ok Then
                    ' The DEBUG path uses the dialog with auto-selection. The other path sends the
                    ' two-byte command directly and does not wait for the reply.
                    If DEBUG Then
                        AUTOLEV()
                    Else
                        toWrite(0) = &H0 'invio il comando che mi costringe ad entrare in autolev e ritorna -EXEC wait... 
                        toWrite(1) = &H67 'cioe 103
                        ' The LED is orange only while Write_to_USB runs.
                        PictureBoxBusy.Image = My.Resources.Resource1._1_ledorange
                        Semaforo_Passthrough = True
                        Call Write_to_USB()
                        PictureBoxBusy.Image = My.Resources.Resource1._1_ledgrey
                    End If


                End If


            End If

        Else
            Select Case language
                Case "ITA"
                    MsgBox("DISPOSITIVO NON CONNESSO", MsgBoxStyle.Information, "INFO")
                Case "FRA"
                    MsgBox("APPAREIL DECONNECTE", MsgBoxStyle.Information, "INFO")
                Case "SPA"
                    MsgBox("Dispositivo no conectado", MsgBoxStyle.Information, "INFO")
                Case "SUOMI"
                    MsgBox("EI YHDISTETTY", MsgBoxStyle.Information, "INFO")
                Case Else
                    MsgBox("DEVICE NOT CONNECTED", MsgBoxStyle.Information, "INFO")
            End Select
        End If

    End Sub

    Private Sub AUTOLEV()

        Dim OkDevice(2) As Boolean

        If ConnectedDevice Then

            'visualizza Dialog autolev
            '----------------------------------

            Dim testo As String = ""
            Select Case language
                Case "ITA"
                    testo = "OK PER AVVIARE LA PROCEDURA DI AUTOLEVELING." + vbCrLf + "VERIFICARE SUL DEVICE IL COMPLETAMENTO DELL'OPERAZIONE."
                Case "FRA"
                    testo = "OK POUR DEMARRER LA PROCEDURE DE AUTOLEVELING." + vbCrLf + "VERIFIER SUR LE DISPOSITIF QUE L'OPERATION EST TERMINEE."
                Case "SPA"
                    testo = "OK para iniciar el ajuste automático de niveles." + vbCrLf + "Una vez finalizado, compruebe los ajustes."
                Case "SUOMI"
                    testo = "OK ALOITA AUTOM. TASONSÄÄTÖ." + vbCrLf + "VARMISTA LAITTEELLA TOIMINNON VALMISTUMINEN."
                Case Else
                    testo = "OK TO START THE AUTOLEVELING PROCEDURE." + vbCrLf + "VERIFY ON DEVICE THE OPERATION IS COMPLETED."
            End Select

            DialogAutoLev.TextBoxHeader.Text = testo
            ' Without AutoSelectionSupport only leveling can be chosen.
            If Not AutoSelectionSupport Then
                DialogAutoLev.CheckBoxSelect.Checked = False
                DialogAutoLev.CheckBoxSelect.Enabled = False
            End If

            DialogAutoLev.ShowDialog()

            While DialogAutoLev.Visible
                Application.DoEvents()
            End While


            If DialogAutoLev.DialogResult = Windows.Forms.DialogResult.OK Then

                Dim Btemp As Byte = &H28 'livello di OFFSET che posso permettermi in ATT quando faccio AUTOLEV
                Dim Btemp2 As Byte = &H28 'livello di OFFSET che posso permettermi in ATT quando faccio AUTOLEV

                ' eseguo autolevb
                ' ---------------------------------------------------------------------------------------------------------------------------------------------
                AccettaAutoSelection = True 'solo se occhiello accettato da utente

                If AutoSelectionSupport And DialogAutoLev.CheckBoxSelect.Checked Then

                    For k As Byte = 0 To 10
                        copyCELLE(k) = CELLE(k)
                    Next
                    ' These backups are restored after the graph closes and are then written to
                    ' the device. Whatever they hold at that point is what the device receives.
                    CONFIGUcopy = CONFIGU

                    AzzeraTutteCelle()

                    ' All cells are freed and all channels released, so AUTOSELEZIONE starts each
                    ' run from scratch.
                    For n = 0 To CelleDisponibili.Length - 1 'libera tutte le celle
                        CelleDisponibili(n) = True
                    Next

                    For n = 0 To CanaliOccupati.Length - 1
                        CanaliOccupati(n) = False
                    Next


                    Select Case My.Settings.PRODOTTO
                        Case "ATV40SAW"
                            enableUHF1 = True
                            enableUHF2 = True
                            enableUHF3 = False
                            enableUHF4 = False
                            enableVHF1 = False
                            testosplitA = My.Resources.AutoTuning_ATV40SAW.Split(vbCr)
                        Case "ATV450SAW"
                            enableUHF1 = True
                            enableUHF2 = True
                            enableUHF3 = False
                            enableUHF4 = False
                            enableVHF1 = True
                            testosplitA = My.Resources.AutoTuning_ATV450SAW.Split(vbCr)
                        Case "AT450SAW"
                            enableUHF1 = True
                            enableUHF2 = True
                            enableUHF3 = True
                            enableUHF4 = False
                            enableVHF1 = False
                            testosplitA = My.Resources.AutoTuning_AT450SAW.Split(vbCr)
                        Case Else
                            enableUHF1 = False
                            enableUHF2 = False
                            enableUHF3 = False
                            enableUHF4 = False
                            enableVHF1 = False
                    End Select

                    ' Split on vbCr counts a trailing CR as an extra empty piece, and nStepA is
                    ' one less than the piece count.
                    nStepA = testosplitA.Length - 1

                    'bckground color all'inizio del grafico
                    FormGrafico.Chart1.ChartAreas.Clear()
                    If enableUHF1 Then OkDevice(0) = MISURA_LIVELLO("INGRESSO1", 0, "UHF1", 1, 40, 0)
                    If enableUHF2 Then OkDevice(1) = MISURA_LIVELLO("INGRESSO2", 1, "UHF2", 41, 80, 40)
                    If enableUHF3 Then OkDevice(2) = MISURA_LIVELLO("INGRESSO3", 2, "UHF3", 81, 120, 80)
                    ' VHF1 reports into slot 2, the same slot as UHF3. In the product table above,
                    ' no product enables both.
                    If enableVHF1 Then OkDevice(2) = MISURA_LIVELLO("INGRESSO3", 2, "VHF1", 81, 88, 80)

                    AzzeraTutteCelle()
                    FormGrafico.ButtonOK.Visible = True

                    While FormGrafico.Visible
                        Application.DoEvents()
                    End While
                    ' MISURA_LIVELLO hid this window while the chart was shown.
                    Me.Visible = True

                    'a questo punto di comune accordo si ripristinano le caselline 
                    configu = configucopy

                    CELLE = copyCELLE.Clone()

                    AccettaAutoSelection = False

                    ' The flag keeps the control handlers from copying the refreshed controls back
                    ' into configu.
                    modifica_in_corso = True
                    Call ScriviGrafica()
                    Call ControllaOverlap()
                    modifica_in_corso = False

                    'scrivo sul device qs nuova config
                    Call Imposta_toWrite()
                    Semaforo_Passthrough = True
                    Call Write_to_USB()


                    'aspetto che il worker mi comunichi la risposta
                    '-------------------------------------------------------------------
                    While Semaforo_Passthrough
                        Application.DoEvents()
                    End While
                    'eseguo una lettura di tutte le configurazioni
                    '----------------------------------
                    Call LEGGI()

                End If


                ' AccettaAutoSelection is cleared after the selection pass. Unless something sets
                ' it again while events are pumped, the level command is sent only when that pass
                ' did not run.
                If DialogAutoLev.CheckBoxLevel.Checked And AccettaAutoSelection Then
                    toWrite(0) = &H0 'invio il comando che mi costringe ad entrare in autolev e ritorna -EXEC wait... 
                    toWrite(1) = &H67 'cioe 103
                    PictureBoxBusy.Image = My.Resources.Resource1._1_ledorange
                    Semaforo_Passthrough = True
                    Call Write_to_USB()
                    PictureBoxBusy.Image = My.Resources.Resource1._1_ledgrey

                End If


            End If

        Else
            Select Case language
                Case "ITA"
                    MsgBox("DISPOSITIVO NON CONNESSO", MsgBoxStyle.Information, "INFO")
                Case "FRA"
                    MsgBox("APPAREIL DECONNECTE", MsgBoxStyle.Information, "INFO")
                Case "SPA"
                    MsgBox("Dispositivo no conectado", MsgBoxStyle.Information, "INFO")
                Case "SUOMI"
                    MsgBox("EI YHDISTETTY", MsgBoxStyle.Information, "INFO")
                Case Else
                    MsgBox("DEVICE NOT CONNECTED", MsgBoxStyle.Information, "INFO")
            End Select

        End If

    End Sub


    Public Sub AzzeraTutteCelle()

        ' This covers all 11 cells, including cell 10, which AUTOSELEZIONE never fills.
        For p As UInt16 = 0 To 10
            If My.Settings.PRODOTTO = "ATV40SAW" Or My.Settings.PRODOTTO = "ATV450SAW" Then
                If p > 5 Then
                    VOFF = &HE
                Else
                    VOFF = &H3E
                End If
            End If
            ' Start and stop get the same value. For products other than the ATV ones, VOFF is not
            ' set here, so the cells take whatever VOFF currently holds.
            CELLE(p).StartCH = VOFF
            CELLE(p).StopCH = VOFF

        Next


    End Sub

    ''' <summary>
    ''' Fills the free cells for input INGR from the measured levels, scanning channels from 21
    ''' upward. A clear peak gives a one-channel cell; a flat run, within Margine_dxsx(INGR) of its
    ''' neighbours, widens the cell until PE exceeds 5. Channels below LivelliMedi(INGR) are
    ''' skipped, and a cell already begun closes there.
    ''' </summary>
    Public Sub AUTOSELEZIONE(INGR As UInt16, OFFSET As UInt16)

        'decide l'ottimizzazione dei livelli gestenodo le celle disponibili. tiene in considerazione solo il proprio INGR

        VOFF = &H3E 'reset
        Dim CC As UInt16
        Dim CH As UInt16

        Dim PE As UInt16
        Dim M1, M2 As Byte

        ' ATV products fill cells 0 to 5, the others 0 to 9. Cell 10 is never filled here.
        If My.Settings.PRODOTTO = "ATV40SAW" Or My.Settings.PRODOTTO = "ATV450SAW" Then
            CC = 5
        Else
            CC = 9
        End If
        ' START persists across cells, so cells are filled left to right in channel order.
        Dim START As UInt16 = 21

        For c As UInt16 = 0 To CC 'scorro le celle disponibili, tendere conto che la cella marker non ha questo tipo di gestione.

            If CelleDisponibili(c) = True Then ' verifico se metterci qualcosa!

                PE = 0
                ' After the reset above, VOFF - 2 is 60, so channel 60 is the last one scanned.
                ' AzzeraTutteCelle leaves VOFF at &HE on ATV products, and without the reset this
                ' range would be empty.
                For ch = START To VOFF - 2

                    'aggiornare MisureGrafico con il proprio offset rispetto al canale richiesto
                    If CelleDisponibili(c) = True Then
                        ' Channel ch reads MisureGrafico(ch - 21 + OFFSET); with OFFSET 40,
                        ' channel 21 reads entry 40 and channel 60 reads entry 79. The peak branch
                        ' takes a cell without Exit For, and the availability check above then
                        ' turns the rest of this loop into no-ops.
                        If MisureGrafico(ch - 21 + OFFSET).Livello < LivelliMedi(INGR) Then 'se il canale corrente ha un livello piu piccolo del minimo impostato nella configurazione allora skippo il canale.

                            ' Below threshold before anything was started, the channel is just
                            ' skipped and the cell stays free.
                            If PE = 0 Then 'se sono all'inizio
                            Else
                                CelleDisponibili(c) = False 'ho già effettuato misure precedentemente quindi blocco la cella
                                START = ch + 1 'far partire il ciclo succ da qui 
                                nCelleOccupate(INGR) += 1 'mi conservo quante ce ne stanno già occupate
                                Exit For
                            End If

                        Else

                            ' Occupancy is indexed by channel only, not by OFFSET, so a channel
                            ' taken while scanning one input is skipped for every input scanned
                            ' after it.
                            If CanaliOccupati(ch - 21) = False Then '  controllo cme secondo parametro che la cella non sia occupata, ( START garantirebbe già questo,..)

                                If PE = 0 Then 'se sono all'inizio
                                    'prima di cercare il canale massimo locale devo fare che: se sono all'inichio verifico che il mio livello non sia molto minore del mio a dx ( che magari poi veniva soppiantato da quel canale... 
                                    ' inoltre verificare l'attenuazione che ho: è molto diversa?))

                                    If ch = 21 OrElse MisureGrafico(ch - 21 + OFFSET).Livello >= MisureGrafico(ch - 21 + OFFSET - 1).Livello - 5 Then 'verifico se l'ingresso precedente non sia molto maggiore del livello attuale. 

                                        If ch <> 60 Then

                                            ' With a margin of 3 and a level of 50: a right
                                            ' neighbour of 46 makes this a peak (50 > 49). A right
                                            ' neighbour of 48 starts a flat cell. A right
                                            ' neighbour of 55 fails this test and leaves the cell
                                            ' free.
                                            If MisureGrafico(ch - 21 + OFFSET).Livello >= MisureGrafico(ch - 21 + OFFSET + 1).Livello - Margine_dxsx(INGR) Then '  se il canal corrente ha dx maggiore: mi appunto questo canale e vado avanti fin quando trovo il canale in cui hosx<dx 
                                                If MisureGrafico(ch - 21 + OFFSET).Livello > MisureGrafico(ch - 21 + OFFSET + 1).Livello + Margine_dxsx(INGR) Then ' è questa la condizione puntuale per cui io ho trovato il massimo
                                                    CELLE(c).StartCH = ch
                                                    CanaliOccupati(ch - 21) = True
                                                    CelleDisponibili(c) = False
                                                    nCelleOccupate(INGR) += 1 'mi conservo quante ce ne stanno già occupate

                                                    'avanzo fin quando l'SX è minore del DX così da spostarmi sulla parte destra della montagna 
                                                    M1 = 1
                                                    ' This walks down the right slope while each level
                                                    ' is more than the margin above the next one. If it
                                                    ' stops at M1 = 3 on channel 30, START becomes 34.
                                                    While ch + M1 + 1 <= VOFF - 2 AndAlso MisureGrafico(ch - 21 + OFFSET + M1).Livello >= MisureGrafico(ch - 21 + OFFSET + M1 + 1).Livello + Margine_dxsx(INGR)
                                                        M1 += 1
                                                    End While

                                                    'avvio la verifica del prossimo canale
                                                    START = ch + M1 + 1 'parte dal canale successivo lato destra

                                                Else
                                                    'qui sn nella condizione in cui il mio canale ha una dx piu alta della sx. verifco che la differenza non sia cmq significativa.. quindi resetto la variabile di inizio
                                                    CELLE(c).StartCH = ch 'mi conservo quello che per ora è il canal max locale,
                                                    CanaliOccupati(ch - 21) = True
                                                    'a causa del COLD3 parte variabile
                                                    PE += 1

                                                End If

                                            End If

                                        Else
                                            ' Channel 60 has no right neighbour inside the scan,
                                            ' so it is taken only if it is not 6 or more below its
                                            ' left neighbour.
                                            If MisureGrafico(ch - 21 + OFFSET).Livello > MisureGrafico(ch - 21 + OFFSET - 1).Livello - (6) Then
                                                CELLE(c).StartCH = ch
                                                CanaliOccupati(ch - 21) = True
                                                CelleDisponibili(c) = False
                                                nCelleOccupate(INGR) += 1 'mi conservo quante ce ne stanno già occupate
                                            End If
                                        End If

                                    End If


                                Else 'sn dopo il primo giro
                                    ' PE counts the start plus each flat extension, so after six
                                    ' steps the cell closes on this channel without marking it.
                                    If PE > 5 Then
                                        nCelleOccupate(INGR) += 1 'mi conservo quante ce ne stanno già occupate
                                        CelleDisponibili(c) = False 'ho già effettuato misure precedentemente quindi blocco la cella
                                        Exit For

                                    Else
                                        ' The right neighbour rises by more than the margin, so
                                        ' the cell stops here and the coming peak is left for the
                                        ' next cell. START is not moved; the next cell rescans
                                        ' from the old START, and the occupancy check skips the
                                        ' channels already marked.
                                        If MisureGrafico(ch - 21 + OFFSET).Livello < MisureGrafico(ch - 21 + OFFSET + 1).Livello - Margine_dxsx(INGR) Then
                                            CELLE(c).StopCH = ch
                                            CanaliOccupati(ch - 21) = True
                                            nCelleOccupate(INGR) += 1 'mi conservo quante ce ne stanno già occupate
                                            CelleDisponibili(c) = False 'ho già effettuato misure precedentemente quindi blocco la cella
                                            Exit For
                                        Else

                                            If MisureGrafico(ch - 21 + OFFSET).Livello > MisureGrafico(ch - 21 + OFFSET + 1).Livello + Margine_dxsx(INGR) Then

                                                CELLE(c).StopCH = ch
                                                CanaliOccupati(ch - 21) = True
                                                'avanzo fin quando l'SX è minore del DX così da spostarmi sulla parte destra della montagna 
                                                M2 = 1
                                                ' Same right-slope walk as for a peak start, so the
                                                ' next cell begins past this slope.
                                                While ch + M2 + 1 <= VOFF - 2 AndAlso MisureGrafico(ch - 21 + OFFSET + M2).Livello >= MisureGrafico(ch - 21 + OFFSET + M2 + 1).Livello + Margine_dxsx(INGR)
                                                    M2 += 1
                                                End While

                                                'avvio la verifica del prossimo canale
                                                START = ch + M2 + 1 'parte dal canale successivo lato destra
                                                nCelleOccupate(INGR) += 1 'mi conservo quante ce ne stanno già occupate
                                                CelleDisponibili(c) = False 'ho già effettuato misure precedentemente quindi blocco la cella

                                                Exit For
                                            Else

                                                'condizione difficile da spiegare in cui potrei passare si alla cella successiva ma comque lei dovra avere la meno larga. lascio il puntatore qua e quindi: reset start (parto da canale successively) e ripeto la stessa cella
                                                CELLE(c).StopCH = ch
                                                PE += 1
                                                CanaliOccupati(ch - 21) = True

                                            End If
                                        End If
                                    End If

                                End If

                            End If

                        End If

                    End If
                Next
            End If

        Next


    End Sub



End Class
