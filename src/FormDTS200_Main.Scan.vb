' Keeps the device's service list and main screen in step over a serial link. On load the form
' resets its labels, indicators and the four-category tree, then waits in a DoEvents loop until
' the COM form is hidden. A scan sends the tuner command and checks lock, then runs netscan and
' the other reads that fill SERVIZI_TROVATI and the tree. Clicking a service node adds it to or
' removes it from the device with addserv. Every reply comes through DataReceived, which moves to
' the UI thread and writes into the shared risposta field, so the handlers here parse risposta
' right after each INVIA_AL_FLEX call returns.
Imports System.IO.Ports
Imports System.Threading
Imports System
Imports System.Drawing
Imports System.Windows.Forms

Partial Public Class FormDTS200_Main
    Inherits System.Windows.Forms.Form


    '************************************************ ALBERO *******************************************************
    '===============================================================================================
    ' ON-CLICK su un servizio 
    '===============================================================================================
    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeViewInput.AfterSelect
        ' CursorAttuale is reused: first it holds the node's full path, and later the slot index
        ' text cut out of the device reply.
        Dim NodeText, CursorAttuale As String
        Dim split() As String = New String(2) {}
        Dim pos_ned, pos_ned2 As Integer

        ' SemaforoAssurdo is cleared at the end of every call and by AzzeraMask, so it must be set
        ' True again before each selection can act. A selection made while disconnected only
        ' clears the tree selection.
        If DTSconnected And SemaforoAssurdo Then '-------------------------------------SE DTS E' COLLEGATO


            ' The disable branch writes this "---" into the node text. In the enable branch the
            ' LCN form may replace it before it is sent.
            LCNimpostato = "---"


            ' Only child nodes have a backslash in their FullPath (category\service), so selecting
            ' one of the four category roots changes nothing on the device.
            If e.Node.FullPath.Contains("\") Then '---------------------------SE ESISTE LCN
                CursorAttuale = e.Node.FullPath

                ' Element 1 is the text after the first "P". Characters 3 to 7 of it are read as
                ' the five-character service PID in both branches below.
                split = CursorAttuale.Split("P") '-------------------------------------------------splitto in nome thread e resto:  605base century,03001 (123)

                ' ImageIndex 4 marks a disabled service and 5 an enabled one. Each branch sends
                ' the matching addserv command and flips the icon.
                If e.Node.ImageIndex = 4 Then '--------------------------------------ABILITA SERVIZIO SE PRIMA ERA DISABILITATO

                    ' With LCN on, the main form is disabled and the LCN form is pumped with
                    ' DoEvents until it hides. Whatever LCNimpostato holds at that moment is sent,
                    ' or "---" if it was not changed.
                    If SemaforoLCN = True Then '---------------------------------------LCN ON?
                        Me.Enabled = False
                        FormDTS200_LCN.Show()
                        While FormDTS200_LCN.Visible
                            Application.DoEvents()
                        End While

                        ' Sends "addserv <pid>,<lcn>".
                        INVIA_AL_FLEX("addserv " & split(1).Substring(3, 5) & "," & LCNimpostato)
                    Else
                        ' With LCN off, LCN 0 is sent, but the node text still gets the "---" set
                        ' above.
                        INVIA_AL_FLEX("addserv " & split(1).Substring(3, 5) & ",0")
                    End If

                    ' Characters 17 to 19 of the node text hold the three-digit LCN. For example,
                    ' LCN "7" becomes "007" in that slot and the rest of the text is kept. The
                    ' text must be at least 20 characters long.
                    pos_ned = e.Node.Text.Length
                    e.Node.Text = e.Node.Text.Substring(0, 17) + LCNimpostato.PadLeft(3, "0") + e.Node.Text.Substring(20, pos_ned - 20)

                    ' The addserv reply carries the device slot index between parentheses, for
                    ' example "(12)" gives "12", which then indexes SERVIZI_FLEX. A reply without
                    ' "(" before ")", such as "no free slot", enables nothing.
                    pos_ned = risposta.IndexOf("(")
                    ' CursorAttuale is text and indexes SERVIZI_FLEX through VB's implicit
                    ' string-to-integer conversion.
                    pos_ned2 = risposta.IndexOf(")")
                    If pos_ned >= 0 And pos_ned2 > pos_ned Then
                        CursorAttuale = risposta.Substring(pos_ned + 1, pos_ned2 - pos_ned - 1)

                        SERVIZI_FLEX(CursorAttuale).PID = split(1).Substring(3, 5).PadLeft(5, "0") 'TRASPORTO INFORMAZIONI SUL SERVIZIO DAGLI INDICI CORRETTI DEL FLEX AD INDICI CASUALI NELL'ARRAY SERVIZI_TROVATI
                        SERVIZI_FLEX(CursorAttuale).LCN = LCNimpostato.PadLeft(3, "0")
                        ' Copies the LCN to the first SERVIZI_TROVATI entry with the same PID and
                        ' marks it enabled with trovato. If no entry matches, only SERVIZI_FLEX
                        ' changes.
                        For k = 0 To nServ - 1
                            If SERVIZI_TROVATI(k).PID = SERVIZI_FLEX(CursorAttuale).PID Then
                                SERVIZI_TROVATI(k).LCN = LCNimpostato.PadLeft(3, "0")
                                SERVIZI_TROVATI(k).trovato = True
                                Exit For
                            End If
                        Next

                        ' The icon changes only when the reply held a slot index, so a refused
                        ' addserv leaves the node shown as disabled.
                        e.Node.ImageIndex = 5
                    End If

                Else  '----------------------------------------------------------------DISABILITA SERVIZIO SE PRIMA ERA ABILITATO

                    ' Finds the device slot (0 to 31) holding the selected PID. If no slot
                    ' matches, the loop ends with n at 32, and that value is sent below.
                    For n = 0 To 31
                        If SERVIZI_FLEX(n).PID = split(1).Substring(3, 5) Then Exit For  '------------------TROVO L'INDEX FLEX PER IL SERVIZIO CHE HO SELEZIONATO
                    Next
                    ' Finds the scanned entry with the same PID. If none matches, k ends at nServ.
                    For k = 0 To nServ - 1
                        If SERVIZI_TROVATI(k).PID = split(1).Substring(3, 5) Then Exit For '---------------TROVO L'INDEX RANDOM PER IL SERVIZIO CHE HO SELEZIONATO
                    Next

                    ' Sending the slot number with all-zero fields is the command used here to
                    ' take a service off the device.
                    INVIA_AL_FLEX("addserv " & n & ",0,0,0,0")


                    pos_ned = risposta.IndexOf("(")
                    pos_ned2 = risposta.IndexOf(")")
                    ' The slot named in the reply has its PID cleared, while the LCN is cleared on
                    ' slot n found above. These two are the same slot only when the device echoes
                    ' n.
                    CursorAttuale = risposta.Substring(pos_ned + 1, pos_ned2 - pos_ned - 1)

                    SERVIZI_FLEX(CursorAttuale).PID = " "
                    SERVIZI_FLEX(n).LCN = "---"
                    SERVIZI_TROVATI(k).LCN = "---"
                    SERVIZI_TROVATI(k).trovato = False

                    pos_ned = e.Node.Text.Length
                    ' LCNimpostato is still "---" here, so the node's LCN column shows "---".
                    e.Node.Text = e.Node.Text.Substring(0, 17) + LCNimpostato.PadLeft(3, "0") + e.Node.Text.Substring(20, pos_ned - 20)

                    e.Node.ImageIndex = 4

                End If

            End If
        End If
        ' WinForms raises AfterSelect only when the selection changes. Clearing it lets the same
        ' node be clicked again to toggle it back.
        Me.TreeViewInput.SelectedNode = Nothing
        SemaforoAssurdo = False

    End Sub

    '*************************************** EASY/EXPERT *************************************************************************
    Private Sub Pulsante3_EventoPulsantePremuto(ByVal sender As Object) Handles PulsanteWizard.EventoPulsantePremuto
        ' Toggles the Easy panel only while connected. Opening it resets the trackbar and applies
        ' that setting through ImpostaFlexDaTrackbar.
        If DTSconnected = True Then
            If Me.GroupBoxEasy.Visible = True Then
                Me.GroupBoxEasy.Visible = False
            Else
                Me.GroupBoxEasy.Visible = True
                TrackBarCOFDM.Value = 6    'per far colorare la barra
                ImpostaFlexDaTrackbar()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Does the same toggle as the PulsanteWizard handler, but with no connection check and a
    ''' starting trackbar value of 5 instead of 6.
    ''' </summary>
    Private Sub ButtonWizard_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonWizard.Click
        If GroupBoxEasy.Visible = True Then
            GroupBoxEasy.Visible = False
        Else
            GroupBoxEasy.Visible = True

            TrackBarCOFDM.Value = 5
            ImpostaFlexDaTrackbar()
        End If
    End Sub

    '=================================================================================================================================
    ' APERTURA MASCHERA DELL'UTENTE
    '=================================================================================================================================
    Private Sub FormMain_DTS200_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        ' For these three VERSIONE values the About button is hidden.
        If VERSIONE = "AMF" Or VERSIONE = "NEL" Or VERSIONE = "NEUTRO" Then
            PulsanteAbout.Visible = False
        End If

        DTSconnected = False  'forzano lo stato di deconnesso se no non apre la maschera di connessione con seriale
        ' AzzeraMask runs before the COM form opens, so labels, LEDs and the tree are in their
        ' reset state while the user picks a port.
        AzzeraMask()
        FormProdottiTabella.Close()
        FormDTS200_COM.Show()
        ' Load does not return until the COM form is hidden, so connection setup finishes before
        ' the main form is first usable.
        While FormDTS200_COM.Visible
            Application.DoEvents()
        End While

    End Sub

    '******************************************* INIZIALIZZA ************************************************************************
    Sub AzzeraMask()
        ' Both branches set the same controls. Any language value other than "ITA" gets the
        ' English texts.
        Select Case language  '------------------------------------------------------------------------------------------------------LINGUA
            Case "ITA"
                PulsanteLOAD.TESTO = "CARICA CONFIGURAZIONE"
                PulsanteSAVE.TESTO = "SALVA CONFIGURAZIONE"
                PulsanteCOM.TESTO = "IMPOSTA PORTA COM"
                PulsanteAdvanced.TESTO = "IMPOSTAZIONI AVANZATE"
                PulsanteTabCH.TESTO = "TABELLA DIPSWITCH"
                PulsantePrint.TESTO = "STAMPA CONFIGURAZIONE"
                PulsanteUpdateFW.TESTO = "AGGIORNA FIRMWARE"
                PulsanteAbout.TESTO = "INFORMAZIONI"
                PulsanteBack.TESTO = "INDIETRO"
                PulsanteExit.TESTO = "ESCI"

                PulsanteScan.TESTO = "TRANSPONDER SCAN"
                PulsanteRemux.TESTO = "REMUX"
                PulsanteWizard.TESTO = "MASCHERA EASY/EXPERT"
                PulsanteClear.TESTO = "CANCELLA TUTTI I SERVIZI"
                PulsanteLCN.TESTO = "LCN ON/OFF"

                PulsanteRefreshIN.TESTO = "AGGIORNA"
                PulsanteRefreshOUT.TESTO = "AGGIORNA"
                ButtonFreqIN.Text = "IMPOSTA"

                PulsanteReadIN.TESTO = "LEGGI STATO TUNER"
                PulsanteReadOUT.TESTO = "LEGGI STATO MODULATORE"
                PulsanteSaveFLEX.TESTO = "SALVA"
                PulsanteMANCFG.TESTO = "CONFIGURAZIONE OFFLINE"

                GroupBoxINPUT.Text = ""
                TextBoxIN.Text = "INGRESSO - DVBS/S2"
                GroupBoxOUTPUT.Text = ""
                TextBoxOUT.Text = "USCITA - DVB-T"

                GroupBoxServizi.Text = ""
                TextBoxServ.Text = "SERVIZI"
                GroupBoxComServ.Text = "COMANDI"

                GroupBoxTelealimIN.Text = "Telealimentazione"
                GroupBoxStandardIN.Text = "Standard"
                GroupBoxPolIN.Text = "Polarizzazione"
                GroupBoxFreqIN.Text = "Frequenza [MHz]"
                GroupBoxFECIN.Text = "FEC"
                GroupBoxSRIN.Text = "Symbol Rate"

                GroupBoxEasy.Text = "Easy"
                GroupBoxDataIN.Text = "Data"

                GroupBoxCarrierOUT.Text = "N° portanti"
                GroupBoxConstOUT.Text = "Costellazione"
                GroupBoxFECOUT.Text = "FEC"
                GroupBoxTgOUT.Text = "Intervallo di guardia"

                GroupBoxCHout.Text = "Canale di uscita"

                ' Rebuilding the polarisation list drops its selection, so index 0 is chosen
                ' again. The other combos are set back to their first entry too.
                ComboBoxPolIN.Items.Clear()   '-------------------------------------NUOVA LINGUA NELLE COMBOBOX
                ComboBoxPolIN.Items.Add("Verticale (13V)")
                ComboBoxPolIN.Items.Add("Orizzontale (18V)")
                ComboBoxPolIN.SelectedIndex = 0
                ComboBoxTelealimIN.SelectedIndex = 0
                ComboBoxStandardIN.SelectedIndex = 0
                ComboBoxFECIN.SelectedIndex = 0
                ComboBoxSRIN.SelectedIndex = 0
                ComboBoxCarrierOUT.SelectedIndex = 0
                ComboBoxConstOUT.SelectedIndex = 0
                ComboBoxFECOUT.SelectedIndex = 0
                ComboBoxTgOUT.SelectedIndex = 0

                TextBox1IF.Text = ""
                TextBoxCHOUT.Text = ""


            Case Else
                PulsanteLOAD.TESTO = "LOAD CONFIGURATION"
                PulsanteSAVE.TESTO = "SAVE CONFIGURATION"
                PulsanteCOM.TESTO = "SET COM PORT"
                PulsanteAdvanced.TESTO = "ADVANCED SETTINGS"
                PulsanteTabCH.TESTO = "DIPSWITCH TABLE"
                PulsantePrint.TESTO = "PRINT CONFIGURATION"
                PulsanteUpdateFW.TESTO = "FIRMWARE UPDATE"
                PulsanteAbout.TESTO = "INFO"
                PulsanteBack.TESTO = "BACK"
                PulsanteExit.TESTO = "EXIT"

                PulsanteScan.TESTO = "TRANSPONDER SCAN"
                PulsanteRemux.TESTO = "REMUX"
                PulsanteWizard.TESTO = "EASY/EXPERT INTERFACE"
                PulsanteClear.TESTO = "ALL SERVICES OFF"
                PulsanteLCN.TESTO = "LCN ON/OFF"

                PulsanteRefreshIN.TESTO = "REFRESH"
                PulsanteRefreshOUT.TESTO = "REFRESH"

                PulsanteReadIN.TESTO = "READ TUNER STATUS"
                PulsanteReadOUT.TESTO = "READ MODULATOR STATUS"
                ButtonFreqIN.Text = "SET"
                PulsanteSaveFLEX.TESTO = "SAVE"
                PulsanteMANCFG.TESTO = "OFFLINE CONFIGURATION"

                GroupBoxINPUT.Text = ""
                TextBoxIN.Text = "INPUT - DVBS/S2"
                GroupBoxOUTPUT.Text = ""
                TextBoxOUT.Text = "OUTPUT - DVBT"

                GroupBoxServizi.Text = ""
                TextBoxServ.Text = "SERVICES"
                GroupBoxComServ.Text = "COMMANDS"

                GroupBoxTelealimIN.Text = "Remote supply"
                GroupBoxStandardIN.Text = "Standard"
                GroupBoxPolIN.Text = "Polarization"
                GroupBoxFreqIN.Text = "Frequency [MHz]"
                GroupBoxFECIN.Text = "FEC"
                GroupBoxSRIN.Text = "Symbol Rate"

                GroupBoxEasy.Text = "Easy"
                GroupBoxDataIN.Text = "Data"

                GroupBoxCarrierOUT.Text = "Carriers n°"
                GroupBoxConstOUT.Text = "Constellation"
                GroupBoxFECOUT.Text = "FEC"
                GroupBoxTgOUT.Text = "Guard interval"

                GroupBoxCHout.Text = "Output channel"

                ComboBoxPolIN.Items.Clear()
                ComboBoxPolIN.Items.Add("Vertical (13V)")
                ComboBoxPolIN.Items.Add("Horizontal (18V)")
                ComboBoxPolIN.SelectedIndex = 0
                ComboBoxTelealimIN.SelectedIndex = 0
                ComboBoxStandardIN.SelectedIndex = 0
                ComboBoxFECIN.SelectedIndex = 0
                ComboBoxSRIN.SelectedIndex = 0
                ComboBoxCarrierOUT.SelectedIndex = 0
                ComboBoxConstOUT.SelectedIndex = 0
                ComboBoxFECOUT.SelectedIndex = 0
                ComboBoxTgOUT.SelectedIndex = 0

                TextBox1IF.Text = ""
                TextBoxCHOUT.Text = ""
        End Select
        TextBoxFOOT.Text = ""
        ' The title shows unknown versions until another part of the program reads them from the
        ' device.
        Me.Text = "DTS200 GUI - FW unknown" + " - HW unknown" + " - FPGA unknown"


        ' Orange means off. Each LED is set together with its flag, so the picture and the flag it
        ' stands for start out matching.
        Me.PictureBoxLCN.BackgroundImage = My.Resources.Resource1._1_ledorange  '-------------------CARICA LCN 
        SemaforoLCN = False
        Me.PictureBoxLockIN.BackgroundImage = My.Resources.Resource1._1_ledorange  '-----------------SEMAFORO LOCK
        SemaforoLOCKin = False
        Me.PictureBoxLockOUT.BackgroundImage = My.Resources.Resource1._1_ledorange  '-----------------SEMAFORO LOCK
        SemaforoLOCKout = False

        ' STATOFLEX is taken from the modulator combos just reset to index 0, so these lines must
        ' come after the SelectedIndex assignments above.
        STATOFLEX.CARRIERS = ComboBoxCarrierOUT.SelectedItem
        STATOFLEX.CONSTELL = ComboBoxConstOUT.SelectedItem
        STATOFLEX.FEC = ComboBoxFECOUT.SelectedItem
        STATOFLEX.TG = ComboBoxTgOUT.SelectedItem

        STATODTS200.POW = 187
        STATODTS200.QUA = 1

        efficienza_banda = 0
        ' Leaves the service tree with only the empty category roots.
        AzzeraTabella()


        onlyRead = False 'diventa vero se OV_TYPE=4 (solo lettura)
        SemaforoAssurdo = False  'diventa vero al primo ingresso nell'if quando c'e' vero click
    End Sub

    ''' <summary>
    ''' Clears the tree and adds the four category roots in a fixed order. Nodes(0) to Nodes(3) are
    ''' styled by index, and the scan handler selects Nodes(0) after building the table.
    ''' </summary>
    Sub AzzeraTabella()
        '------------------------------------------------------------------------------creazione nuova tabella

        Me.TreeViewInput.Nodes.Clear()

        ' The node field gets each new root, but the styling below goes through the index instead.
        node = Me.TreeViewInput.Nodes.Add("TV SD", "TV SD")
        TreeViewInput.Nodes(0).ForeColor = Color.Green
        TreeViewInput.Nodes(0).ImageIndex = 0

        node = Me.TreeViewInput.Nodes.Add("TV HD", "TV HD")
        TreeViewInput.Nodes(1).ForeColor = Color.Blue
        TreeViewInput.Nodes(1).ImageIndex = 1

        node = Me.TreeViewInput.Nodes.Add("RADIO", "RADIO")
        TreeViewInput.Nodes(2).ForeColor = Color.Red
        TreeViewInput.Nodes(2).ImageIndex = 2

        node = Me.TreeViewInput.Nodes.Add("DATA", "DATA")
        TreeViewInput.Nodes(3).ForeColor = Color.LightGray
        TreeViewInput.Nodes(3).ImageIndex = 3

    End Sub

    '************************************************************************** GESTIONE DATA *********************************
    'invocata dal thread UART che legge
    Public Delegate Sub MyDelegate()
    ''' <summary>
    ''' SerialPort raises DataReceived on a worker thread. Invoke runs updateDataReceived on the UI
    ''' thread and makes the serial thread wait until it finishes, so risposta and received are only
    ''' changed there.
    ''' </summary>
    Private Sub DataReceived(ByVal sender As Object, ByVal e As SerialDataReceivedEventArgs) Handles SerialPortDTS.DataReceived
        TextBoxFOOT.Invoke(New MyDelegate(AddressOf updateDataReceived))
    End Sub

    'questa funzione la esegue il thread thread1 (UI)
    Public Sub updateDataReceived()
        ' Two modes: with semaforoUPDATE set, each chunk replaces risposta and counts as complete.
        ' Otherwise chunks are added on until the reply ends.
        If semaforoUPDATE Then   'questo semaforo va messo a vero prima di scrivere read... su DTS per permettere il salvataggio di ricevuto in risposta (vedi update firmware)
            risposta = SerialPortDTS.ReadExisting()
            received = True

        Else
            risposta = risposta + SerialPortDTS.ReadExisting()
            ii = risposta.Length
            ' A reply counts as complete when its last character is ">" and, by the check below,
            ' the character before it is a carriage return. For example, "OK" & vbCr & ">" (length
            ' 4) sets received. The ii > 1 test makes sure risposta(ii - 2) exists.
            If (ii > 1) AndAlso risposta(ii - 1) = ">" Then     'Se ho ricevuto il > e' chiaro che e' giunto alla fine, allora metto received a vero per uscire dal loop in pulsantl, menu, meglio di asettare un timer, spesso troppo lungo
                If Not (risposta(ii - 2) = "-") And (risposta(ii - 2) = vbCr) Then  'escludo il caso del DTS600S che rsispode ___>
                    received = True
                    ' Once the reply is complete, the timeout timer is stopped so it cannot fire
                    ' for a reply that already arrived.
                    TimerTimeout.Stop()

                End If
            End If
        End If
    End Sub

    '************************************************************************** IN BARRA DEL PIEDE ******************************
    Private Sub PulsanteScan_EventoControlloIN(ByVal sender As Object) Handles PulsanteSAVE.EventoControlloIN, PulsanteLOAD.EventoControlloIN, PulsanteClear.EventoControlloIN, PulsanteReadInput.EventoControlloIN, PulsanteReadOutput.EventoControlloIN, PulsanteUpdateFW.EventoControlloIN, PulsanteLCN.EventoControlloIN, PulsanteBack.EventoControlloIN, PulsanteExit.EventoControlloIN, PulsanteAbout.EventoControlloIN, PulsanteTabCH.EventoControlloIN, PulsanteAdvanced.EventoControlloIN, PulsanteCOM.EventoControlloIN, PulsantePrint.EventoControlloIN, PulsanteScan.EventoControlloIN, PulsanteRemux.EventoControlloIN, PulsanteWizard.EventoControlloIN, PulsanteRefreshIN.EventoControlloIN, PulsanteRefreshOUT.EventoControlloIN, PulsanteReadIN.EventoControlloIN, PulsanteReadOUT.EventoControlloIN, PulsanteSaveFLEX.EventoControlloIN, PulsanteMANCFG.EventoControlloIN
        ' Every footer button shares this handler. The hovered button's TESTO is read through late
        ' binding on sender.
        TextBoxFOOT.Text = sender.testo
    End Sub
    Private Sub PulsanteScan_EventoControlloOUT(ByVal sender As Object) Handles PulsanteSAVE.EventoControlloOUT, PulsanteLOAD.EventoControlloOUT, PulsanteClear.EventoControlloOUT, PulsanteReadInput.EventoControlloOUT, PulsanteReadOutput.EventoControlloOUT, PulsanteUpdateFW.EventoControlloOUT, PulsanteLCN.EventoControlloOUT, PulsanteBack.EventoControlloOUT, PulsanteExit.EventoControlloOUT, PulsanteAbout.EventoControlloOUT, PulsanteTabCH.EventoControlloOUT, PulsanteAdvanced.EventoControlloOUT, PulsanteCOM.EventoControlloOUT, PulsantePrint.EventoControlloOUT, PulsanteScan.EventoControlloOUT, PulsanteRemux.EventoControlloOUT, PulsanteWizard.EventoControlloOUT, PulsanteRefreshIN.EventoControlloOUT, PulsanteRefreshOUT.EventoControlloOUT, PulsanteReadIN.EventoControlloOUT, PulsanteReadOUT.EventoControlloOUT, PulsanteSaveFLEX.EventoControlloOUT, PulsanteMANCFG.EventoControlloOUT
        Me.TextBoxFOOT.Text = ""
    End Sub

    ''' <summary>
    ''' ButtonWizard is a standard Button, so its footer hint is set here with the same texts
    ''' AzzeraMask gives PulsanteWizard.
    ''' </summary>
    Private Sub ButtonWizard_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonWizard.MouseEnter
        Select Case language
            Case "ITA"
                TextBoxFOOT.Text = ("MASCHERA EASY/EXPERT")
            Case Else
                TextBoxFOOT.Text = "EASY/EXPERT INTERFACE"
        End Select
    End Sub

    Private Sub ButtonWizard_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonWizard.MouseLeave
        TextBoxFOOT.Text = ("")
    End Sub

    '************************************************************************** USCITA *************************************
    Private Sub PulsanteExit_EventoPulsantePremuto(ByVal sender As Object) Handles PulsanteExit.EventoPulsantePremuto
        Me.Close()
    End Sub

    '************************************************************************* INDIETRO (TORNA ALLA MASCHERA PRINCIPALE, CHIUDI LA SERIALE) ******************
    Private Sub PulsanteBack_EventoPulsantePremuto(ByVal sender As Object) Handles PulsanteBack.EventoPulsantePremuto
        ' Closes the port before going back, then reopens the product form on the tab stored for
        ' the selected product.
        If SerialPortDTS.IsOpen Then SerialPortDTS.Close()
        FormProdottiV5.Show()
        FormProdottiV5.TabControlProdotti.SelectTab(dCSS.selectedPRODUCT.graphic.page)
        Me.Close()

    End Sub


    '****************************************************************** LCN - 7 SEGMENTI - LOCK ************************************************
    Private Sub PulsanteLCN_EventoPulsantePremuto(ByVal sender As Object) Handles PulsanteLCN.EventoPulsantePremuto

        ' Flips the flag that AfterSelect reads to decide whether to ask for an LCN. The green LED
        ' means on.
        SemaforoLCN = Not (SemaforoLCN)
        If SemaforoLCN Then
            Me.PictureBoxLCN.BackgroundImage = My.Resources.Resource1._1_Ledgreen
        Else
            Me.PictureBoxLCN.BackgroundImage = My.Resources.Resource1._1_ledorange
        End If
    End Sub


    '************************************************************** CHIAMA MASCHERA COM *********************************
    Private Sub PulsanteCOM_EventoPulsantePremuto(ByVal sender As Object) Handles PulsanteCOM.EventoPulsantePremuto

        ' Opened without waiting, unlike the blocking loop used on load.
        FormDTS200_COM.Show()

    End Sub

    ''' <summary>
    ''' Runs in this order: tune, refresh the tuner readout, check lock, then clear the device
    ''' service table, scan, read back the device services, build the tree and read the modulator
    ''' state and bitrate.
    ''' </summary>
    Private Sub PulsanteScan_EventoPulsantePremuto(ByVal sender As Object) Handles PulsanteScan.EventoPulsantePremuto
        If DTSconnected Then '------------------------------------------------SE DTS E' COLLEGATO
            errore = False
            ' errore is cleared before tuning. SET_TUNER or NETSCAN set it on an exception, and
            ' NETSCAN returns early when it is already set.
            SET_TUNER()
            ' SET_TUNER already warned about a missing frequency. This check skips the rest of the
            ' scan in that case.
            If Not (TextBox1IF.Text = "") Then  '-----------------------------------SE LA FREQUENZA E' STATA IMPOSTATA
                AGGIORNA_MASCHERE_TUNER()   '--------------------------------------AGGIORNA TUNER
                Me.PictureBoxPowerIN.Invalidate()
                Me.PictureBoxCNIN.Invalidate()
                ' LOC equal to 1 is the locked case. Any other value clears the tree and shows the
                ' unlocked message.
                If STATODTS200.LOC = 1 Then '------------------------------------SE LOCK USCITO FUNZIONA
                    AZZERA_SERVIZI_FLEX()
                    NETSCAN()
                    LEGGI_SERVIZI_FLEX()
                    CREA_TABELLA()
                    ' Selecting a root node raises AfterSelect, which does nothing for a root
                    ' because its path has no backslash.
                    TreeViewInput.SelectedNode = TreeViewInput.Nodes(0)
                    LEGGI_STATO_FLEX()
                    LEGGI_BITRATE_FLEX()
                Else
                    AzzeraTabella()
                    Select Case language
                        Case "ITA"
                            MsgBox("SEGNALE NON AGGANCIATO.", MsgBoxStyle.Exclamation, "ERRORE")
                        Case Else
                            MsgBox("UNLOCKED SIGNAL.", MsgBoxStyle.Exclamation, "ERROR")
                    End Select
                End If
            End If
        End If
    End Sub

    Sub SET_TUNER()

        Dim COMANDO As String
        Try
            If Not (TextBox1IF.Text = "") Then '------------------------------------------------------SE HO SELEZIONATO FREQUENZA E' STATA IMPOSTATA

                ' The input standard gives a base code and the FEC combo index is added to it. For
                ' example, standard index 1 (base 4) with FEC index 2 gives MODULAZ 6. Any other
                ' standard index keeps the previous MODULAZ as its base.
                Select Case ComboBoxStandardIN.SelectedIndex
                    Case 0
                        STATODTS200.MODULAZ = 46
                    Case 1
                        STATODTS200.MODULAZ = 4
                    Case 2
                        STATODTS200.MODULAZ = 12
                End Select
                STATODTS200.MODULAZ = (STATODTS200.MODULAZ + ComboBoxFECIN.SelectedIndex)
                ' Trimming only removes spaces and the letters M, H and z from the ends of the
                ' frequency, and then pads it to four digits. For example, "950 MHz" becomes
                ' "0950", giving "#0950#" followed by polarity, tone, "#F" plus the modulation
                ' code, "#" plus the symbol rate and "#S" plus the supply setting.
                COMANDO = "#" + STATODTS200.FREQ1IF.Trim(" ", "M", "H", "z").PadLeft(4, "0") + "#" + STATODTS200.POL + STATODTS200.TONO + "#F" + STATODTS200.MODULAZ + "#" + STATODTS200.SR + "#S" + STATODTS200.TELEALIM

                INVIA_AL_TUNER(COMANDO)

            Else
                Select Case language
                    Case "ITA"
                        MsgBox("NESSUNA FREQUENZA IMPOSTATA.", MsgBoxStyle.Exclamation, "ERRORE")
                    Case Else
                        MsgBox("SET FREQUENCY FIRST.", MsgBoxStyle.Exclamation, "ERROR")
                End Select
                Exit Sub
            End If
        Catch excep As Exception
            ' Any exception sets errore, which makes NETSCAN return without scanning.
            errore = True
        End Try

    End Sub


    ''' <summary>
    ''' RIEMPIE CONTENITORE SERVIZI TROVATI
    ''' NETSCAN
    ''' [thread 1 (UI)]
    ''' </summary>
    Sub NETSCAN()

        ' Counts the retries made after a "0 Services Found" reply.
        Dim ending As Byte

        Try

            ' nServ is zeroed first, so an early return or an exception before the count is parsed
            ' leaves the list empty.
            nServ = 0
            If Not (DTSconnected = True) Or (errore = True) Then Exit Sub '-------------------prima di menu controlla che non ci siano errori
            FormDTS200_Wait.Show() '----------------------------------------------------------avvia even handler
            Me.Enabled = False
            ending = 0

            Do  '-----------------------------------------------------------------------------------------lavora solo se trova servizi
                INVIA_AL_FLEX("netscan") '-----------------------------------------------------Eseguo comando per aggiornare la lista
                rispostaSplit = risposta.Split(vbLf) '-----------------------------------------splitto nei \n
                If rispostaSplit(1).Contains("0 Services Found") And ending < 2 Then '-----------------se non ho c
                    ending = ending + 1

                Else
                    Exit Do

                End If

            Loop

            nServ = rispostaSplit(1).Substring(1, 3)  '----------------------------------------fio numero servizi

            ' The first service line gets six extra characters at position 1, so its fixed-column
            ' fields below are read six columns later than on the other lines.
            rispostaSplit(5) = rispostaSplit(5).Insert(1, "123456") '--------------------serve solo nel alteone, ed evita crash
            ' Each service line is parsed by fixed columns: PID from characters 12 to 19 with
            ' spaces removed and padded to five digits, type from characters 27 to 29, and name
            ' from character 30 on with spaces and carriage returns removed.
            For n = 0 To nServ - 1
                SERVIZI_TROVATI(n).NUMBER = n
                SERVIZI_TROVATI(n).LCN = "---" 'questo serve per i falsi abilitati

                SERVIZI_TROVATI(n).PID = rispostaSplit(5 + n).Substring(12, 8).Replace(" ", "").PadLeft(5, "0")
                SERVIZI_TROVATI(n).TYPE = rispostaSplit(5 + n).Substring(27, 3).Replace(" ", "")
                SERVIZI_TROVATI(n).NAME = rispostaSplit(5 + n).Remove(0, 30).Replace(" ", "").Replace(vbCr, "")
            Next
        Catch excep As Exception
            ' Any parse failure, such as fewer lines than the count says, sets errore and keeps
            ' the entries filled so far.
            errore = True
        End Try

    End Sub


End Class
