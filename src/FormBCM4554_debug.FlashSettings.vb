' Sends commands to a USB-connected device and manages the collaudo (test) panel of the debug
' form. Every command follows the same order: fill the shared toWrite buffer, set
' AttendiRiposta_uC to True, call Write2USB with the main form's local_PID_USB, then pump
' Application.DoEvents until the flag is cleared elsewhere or DeviceConnesso turns False.
' Write_FLASH_BCM4554 sends one header packet and then 64-byte data packets, and threshold, PILOTA
' and pre-attenuator commands send one short packet. On load, PopolaPWM, AzzeraBarCode and
' AzzeraMascheraCollaudo fill the panel from buffer_DEFAULT, a '#'-separated printer file and
' My.Settings, while loaded_dsp is False. Keeping loaded_dsp False during this stops the change
' handlers from saving settings mid-fill.
Imports System.IO
Imports System.IO.Ports
Imports System.Math
Imports System.IO.MemoryStream
Imports System.Xml.Serialization
Imports System.Drawing.Printing


Partial Public Class FormBCM4554_debug
    Inherits System.Windows.Forms.Form


#Region "FUNZIONI PER GESTIONE FLASHCAT"

    ''' <summary>
    ''' Sends nbytes from ibuffer to the device starting at startAddress. Example: nbytes 100 gives
    ''' a header length of 104 (&amp;H68, &amp;H00) and npkts = Ceiling(100/64) = 2. The second
    ''' packet carries bytes 64 to 99 followed by 28 zero bytes. Callers get no result back, and
    ''' failures are only shown in a message box.
    ''' </summary>
    Public Sub Write_FLASH_BCM4554(ByVal startAddress As UInt32, ByRef ibuffer() As Byte, ByVal nbytes As UInt16, ByVal progress As Boolean)
        Dim npkts As UInt16
        Dim iPKT As UInt16
        Dim i As UInt32
        Dim j As Byte
        Try
            If DeviceConnesso Then
                ' The form stays disabled for the whole transfer.
                Me.Enabled = False

                '-------grafica------------
                If progress Then
                    FormProgressBar.Show()
                    ' The step box counts bytes, not packets, so it reads "0/" followed by the
                    ' total byte count.
                    FormProgressBar.TextBoxStep.Text = "0/" & CStr(CUInt(nbytes))
                    FormProgressBar.TextBoxBytes.Text = ""
                    FormProgressBar.ProgressBar1.Value = 0
                    FormProgressBar.ProgressBar1.Maximum = CInt(nbytes) + 64
                End If
                '--------------------------

                'SCRIVE INTESTAZIONE PACCHETTO WRITE FLASH
                toWrite(0) = &H0
                ' Header layout: byte 0 is 0, bytes 1 and 2 are &H40 and &H05, bytes 3 and 4 hold
                ' nbytes + 4 low byte first, and bytes 5 to 8 hold startAddress low byte first.
                toWrite(1) = &H40
                toWrite(2) = &H5
                toWrite(3) = Convert.ToByte((nbytes + 4) And (&HFF)) 'MANDA LA LUNGHEZZA IN MODO LOW ENDIAN
                toWrite(4) = Convert.ToByte(((nbytes + 4) And (&HFF00)) >> 8)  'MANDO I BYTE SUPERIORE
                toWrite(5) = Convert.ToByte((startAddress) And (&HFF)) 'MANDA LA START ADDRESS IN MODO LOW ENDIAN
                toWrite(6) = Convert.ToByte((startAddress And (&HFF00)) >> 8)
                toWrite(7) = Convert.ToByte((startAddress And (&HFF0000)) >> 16)
                toWrite(8) = Convert.ToByte((startAddress And (&HFF000000)) >> 24)

                ' The flag is raised before Write2USB, so the wait loop below can only end once
                ' the flag is cleared again or the device disconnects.
                AttendiRiposta_uC = True
                Call Write2USB(FormBCM4554_Main.local_PID_USB)
                ' DoEvents keeps the UI painting while waiting. A disconnect ends the wait but
                ' does not leave the method.
                Do While AttendiRiposta_uC = True AndAlso DeviceConnesso
                    Application.DoEvents()
                Loop
                '-----------------------------------

                '------------SCRIVE I PKTS DATI DELLA FLASH-----------------------
                npkts = CUShort(Math.Ceiling(nbytes / 64)) 'ARROTONDO PER ECCESSO IN MODO DA ESSERE SICURO DI INVIARE ANCHE EVENTUALI ULTIMI BYTE NON INTERAMENTE CONTENTI CON 64 BYTE PER VOLTA
                ' i runs across all packets and keeps counting through the zero padding of the
                ' last packet, so it can end above nbytes.
                i = 0 'puntatore globale sui dati da trasferire nel file
                For iPKT = 0 To npkts - 1 Step 1
                    ' Byte 0 of every data packet is 0, and the payload occupies bytes 1 to 64.
                    toWrite(0) = &H0
                    For j = 1 To 64 Step 1
                        ' Positions past nbytes are padded with zeros, so the device always
                        ' receives whole 64-byte packets.
                        If i < nbytes Then
                            toWrite(j) = ibuffer(i)
                        Else
                            toWrite(j) = &H0
                        End If
                        i += 1
                    Next
                    AttendiRiposta_uC = True
                    Call Write2USB(FormBCM4554_Main.local_PID_USB)
                    Do While AttendiRiposta_uC = True AndAlso DeviceConnesso
                        If progress Then
                            ' Progress shows the bytes sent before the current packet, so it never
                            ' reaches nbytes during the transfer.
                            FormProgressBar.TextBoxStep.Text = CStr(iPKT * 64) & "/" & CStr(CUInt(nbytes))
                            FormProgressBar.ProgressBar1.Value = iPKT * 64
                        End If
                        Application.DoEvents()
                    Loop
                Next
                '---------------------
                If progress Then
                    FormProgressBar.Close()
                End If

            Else
                MsgBox(TestoLingua.T_DISCONNECTED, MsgBoxStyle.Exclamation, "")
            End If
        Catch ex As Exception
            ' The message reports the packet index, the byte slot j, the running offset i and the
            ' value in toWrite(j) at the moment of failure.
            MsgBox("ERROR in 'Write_FLASH_BCM4554' pacchetto " & CStr(CUInt(iPKT)) & " byte " & CStr(j) & " progressivo " & CStr(CUInt(i)) & " valore " & CStr(toWrite(j)), MsgBoxStyle.Exclamation, "")
            FormProgressBar.Close()
        Finally
            ' Runs on every path, including the disconnected branch, so the form is always
            ' re-enabled.
            Me.Enabled = True
        End Try
    End Sub


    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        MemorizzaSoglie()
    End Sub
#End Region

#Region "FUNZIONE MEMORIZZA SOGLIE"

    ''' <summary>
    ''' Reads four UInt16 thresholds from text boxes and sends them as command &amp;H18. Each value
    ''' is split low byte first, for example 1000 (&amp;H03E8) becomes &amp;HE8, &amp;H03. BytesUSB
    ''' runs only after the wait loop ends.
    ''' </summary>
    Public Sub MemorizzaSoglie()
        Try
            If DeviceConnesso = True Then
                Dim DDCStatusLo As UInt16
                Dim DDCStatusHi As UInt16
                Dim I12, I24 As UInt16

                ' Convert.ToUInt16 throws on empty, non-numeric, negative or above-65535 text. The
                ' Catch then reports it and nothing is sent.
                DDCStatusLo = Convert.ToUInt16(TextBoxThresDClo.Text)
                DDCStatusHi = Convert.ToUInt16(TextBoxThresDChi.Text)
                I12 = Convert.ToUInt16(TextBoxThresI12.Text)
                I24 = Convert.ToUInt16(TextBoxThresI24.Text)

                toWrite(0) = &H0
                toWrite(1) = &H40
                toWrite(2) = &H18
                ' Bytes 3 and 4 form the length 8, matching the eight payload bytes 5 to 12.
                toWrite(3) = &H8
                toWrite(4) = &H0 'NEW DSP USB PROTOCOL
                toWrite(5) = Convert.ToByte(DDCStatusLo And (&HFF)) 'THRES DDCstatus
                toWrite(6) = Convert.ToByte((DDCStatusLo >> 8) And (&HFF))
                toWrite(7) = Convert.ToByte(DDCStatusHi And (&HFF))
                toWrite(8) = Convert.ToByte((DDCStatusHi >> 8) And (&HFF))
                toWrite(9) = Convert.ToByte(I12 And (&HFF))            ' THRES DAC12BIT
                toWrite(10) = Convert.ToByte((I12 >> 8) And (&HFF))
                toWrite(11) = Convert.ToByte(I24 And (&HFF))          ' THRES DAC24BIT
                toWrite(12) = Convert.ToByte((I24 >> 8) And (&HFF))

                AttendiRiposta_uC = True
                Call Write2USB(FormBCM4554_Main.local_PID_USB)
                Do While AttendiRiposta_uC = True AndAlso DeviceConnesso
                    Application.DoEvents()
                Loop
                '-------------------------------
                Call BytesUSB()
            Else
                ' Unlike Write_FLASH_BCM4554, this branch shows a fixed text instead of
                ' TestoLingua.T_DISCONNECTED.
                MsgBox("ATTENZIONE. DEVICE NON CONNESSO", MsgBoxStyle.Exclamation, "")
            End If
        Catch ex As Exception
            MsgBox("ERRORE FUNZIONE MemorizzaSoglie: " & ex.Message, MsgBoxStyle.Exclamation, "")
        End Try
    End Sub

#End Region

#Region "PILOTA"

    Private Sub ButtonPilots_Click(sender As System.Object, e As System.EventArgs) Handles ButtonPilots.Click
        PILOTA()
    End Sub

    ''' <summary>
    ''' Sends command &amp;H1C with one payload byte taken from ComboBoxPilots. Any exception is
    ''' swallowed, and nothing happens when the device is disconnected.
    ''' </summary>
    Public Sub PILOTA()
        Try
            If DeviceConnesso Then


                '-----------------------------------
                ' PILOTA 0 = spegne alimentazione device U3 e U4 e relè di UP e DWN e Z905
                ' PILOTA 1 = accende alimentazione device U3 e U4 e relè di UP e DWN e Z905
                '-----------------------------------

                toWrite(0) = &H0
                toWrite(1) = &H40
                toWrite(2) = &H1C ' BCM_CMD_SET_PC4  ==>  28 decimale PILOTA
                toWrite(3) = 1
                toWrite(4) = 0 'NEW DSP USB PROTOCOL
                ' Only index 0 sends 0. Every other index, including -1 when nothing is selected,
                ' sends 1.
                If ComboBoxPilots.SelectedIndex = 0 Then
                    toWrite(5) = 0
                Else
                    toWrite(5) = 1
                End If

                AttendiRiposta_uC = True
                Call Write2USB(FormBCM4554_Main.local_PID_USB)
                Do While AttendiRiposta_uC = True AndAlso DeviceConnesso
                    Application.DoEvents()
                Loop
                '-------------------------------
                Call BytesUSB()
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "PREATTENUATORE"
    Private Sub ButtonPreATT_Click(sender As System.Object, e As System.EventArgs) Handles ButtonPreATT.Click

        Try
            If DeviceConnesso Then
                ' Convert.ToByte rounds the Decimal value to the nearest integer, with ties going
                ' to even, and throws above 255. The empty Catch then drops the command silently.
                SET_PREATTEN(Convert.ToByte(NumericUpDownAtten.Value))
                Call BytesUSB()
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Sends command &amp;H1F with one payload byte. It does not check DeviceConnesso or call
    ''' BytesUSB itself, so callers do both.
    ''' </summary>
    Public Sub SET_PREATTEN(ByVal preatten As Byte)
        toWrite(0) = &H0
        toWrite(1) = &H40
        toWrite(2) = &H1F ' BCM_CMD_SET_PREATTEN == 31 decimale
        toWrite(3) = 1
        toWrite(4) = 0 'NEW DSP USB PROTOCOL
        toWrite(5) = preatten

        AttendiRiposta_uC = True
        Call Write2USB(FormBCM4554_Main.local_PID_USB)
        Do While AttendiRiposta_uC = True AndAlso DeviceConnesso
            Application.DoEvents()
        Loop

    End Sub
#End Region

#Region "MASCHERA COLLAUDO"

    ''' <summary>
    ''' Order matters: loaded_dsp is False while the three fill routines run. AzzeraMascheraCollaudo
    ''' sets it True at its own end, and it is set True again here.
    ''' </summary>
    Private Sub FormBCM4554_debug_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Text = "COLLAUDO DSP - Ing.P.Esempio - Release 26/02/2020"
        loaded_dsp = False
        '---data e settimana
        TextBoxWeek.Text = Math.Ceiling(DateTime.Now.DayOfYear / 7).ToString().PadLeft(2, "0"c) & "/" & DateTime.Now.Year.ToString().Substring(2, 2)
        ' Same value as TextBoxWeek, but without the slash.
        TextBoxDATA.Text = Math.Ceiling(DateTime.Now.DayOfYear / 7).ToString().PadLeft(2, "0"c) & DateTime.Now.Year.ToString().Substring(2, 2)

        Call PopolaPWM()
        Call AzzeraBarCode()
        Call AzzeraMascheraCollaudo()

        ' Day and month are not zero-padded, so this string's length varies.
        StringaStorico = DateTime.Now.Date.Day & "/" & DateTime.Now.Date.Month & "/" & DateTime.Now.Date.Year

        semaforoStorico = False

        loaded_dsp = True
    End Sub

    ''' <summary>
    ''' Fills nine text boxes with 31 lines each from buffer_DEFAULT. Box k takes indices 1+31k
    ''' through 31+31k, so indices 1 to 279 are used and index 0 is skipped. Every line ends with CR
    ''' LF, including the last. Calls on i are late-bound because the array is typed Object.
    ''' </summary>
    Public Sub PopolaPWM()
        Dim arrayPWM As Object()
        Dim pwmDEFAULT As UInt32
        arrayPWM = {TextBoxU1, TextBoxU2, TextBoxU3, TextBoxU4, TextBoxB1, TextBoxB3, TextBoxAUX, TextBoxOUT, TextBoxSLOPE}
        pwmDEFAULT = 1
        For Each i In arrayPWM
            i.text = ""
            For y As UInt32 = 0 To 30 Step 1
                i.AppendText(CStr(CUInt(buffer_DEFAULT(pwmDEFAULT + y))) + Chr(13) + Chr(10))
            Next
            pwmDEFAULT += 31
        Next
    End Sub

    ''' <summary>
    ''' Parses the file named by FILE_COLL_PRINTER when that setting is not empty. The file is split
    ''' on CR, and each line containing '#' is split on '#' with field 1 as the keyword. List
    ''' keywords take fields 2 through Length-2, so "#MODELLI#A#B#" adds A and B, and the empty
    ''' field after the last '#' is skipped. Text before the first '#' is ignored.
    ''' </summary>
    Public Sub AzzeraBarCode()
        Try
            If My.Settings.FILE_COLL_PRINTER <> "" Then
                Dim linea_letta As String
                Dim sr As New StreamReader(My.Settings.FILE_COLL_PRINTER)
                linea_letta = sr.ReadToEnd()
                sr.Close()
                sr = Nothing
                Dim codice() As String
                Dim INPUT1() As String
                Dim h, j As UInt16

                codice = linea_letta.Split(Chr(13)) 'va a capo
                For h = 0 To codice.Length - 1 Step 1
                    If codice(h).Contains("#") Then
                        INPUT1 = codice(h).Split("#"c)
                        ' Any exception, such as a missing file, too few fields or a non-numeric
                        ' NumericUpDown value, stops parsing at that line. Values already set from
                        ' earlier lines are kept.
                        Select Case INPUT1(1)
                            Case "MODELLI"
                                '----------- lettura dei modelli contenuti nel file COM ------------------
                                ComboBoxMODELLO.Items.Clear()
                                For j = 2 To INPUT1.Length - 2 Step 1
                                    ComboBoxMODELLO.Items.Add(INPUT1(j))
                                Next
                            Case "BANCO"
                                '----------- lettura dei banchi contenuti nel file COM ------------------
                                ComboBoxBANCO.Items.Clear()
                                For j = 2 To INPUT1.Length - 2 Step 1
                                    ComboBoxBANCO.Items.Add(INPUT1(j))
                                Next
                            Case "COLLAUDATORI"
                                '----------- lettura dei collaudatori contenuti nel file COM ------------------
                                ComboBoxCOLLAUDATORE.Items.Clear()
                                For j = 2 To INPUT1.Length - 2 Step 1
                                    ComboBoxCOLLAUDATORE.Items.Add(INPUT1(j))
                                Next

                            Case "DUMMY"
                                '----------- lettura del codice dummy contenuti nel file ------------------
                                TextBoxDummy.Text = INPUT1(2)
                                'potrei avere alcune impostazioni scritte all'interno del file COM
                            Case "PRINTERSETTINGS"
                                TextBoxPrinterAddress.Text = INPUT1(2)
                                TextBoxPrinterOffsetX.Text = INPUT1(3)
                                TextBoxPrinterOffsetY.Text = INPUT1(4)
                                NumericUpDownNriga.Value = CDec(INPUT1(5))
                                NumericUpDownNstampe.Value = CDec(INPUT1(6))
                            Case "BARCODESETTINGS"
                                TextBoxTick.Text = INPUT1(2)
                                TextBoxNarrow.Text = INPUT1(3)
                                TextBoxHeight.Text = INPUT1(4)
                                TextBoxX.Text = INPUT1(5)
                                TextBoxY.Text = INPUT1(6)
                                TextBoxOffsetBCx.Text = INPUT1(7)
                            Case "BARCODETEXTSETTINGS"
                                TextBoxTestoHeight.Text = INPUT1(2)
                                TextBoxTestoX.Text = INPUT1(3)
                                TextBoxTestoY.Text = INPUT1(4)
                                TextBoxFont.Text = INPUT1(5)
                                TextBoxOffsetTextx.Text = INPUT1(6)
                            Case "HWCHECK"
                                ' Keeps the whole split array, including field 0 and the keyword.
                                ElencoHWaccettati = INPUT1
                            Case "LASTSERIAL"
                                LastSerialNumbers = INPUT1
                                LastSerialNumbers(0) = codice(h) 'prendo tutta la stringa così la posso riscrivere dopo quando durante l'esecuzione mi ricordo l'ultimo seriale stampato
                                TextBoxLastSerial.Text = ""
                                For j = 2 To INPUT1.Length - 2 Step 1
                                    ' Each entry must hold at least 9 characters: the first 4 are
                                    ' shown as the model and the next 5 as the serial, so
                                    ' "ABCD12345" shows "MODELLO ABCD --> 12345". Shorter entries
                                    ' throw and end the parse.
                                    TextBoxLastSerial.AppendText("MODELLO " & INPUT1(j).Substring(0, 4) & " --> " & INPUT1(j).Substring(4, 5) & vbCrLf)
                                Next
                            Case "NOBARCODEOFFSET"
                                TextBoxAdditionalX.Text = INPUT1(2)
                                TextBoxAdditionalY.Text = INPUT1(3)
                                TextBoxAdditionalH.Text = INPUT1(4)
                            Case Else
                                ' h is the zero-based line index within the file.
                                MsgBox("COMANDO " & CStr(CUInt(h)) & " NON GESTITO")
                        End Select
                    End If
                Next
            End If
        Catch ex As Exception
            MsgBox("ERRORE FUNZIONE AzzeraBarCode")
        End Try
    End Sub

    ''' <summary>
    ''' Resets the test-step controls and restores saved values from My.Settings. loaded_dsp stays
    ''' False meanwhile, because each restored checkbox or IP box fires a handler that would save
    ''' the current, partly restored state of all of them.
    ''' </summary>
    Public Sub AzzeraMascheraCollaudo()
        loaded_dsp = False
        TextBoxStep.Text = "0/0"
        TextBoxProdotto.Text = ""
        TextBoxPID.Text = ""
        TextBoxTesto.Text = ""
        ButtonAvanti.Text = "START"
        ButtonAvanti.Enabled = True
        ButtonIndietro.Visible = False
        ButtonStop.Visible = False
        ButtonRiTX.Visible = False

        TextBoxserial.Text = My.Settings.NSERIE_DSP
        CheckBoxAudio.Checked = My.Settings.COLL_CB_AUDIO
        CheckBoxAvantiAuto.Checked = My.Settings.COLL_CB_AVANTI
        CheckBoxDebug.Checked = My.Settings.COLL_CB_DEBUG
        CheckBoxStrumento.Checked = My.Settings.COLL_CB_STRUM
        CheckBoxBarcode.Checked = My.Settings.COLL_CB_PRINTER
        CheckBoxCheckPID.Checked = My.Settings.COLL_CHECKPID
        ' Both TextBoxFileCopy and TextBoxFileColl come from FILE_COLL_DSP, matching
        ' ButtonFileColl_Click, which writes all three.
        TextBoxFileCopy.Text = My.Settings.FILE_COLL_DSP
        TextBoxIPfield.Text = My.Settings.COLL_IP_FIELD
        TextBoxIPnetwork.Text = My.Settings.COLL_IP_NETWORK
        TextBoxIPspectrum.Text = My.Settings.COLL_IP_SPECTRUM
        TextBoxFileColl.Text = My.Settings.FILE_COLL_DSP
        TextBoxFileUSB.Text = My.Settings.COLL_USB
        TextBoxAudioStep.Text = My.Settings.COLL_AUDIO_STEP
        TextBoxAudioEnd.Text = My.Settings.COLL_AUDIO_END
        TextBoxFilePic.Text = My.Settings.BATCH_PICKIT
        TextBoxFileFlash.Text = My.Settings.BATCH_FLASHCAT
        TextBoxFilePWM.Text = My.Settings.FILE_COLL_PWM
        TextBoxStorico.Text = My.Settings.FILE_COLL_STORICO
        TextBoxPrinter.Text = My.Settings.FILE_COLL_PRINTER
        TextBoxAudioStepStop.Text = My.Settings.COLL_AUDIO_STEPSTOP
        TrackBarColl.Value = TrackBarColl.Minimum
        TrackBarColl.Enabled = False
        PictureBoxConnesso.Image = My.Resources._1_ledgrey

        TextBoxMER.Text = ""
        TextBoxNM.Text = ""
        TextBoxLEV.Text = ""
        TextBoxNL.Text = ""
        TextBoxML.Text = ""
        TextBoxLL.Text = ""
        TextBoxRIF.Text = ""
        TextBoxVAL.Text = ""
        TextBoxATTEN.Text = ""
        TextBoxDIV.Text = ""
        semaforoPWMorATTEN = False
        ButtonP.Enabled = False
        ButtonM.Enabled = False
        ButtonP5.Enabled = False
        ButtonM5.Enabled = False
        ' This selects an item only if the combo contains an item equal to the string "FALSE".
        ComboBoxPWM.SelectedItem = "FALSE"

        loaded_dsp = True
    End Sub

    ''' <summary>
    ''' Reverses PopolaPWM: box k's 31 lines go to arrayVAL indices 1+31k through 31+31k. Index 0
    ''' holds &amp;H79 and index 280 stays 0. A box with fewer lines, or a line that cannot convert
    ''' to UInt16, throws, and the Catch reports it before SEND_PWM_VALUES is called. With no device
    ''' connected, nothing happens and no message is shown.
    ''' </summary>
    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles ButtonSENDPWM.Click
        If DeviceConnesso Then
            'leggi gli elementi della form che contengono i valori PWM e li carico in un array
            Dim arrayPWM As Object()
            Dim arrayVAL As UInt16()
            Dim Dati As String()
            arrayPWM = {TextBoxU1, TextBoxU2, TextBoxU3, TextBoxU4, TextBoxB1, TextBoxB3, TextBoxAUX, TextBoxOUT, TextBoxSLOPE}
            ReDim arrayVAL(280)
            arrayVAL(0) = &H79
            Dim pwmDEFAULT As UInt32 = 1
            Try
                For Each i In arrayPWM
                    Dati = i.Text.Split(vbCrLf)
                    For j As UInt32 = 0 To 30 Step 1
                        arrayVAL(pwmDEFAULT + j) = Dati(j)
                    Next
                    pwmDEFAULT += 31
                Next
                SEND_PWM_VALUES(arrayVAL)
            Catch ex As Exception
                MsgBox("ERRORE VALORI PWM: " & ex.Message, MsgBoxStyle.Exclamation, "")
            End Try
        End If

    End Sub

    ''' <summary>
    ''' One handler serves six checkboxes and saves all six values on any change, whichever box
    ''' changed. While loaded_dsp is False, nothing is saved and the debug controls' visibility is
    ''' left as it is.
    ''' </summary>
    Private Sub CheckBoxAvantiAuto_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBoxAudio.CheckedChanged, CheckBoxDebug.CheckedChanged, CheckBoxAvantiAuto.CheckedChanged, CheckBoxStrumento.CheckedChanged, CheckBoxBarcode.CheckedChanged, CheckBoxCheckPID.CheckedChanged
        If loaded_dsp Then
            My.Settings.COLL_CB_AUDIO = CheckBoxAudio.Checked
            My.Settings.COLL_CB_AVANTI = CheckBoxAvantiAuto.Checked
            My.Settings.COLL_CB_DEBUG = CheckBoxDebug.Checked
            My.Settings.COLL_CB_STRUM = CheckBoxStrumento.Checked
            My.Settings.COLL_CB_PRINTER = CheckBoxBarcode.Checked
            My.Settings.COLL_CHECKPID = CheckBoxCheckPID.Checked
            My.Settings.Save()
            If CheckBoxDebug.Checked Then
                TextBoxFoot.Visible = True
                ButtonCLEAR.Visible = True
            Else
                TextBoxFoot.Visible = False
                ButtonCLEAR.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves all three IP fields on every keystroke in any of them, but only after loading has
    ''' finished.
    ''' </summary>
    Private Sub TextBoxIPnetwork_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxIPfield.TextChanged, TextBoxIPspectrum.TextChanged, TextBoxIPnetwork.TextChanged
        If loaded_dsp Then
            My.Settings.COLL_IP_FIELD = TextBoxIPfield.Text
            My.Settings.COLL_IP_NETWORK = TextBoxIPnetwork.Text
            My.Settings.COLL_IP_SPECTRUM = TextBoxIPspectrum.Text
            My.Settings.Save()
        End If
    End Sub

    ''' <summary>
    ''' Cancelling the dialog leaves the text boxes and settings unchanged. The chosen path is
    ''' written to both file boxes and to FILE_COLL_DSP.
    ''' </summary>
    Private Sub ButtonFileColl_Click(sender As System.Object, e As System.EventArgs) Handles ButtonFileColl.Click
        Dim apppath As String
        apppath = Application.StartupPath.ToString
        OpenFileDialog1.InitialDirectory = apppath
        OpenFileDialog1.Filter = "Collaudo *.*|*.*"
        OpenFileDialog1.FileName = "*.*"
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            TextBoxFileColl.Text = OpenFileDialog1.FileName
            TextBoxFileCopy.Text = OpenFileDialog1.FileName
            My.Settings.FILE_COLL_DSP = OpenFileDialog1.FileName
            My.Settings.Save()
        End If

    End Sub

    ''' <summary>
    ''' Same pattern as ButtonFileColl_Click, but it stores the path only in TextBoxFileUSB and
    ''' COLL_USB.
    ''' </summary>
    Private Sub ButtonFileUSB_Click(sender As System.Object, e As System.EventArgs) Handles ButtonFileUSB.Click
        Dim apppath As String
        apppath = Application.StartupPath.ToString
        OpenFileDialog1.InitialDirectory = apppath
        OpenFileDialog1.Filter = "USB *.*|*.*"
        OpenFileDialog1.FileName = "*.*"
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            TextBoxFileUSB.Text = OpenFileDialog1.FileName
            My.Settings.COLL_USB = OpenFileDialog1.FileName
            My.Settings.Save()
        End If

    End Sub


#End Region


End Class
