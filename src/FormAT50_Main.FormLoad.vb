' Sets up and drives the main configuration window. On load it gives the buttons their images and
' adapts captions and visible controls to the build's VERSIONE. It also fills the configuration
' and serial-port lists, labels the remote-supply controls for the product in My.Settings, loads
' texts in the chosen language and resets the mask. The loaded flag gates
' ComboBoxCOM_SelectedIndexChanged, so the port setting is written only for choices made after
' load completes, and BACK clears the flag again. ComboBoxCONFIG_SelectedIndexChanged colours the
' ten channel panels and the UHF panel from the supply controls' SFONDO_COLOR values, while
' ResettaMaschera returns the controls and the ElencoCFG triples to their off state.
Partial Public Class FormAT50_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Order matters here: VOFF is set before ResettaMaschera copies it into ElencoCFG, the supply
    ''' captions need u1 to u3 from the product switch, and loaded stays False until the end so port
    ''' selections made during load are not saved.
    ''' </summary>
    Private Sub FormMain_AT50_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Every build but one gets the six configuration entries; the three-entry list matches
        ' their first three, so indices 0 to 2 name the same layouts in both.
        Dim CFG_1uhf() As String = {"280U", "262U", "253U", "2701", "2611", "2521"}
        Dim CFG_2uhf() As String = {"280U", "262U", "253U"}
        Dim ele As String

        ' Each button's background image comes from the shared Immagini set.
        PulsanteBACK.SFONDO = Immagini.IMG_BACK
        PulsanteEXIT.SFONDO = Immagini.IMG_EXIT
        PulsanteHELP.SFONDO = Immagini.IMG_HELP
        PulsanteINFO.SFONDO = Immagini.IMG_INFO
        PulsanteLOAD.SFONDO = Immagini.IMG_LOAD
        PulsantePRINT.SFONDO = Immagini.IMG_PRINT
        PulsanteREAD.SFONDO = Immagini.IMG_READ
        PulsanteResetMask.SFONDO = Immagini.IMG_RESET
        PulsanteSAVE.SFONDO = Immagini.IMG_SAVE
        PulsanteUpdateFW.SFONDO = Immagini.IMG_UPDATE
        PulsanteWRITE.SFONDO = Immagini.IMG_WRITE

        TextBoxRELSW.Text = "v2.2"
        ' The AT50 marks a filter off with 'G' (71), as the record and the file loader do
        VOFF = 71

        ' Emptied first so a repeated Load does not add the entries twice.
        ComboBoxCONFIG.Items.Clear()
        PictureBoxLogo.Image = FRONTLOGO

        ' The VERSIONE checks are separate If blocks; since VERSIONE holds one value, at most one
        ' applies, and a value matching none keeps the designer captions and gets the six-entry
        ' list.
        If VERSIONE = "BRITEREX" Or VERSIONE = "NEUTRO" Then
            PictureBoxLogo.Visible = False
            PulsanteINFO.Visible = False
        End If

        If VERSIONE = "VELMENEX" Then
            PulsanteINFO.Visible = False
            TextBox3.Text = "AM650 User Interface"
        End If

        If VERSIONE = "ELROVIK" Then
            PulsanteINFO.Visible = False
            TextBox3.Text = "8650 User Interface"
            GroupBox6.Text = "DEVICE"
        End If

        If VERSIONE = "NEL" Then
            PictureBoxLogo.SizeMode = PictureBoxSizeMode.Zoom
            PulsanteINFO.Visible = False
        End If

        If VERSIONE = "VALDANEX" Then
            PulsanteINFO.Visible = False
            TextBox3.Text = "Graphic User Interface"
            GroupBox5.Text = "PC"
            GroupBox6.Text = "DEVICE"
            PulsanteUpdateFW.Visible = False
            ' Only three configurations here, matching ComboBoxCONFIG cases 0 to 2.
            For Each ele In CFG_2UHF
                ComboBoxCONFIG.Items.Add(ele)
            Next
            ' NASCONDE ACCENSIONE U1, U2 U3 ecc
            ControlloIN1.LedVISIBILE = False
            ControlloIN2.LedVISIBILE = False
            ControlloIN3.LedVISIBILE = False
            ControlloIN4.LedVISIBILE = False
            ControlloINB1.LedVISIBILE = False
            ControlloINB3.LedVISIBILE = False
            ' The supply voltage box and its caption are hidden too, so the 12V that
            ' ResettaMaschera selects stays out of view in this build.
            ComboBoxTeleAlim.Visible = False
            TextBoxTelealim.Visible = False
        Else
            For Each ele In CFG_1UHF
                ComboBoxCONFIG.Items.Add(ele)
            Next
        End If

        ' Selecting the first entry raises ComboBoxCONFIG_SelectedIndexChanged, which colours the
        ' panels before captions and texts are applied; the 1-then-0 step further down repeats it.
        ComboBoxCONFIG.SelectedIndex = 0

        ' While False, ComboBoxCOM_SelectedIndexChanged ignores the selections made below.
        ' Example: the stored port is absent now and the list holds COM1 and COM3; index 0 picks
        ' COM1, and because loaded is False the stored port stays as it was rather than becoming
        ' COM1.
        loaded = False

        Me.Text = "Graphic User Iterface"

        ComboBoxCOM.Items.Clear()

        ' One entry per port name the system reports, in the order returned.
        For n = 0 To My.Computer.Ports.SerialPortNames.Count - 1
            ComboBoxCOM.Items.Add(My.Computer.Ports.SerialPortNames(n))
        Next

        If My.Computer.Ports.SerialPortNames.Count > 0 Then
            ' Prefers the stored port when it is non-empty and still present, otherwise the first
            ' listed port; both operands of And are evaluated.
            If My.Settings.PORTACOM <> "" And My.Computer.Ports.SerialPortNames.Contains(My.Settings.PORTACOM) Then
                ComboBoxCOM.SelectedItem = My.Settings.PORTACOM
            Else
                ComboBoxCOM.SelectedIndex = 0
            End If
        Else
            ' With no ports the list stays empty and only the box text reads NOCOM, so
            ' SelectedItem remains Nothing.
            ComboBoxCOM.Text = "NOCOM"
        End If

        ' u1 to u3 become the names on the second, third and fourth supply controls, while the
        ' first always reads U1; "xx" marks a position the product code does not map, and an
        ' unknown code gets "xx" on all three. Example: a code giving u1 = "xx", u2 = "U2" yields
        ' the English captions "REMOTE SUPPLY xx ON/OFF" on ControlloIN2 and "REMOTE SUPPLY U2
        ' ON/OFF" on ControlloIN3.
        Dim u1, u2, u3 As String

        Select Case My.Settings.PRODOTTO
            Case "AT50V01"
                u1 = "U2"
                u2 = "U3"
                u3 = "U4"
            Case "AF40510V01"
                u1 = "xx"
                u2 = "U2"
                u3 = "U3"
            Case "AF40510V02"
                u1 = "U2"
                u2 = "xx"
                u3 = "U3"
            Case "FT310V01"
                u1 = "xx"
                u2 = "U2"
                u3 = "U3"
            Case "FT310V02"
                u1 = "U2"
                u2 = "xx"
                u3 = "U3"
            Case "FT207V01"
                u1 = "xx"
                u2 = "xx"
                u3 = "U2"
            Case Else
                u1 = "xx"
                u2 = "xx"
                u3 = "xx"
        End Select


        ' TestoLingua receives the same language code that the Select below switches on.
        TestoLingua.SelezionaLingua(language)

        '--------------------------------------CARICA FRASI MULTILINGUA----------------------------------------------

        Select Case language
            ' Italian texts; unlike the French branch, this one leaves GroupBox6 untouched.
            Case "ITA"


                PulsanteREAD.TESTO = "LEGGI CONFIGURAZIONE"
                PulsanteWRITE.TESTO = "SCRIVI CONFIGURAZIONE"
                PulsanteResetMask.TESTO = "RESETTA MASCHERA"
                PulsanteLOAD.TESTO = "CARICA CONFIGURAZIONE DA FILE"
                PulsanteSAVE.TESTO = "SALVA CONFIGURAZIONE SU FILE"
                PulsanteUpdateFW.TESTO = "AGGIORNA FIRMWARE"
                PulsantePRINT.TESTO = "STAMPA CONFIGURAZIONE"
                PulsanteINFO.TESTO = "INFORMAZIONI"
                PulsanteBACK.TESTO = "INDIETRO"
                PulsanteEXIT.TESTO = "ESCI"
                PulsanteHELP.TESTO = "INFO SU CONNESSIONE"
                ControlloIN1.TESTO = "TELEALIMENTAZIONE U1 ON/OFF"
                ControlloIN2.TESTO = "TELEALIMENTAZIONE " + u1 + " ON/OFF"
                ControlloIN3.TESTO = "TELEALIMENTAZIONE " + u2 + " ON/OFF"
                ControlloIN4.TESTO = "TELEALIMENTAZIONE " + u3 + " ON/OFF"
                ControlloINB1.TESTO = "TELEALIMENTAZIONE B1 ON/OFF"
                ControlloINB3.TESTO = "TELEALIMENTAZIONE B3 ON/OFF"
                TextBoxTelealim.Text = "TELEALIM"
                TextBoxNS.Text = "NUMERO DI SERIE"
                GroupBoxStatus.Text = "STATO"
                GroupBoxCommand.Text = "COMANDI"
                GroupBoxInfo.Text = "RACCOMANDAZIONI"
                TextBoxInfo.Text = vbCrLf + "ATTENZIONE: PER LA CONNESSIONE COL PC UTILIZZARE L'INTERFACCIA APPOSITA E RISPETTARE LA CONNESSIONE INDICATA. UN COLLEGAMENTO ERRATO PUO' DANNEGGIARE IL DISPOSITIVO."

            Case "FRA"

                ' This runs after the VERSIONE checks, so for French it replaces the "DEVICE"
                ' caption that ELROVIK and VALDANEX set. The Italian branch leaves that caption
                ' as it was.
                GroupBox6.Text = "APPAREIL"
                PulsanteREAD.TESTO = "LIRE LA CONFIGURATION"
                PulsanteWRITE.TESTO = "ECRIRE LA CONFIGURATION"
                PulsanteResetMask.TESTO = "RESET DE LA CONFIGURATION"
                PulsanteLOAD.TESTO = "CHARGER UNE CONFIGURATION"
                PulsanteSAVE.TESTO = "SAUVER LA CONFIGURATION"
                PulsanteUpdateFW.TESTO = "ACTUALISER LE FIRMWARE"
                PulsantePRINT.TESTO = "IMPRIMER LA CONFIGURATION"
                PulsanteBACK.TESTO = "RETOUR"
                PulsanteEXIT.TESTO = "SORTIE"
                PulsanteHELP.TESTO = "INFOS DE CONNEXION"
                ControlloIN1.TESTO = "TELEALIMENTION U1 ON/OFF"
                ControlloIN2.TESTO = "TELEALIMENTION " + u1 + " ON/OFF"
                ControlloIN3.TESTO = "TELEALIMENTION " + u2 + " ON/OFF"
                ControlloIN4.TESTO = "TELEALIMENTION " + u3 + " ON/OFF"
                ControlloINB1.TESTO = "TELEALIMENTION B1 ON/OFF"
                ControlloINB3.TESTO = "TELEALIMENTION B3 ON/OFF"
                TextBoxTelealim.Text = "TELEALIM"
                TextBoxNS.Text = "NUMERO DE SERIE"
                GroupBoxStatus.Text = "SITUATION"
                GroupBoxCommand.Text = "COMMANDES"
                GroupBoxInfo.Text = "INFOS"
                TextBoxInfo.Text = vbCrLf + "ATTENTION: POUR LA CONNEXION AVEC L'ORDINATEUR UTILISER SEULEMENT DES CABLES ORIGINAUX. D'AUTRES TYPES DE CABLES PEUVENT ENDOMMAGER L'APPAREIL."

                PulsanteINFO.TESTO = "INFOS"


            ' Any language code other than ITA or FRA gets the English texts.
            Case Else

                PulsanteREAD.TESTO = "READ AT50 CONFIGURATION"
                PulsanteWRITE.TESTO = "WRITE AT50 CONFIGURATION"
                PulsanteResetMask.TESTO = "RESET MASK"
                PulsanteLOAD.TESTO = "LOAD CONFIGURATION FROM FILE"
                PulsanteSAVE.TESTO = "SAVE CONFIGURATION ON FILE"
                PulsanteUpdateFW.TESTO = "UPDATE FIRMWARE"
                PulsantePRINT.TESTO = "PRINT CONFIGURATION"
                PulsanteINFO.TESTO = "INFORMATIONS"
                PulsanteBACK.TESTO = "BACK"
                PulsanteEXIT.TESTO = "EXIT"
                PulsanteHELP.TESTO = "CONNECTION INFO"
                ControlloIN1.TESTO = "REMOTE SUPPLY U1 ON/OFF"
                ControlloIN2.TESTO = "REMOTE SUPPLY " + u1 + " ON/OFF"
                ControlloIN3.TESTO = "REMOTE SUPPLY " + u2 + " ON/OFF"
                ControlloIN4.TESTO = "REMOTE SUPPLY " + u3 + " ON/OFF"
                ControlloINB1.TESTO = "REMOTE SUPPLY B1 ON/OFF"
                ControlloINB3.TESTO = "REMOTE SUPPLY B3 ON/OFF"
                TextBoxTelealim.Text = "SUPPLY"
                TextBoxNS.Text = "SERIAL NUMBER"
                GroupBoxStatus.Text = "STATUS"
                GroupBoxCommand.Text = "COMMANDS"
                GroupBoxInfo.Text = "WARNINGS"
                TextBoxInfo.Text = vbCrLf + vbCrLf + "USE THE RIGHT INTERFACE FOR THE PC CONNECTION AND RESPECT THE CONNECTION SCHEME. A WRONG CONNECTION MAY DAMAGE THE DEVICE."

        End Select

        ' The hover boxes start empty; PulsanteX_EventoControlloIN fills them later.
        TextBoxFOOT.Text = ""
        TextBoxMSG.Text = ""

        'seleziona CONFIG

        ComboBoxCONFIG.SelectedIndex = 1
        ' Stepping to index 1 and back forces a SelectedIndexChanged for index 0 even though 0 is
        ' already selected, since setting the current index again raises no event; the panels are
        ' coloured once more after the steps above. Index 1 exists in both lists, so this works
        ' for every build.
        ComboBoxCONFIG.SelectedIndex = 0

        'resetta maschera

        Try
            ' A failure in the reset only shows a message; Load carries on, so loaded is set True
            ' either way.
            ResettaMaschera()
        Catch ex As Exception
            MsgBox("ERRORE VISUALIZZAZIONE")
        End Try

        ' abilita cambiamento combobox COM solo dopo il caricamento del Form
        loaded = True

    End Sub
    ''' <summary>
    ''' Returns the mask to its off state. Load calls it after setting VOFF, because the ElencoCFG
    ''' fill at the end copies VOFF.
    ''' </summary>
    Private Sub ResettaMaschera()

        ' After Load index 0 is already selected and no event fires; if another index is selected,
        ' the change recolours the panels through ComboBoxCONFIG_SelectedIndexChanged.
        ComboBoxCONFIG.SelectedIndex = 0
        ComboBoxTeleAlim.SelectedItem = "12V"

        ' Each supply control is switched off and given the grey LED image.
        ControlloIN1.SUPPLYON = False
        ControlloIN1.SFONDO_IMG = My.Resources.Resource1._1_ledgrey
        ControlloIN2.SUPPLYON = False
        ControlloIN2.SFONDO_IMG = My.Resources.Resource1._1_ledgrey
        ControlloIN3.SUPPLYON = False
        ControlloIN3.SFONDO_IMG = My.Resources.Resource1._1_ledgrey
        ControlloIN4.SUPPLYON = False
        ControlloIN4.SFONDO_IMG = My.Resources.Resource1._1_ledgrey
        ControlloINB1.SUPPLYON = False
        ControlloINB1.SFONDO_IMG = My.Resources.Resource1._1_ledgrey
        ControlloINB3.SUPPLYON = False
        ControlloINB3.SFONDO_IMG = My.Resources.Resource1._1_ledgrey

        ' Declared As Object, so TBCH and GBAT are looked up at run time on each panel; the ten
        ' entries run CH1 to CH10 to match the loops over 0 to 9.
        Dim PANELS() As Object = {ControlloPanelCH1, ControlloPanelCH2, ControlloPanelCH3, ControlloPanelCH4, ControlloPanelCH5, ControlloPanelCH6, ControlloPanelCH7, ControlloPanelCH8, ControlloPanelCH9, ControlloPanelCH10}

        ' resetta maschera ON-OFF
        For n = 0 To 9
            ' Every channel shows OFF and 0dB.
            PANELS(n).TBCH = "OFF"
            PANELS(n).GBAT = "0dB"
        Next

        ' The four up-down selectors go back to their first item.
        DomainUpDownB1.SelectedIndex = 0
        DomainUpDownB3.SelectedIndex = 0
        DomainUpDownINTERS.SelectedIndex = 0
        DomainUpDownU4.SelectedIndex = 0

        For n = 0 To 9
            ' ElencoCFG holds one triple per channel, 30 entries in all: the first two of each
            ' triple get VOFF and the third 0. Example: n = 9 writes VOFF to indices 27 and 28 and
            ' 0 to index 29, so the array needs at least 30 elements.
            ElencoCFG(3 * n) = VOFF
            ElencoCFG(3 * n + 1) = VOFF
            ElencoCFG(3 * n + 2) = 0
        Next

    End Sub

    ''' <summary>
    ''' Shared EventoControlloIN handler for the buttons and supply controls: BACK and EXIT show
    ''' their text in TextBoxMSG, every other control in both TextBoxFOOT and TextBoxRepeat. The
    ''' property is reached through late binding, and because VB names ignore case, testo and TESTO
    ''' read the same member.
    ''' </summary>
    Private Sub PulsanteX_EventoControlloIN(ByVal sender As Object) Handles PulsanteREAD.EventoControlloIN, PulsanteWRITE.EventoControlloIN, PulsanteResetMask.EventoControlloIN, PulsanteSAVE.EventoControlloIN, PulsanteLOAD.EventoControlloIN, PulsanteINFO.EventoControlloIN, PulsantePRINT.EventoControlloIN, PulsanteUpdateFW.EventoControlloIN, PulsanteBACK.EventoControlloIN, PulsanteEXIT.EventoControlloIN, ControlloIN1.EventoControlloIN, ControlloIN2.EventoControlloIN, ControlloIN3.EventoControlloIN, ControlloIN4.EventoControlloIN, ControlloINB1.EventoControlloIN, ControlloINB3.EventoControlloIN, PulsanteHELP.EventoControlloIN

        If (sender Is PulsanteBACK) Or (sender Is PulsanteEXIT) Then
            TextBoxMSG.Text = sender.testo
        Else
            TextBoxFOOT.Text = sender.TESTO
            TextBoxRepeat.Text = sender.testo
        End If
        ' DoEvents lets the boxes repaint before the handler returns.
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Clears all three boxes whatever the sender, so the box that the entry event filled is always
    ''' emptied.
    ''' </summary>
    Private Sub PulsanteX_EventoControlloOUT(ByVal sender As Object) Handles PulsanteREAD.EventoControlloOUT, PulsanteWRITE.EventoControlloOUT, PulsanteResetMask.EventoControlloOUT, PulsanteSAVE.EventoControlloOUT, PulsanteLOAD.EventoControlloOUT, PulsanteINFO.EventoControlloOUT, PulsantePRINT.EventoControlloOUT, PulsanteUpdateFW.EventoControlloOUT, PulsanteBACK.EventoControlloOUT, PulsanteEXIT.EventoControlloOUT, ControlloIN1.EventoControlloOUT, ControlloIN2.EventoControlloOUT, ControlloIN3.EventoControlloOUT, ControlloIN4.EventoControlloOUT, ControlloINB1.EventoControlloOUT, ControlloINB3.EventoControlloOUT, PulsanteHELP.EventoControlloOUT

        TextBoxFOOT.Text = ""
        TextBoxMSG.Text = ""
        TextBoxRepeat.Text = ""
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Shows FormINFO and hides this window, then pumps messages until FormINFO is no longer
    ''' visible, so this handler does not return and the main window stays hidden until the info
    ''' window is closed or hidden.
    ''' </summary>
    Private Sub PulsanteINFO_EventoPulsantePremuto(ByVal sender As Object) Handles PulsanteINFO.EventoPulsantePremuto
        FormINFO.Show()
        Me.Visible = False
        Do While FormINFO.Visible
            Application.DoEvents()
        Loop
        Me.Visible = True
    End Sub
    ''' <summary>
    ''' Firmware update is refused with a message in the current language; nothing else happens.
    ''' </summary>
    Private Sub PulsanteUpdateFW_EventoPulsantePremuto(ByVal sender As Object) Handles PulsanteUpdateFW.EventoPulsantePremuto
        Select Case language
            Case "ITA"
                MsgBox("NON SUPPORTATO", MsgBoxStyle.Exclamation, "ATTENZIONE")
            Case "FRA"
                MsgBox("PAS POSSIBLE", MsgBoxStyle.Exclamation, "ATTENTION")
            Case Else
                MsgBox("NOT SUPPORTED", MsgBoxStyle.Exclamation, "ATTENTION")
        End Select
    End Sub
    ''' <summary>
    ''' Returns to the product window and opens the tab at the page recorded for the selected
    ''' product, before this window closes.
    ''' </summary>
    Private Sub PulsanteBACK_EventoPulsantePremuto(ByVal sender As Object) Handles PulsanteBACK.EventoPulsantePremuto
        FormProdottiV5.Show()
        FormProdottiV5.TabControlProdotti.SelectTab(dCSS.selectedPRODUCT.graphic.page)
        ' As the other windows' BACK: the next window starts with its change handlers idle.
        loaded = False
        Close()
    End Sub
    ''' <summary>
    ''' Closes this window and then ends the application; an exception in either step shows a
    ''' generic message.
    ''' </summary>
    Private Sub PulsanteEXIT_EventoPulsantePremuto(ByVal sender As Object) Handles PulsanteEXIT.EventoPulsantePremuto
        Try
            Me.Close()
            Application.Exit()
        Catch ex As Exception
            MsgBox("ERROR")
        End Try
    End Sub

    ''' <summary>
    ''' Toggles the clicked supply control: SUPPLYON flips and the LED turns red when on, grey when
    ''' off. Only the control itself changes; the channel panel colours are updated only when
    ''' ComboBoxCONFIG_SelectedIndexChanged runs.
    ''' </summary>
    Private Sub ControlloIN_EventoLEDpremuto(ByVal sender As Object) Handles ControlloIN1.EventoLEDpremuto, ControlloIN2.EventoLEDpremuto, ControlloIN3.EventoLEDpremuto, ControlloIN4.EventoLEDpremuto, ControlloINB1.EventoLEDpremuto, ControlloINB3.EventoLEDpremuto

        sender.SUPPLYON = Not sender.SUPPLYON

        If sender.SUPPLYON = True Then
            sender.SFONDO_IMG = My.Resources.Resources.ledred
        Else
            sender.SFONDO_IMG = My.Resources.Resources._1_ledgrey
        End If

    End Sub

    ''' <summary>
    ''' Maps the chosen configuration to channel groups by copying each supply control's
    ''' SFONDO_COLOR. CH1 and CH2 always follow ControlloIN1 and the rest start with ControlloIN2;
    ''' ControlloIN3 colours CH9 to CH10 at index 1, CH8 to CH10 at index 2, CH9 at index 4, CH8 to
    ''' CH9 at index 5 and no channel at indices 0 and 3. An index outside 0 to 5, such as -1 after
    ''' the list is cleared, matches no case and leaves the panel colours as they were.
    ''' </summary>
    Private Sub ComboBoxCONFIG_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxCONFIG.SelectedIndexChanged

        ' Names are reset on every change so the "X" that indices 0 and 3 give ControlloIN3 does
        ' not carry over to other configurations.
        ControlloIN1.NOME = "U1"
        ControlloIN2.NOME = "U2"
        ControlloIN3.NOME = "U3"
        ControlloIN4.NOME = "U4"

        ' UHF defaults are restored first; without this, a UHF panel disabled by indices 3 to 5
        ' would stay disabled after switching back to 0 to 2.
        PanelUHF.BackColor = Color.White
        PanelUHF.Enabled = True
        GroupBoxUHF.BackColor = Color.White
        LabelOFF.Visible = False

        ' Indices 0 to 2 keep the UHF panel and colour it from ControlloIN4. Indices 3 to 5 give
        ' CH10 the ControlloIN4 colour instead, and disable the UHF panel with LabelOFF shown.
        ' Indices 3 to 5 only exist in the six-entry list, so VALDANEX never reaches them.
        Select Case ComboBoxCONFIG.SelectedIndex

            ' Eight channels, CH3 to CH10, share ControlloIN2.
            Case 0

                ControlloPanelCH1.BackColor = ControlloIN1.SFONDO_COLOR
                ControlloPanelCH2.BackColor = ControlloIN1.SFONDO_COLOR

                ControlloPanelCH3.BackColor = ControlloIN2.SFONDO_COLOR
                ControlloPanelCH4.BackColor = ControlloIN2.SFONDO_COLOR
                ControlloPanelCH5.BackColor = ControlloIN2.SFONDO_COLOR
                ControlloPanelCH6.BackColor = ControlloIN2.SFONDO_COLOR
                ControlloPanelCH7.BackColor = ControlloIN2.SFONDO_COLOR
                ControlloPanelCH8.BackColor = ControlloIN2.SFONDO_COLOR
                ControlloPanelCH9.BackColor = ControlloIN2.SFONDO_COLOR
                ControlloPanelCH10.BackColor = ControlloIN2.SFONDO_COLOR

                ' ControlloIN3 colours no channel in this layout and is renamed X.
                ControlloIN3.NOME = "X"

                PanelUHF.BackColor = ControlloIN4.SFONDO_COLOR
                GroupBoxUHF.BackColor = ControlloIN4.SFONDO_COLOR

            ' ControlloIN2 covers CH3 to CH8 and ControlloIN3 the last two channels.
            Case 1
                ControlloPanelCH1.BackColor = ControlloIN1.SFONDO_COLOR
                ControlloPanelCH2.BackColor = ControlloIN1.SFONDO_COLOR

                ControlloPanelCH3.BackColor = ControlloIN2.SFONDO_COLOR
                ControlloPanelCH4.BackColor = ControlloIN2.SFONDO_COLOR
                ControlloPanelCH5.BackColor = ControlloIN2.SFONDO_COLOR
                ControlloPanelCH6.BackColor = ControlloIN2.SFONDO_COLOR
                ControlloPanelCH7.BackColor = ControlloIN2.SFONDO_COLOR
                ControlloPanelCH8.BackColor = ControlloIN2.SFONDO_COLOR

                ControlloPanelCH9.BackColor = ControlloIN3.SFONDO_COLOR
                ControlloPanelCH10.BackColor = ControlloIN3.SFONDO_COLOR

                PanelUHF.BackColor = ControlloIN4.SFONDO_COLOR
                GroupBoxUHF.BackColor = ControlloIN4.SFONDO_COLOR

            ' ControlloIN3 takes three channels, CH8 to CH10.
            Case 2

                ControlloPanelCH1.BackColor = ControlloIN1.SFONDO_COLOR
                ControlloPanelCH2.BackColor = ControlloIN1.SFONDO_COLOR

                ControlloPanelCH3.BackColor = ControlloIN2.SFONDO_COLOR
                ControlloPanelCH4.BackColor = ControlloIN2.SFONDO_COLOR
                ControlloPanelCH5.BackColor = ControlloIN2.SFONDO_COLOR
                ControlloPanelCH6.BackColor = ControlloIN2.SFONDO_COLOR
                ControlloPanelCH7.BackColor = ControlloIN2.SFONDO_COLOR

                ControlloPanelCH8.BackColor = ControlloIN3.SFONDO_COLOR
                ControlloPanelCH9.BackColor = ControlloIN3.SFONDO_COLOR
                ControlloPanelCH10.BackColor = ControlloIN3.SFONDO_COLOR

                PanelUHF.BackColor = ControlloIN4.SFONDO_COLOR
                GroupBoxUHF.BackColor = ControlloIN4.SFONDO_COLOR

            ' Same as index 0 for CH1 to CH9, with CH10 taken by ControlloIN4.
            Case 3

                ControlloPanelCH1.BackColor = ControlloIN1.SFONDO_COLOR
                ControlloPanelCH2.BackColor = ControlloIN1.SFONDO_COLOR

                ControlloPanelCH3.BackColor = ControlloIN2.SFONDO_COLOR
                ControlloPanelCH4.BackColor = ControlloIN2.SFONDO_COLOR
                ControlloPanelCH5.BackColor = ControlloIN2.SFONDO_COLOR
                ControlloPanelCH6.BackColor = ControlloIN2.SFONDO_COLOR
                ControlloPanelCH7.BackColor = ControlloIN2.SFONDO_COLOR
                ControlloPanelCH8.BackColor = ControlloIN2.SFONDO_COLOR
                ControlloPanelCH9.BackColor = ControlloIN2.SFONDO_COLOR

                ControlloPanelCH10.BackColor = ControlloIN4.SFONDO_COLOR

                ' As at index 0, ControlloIN3 colours no channel here.
                ControlloIN3.NOME = "X"
                LabelOFF.Visible = True
                PanelUHF.Enabled = False

            ' Index 1's split, except that CH10 goes to ControlloIN4.
            Case 4
                ControlloPanelCH1.BackColor = ControlloIN1.SFONDO_COLOR
                ControlloPanelCH2.BackColor = ControlloIN1.SFONDO_COLOR

                ControlloPanelCH3.BackColor = ControlloIN2.SFONDO_COLOR
                ControlloPanelCH4.BackColor = ControlloIN2.SFONDO_COLOR
                ControlloPanelCH5.BackColor = ControlloIN2.SFONDO_COLOR
                ControlloPanelCH6.BackColor = ControlloIN2.SFONDO_COLOR
                ControlloPanelCH7.BackColor = ControlloIN2.SFONDO_COLOR
                ControlloPanelCH8.BackColor = ControlloIN2.SFONDO_COLOR

                ControlloPanelCH9.BackColor = ControlloIN3.SFONDO_COLOR
                ControlloPanelCH10.BackColor = ControlloIN4.SFONDO_COLOR

                LabelOFF.Visible = True
                PanelUHF.Enabled = False

            ' Index 2's split, except that CH10 goes to ControlloIN4.
            Case 5
                ControlloPanelCH1.BackColor = ControlloIN1.SFONDO_COLOR
                ControlloPanelCH2.BackColor = ControlloIN1.SFONDO_COLOR

                ControlloPanelCH3.BackColor = ControlloIN2.SFONDO_COLOR
                ControlloPanelCH4.BackColor = ControlloIN2.SFONDO_COLOR
                ControlloPanelCH5.BackColor = ControlloIN2.SFONDO_COLOR
                ControlloPanelCH6.BackColor = ControlloIN2.SFONDO_COLOR
                ControlloPanelCH7.BackColor = ControlloIN2.SFONDO_COLOR

                ControlloPanelCH8.BackColor = ControlloIN3.SFONDO_COLOR
                ControlloPanelCH9.BackColor = ControlloIN3.SFONDO_COLOR
                ControlloPanelCH10.BackColor = ControlloIN4.SFONDO_COLOR

                LabelOFF.Visible = True
                PanelUHF.Enabled = False

        End Select

    End Sub

    ''' <summary>
    ''' Stores the chosen port only once loading has finished; My.Settings.Save writes it at once,
    ''' so the next Load can select it again if the system still lists it.
    ''' </summary>
    Private Sub ComboBoxCOM_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxCOM.SelectedIndexChanged

        If loaded Then
            My.Settings.PORTACOM = ComboBoxCOM.SelectedItem
            My.Settings.Save()
        End If

    End Sub

End Class
