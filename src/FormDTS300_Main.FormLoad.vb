' Runs the main device form's startup and its shared mouse-hover help, plus the EXIT and BACK
' buttons. On load, the form assigns button images and fills the TESTO_ text fields for the
' selected language. It then pushes those texts onto its controls, resets the service table and
' flags, starts TimerBuffer, tries to open the HID connection, and finally sets loaded. The
' MouseEnter handler reads those same TESTO_ fields to show a help line in one of six text boxes.
' It parks the control's flat style in MemoryStyle, and the MouseLeave handler puts that style
' back and clears every box. EXIT and BACK both stop the two timers and disconnect HID before
' leaving: EXIT ends the application, while BACK returns to the products form.
Imports System.Configuration
Imports System.Drawing.Printing
Partial Public Class FormDTS300_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Steps run in a fixed order: images, the debug form, language texts, control initialization,
    ''' the service table and timer, the HID connection, and then loaded = True. The language texts
    ''' must be set before the block that copies them onto controls, and before any hover event
    ''' reads them.
    ''' </summary>
    Private Sub FormDTS300_Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Attivazione DEBUG
        PictureBoxLogo.Image = FRONTLOGO
        ' The read buttons for input and output share IMG_READ_G, and the two write buttons share
        ' IMG_WRITE_G, so the pairs look the same and are told apart by position and hover text.
        ButtonBACK.Image = IMG_BACK
        ButtonEXIT.Image = IMG_EXIT
        ButtonINFO.Image = IMG_INFO
        ButtonLOAD.Image = IMG_LOAD
        ButtonPRINT.Image = IMG_PRINT
        ButtonREADin.Image = IMG_READ_G
        ButtonREADout.Image = IMG_READ_G
        ButtonSAVE.Image = IMG_SAVE
        ButtonUpdateFW.Image = IMG_UPDATE
        ButtonWRITEin.Image = IMG_WRITE_G
        ButtonWRITEout.Image = IMG_WRITE_G
        ButtonSCAN.Image = IMG_SCAN
        ButtonClearServ.Image = IMG_CLEARSERV
        ButtonRemux.Image = IMG_REMUX
        ButtonPRI.Image = IMG_PRIORITY
        ButtonLAN.Image = IMG_MAUDIO
        ButtonWizard.Image = IMG_WIZARD
        ButtonMANCFG.Image = IMG_OFFLINE
        ButtonLCN.Image = IMG_LCN
        ButtonTabCH.Image = IMG_TV
        ' Show is non-modal, so the test form opens alongside this one and the load handler
        ' carries on without waiting for it.
        If DEBUG = True Then
            ' INCORPORA IL FORM DI DEBUG
            Call FormDTS300_Collaudo.Show()
            Label1.Visible = True
        End If


        ' Only the exact values "ITA", "FRA" and "SPA" get their own branch; any other value of
        ' language, including an empty one, falls to the English Case Else. Every branch sets the
        ' same group of TESTO_ fields and both tooltips, so the controls always receive a text
        ' whichever branch runs.
        Select Case language
            Case "ITA" 'in lingua italiana *****************************************
                ' The combo is cleared before the two entries are added, so entries that already
                ' exist are not duplicated. SelectedIndex 0 makes the vertical (13V) entry the
                ' starting choice, and every branch repeats this.
                ComboBoxPol.Items.Clear()
                ComboBoxPol.Items.Add("Verticale (13V)")
                ComboBoxPol.Items.Add("Orizzontale (18V)")
                ComboBoxPol.SelectedIndex = 0 ' il primo elemento della combo

                'TESTI
                TESTO_GroupboxStatus = "STATO"
                ' These fields only store text at this point; the initialization block after the
                ' Select copies some of them onto controls, and the MouseEnter handler reads the
                ' rest on demand.
                TESTO_buttonLOAD = "CARICA CONFIGURAZIONE"
                TESTO_buttonSAVE = "SALVA CONFIGURAZIONE"
                TESTO_ButtonMANCFG = "CONFIGURAZIONE 'OFFLINE'"
                TESTO_ButtonTABCH = "TABELLA DIPSWITCH"

                TESTO_FWupgrade = "AGGIORNA FIRMWARE"
                TESTO_Print = "STAMPA CONFIGURAZIONE"
                TESTO_info = "INFO"

                TESTO_connected = "CONNESSO"
                TESTO_unconnected = "NON CONNESSO"

                ' Both prefixes end with a space because the MouseEnter handler glues a parameter
                ' name straight after them, e.g. "Imposta solo " & "Polarizzazione".
                TESTO_SETONLY = "Imposta solo "
                TESTO_SCEGLI = "Seleziona "

                TESTO_GroupSupply = "Alimentazione"
                TESTO_ButtonTelealim = "Telealimentazione"
                TESTO_POL = "Polarizzazione"
                TESTO_22KHZ = "22KHz"
                TESTO_FREQIN = "Frequenza"

                TESTO_Readin = "LEGGI STATO TUNER"
                TESTO_Writein = "IMPOSTA TUNER"
                TESTO_Scan = "TRANSPONDER SCAN"
                TESTO_REMUX = "REMUX"
                TESTO_CLEAR = "ELIMINA TUTTI I SERVIZI"
                TESTO_LCN = "LCN ON/OFF"
                TESTO_Readout = "LEGGI STATO MODULATORE"
                TESTO_Writeout = "IMPOSTA MODULATORE"
                TESTO_Wizard = "MASCHERA EASY/EXPERT"

                TESTO_Carr = "Portanti"
                TESTO_CONST = "Costellazione"
                TESTO_TG = "Int. di Guardia"


                TESTO_Country = "Paese"
                TESTO_Network = "Impostazioni avanzate"
                TESTO_Name = "Nome Network"



                TESTO_ESCI = "ESCI"
                TESTO_BACK = "INDIETRO"
                TESTO_NOTVALID = "VALORE NON VALIDO"

                TESTO_PRIOR = "PRIORITA' ON/OFF"
                TESTO_SERV = "SERVIZI"
                TESTO_noFreqIN = "INSERIRE FREQUENZA IN INGRESSO"

                TESTO_TEXTIN = "INGRESSO DVB-S/S2"
                TESTO_TEXTOUT = "USCITA DVB-T/C"
                ' ToolTipDVB is attached to the output standard combo and ToolTipUpdate to the
                ' firmware update button; each branch sets both the title and the text.
                ToolTipDVB.ToolTipTitle = "Attenzione"
                ToolTipDVB.SetToolTip(ComboBoxStandardOUT, "Se si cambia modulazione, i dati non verranno persi.")
                ToolTipUpdate.ToolTipTitle = "Attenzione"
                ToolTipUpdate.SetToolTip(ButtonUpdateFW, "Opzione disponibile dalla release firmware 2.0")
                TESTO_SID = "SERVICE REMAP"
                TESTO_SID2 = "SOLO UTENTI ESPERTI"
                TESTO_LAN = "SERVIZIO MULTILINGUA ON/OFF"
                TESTO_NONDISP = "DISPONIBILE SOLO PER VERSIONE FPGA MAGGIORE DI '3.0'."
                TESTO_MULTI = "SELEZIONA SERVIZIO MULTIAUDIO"
                ' The vbCrLf splits the warning into a heading line and a question line wherever
                ' this text is shown.
                TESTO_AUDIOMPEG = "ATTENZIONE!" & vbCrLf & " SI POSSONO SPLITTARE SOLO AUDIO MPEG. CONTINUARE?"

            ' The French branch fills the same fields as the Italian one, in a different order,
            ' and sets the tooltips first.
            Case "FRA"
                ToolTipDVB.ToolTipTitle = "ATTENTION"
                ToolTipDVB.SetToolTip(ComboBoxStandardOUT, "SI VOUS CHANGEZ DE MODULATION, LES DONNEES NE SERONT PAS PERDUES.")
                ToolTipUpdate.ToolTipTitle = "ATTENTION"
                ToolTipUpdate.SetToolTip(ButtonUpdateFW, "CETTE OPTION EST DISPONIBLE A PARTIR DE LA VERSION 2.0 DU FIRMWARE")
                ComboBoxPol.Items.Clear()
                ComboBoxPol.Items.Add("Vertical (13V)")
                ComboBoxPol.Items.Add("Horizontal (18V)")
                ComboBoxPol.SelectedIndex = 0 ' il primo elemento della combo
                TESTO_GroupboxStatus = "ETAT"
                TESTO_buttonLOAD = "CHARGER UNE CONFIGURATION"
                TESTO_buttonSAVE = "SAUVEGARDER LA CONFIGURATION"
                TESTO_ButtonMANCFG = "CONFIGURATION 'OFFLINE'"
                TESTO_ButtonTABCH = "TABLEAU DIPSWITCH"
                TESTO_FWupgrade = "ACTUALISER LE FIRMWARE"
                TESTO_Print = "IMPRIMER LA CONFIGURATION"
                TESTO_info = "INFOS"

                TESTO_connected = "CONNECTE"
                TESTO_unconnected = "NON CONNECTE"


                TESTO_SETONLY = "Régler seulement "
                TESTO_SCEGLI = "Sélectionner "

                TESTO_GroupSupply = "Alimentation"
                TESTO_ButtonTelealim = "Telealimentation"
                TESTO_POL = "Polarisation"
                TESTO_22KHZ = "22KHz"
                TESTO_FREQIN = "Fréquence"
                TESTO_Readin = "LIRE L'ETAT DU TUNER"
                TESTO_Writein = "ECRIRE L'ETAT DU TUNER"
                TESTO_Scan = "TRANSPONDER SCAN"
                TESTO_REMUX = "REMUX"
                TESTO_CLEAR = "SUPPRIMER TOUS LES SERVICES"
                TESTO_LCN = "LCN ON/OFF"
                TESTO_Readout = "LIRE L'ETAT DU MODULATEUR"
                TESTO_Writeout = "ECRIRE L'ETAT DU MODULATEUR"
                TESTO_Wizard = "MASQUE EASY/EXPERT"

                TESTO_Carr = "Porteuses"
                TESTO_CONST = "Constellation"
                TESTO_TG = "Guarde"


                TESTO_Country = "Paese"
                TESTO_Network = "Paramètres avancés"
                TESTO_Name = "Nom du Network"


                TESTO_ESCI = "SORTIE"
                TESTO_BACK = "RETOUR"
                TESTO_NOTVALID = "VALEUR NON VALIDE"
                TESTO_PRIOR = "PRIORITE ON/OFF"
                TESTO_SERV = "SERVICES"
                TESTO_noFreqIN = "ENTRER LA FREQUENCE DU TRANSPONDER"

                TESTO_TEXTIN = "ENTREE DVB-S/S2"
                TESTO_TEXTOUT = "SORTIE DVB-T/C"
                TESTO_SID = "SERVICE REMAP"
                TESTO_SID2 = "UTILISATEURS EXPERIMENTES"
                TESTO_LAN = "SERVICE MULTIAUDIO ON/OFF"
                TESTO_NONDISP = "CETTE OPTION EST DISPONIBLE A PARTIR DE LA VERSION 3.00 DU FPGA"
                TESTO_MULTI = "SELECTIONNER SERVICE MULTIAUDIO"
                TESTO_AUDIOMPEG = "ATTENTION!" & vbCrLf & "VOUS POUVEZ DIVISER SEULEMENT L'AUDIO MPEG. CONTINUER?"
            ' The Spanish branch uses the English wording for the input/output labels, both
            ' tooltips, and the remap, multiaudio-unavailable and MPEG warning texts.
            Case "SPA"
                ComboBoxPol.Items.Clear()
                ComboBoxPol.Items.Add("Vertical (13V)")
                ComboBoxPol.Items.Add("Horizontal (18V)")
                ComboBoxPol.SelectedIndex = 0 ' il primo elemento della combo
                'TESTI
                TESTO_GroupboxStatus = "Estado"
                TESTO_buttonLOAD = "Abrir Configuración"
                TESTO_buttonSAVE = "Guardar Configuración"
                TESTO_ButtonMANCFG = "Configuración 'OFFLINE' "
                TESTO_ButtonTABCH = "Tabla Dipswitch"

                TESTO_FWupgrade = "Actualización"
                TESTO_Print = "Imprimir Configuración"
                TESTO_info = "Información"

                TESTO_connected = "Conectado"
                TESTO_unconnected = "Sin conexión"


                TESTO_SETONLY = "Ajustar "
                TESTO_SCEGLI = "Elige "

                TESTO_GroupSupply = "Alimenatacion"
                TESTO_ButtonTelealim = "Alimenatacion remota"
                TESTO_POL = "Polarización"
                TESTO_22KHZ = "22KHz"
                TESTO_FREQIN = "Frecuencia"

                TESTO_Readin = "Leer TUNER"
                TESTO_Writein = "Ajustar TUNER"
                TESTO_Scan = "TRANSPONDER SCAN"
                TESTO_REMUX = "REMUX"
                TESTO_CLEAR = "Desactive todos los servicios"
                TESTO_LCN = "LCN ON/OFF"
                TESTO_Readout = "Leer Modulador"
                TESTO_Writeout = "Ajustar Modulador"
                TESTO_Wizard = "EASY/EXPERT Interfaz"

                TESTO_Carr = "Portadoras"
                TESTO_CONST = "Constelación"
                TESTO_TG = "Intervalo de Guarda"


                TESTO_Country = "País"
                TESTO_Network = "Config. de Red Avanzada"
                TESTO_Name = "Nombre de Red"

                TESTO_ESCI = "Salir"
                TESTO_BACK = "Atrás"
                TESTO_NOTVALID = "Invalido"
                TESTO_PRIOR = "Prioridad ON/OFF"
                TESTO_SERV = "Servicios"
                TESTO_noFreqIN = "Introducza la frequencia de entrada"
                TESTO_TEXTIN = "DVB-S/S2 INPUT"
                TESTO_TEXTOUT = "DVB-T/C OUTPUT"
                ToolTipDVB.ToolTipTitle = "Warning"
                ToolTipDVB.SetToolTip(ComboBoxStandardOUT, "If you change modulation, all data will not be lost.")
                ToolTipUpdate.ToolTipTitle = "Warning"
                ToolTipUpdate.SetToolTip(ButtonUpdateFW, "Option avalaible from firmware version 2.0")
                TESTO_SID = "SERVICE REMAP"
                TESTO_SID2 = "ONLY ADVANCED USERS"
                TESTO_LAN = "MULTI-IDIOMA ON/OFF"
                TESTO_NONDISP = "OPTION AVAILABLE ONLY FOR FPGA VERSION GREATER THAN '3.0'"
                TESTO_MULTI = "Ajustar MULTI-IDIOMA"
                TESTO_AUDIOMPEG = "WARNING!" & vbCrLf & "YOU CAN SPLIT ONLY MPEG AUDIO. CONTINUE?"
            ' English fallback, used for any language value not matched above.
            Case Else
                ComboBoxPol.Items.Clear()
                ComboBoxPol.Items.Add("Vertical (13V)")
                ComboBoxPol.Items.Add("Horizontal (18V)")
                ComboBoxPol.SelectedIndex = 0 ' il primo elemento della combo
                'TESTI
                TESTO_GroupboxStatus = "STATUS"
                TESTO_buttonLOAD = "LOAD CONFIGURATION"
                TESTO_buttonSAVE = "SAVE CONFIGURATION"
                TESTO_ButtonMANCFG = "'OFFLINE' CONFIGURATION"
                TESTO_ButtonTABCH = "DIPSWITCH TABLE"
                TESTO_FWupgrade = "FIRMWARE UPDATE"
                TESTO_Print = "PRINT CONFIGURATION"
                TESTO_info = "INFO"


                TESTO_connected = "CONNECTED"
                TESTO_unconnected = "UNCONNECTED"

                TESTO_SETONLY = "Set only "
                TESTO_SCEGLI = "Select "

                TESTO_GroupSupply = "Supply"
                TESTO_ButtonTelealim = "Remote supply"
                TESTO_POL = "Polarization"
                TESTO_22KHZ = "22KHz"
                TESTO_FREQIN = "Frequency"

                TESTO_Readin = "READ TUNER STATUS"
                TESTO_Writein = "SET TUNER"
                TESTO_Scan = "TRANSPONDER SCAN"
                TESTO_REMUX = "REMUX"
                TESTO_CLEAR = "CLEAR ALL SERVICES"
                TESTO_LCN = "LCN ON/OFF"
                TESTO_Readout = "READ MODULATOR STATUS"
                TESTO_Writeout = "SET MODULATOR"
                TESTO_Wizard = "EASY/EXPERT INTERFACE"

                TESTO_Carr = "Carriers"
                TESTO_CONST = "Constellation"
                TESTO_TG = "Guard Interval"


                TESTO_Country = "Country"
                TESTO_Network = "Advanced Settings"
                TESTO_Name = "Network Name"

                TESTO_ESCI = "EXIT"
                TESTO_BACK = "BACK"
                TESTO_NOTVALID = "UNVALID VALUE"
                TESTO_PRIOR = "PRIORITY ON/OFF"
                TESTO_SERV = "SERVICES"

                TESTO_noFreqIN = "INSERT INPUT FREQUENCY FIRST"

                TESTO_TEXTIN = "DVB-S/S2 INPUT"
                TESTO_TEXTOUT = "DVB-T/C OUTPUT"
                ToolTipDVB.ToolTipTitle = "Warning"
                ToolTipDVB.SetToolTip(ComboBoxStandardOUT, "If you change modulation, all data will not be lost.")
                ToolTipUpdate.ToolTipTitle = "Warning"
                ToolTipUpdate.SetToolTip(ButtonUpdateFW, "Option avalaible from firmware version 2.0")
                TESTO_SID = "SERVICE REMAP"
                TESTO_SID2 = "ONLY ADVANCED USERS"
                TESTO_LAN = "MULTILANGUAGE SERVICE ON/OFF"
                TESTO_NONDISP = "OPTION AVAILABLE ONLY FOR FPGA VERSION GREATER THAN '3.0'"
                TESTO_MULTI = "SELECT MULTIAUDIO SERVICE"

                TESTO_AUDIOMPEG = "WARNING!" & vbCrLf & "YOU CAN SPLIT ONLY MPEG AUDIO. CONTINUE?"
        End Select
        ' INIZIALIZZAZIONI
        TextBoxEasy1.Size = New Size(248, 130)
        TextBoxEasy1.Location = New Point(6, 20)
        TextBoxEasy2.Size = New Size(248, 170)
        TextBoxEasy2.Location = New Point(6, 17)

        ' The six help boxes start empty, matching the state that MouseLeave leaves them in.
        TextBoxStatus.Text = ""
        TextBoxFOOT.Text = ""
        TextBoxRepeatIN.Text = ""
        TextBoxRepeatOUT.Text = ""

        TextBoxOVFL.Text = ""
        TextBoxMSG.Text = ""
        TextBoxSERVICES.Text = ""
        ' The leading vbCrLf pushes "EASY" down onto the second line of each box.
        TextBoxEasy1.Text = vbCrLf & "EASY"
        TextBoxEasy2.Text = vbCrLf & "EASY"

        GroupBoxStatus.Text = TESTO_GroupboxStatus
        ' The connection box starts with the "not connected" text, because the HID connection is
        ' only attempted at the end of this handler.
        TextBoxCONN.Text = TESTO_unconnected
        GroupBoxSupply.Text = TESTO_GroupSupply
        ButtonSupply.Text = TESTO_ButtonTelealim
        ButtonPol.Text = TESTO_POL
        Button22KHZ.Text = TESTO_22KHZ
        ButtonFreq.Text = TESTO_FREQIN

        ' The captions set here are read back by the MouseEnter handler. For example, with
        ' English, hovering ComboBoxCarr shows "Select " & "Carriers" = "Select Carriers".
        ButtonCarr.Text = TESTO_Carr
        ButtonConst.Text = TESTO_CONST
        ButtonTg.Text = TESTO_TG

        GroupBoxNetwork.Text = TESTO_Network
        GroupBoxCountry.Text = TESTO_Country
        ButtonNameN.Text = TESTO_Name

        TextBoxServ.Text = TESTO_SERV
        TextBoxIN.Text = TESTO_TEXTIN
        TextBoxOUT.Text = TESTO_TEXTOUT

        ' The three LED flags and the language flag start off on every load.
        LEDLCN = False
        LEDPRI = False
        LEDLANG = False
        SemaforoLanguageOK = False
        TextBoxSW.Text = DTS300_SW
        ' Images are added in order, so their indices are fixed: 0 sd, 1 hd, 2 radio, 3 data, 4
        ' unchecked, 5 checked. Tree nodes that pick an image by index depend on this order, so
        ' adding or reordering entries shifts their meaning.
        Dim icoList As New ImageList
        icoList.Images.Add(My.Resources.ICO_sd)
        icoList.Images.Add(My.Resources.ICO_hd)
        icoList.Images.Add(My.Resources.ICO_radio)
        icoList.Images.Add(My.Resources.ICO_data)
        icoList.Images.Add(My.Resources.ICO_unchecked)
        icoList.Images.Add(My.Resources.ICO_checked)
        TreeViewInput.ImageList = icoList
        ' Both tables are cleared before TimerBuffer starts, so its first tick never sees entries
        ' left over from earlier.
        AzzeraTabella2()
        AzzeraServizi()

        SemaforoAssurdo = False
        SemaforoBuffer = False 'in modo da uscire subito dalla lettura dei servizi appena prima della INFO
        ' The timer runs from here until EXIT or BACK stops it.
        TimerBuffer.Start()
        ' After both checks, ButtonINFO keeps its designer visibility only when VERSIONE is
        ' exactly "LEM". Every other value, "NEUTRO" included, hides it, because the second test
        ' alone already covers it.
        If VERSIONE = "NEUTRO" Then
            ButtonINFO.Visible = False
        End If
        If VERSIONE <> "LEM" Then
            ButtonINFO.Visible = False
        End If

        ' The window handle is passed as a 32-bit integer. Any exception from the connect attempt
        ' is swallowed, so the form still finishes loading, with no message, when no device is
        ' reachable.
        Try
            ConnectToHID(Me.Handle.ToInt32)
        Catch ex As Exception
        End Try
        ' loaded becomes True only after every initialization step above has run; BACK sets it to
        ' False again.
        loaded = True
        ' The three picture boxes are invalidated after loaded is set, so their next repaint
        ' happens with initialization complete.
        PictureBoxBandOUT.Invalidate()
        PictureBoxCNIN.Invalidate()
        PictureBoxPowerIN.Invalidate()
    End Sub
    ''' <summary>
    ''' Resets the 32 service slots, indices 0 to 31. Each slot's NUMBER becomes its own index as
    ''' text, "-----" and "---" mark PID and LCN as empty, and trovato is cleared. SERVIZI_FLEX must
    ''' have at least 32 elements, or the loop throws on the first missing index.
    ''' </summary>
    Private Sub AzzeraServizi()
        For n = 0 To 31
            SERVIZI_FLEX(n).NUMBER = CStr(n)
            SERVIZI_FLEX(n).PID = "-----"
            SERVIZI_FLEX(n).LCN = "---"
            SERVIZI_FLEX(n).TYPE = ""
            SERVIZI_FLEX(n).NAME = ""
            SERVIZI_FLEX(n).trovato = False
        Next
        ' Both low-priority service fields are reset to the text "0", not to an empty string.
        LOWPRI_SERV = CStr(0)
        LowPriServ = CStr(0)

    End Sub

    ''' <summary>
    ''' One handler serves every listed control, and sender is used late-bound, so each control must
    ''' expose FlatStyle and Text. It sets the hand cursor and saves the current flat style. It then
    ''' writes at most one help text and stops at the first matching sender. RadioButtonFR,
    ''' RadioButtonEN and RadioButtonIT have no branch, so they only get the cursor and style
    ''' change.
    ''' </summary>
    Private Sub ButtonSupply_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        ButtonSupply.MouseEnter, ComboBoxSupply.MouseEnter, ButtonStandardIN.MouseEnter, ComboBoxStandard.MouseEnter, _
        ComboBoxPol.MouseEnter, ButtonPol.MouseEnter, Button22KHZ.MouseEnter, ComboBox22KHz.MouseEnter, _
        ComboBoxFECin.MouseEnter, ButtonFECin.MouseEnter, ComboBoxSR.MouseEnter, ButtonSR.MouseEnter, _
        ButtonFreq.MouseEnter, ButtonREADin.MouseEnter, ButtonWRITEin.MouseEnter, ButtonSCAN.MouseEnter, _
        ButtonREADout.MouseEnter, ButtonWRITEout.MouseEnter, ComboBoxCarr.MouseEnter, ButtonCarr.MouseEnter, _
        ButtonUpdateFW.MouseEnter, ButtonPRINT.MouseEnter, ButtonLOAD.MouseEnter, ButtonSAVE.MouseEnter, _
        ButtonINFO.MouseEnter, ComboBoxConst.MouseEnter, ButtonConst.MouseEnter, ComboBoxFECout.MouseEnter, _
        ButtonFECout.MouseEnter, ComboBoxTg.MouseEnter, ButtonTg.MouseEnter, ButtonNameN.MouseEnter, _
        ButtonNID.MouseEnter, ButtonONID.MouseEnter, ButtonTSID.MouseEnter, RadioButtonFR.MouseEnter, _
        RadioButtonEN.MouseEnter, RadioButtonIT.MouseEnter, ButtonBACK.MouseEnter, ButtonEXIT.MouseEnter, _
        ButtonRemux.MouseEnter, ButtonClearServ.MouseEnter, ButtonTabCH.MouseEnter, ButtonMANCFG.MouseEnter, _
        ComboBoxStandardOUT.MouseEnter, ButtonStandardOUT.MouseEnter, ButtonWizard.MouseEnter, ButtonLCN.MouseEnter, _
        ButtonPRI.MouseEnter, ButtonDSQ.MouseEnter, ButtonSIDon.MouseEnter, ButtonSIDoff.MouseEnter, _
        ButtonLAN.MouseEnter, ButtonPDSD.MouseEnter
        Me.Cursor = Cursors.Hand
        ' MemoryStyle is a single slot shared by all these controls. It restores correctly only
        ' because each MouseEnter is followed by that control's MouseLeave before the next
        ' MouseEnter saves over it.
        MemoryStyle = sender.flatstyle 'mi serve per il reset quando esco
        sender.flatstyle = FlatStyle.Popup
        ' The file and tool buttons write to TextBoxStatus; input and output parameters write to
        ' TextBoxFOOT; tuner actions, modulator actions and service actions use their own boxes;
        ' EXIT and BACK use TextBoxMSG.
        If sender Is ButtonLOAD Then
            TextBoxStatus.Text = TESTO_buttonLOAD
            Exit Sub
        End If
        If sender Is ButtonSAVE Then
            TextBoxStatus.Text = TESTO_buttonSAVE
            Exit Sub
        End If
        If sender Is ButtonMANCFG Then
            TextBoxStatus.Text = TESTO_ButtonMANCFG
            Exit Sub
        End If
        If sender Is ButtonTabCH Then
            TextBoxStatus.Text = TESTO_ButtonTABCH
            Exit Sub
        End If
        If sender Is ButtonUpdateFW Then
            TextBoxStatus.Text = TESTO_FWupgrade
            Exit Sub
        End If
        If sender Is ButtonPRINT Then
            TextBoxStatus.Text = TESTO_Print
            Exit Sub
        End If
        If sender Is ButtonINFO Then
            TextBoxStatus.Text = TESTO_info
            Exit Sub
        End If
        ' Buttons get the "set only" prefix, because they apply one parameter, while the matching
        ' combos get the "select" prefix. For example, in Italian, hovering ComboBoxPol shows
        ' "Seleziona Polarizzazione".
        If sender Is ButtonSupply Then
            TextBoxFOOT.Text = TESTO_SETONLY & TESTO_ButtonTelealim
            Exit Sub
        End If
        If sender Is ComboBoxSupply Then
            TextBoxFOOT.Text = TESTO_SCEGLI & TESTO_ButtonTelealim
            Exit Sub
        End If
        If sender Is ButtonPol Then
            TextBoxFOOT.Text = TESTO_SETONLY & TESTO_POL
            Exit Sub
        End If
        If sender Is ComboBoxPol Then
            TextBoxFOOT.Text = TESTO_SCEGLI & TESTO_POL
            Exit Sub
        End If
        If sender Is Button22KHZ Then
            TextBoxFOOT.Text = TESTO_SETONLY & TESTO_22KHZ
            Exit Sub
        End If
        If sender Is ComboBox22KHz Then
            TextBoxFOOT.Text = TESTO_SCEGLI & TESTO_22KHZ
            Exit Sub
        End If
        ' These four buttons use their own current caption. Or evaluates every comparison, which
        ' is harmless here because each one is a plain reference test.
        If sender Is ButtonStandardIN Or sender Is ButtonSR Or sender Is ButtonFECin Or sender Is ButtonFreq _
            Then
            TextBoxFOOT.Text = TESTO_SETONLY & sender.text
            Exit Sub
        End If

        ' Each combo borrows its partner button's caption, so the help text follows whatever that
        ' button currently shows.
        If sender Is ComboBoxStandard Then
            TextBoxFOOT.Text = TESTO_SCEGLI & ButtonStandardIN.Text
            Exit Sub
        End If
        If sender Is ComboBoxSR Then
            TextBoxFOOT.Text = TESTO_SCEGLI & ButtonSR.Text
            Exit Sub
        End If
        If sender Is ComboBoxFECin Then
            TextBoxFOOT.Text = TESTO_SCEGLI & ButtonFECin.Text
            Exit Sub
        End If
        If sender Is ButtonREADin Then
            TextBoxRepeatIN.Text = TESTO_Readin
            Exit Sub
        End If
        If sender Is ButtonWRITEin Then
            TextBoxRepeatIN.Text = TESTO_Writein
            Exit Sub
        End If
        If sender Is ButtonSCAN Then
            TextBoxRepeatIN.Text = TESTO_Scan
            Exit Sub
        End If
        If sender Is ButtonRemux Then
            TextBoxSERVICES.Text = TESTO_REMUX
            Exit Sub
        End If
        If sender Is ButtonClearServ Then
            TextBoxSERVICES.Text = TESTO_CLEAR
            Exit Sub
        End If
        If sender Is ButtonLCN Then
            TextBoxSERVICES.Text = TESTO_LCN
            Exit Sub
        End If
        If sender Is ButtonREADout Then
            TextBoxRepeatOUT.Text = TESTO_Readout
            Exit Sub
        End If
        If sender Is ButtonWRITEout Then
            TextBoxRepeatOUT.Text = TESTO_Writeout
            Exit Sub
        End If
        If sender Is ButtonWizard Then
            TextBoxRepeatOUT.Text = TESTO_Wizard
            Exit Sub
        End If
        ' The output-side parameters repeat the same button/combo pattern: buttons take the
        ' set-only prefix, and combos take the select prefix with the button's caption.
        If sender Is ButtonStandardOUT Then
            TextBoxFOOT.Text = TESTO_SETONLY & ButtonStandardOUT.Text
            Exit Sub
        End If

        If sender Is ComboBoxStandardOUT Then
            TextBoxFOOT.Text = TESTO_SCEGLI & ButtonStandardOUT.Text
            Exit Sub
        End If

        If sender Is ButtonCarr Then
            TextBoxFOOT.Text = TESTO_SETONLY & ButtonCarr.Text
            Exit Sub
        End If
        If sender Is ComboBoxCarr Then
            TextBoxFOOT.Text = TESTO_SCEGLI & ButtonCarr.Text
            Exit Sub
        End If
        If sender Is ButtonConst Then
            TextBoxFOOT.Text = TESTO_SETONLY & ButtonConst.Text
            Exit Sub
        End If
        If sender Is ComboBoxConst Then
            TextBoxFOOT.Text = TESTO_SCEGLI & ButtonConst.Text
            Exit Sub
        End If

        If sender Is ButtonFECout Then
            TextBoxFOOT.Text = TESTO_SETONLY & ButtonFECout.Text
            Exit Sub
        End If
        If sender Is ComboBoxFECout Then
            TextBoxFOOT.Text = TESTO_SCEGLI & ButtonFECout.Text
            Exit Sub
        End If
        If sender Is ButtonTg Then
            TextBoxFOOT.Text = TESTO_SETONLY & ButtonTg.Text
            Exit Sub
        End If
        If sender Is ComboBoxTg Then
            TextBoxFOOT.Text = TESTO_SCEGLI & ButtonTg.Text
            Exit Sub
        End If
        If sender Is ButtonTSID Then
            TextBoxFOOT.Text = TESTO_SETONLY & ButtonTSID.Text
            Exit Sub
        End If
        If sender Is ButtonONID Then
            TextBoxFOOT.Text = TESTO_SETONLY & ButtonONID.Text
            Exit Sub
        End If

        If sender Is ButtonNID Then
            TextBoxFOOT.Text = TESTO_SETONLY & ButtonNID.Text
            Exit Sub
        End If

        If sender Is ButtonNameN Then
            TextBoxFOOT.Text = TESTO_SETONLY & ButtonNameN.Text
            Exit Sub
        End If

        If sender Is ButtonEXIT Then
            TextBoxMSG.Text = TESTO_ESCI
            Exit Sub
        End If
        If sender Is ButtonBACK Then
            TextBoxMSG.Text = TESTO_BACK
            Exit Sub
        End If
        If sender Is ButtonPRI Then
            TextBoxSERVICES.Text = TESTO_PRIOR
            Exit Sub
        End If
        If sender Is ButtonDSQ Then
            TextBoxFOOT.Text = TESTO_SETONLY & ButtonDSQ.Text
            Exit Sub
        End If
        ' The remap on and remap off buttons show the same TESTO_SID text, without any prefix.
        If sender Is ButtonSIDon Then
            ' SERVICE ID REMAP ON
            TextBoxFOOT.Text = TESTO_SID
            Exit Sub
        End If
        If sender Is ButtonSIDoff Then
            ' SERVICE ID REMAP OFF
            TextBoxFOOT.Text = TESTO_SID
            Exit Sub
        End If
        If sender Is ButtonLAN Then
            'multilanguage
            TextBoxSERVICES.Text = TESTO_LAN
            Exit Sub
        End If
        If sender Is ButtonPDSD Then
            TextBoxFOOT.Text = TESTO_SETONLY & ButtonPDSD.Text
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Mirrors MouseEnter for the same control list. It restores the cursor, puts back the flat
    ''' style saved in MemoryStyle, and clears all six help boxes whichever control was left.
    ''' </summary>
    Private Sub ButtonSupply_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        ButtonSupply.MouseLeave, ComboBoxSupply.MouseLeave, ButtonStandardIN.MouseLeave, ComboBoxStandard.MouseLeave, _
        ComboBoxPol.MouseLeave, ButtonPol.MouseLeave, Button22KHZ.MouseLeave, ComboBox22KHz.MouseLeave, _
        ComboBoxFECin.MouseLeave, ButtonFECin.MouseLeave, ComboBoxSR.MouseLeave, ButtonSR.MouseLeave, _
        ButtonFreq.MouseLeave, ButtonREADin.MouseLeave, ButtonWRITEin.MouseLeave, ButtonSCAN.MouseLeave, _
        ButtonREADout.MouseLeave, ButtonWRITEout.MouseLeave, ComboBoxCarr.MouseLeave, ButtonCarr.MouseLeave, _
        ButtonUpdateFW.MouseLeave, ButtonPRINT.MouseLeave, ButtonLOAD.MouseLeave, ButtonSAVE.MouseLeave, _
        ButtonINFO.MouseLeave, ComboBoxConst.MouseLeave, ButtonConst.MouseLeave, ComboBoxFECout.MouseLeave, _
        ButtonFECout.MouseLeave, ComboBoxTg.MouseLeave, ButtonTg.MouseLeave, ButtonNameN.MouseLeave, _
        ButtonNID.MouseLeave, ButtonONID.MouseLeave, ButtonTSID.MouseLeave, RadioButtonFR.MouseLeave, _
        RadioButtonEN.MouseLeave, RadioButtonIT.MouseLeave, ButtonBACK.MouseLeave, ButtonEXIT.MouseLeave, _
        ButtonRemux.MouseLeave, ButtonClearServ.MouseLeave, ButtonTabCH.MouseLeave, ButtonMANCFG.MouseLeave, _
        ComboBoxStandardOUT.MouseLeave, ButtonStandardOUT.MouseLeave, ButtonWizard.MouseLeave, ButtonLCN.MouseLeave, _
        ButtonPRI.MouseLeave, ButtonDSQ.MouseLeave, ButtonSIDon.MouseLeave, ButtonSIDoff.MouseLeave, _
        ButtonLAN.MouseLeave, ButtonPDSD.MouseLeave
        Me.Cursor = Cursors.Default
        sender.flatstyle = MemoryStyle
        TextBoxStatus.Text = ""
        TextBoxFOOT.Text = ""
        TextBoxRepeatIN.Text = ""
        TextBoxRepeatOUT.Text = ""
        TextBoxMSG.Text = ""
        TextBoxSERVICES.Text = ""

    End Sub

    ''' <summary>
    ''' SemaforoADV is cleared and both timers are stopped before disconnecting, so no tick starts
    ''' new device work while the connection closes. Exceptions are swallowed, and the Finally block
    ''' always closes this form and calls Application.Exit. Any steps after a failing one are
    ''' skipped, but Application.Exit still closes every open form.
    ''' </summary>
    Private Sub XButtonEXIT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEXIT.Click
        Try
            SemaforoADV = False
            TimerBuffer.Stop()
            TimerTimeout.Stop()
            DisconnectFromHID()
            Call FormDTS300_LCN.Close()
            Call FormDTS300_Wait.Close()

        Catch ex As Exception
        Finally
            Close()
            Application.Exit()

        End Try
    End Sub

    ''' <summary>
    ''' Unlike EXIT, a disconnect failure here is shown in a message box, and the method carries on.
    ''' Closing the test form is wrapped on its own, so a failure there does not stop the return to
    ''' the products screen.
    ''' </summary>
    Private Sub XButtonBACK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBACK.Click
        Try

            DisconnectFromHID()
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
        Try
            Call FormDTS300_Collaudo.Close()
        Catch ex As Exception

        End Try
        ' Both timers stop and loaded is cleared before this form closes, so nothing driven by
        ' them keeps running once the products form is back.
        TimerBuffer.Stop()
        TimerTimeout.Stop()
        loaded = False
        SemaforoADV = False
        Call FormProdottiV5.Show()

        ' The products form is shown first, and then the tab belonging to the selected product is
        ' brought to the front.
        FormProdottiV5.TabControlProdotti.SelectTab(dCSS.selectedPRODUCT.graphic.page)

        ' Closing only this form leaves the application running, with FormProdottiV5 as the
        ' visible window.
        Close()
    End Sub
End Class
