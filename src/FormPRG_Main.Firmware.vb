Imports RadixEngineV2
Imports System
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Threading
Imports ProgressBarWithCaptions

Partial Public Class FormPRG_Main
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Checks all five boxes, so the next TRASMETTI sends M1 plus four bytes taken from numero.
    ''' </summary>
    Public Sub Set_ValueHeader(ByVal tipoComando As String, ByVal numero As String)
        CheckBoxM1.Checked = True
        CheckBoxM2.Checked = True
        CheckBoxM3.Checked = True
        CheckBoxM4.Checked = True
        CheckBoxM5.Checked = True
        TextBoxM1.Text = tipoComando
        ' numero must hold at least 8 characters or Substring throws, which is why callers pad
        ' with PadLeft(8, "0"). Anything past the 8th character is ignored.
        TextBoxM2.Text = numero.Substring(0, 2)
        TextBoxM3.Text = numero.Substring(2, 2)
        TextBoxM4.Text = numero.Substring(4, 2)
        TextBoxM5.Text = numero.Substring(6, 2)
    End Sub

    Public Sub TRASMETTI(ByVal carattere As Byte)
        'RICORDA: caratteri da TRASMETTERE vengono immagazzinati (per quanto riguarda header e carattere da trasmttere)
        'nelle textbox m1-m5

        If DeviceConnesso = True Then
            Try
                ' Packet layout is 0, the command, the count of checked boxes, then one byte per
                ' box at a fixed index from 3 to 7. An unchecked box leaves its slot at 0 and is
                ' not counted, so toWrite needs at least 8 entries.
                toWrite(0) = 0
                toWrite(1) = carattere 'comando

                For n = 2 To toWrite.Length - 1 'reset dei valori di scrittura precedenti, 2 - 3 - 4 - 5 - 6 (caratteri da trasmettere)
                    toWrite(n) = 0
                Next

                Dim ChkBoxCheck() As Object = {CheckBoxM1, CheckBoxM2, CheckBoxM3, CheckBoxM4, CheckBoxM5}
                Dim TextBoxTxt() As Object = {TextBoxM1d, TextBoxM2d, TextBoxM3d, TextBoxM4d, TextBoxM5d}
                Dim Lunghezza_Riga As Byte = 0
                For y As Byte = 0 To ChkBoxCheck.Length - 1
                    If ChkBoxCheck(y).checked = True Then
                        Lunghezza_Riga = Lunghezza_Riga + 1 'formatta la riga aggiungendo caratteri al pacchetto
                        'inserisce il carattere scaturito dalla checkedbox nel codice di trasmissione cioè nel toWrite Byte di comando
                        toWrite(y + 3) = TextBoxTxt(y).Text
                    End If
                Next

                toWrite(2) = Lunghezza_Riga 'lunghezza comando da trasmettere
                TimerTimeout.Start()
                AttendiRiposta_uC = True
                Write2USB(PID_USB_PSCD01) 'scrivi il pacchetto per trasmissione TX_WR
                ' AttendiRiposta_uC must be cleared by another handler. DoEvents lets that handler
                ' run while this thread waits.
                While AttendiRiposta_uC
                    Application.DoEvents()
                End While
                TimerTimeout.Stop()

            Catch ex As Exception
                ' A text box value that does not convert to Byte also lands here, before anything
                ' is written to USB.
                TimerTimeout.Stop()
                semaforoErrore = True
                MsgBox(ex.Message, MsgBoxStyle.Critical, "")
            End Try
        Else 'device connesso = false
            MsgBox(TestoLingua.T_DISCONNECTED, vbInformation, "")
        End If

    End Sub

    Private Sub ButtonSend_Click(sender As System.Object, e As System.EventArgs) Handles ButtonSend.Click
        'tx
        TRASMETTI(101)
    End Sub

    'DE-EMPHASISED BYPASS(present in TV systems or other) and reporting on 12bit register of first 13-18 bit
    Private Sub ButtonEn1318_Click(sender As System.Object, e As System.EventArgs) Handles ButtonEn1318.Click
        'passthrough ON
        TRASMETTI(104)
        Thread.Sleep(PAUSA)
    End Sub

    Private Sub ButtonDis1318_Click(sender As System.Object, e As System.EventArgs) Handles ButtonDis1318.Click
        'PASSTHROUGH OFF  
        TRASMETTI(105)
        Thread.Sleep(PAUSA)
    End Sub

    Private Sub ButtonMSWonly_Click(sender As System.Object, e As System.EventArgs) Handles ButtonMSWonly.Click
        TextBoxM1.Text = "00"
        TextBoxM2.Text = "01"
        ' TRASMETTI sends only the boxes checked at that moment, so what this command carries
        ' depends on the checkbox state left by earlier calls.
        TRASMETTI(106) 'int selector mswitch
        Thread.Sleep(PAUSA)
    End Sub

    Private Sub ButtonDEConly_Click(sender As System.Object, e As System.EventArgs) Handles ButtonDEConly.Click
        TextBoxM1.Text = "01"
        TextBoxM2.Text = "00"
        TRASMETTI(106) 'int selector mswitch
        Thread.Sleep(PAUSA)
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        TextBoxM1.Text = "01"
        TextBoxM2.Text = "01"
        TRASMETTI(106) 'int selector mswitch
        Thread.Sleep(PAUSA)
    End Sub

    Private Sub TimerTimeout_Tick(sender As System.Object, e As System.EventArgs) Handles TimerTimeout.Tick
        ' The timer is one-shot, stops itself and ends the wait in TRASMETTI. A missing reply is
        ' flagged only when contatoreByte equals CFG_GLOBAL.GetLenght() or 1.
        TimerTimeout.Stop()
        AttendiRiposta_uC = False

        If contatoreByte = CFG_GLOBAL.GetLenght() Or contatoreByte = 1 Then
            semaforoNOdevice = True 'fissa il semaforo nel momento in cui il dispositivo non risponde dopo timeout
            contatoreByte = 0 'azzera il bytecounter
        End If

    End Sub

    Private Sub ButtonSelectFW_Click(sender As System.Object, e As System.EventArgs) Handles ButtonSelectFW.Click

        OpenFileDialog1.Filter = "Upgrade File (*.b32)|*.b32"
        OpenFileDialog1.FileName = "*.b32"

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            TextBoxSelectFW.Text = OpenFileDialog1.FileName

            Dim conta As Integer = 0

            'Carica i bytes nell'array di Bytes Per La Gestione del FW
            Using reader As BinaryReader = New BinaryReader(File.Open(OpenFileDialog1.FileName, FileMode.Open))

                conta = 0
                lunghFW = reader.BaseStream.Length
                TextBoxPB.Text = "0/" & lunghFW & " bytes"

                ' Files of exactly 65536 bytes are still accepted. The Return inside Using still
                ' closes the file.
                If lunghFW > &H10000 Then
                    TextBoxPB.AppendText(" - NOT VALID LENGHT")
                    ButtonUpgradeFW.Enabled = False
                    Return
                End If

                ' Refilling the whole buffer with NO_INPUT keeps bytes from a previously loaded,
                ' longer file from remaining past the new length.
                For conta = 0 To BINbytes.Length - 1
                    BINbytes(conta) = NO_INPUT 'pulisce il bufferbin
                Next

                conta = 0
                While conta < lunghFW
                    Try
                        Dim mySingleByte As Byte = reader.ReadByte()
                        BINbytes(conta) = mySingleByte
                        conta = conta + 1

                    Catch ex As Exception
                        MsgBox("CONVERSION ERROR STEP " & conta)
                        Return
                    End Try
                End While

            End Using

            ButtonUpgradeFW.Enabled = True
            ' The extra 100 leaves room for the steps that are not file bytes: 3 header steps per
            ' sector, 3 for the tail and 2 at start and end. At the 65536-byte limit that is 16 *
            ' 3 + 3 + 2 = 53. Setting Value above Maximum throws.
            ProgressBarFW.Maximum = lunghFW + 100
            ProgressBarFW.Value = 0
            TextBoxPB.Text = "0/" & lunghFW

        End If


    End Sub

    Private Sub ButtonUpgradeFW_Click(sender As System.Object, e As System.EventArgs) Handles ButtonUpgradeFW.Click

        If DeviceConnesso Then

            Dim credit As Boolean = READ_CFG_PROGR() : If credit = False Then Exit Sub 'controlla i fuses di protezione delle impostazioni di programmazione del device

            'effettua il readback del numero di sectors scritti
            credit = READ_CFG_DEVICE(CFG_GLOBAL.CORE.GetLenght(), "00006000", True)
            If DEBUG = False Then RichTextBoxRX.Clear()
            System.Threading.Thread.Sleep(500)

            ' credit now holds the READ_CFG_DEVICE result, not the READ_CFG_PROGR one.
            If credit Then 'quindi ci si puo connettere né aver protezioni
                TabControlCFG.SelectedIndex = 2
                If MsgBox("WARNING. DEVICE FW WILL BE UPDATED. CONTINUE?", vbYesNo, "") = vbYes Then
                    TabControlCFG.SelectedIndex = 1
                    TabControlProtocol.SelectedIndex = 0

                    Dim myStartTime As DateTime = DateTime.Now

                    'disabilita il pulsante di selezione file
                    ButtonSelectFW.Enabled = False
                    ButtonUpgradeFW.Enabled = False
                    TextBoxSelectFW.Enabled = False

                    'imposta le progress bar e le textbox di visualizzazione testo PB
                    ProgressBarFW.Maximum = lunghFW + 100
                    ProgressBarFW.Value = 0
                    ProgressBarFW.Visible = True
                    TextBoxPB.Visible = True

                    ' The whole form stays disabled while DoEvents runs in the wait loops, so
                    ' clicks cannot start another command in the middle of the upgrade.
                    Me.Enabled = False 'disabilita tutto

                    semaforoErrore = False

                    'inserisce il comando AA di terase sectors in EPROM
                    Dim numeroSettoriSenzaUltimo As UShort = Math.Floor(lunghFW / &H1000)
                    Dim ultimoSettore As UInteger = lunghFW - (numeroSettoriSenzaUltimo * &H1000) ' <4096

                    ' Sector k is written at &H20000 + k * &H1000. For k = 2 the header text is
                    ' "00022000", which Set_ValueHeader splits into 00, 02, 20, 00.
                    Dim indirizzoStartCFG1 As UInteger = &H20000
                    TextBoxCommento.Text = numeroSettoriSenzaUltimo & " settori (4KByte) + " & ultimoSettore & " bytes"
                    TRASMETTI(105) : ProgressBarFW.Value += 1 : TextBoxPB.Text = ProgressBarFW.Value & "/" & ProgressBarFW.Maximum : Thread.Sleep(PAUSA) 'Passthrough OFF
                    TextBoxM1.Text = "00" : TextBoxM2.Text = "01" : TRASMETTI(106) : Thread.Sleep(PAUSA) 'SET MULTISWITCH
                    TextBoxM1.Text = "01" : TRASMETTI(107) : Thread.Sleep(PAUSA) 'STOP MULTISWITCH

                    'semaforo mode per attendere ed evitare errore con timeout sulla RX del uC
                    semaforoRXDEC = True

                    'inizio programmazione con writing anche effettuando controlli
                    'conta quanti settori non c'è l'ultimo da scrivere
                    contatoreByte = lunghFW

                    Dim flagErrore As Boolean = False

                    For rigaEEP As Integer = 0 To numeroSettoriSenzaUltimo - 1

ripetiSettore:
                        'scrive il valore dell'indirizzo di START WR at address EEP=>> TRASMETTI(101)
                        'questo valore va scritto nelle textbox M2,M3,M4 
                        Set_ValueHeader("AA", Hex(indirizzoStartCFG1 + rigaEEP * &H1000).ToString.PadLeft(8, "0"))
                        TRASMETTI(101) : Thread.Sleep(PAUSA)
                        ProgressBarFW.Value += 1 : TextBoxPB.Text = ProgressBarFW.Value & "/" & ProgressBarFW.Maximum

                        Set_ValueHeader("BB", Hex(&H1000).ToString.PadLeft(8, "0"))
                        TRASMETTI(101) : Thread.Sleep(PAUSA)
                        ProgressBarFW.Value += 1 : TextBoxPB.Text = ProgressBarFW.Value & "/" & ProgressBarFW.Maximum

                        Set_ValueHeader("DD", "01000000")
                        TRASMETTI(101) : Thread.Sleep(PAUSA)
                        ProgressBarFW.Value += 1 : TextBoxPB.Text = ProgressBarFW.Value & "/" & ProgressBarFW.Maximum

                        ' With M2–M5 unchecked, each TRASMETTI(101) below carries one data byte
                        ' from M1 and a length of 1. Set_ValueHeader checks all five boxes again,
                        ' so this must follow the AA, BB and DD headers of every sector.
                        CheckBoxM2.Checked = False
                        CheckBoxM3.Checked = False
                        CheckBoxM4.Checked = False
                        CheckBoxM5.Checked = False

                        'scrive byteperbyte nel TX_WR pacchetto=>>TRASMETTI(101)
                        For byteinrigaEEP As UShort = 0 To &HFFF
                            ' TimerError is restarted for every byte. If no reply arrives, its
                            ' tick clears both wait flags below and sets semaforoErrore, so a
                            ' missing reply ends both loops as an error.
                            TimerError.Start()
                            SemaforoControlloByte = True
                            ' SemaforoByteDiRitornoErrato is reset before each byte and read only
                            ' after both waits, so a True value means it was set while this byte
                            ' was in flight.
                            SemaforoByteDiRitornoErrato = False
                            semaforoBYPASSUSB = True
                            SemaforoAttendiPRG = True
                            semaforoRXWR = True
                            TextBoxM1.Text = Hex(BINbytes((&H1000 * rigaEEP) + byteinrigaEEP)).ToString.PadLeft(2, "0")
                            byteDaControllare = BINbytes((&H1000 * rigaEEP) + byteinrigaEEP)
                            TRASMETTI(101)
                            While SemaforoAttendiPRG
                                Application.DoEvents()
                            End While
                            semaforoBYPASSUSB = True
                            'attende 
                            While semaforoRXWR
                                Application.DoEvents()
                            End While
                            semaforoBYPASSUSB = False
                            Try
                                ProgressBarFW.Value += 1
                                TextBoxPB.Text = ProgressBarFW.Value & "/" & ProgressBarFW.Maximum
                            Catch ex As Exception

                            End Try

                            TimerError.Stop()
                            SemaforoControlloByte = False

                            ' A timeout is checked before a wrong returned byte. A timeout offers
                            ' to repeat the whole sector; a wrong byte always aborts.
                            If semaforoErrore = True Then
                                If MsgBox("SOMETHING WENT WRONG AT STEP " & (rigaEEP * &H1000) + byteinrigaEEP & ", TRY TO CONTINUE?.", vbYesNo, "") = vbYes Then
                                    'se continua rimuove dalla progress bar gli elmenti di checkbyte inseriti
                                    MsgBox("PLEASE REBOOT MULTISWITCH", vbExclamation, "")
                                    ' GoTo ripetiSettore keeps rigaEEP and resends the AA, BB and
                                    ' DD headers and every byte from 0, so the progress counted
                                    ' for this sector is taken back first.
                                    ProgressBarFW.Value -= byteinrigaEEP + 4
                                    semaforoErrore = False
                                    GoTo ripetiSettore
                                Else
                                    Me.Enabled = True
                                    GoTo interrompiProceduraScrittura
                                End If

                            End If


                            If SemaforoByteDiRitornoErrato = True Then
                                'se il byte si registra con un errore il programmatore si ferma e riprende da dove uscito per un errore
                                MsgBox("WRONG CHECKSUM, PLEASE RESTART PROCEDURE.", MsgBoxStyle.Critical, "")
                                Me.Enabled = True
                                GoTo interrompiProceduraScrittura
                            End If
                        Next
                        Thread.Sleep(PAUSA) : Thread.Sleep(300)
                        'readback

                        TextBoxPB.Text = "Sector " & rigaEEP + 1 & " readback"
                        Application.DoEvents()

                        ' Only the first 256 bytes of each 4096-byte sector are read back.
                        ' bufferCFG is compared right after this call, so it must hold that
                        ' readback here.
                        credit = READ_CFG_DEVICE(256, Hex(indirizzoStartCFG1 + rigaEEP * &H1000).ToString.PadLeft(8, "0"), False)

                        For byteinrigaEEP As UShort = 0 To &HFF '255
                            If BINbytes((&H1000 * rigaEEP) + byteinrigaEEP) <> bufferCFG(byteinrigaEEP) Then
                                'se il byte si registra con un errore il programmatore si ferma e riprende da dove uscito per un errore
                                MsgBox("WRONG DATA READBACK, PLEASE RESTART PROCEDURE.", MsgBoxStyle.Critical, "")
                                Me.Enabled = True
                                GoTo interrompiProceduraScrittura
                            End If
                        Next
                    Next

                    'ultimo settore
                    Set_ValueHeader("AA", Hex(indirizzoStartCFG1 + numeroSettoriSenzaUltimo * &H1000).ToString.PadLeft(8, "0"))
                    TRASMETTI(101) : Thread.Sleep(PAUSA)
                    ProgressBarFW.Value += 1 : TextBoxPB.Text = ProgressBarFW.Value & "/" & ProgressBarFW.Maximum

                    Set_ValueHeader("BB", Hex(ultimoSettore).ToString.PadLeft(8, "0"))
                    TRASMETTI(101) : Thread.Sleep(PAUSA)
                    ProgressBarFW.Value += 1 : TextBoxPB.Text = ProgressBarFW.Value & "/" & ProgressBarFW.Maximum

                    Set_ValueHeader("DD", "01000000")
                    TRASMETTI(101) : Thread.Sleep(PAUSA)
                    ProgressBarFW.Value += 1 : TextBoxPB.Text = ProgressBarFW.Value & "/" & ProgressBarFW.Maximum

                    CheckBoxM2.Checked = False
                    CheckBoxM3.Checked = False
                    CheckBoxM4.Checked = False
                    CheckBoxM5.Checked = False

                    ' The tail bytes get the same timeout handling, but no returned-byte check and
                    ' no readback. A timeout here aborts without a retry.
                    For rigaEEP As Integer = 0 To ultimoSettore - 1
                        TimerError.Start()
                        semaforoBYPASSUSB = True
                        SemaforoAttendiPRG = True
                        semaforoRXWR = True
                        TextBoxM1.Text = Hex(BINbytes((&H1000 * numeroSettoriSenzaUltimo) + rigaEEP)).ToString.PadLeft(2, "0")
                        TRASMETTI(101)
                        While SemaforoAttendiPRG
                            Application.DoEvents()
                        End While
                        semaforoBYPASSUSB = True
                        'attende 
                        While semaforoRXWR
                            Application.DoEvents()
                        End While
                        semaforoBYPASSUSB = False
                        ProgressBarFW.Value += 1 : TextBoxPB.Text = ProgressBarFW.Value & "/" & ProgressBarFW.Maximum
                        TimerError.Stop()

                        If semaforoErrore = True Then
                            MsgBox("SOMETHING WENT WRONG, PLEASE REBOOT DEVICE.", MsgBoxStyle.Critical, "")
                            GoTo interrompiProceduraScrittura
                        End If
                    Next

                    Thread.Sleep(PAUSA) : Thread.Sleep(500)

                    'copia la memoria parziale 1 in memoria 3
                    Set_ValueHeader("DD", "03000000") : TRASMETTI(101)

                    TextBoxPB.Text = "SWAPPING DATA"
                    ' t runs from 0 to 10, so the wait after the copy command is about 11 seconds.
                    ' DoEvents keeps the text updating.
                    For t As Byte = 0 To 10
                        TextBoxPB.Text = "SWAPPING DATA...." & t + 1
                        Thread.Sleep(1000) : Application.DoEvents()
                    Next

' Every abort jumps here, so on every path the multiswitch is stopped and unset, passthrough is
' turned back on and the decoder is applied. This restores what the steps before the sector loop
' changed.
interrompiProceduraScrittura:

                    semaforoBYPASSUSB = False
                    TextBoxM1.Text = "00" : TRASMETTI(107) : Thread.Sleep(PAUSA) 'STOP MULTISWITCH
                    TextBoxM1.Text = "01" : CheckBoxM2.Checked = True : TextBoxM2.Text = "00" : TRASMETTI(106) : Thread.Sleep(PAUSA) 'UNSET MULTISWITCH

                    'ripristina passthrough ON     
                    TRASMETTI(104)

                    ProgressBarFW.Value += 1 : TextBoxPB.Text = ProgressBarFW.Value & "/" & ProgressBarFW.Maximum : Thread.Sleep(PAUSA)
                    TRASMETTI(108) : Thread.Sleep(PAUSA) 'APPLY DECODER

                    'calcolo tempi
                    Dim myFinishTime As DateTime = DateTime.Now
                    ' The elapsed time includes any time spent in the message boxes during the
                    ' upgrade.
                    Dim ts As TimeSpan = myFinishTime - myStartTime 'tempo trascorso

                    MsgBox("OPERATION FINISHED." & vbNewLine & "TIME: " & ts.Hours & "h " & ts.Minutes & "' " & ts.Seconds & "''", vbInformation, "")
                    TextBoxCommento.Text = ts.Hours & "h " & ts.Minutes & "' " & ts.Seconds & "''"

                    ButtonSelectFW.Enabled = True
                    TextBoxSelectFW.Enabled = True

                    ProgressBarFW.Value = 0
                    ProgressBarFW.Visible = False

                    ButtonUpgradeFW.Enabled = True

                    TextBoxPB.Visible = False

                    Me.Enabled = True

                End If

            End If

        Else
            MsgBox(TestoLingua.T_DISCONNECTED, MsgBoxStyle.Information, "")
        End If

    End Sub

    ''' <summary>
    ''' Clears both wait flags so the byte loops in ButtonUpgradeFW_Click stop waiting, and sets
    ''' semaforoErrore so the byte is treated as failed.
    ''' </summary>
    Private Sub TimerError_Tick(sender As System.Object, e As System.EventArgs) Handles TimerError.Tick
        TimerError.Stop()
        SemaforoAttendiPRG = False
        semaforoRXWR = False
        semaforoErrore = True

    End Sub

    Private Sub CheckBoxAutoFreq_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBoxAutoFreq.CheckedChanged

        If CheckBoxAutoFreq.Checked = True Then 'calcolo frequenze automatiche

            Dim OU As Byte = ComboBoxUBtap1.SelectedItem
            ' An OU above 32 makes OD negative, and the Byte assignment throws. Rows 0..OU-1 and
            ' OU..31 form two groups, so the grid needs 32 rows.
            Dim OD As Byte = 32 - OU

            If OU > 1 Then 'controlla i tra 2 e il tra 'OU' per shiftarlo di OU volte tramite l'aggiunta della 1/2 banda tra quel, operazione reversibile

                For i As Byte = 0 To OU - 2 'si ferma a precedere di 1 lo switch dato che l'ultimo non si shifta in quanto prende la banda che gli spetta
                    ' Each row is placed edge to edge after the row before it. For example, row i
                    ' at 1000 with width 40 and row i+1 with width 60 gives 1000 + 20 + 30 = 1050.
                    ' Math.Round rounds halves to even, so a width of 45 adds 22. Each step builds
                    ' on the row just updated, so once one row is capped at 2150, the later rows
                    ' of the group are capped too.
                    DataGridViewDCSS.Rows(i + 1).Cells(3).Value = Convert.ToUInt16(DataGridViewDCSS.Rows(i).Cells(3).Value) + Math.Round(Convert.ToInt16(DataGridViewDCSS.Rows(i).Cells(5).Value) / 2, 0) + Math.Round(Convert.ToUInt16(DataGridViewDCSS.Rows(i + 1).Cells(5).Value) / 2, 0) 'aggiunge la 1/2 banda
                    'e metà della successiva , in questo modo ogni banda shiftata da 100MHz bisogna sempre aggiungere una 1/2 banda successiva e quella precedente
                    If DataGridViewDCSS.Rows(i + 1).Cells(3).Value > 2150 Then
                        DataGridViewDCSS.Rows(i + 1).Cells(3).Value = 2150
                    End If
                    DataGridViewDCSS.Rows(i).Cells(9).Value = True
                    DataGridViewDCSS.Rows(i + 1).Cells(9).Value = True
                Next
            End If

            'inserimento up del terreno

            If OD > 1 Then 'controlla i tra 2 e il tra 'OU' per shiftarlo di OU volte tramite l'aggiunta della 1/2 banda tra quelli reversibile con la precedente procedura

                ' The second group is chained the same way; row OU itself is not moved.
                For i As Byte = OU To OU + OD - 2 'si ferma a precedere di 1 lo switch dato che l'ultimo non si shifta in quanto prende la banda che gli spetta
                    DataGridViewDCSS.Rows(i + 1).Cells(3).Value = Convert.ToUInt16(DataGridViewDCSS.Rows(i).Cells(3).Value) + Math.Round(Convert.ToInt16(DataGridViewDCSS.Rows(i).Cells(5).Value) / 2, 0) + Math.Round(Convert.ToUInt16(DataGridViewDCSS.Rows(i + 1).Cells(5).Value) / 2, 0) 'aggiunge la 1/2 banda
                    'e metà della successiva , in questo modo ogni banda shiftata da 100MHz bisogna sempre aggiungere una 1/2 banda successiva e quella precedente
                    If DataGridViewDCSS.Rows(i + 1).Cells(3).Value > 2150 Then
                        DataGridViewDCSS.Rows(i + 1).Cells(3).Value = 2150
                    End If
                    DataGridViewDCSS.Rows(i).Cells(9).Value = True
                    DataGridViewDCSS.Rows(i + 1).Cells(9).Value = True
                Next
            End If


            'aggiorna il database
            If loaded = True Then
                FROM_GRAPHICS_TO_STRUCT()
                FROM_STRUCT_TO_GRAPHICS()
                CHECK_OVERLAP()
            End If
        End If

    End Sub


    '494--------------------------------------------------------------------------------------------
    Private Sub Button494_P_Click(sender As Object, e As System.EventArgs) Handles Button494_P.Click
        Set_ValueHeader("E0", "105B0000")
        TRASMETTI(101)
    End Sub

    Private Sub Button494_PO_Click(sender As Object, e As System.EventArgs) Handles Button494_PO.Click
        If ComboBox494_POub.SelectedIndex < 0 Then Exit Sub
        Dim temp1 As Byte = ComboBox494_POub.SelectedIndex
        ' The selected index fills the top three bits of the third byte: index 3 gives 3 << 5 =
        ' &H60 and "105A6000". With no selection nothing is sent.
        Dim temp As String = "105A" & Hex(temp1 << 5).ToString.PadLeft(2, "0") & "00"
        Set_ValueHeader("E0", temp)
        TRASMETTI(101)
    End Sub

    Private Sub Button494_CC_Click(sender As Object, e As System.EventArgs) Handles Button494_CC.Click
        If ComboBox494_CCub.SelectedIndex < 0 Or ComboBox494_CCbank.SelectedIndex < 0 Then Exit Sub

        Dim valortot As String 'valore dei 18 bit da scrivere
        Dim valorebyt2 As UInt16
        Dim limiteInf As UInt16 'parametro soglia banda UHF minima (10700 - 10900 MHz o 11700 - 11900 MHz)

        Dim ARRAYFREQ() As Object = {TextBox494_F0, TextBox494_F1, TextBox494_F2, TextBox494_F3, TextBox494_F4, TextBox494_F5, TextBox494_F6, TextBox494_F7}
        Dim scelta_ub As Byte = ComboBox494_CCub.SelectedIndex
        Dim scelta_banda As Byte = ComboBox494_CCbank.SelectedIndex

        ' Only the low two bits of the bank index choose the base: 0 and 2 use 9750, 1 and 3 use
        ' 10600.
        If (scelta_banda And 3) = 0 Or (scelta_banda And 3) = 2 Then 'banda 10700 - 11700 MHz
            limiteInf = 9750
        Else 'banda 11700 - 12750 MHz
            limiteInf = 10600
        End If

        Try
            ' Non-numeric or negative text throws here and ends in the Catch message.
            Dim valore_conv_ui = Convert.ToUInt16(TextBox494_CCf.Text)

            'controllo dei limiti di frequenza
            If limiteInf = 9750 And (valore_conv_ui < 10700 Or valore_conv_ui > 11700) Then
                MsgBox("FREQUENCY NOT VALID, MUST BE BETWEEN 10700 AND 11700.", MsgBoxStyle.Critical, "")
                Exit Sub
            ElseIf limiteInf = 10600 And (valore_conv_ui <= 11700 Or valore_conv_ui > 12750) Then
                MsgBox("FREQUENCY NOT VALID, MUST BE BETWEEN 11700 AND 12750.", MsgBoxStyle.Critical, "")
                Exit Sub
            Else
                'setta la uhf in ragione di 350 mosso rispetto a quello di albero
                valorebyt2 = Math.Floor((Math.Abs(valore_conv_ui - limiteInf) + ARRAYFREQ(scelta_ub).text) / 4) - 350

                ' valorebyt2 is floor((f - limiteInf + the user-band frequency) / 4) - 350. For
                ' example, f = 11000 in the lower bank with 1210 gives floor(2460 / 4) - 350 = 265
                ' (&H109). The UInt16 subtraction throws when f is below limiteInf, and a negative
                ' result throws on assignment; both end in the Catch. In the third byte the user
                ' band takes bits 7–5, the bank bits 4–2 and bits 9–8 of valorebyt2 bits 1–0, so
                ' ub 2, bank 1 and 265 give 64 + 4 + 1 = &H45.
                valortot = "105A" & _
                    Hex((scelta_ub << 5) + (scelta_banda << 2) + ((valorebyt2 And &H300) >> 8)).ToString.PadLeft(2, "0") & _
                    Hex(valorebyt2 And NO_INPUT).ToString.PadLeft(2, "0")
                Set_ValueHeader("E0", valortot)
                TRASMETTI(101)
            End If

        Catch ex As Exception
            MsgBox("FREQUENCY NOT VALID, MUST BE BETWEEN 10700 AND 12747.", MsgBoxStyle.Critical, "")
        End Try

    End Sub


End Class
