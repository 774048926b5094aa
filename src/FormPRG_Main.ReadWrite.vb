' Reads and writes a device configuration through a programmer over USB, and saves or loads that
' configuration as an XML text file. READ_CFG_DEVICE and INVIA_CFG_MSW send command sequences with
' TRASMETTI and header fields built by Set_ValueHeader. They then busy-wait with
' Application.DoEvents on shared flags and counters (contatoreByte, semaforoBYPASSUSB,
' semaforoRXDEC, SemaforoAttendiPRG, semaforoRXWR), which other handlers must change before the
' loops can end. ButtonWrite_Click first checks the programmer and probes the device with a 1-byte
' read. It then reads the core block, copies the GUI into CFG_GLOBAL and streams the packed bytes
' one at a time. The save and load paths move CFG_GLOBAL between the GUI and XML with
' XmlSerializer.
Imports System.IO
Imports LEM_USB.PARSER
Imports System.Threading
Imports System.Configuration
Imports System.Xml.Serialization
Partial Public Class FormPRG_Main
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Byte positions inside one packed CSS record, used when the write loop spreads each record's
    ''' fields across the combined output buffer.
    ''' </summary>
    Private Const INDEX_ENABLE As Integer = 10
    Private Const INDEX_OVERLAP As Integer = 11


#Region "READ_CONFIG (from device)"

    ''' <summary>
    ''' Reads nBytes2Read bytes from the device starting at InidirizzoDiPartenza into bufferCFG,
    ''' then uses bufferCFG(0) and bufferCFG(1) to set the device label, HW/FW text and, for a
    ''' full-length read, CFG_GLOBAL. When semaforoConfigPrg is False, only the header setup and
    ''' wait loop run, and the method returns True right after the wait. In that case the progress
    ''' bar, form enablement and device decoding are left untouched.
    ''' </summary>
    Public Function READ_CFG_DEVICE(ByVal nBytes2Read As UInteger, ByVal InidirizzoDiPartenza As String, ByVal semaforoConfigPrg As Boolean) As Boolean
        Try

            ' The bar's range is the byte count, so the loop below can show bytes received as
            ' Maximum minus the bytes still pending.
            FormProgressBar.ProgressBar1.Maximum = nBytes2Read
            FormProgressBar.ProgressBar1.Value = 0
            FormProgressBar.TextBoxStep.Text = "0/0"
            FormProgressBar.TextBoxBytes.Text = "Reading..."


            ' Only the configuration-program path opens and later closes the programmer session
            ' and disables the form, so start and stop commands always come in pairs for this
            ' caller.
            If semaforoConfigPrg = True Then
                If Not DEBUG Then TabControlCFG.Visible = False
                TabControlCFG.SelectedIndex = 2
                RichTextBoxRX.Clear()
                FormProgressBar.Show()
                Me.Enabled = False
                TRASMETTI(CMD_START)
                Thread.Sleep(PAUSA)
                TextBoxM1.Text = "00"
                TextBoxM2.Text = "01"
                TRASMETTI(CMD_READ_START)
                Thread.Sleep(PAUSA)
                TextBoxM1.Text = "01"
                TRASMETTI(CMD_READ)
                Thread.Sleep(PAUSA)
            End If

            'SETTO INDIRIZZO
            Set_ValueHeader("AA", InidirizzoDiPartenza)
            TRASMETTI(CMD_WRHEADER)
            Thread.Sleep(PAUSA)
            Thread.Sleep(500)
            'SETTO BYTES TO BE READ

            Set_ValueHeader("BB", Hex(nBytes2Read).ToString.PadLeft(8, "0"))
            TRASMETTI(CMD_WRHEADER)
            Thread.Sleep(PAUSA)

            ' contatoreByte counts down the bytes still expected. The loop below never changes it,
            ' so the read finishes only once other code, run through DoEvents, brings it to zero
            ' or below.
            contatoreByte = nBytes2Read
            Dim contatoreByteMAX As UInteger = contatoreByte
            semaforoBYPASSUSB = True
            semaforoNOdevice = False
            contRighe = 0

            'DATA = 00
            Set_ValueHeader("DD", "00000000")
            TRASMETTI(CMD_WRHEADER)
            '*****************************************************************'

            Dim old_semaforoDEC As Boolean
            ' semaforoRXDEC is forced True for the receive loop and its previous value is put back
            ' afterward, so the caller's decoding mode is not changed by the read.
            old_semaforoDEC = semaforoRXDEC
            semaforoRXDEC = True
            TimerTimeout.Start()
            ' Busy-waits while pumping UI messages. Progress shows, for example, 100/640 once 540
            ' bytes are still pending.
            Do Until contatoreByte <= 0
                Application.DoEvents()
                FormProgressBar.ProgressBar1.Value = contatoreByteMAX - contatoreByte
                FormProgressBar.TextBoxStep.Text = FormProgressBar.ProgressBar1.Value & "/" & contatoreByteMAX

            Loop
            semaforoBYPASSUSB = False
            semaforoRXDEC = old_semaforoDEC
            '*****************************************************************'
            If semaforoConfigPrg = True Then

                TextBoxM1.Text = "00"
                TRASMETTI(CMD_READ)
                Thread.Sleep(PAUSA)
                TextBoxM1.Text = "01"
                TextBoxM2.Text = "00"

                TRASMETTI(CMD_READ_STOP)
                Thread.Sleep(PAUSA)
                TRASMETTI(CMD_STOP)
                Thread.Sleep(PAUSA)
                TRASMETTI(CMD_END)
                Thread.Sleep(PAUSA)

            Else
                ' Reads without the configuration-program session stop here, before any device
                ' decoding or error popups.
                Return True
            End If

            'sfiammo progress bar

            Me.Enabled = True
            FormProgressBar.ProgressBar1.Value = FormProgressBar.ProgressBar1.Maximum
            Me.Refresh()
            Threading.Thread.Sleep(500)
            'chiudo progress bar
            FormProgressBar.Close()
            FormProgressBar.ProgressBar1.Value = 0
            ' semaforoNOdevice was cleared before the read, so a True value here was set during
            ' the wait and ends the read as a failure.
            If semaforoNOdevice = True Then
                MsgBox("NO DEVICE CONNECTED TO THE PROGRAMMER", vbInformation, "")
                TabControlCFG.Visible = True
                TabControlCFG.SelectedIndex = 0
                Return False
            End If

            ' di default sono apertamente pronta ad accettare device generico
            Dim b_dimensione_pre As LEM_GLOBAL = CFG_GLOBAL
            CheckBoxOUT1on.Checked = True
            CheckBoxOUT2on.Checked = True
            Dim devID As Byte = bufferCFG(0)
            ' The first byte received selects the device label, cross-reference index and enabled
            ' outputs. IDs 30, 32, 34 and 36 disable output 2, ID 90 disables output 1, and any ID
            ' below 30 is labelled TOO OLD.
            If devID < 30 Then
                device1out2out = "TOO OLD"
                ComboBoxXref.SelectedIndex = 0
            ElseIf devID = 30 Then
                device1out2out = "SCD516/1"
                ComboBoxXref.SelectedIndex = 0
                CheckBoxOUT2on.Checked = False 'DISABLE SECOND OUT
            ElseIf devID = 34 Then
                device1out2out = "SCD516/1"
                ComboBoxXref.SelectedIndex = 0
                CheckBoxOUT2on.Checked = False 'DISABLE SECOND OUT
            ElseIf devID = 31 Then
                device1out2out = "SCD516/2"
                ComboBoxXref.SelectedIndex = 0
            ElseIf devID = 35 Then
                device1out2out = "SCD516/2"
                ComboBoxXref.SelectedIndex = 0
            ElseIf devID = 32 Then
                device1out2out = "SCD416/1"
                ComboBoxXref.SelectedIndex = 2
                CheckBoxOUT2on.Checked = False 'DISABLE SECOND OUT
            ElseIf devID = 33 Then
                device1out2out = "SCD416/2"
                ComboBoxXref.SelectedIndex = 2
            ElseIf devID = 36 Then
                device1out2out = "SC516/1"
                ComboBoxXref.SelectedIndex = 0
                CheckBoxOUT2on.Checked = False 'DISABLE SECOND OUT
            ElseIf devID = 37 Then
                device1out2out = "SC516/2"
                ComboBoxXref.SelectedIndex = 0
            ElseIf devID = 45 Then
                device1out2out = "UNSUPPORTED SCW516/x"
                ComboBoxXref.SelectedIndex = 0
            ElseIf devID = 46 Then
                device1out2out = "UNSUPPORTED SCW416/x"
                ComboBoxXref.SelectedIndex = 2
            ElseIf devID = 47 Then
                device1out2out = "UNSUPPORTED SCW516/x"
                ComboBoxXref.SelectedIndex = 0
            ElseIf devID = 50 Then
                device1out2out = "UNSUPPORTED SCW916/x"
            ElseIf devID = 90 Then
                device1out2out = "UNSUPPORTED SC416/1"
                CheckBoxOUT1on.Checked = False 'DISABLE FIRST OUT
            Else
                device1out2out = "UNSUPPORTED"
                ComboBoxXref.SelectedIndex = 0
            End If

            TextBoxHWSW.Text = stringaPSCD & " - Msw: " & device1out2out

            ' For a TOO OLD device the raw ID is shown in brackets and the method returns True
            ' without reading further, and the caller then stops.
            If device1out2out = "TOO OLD" Then
                TextBoxHWSW.AppendText(" [" & bufferCFG(0) & "]")

                Return True
            End If

            ' A 1-byte probe only needs the ID byte, so it ends here before HW/FW parsing or
            ' unpacking.
            If nBytes2Read = 1 Then Return True

            If device1out2out.Contains("UNSUPPORTED") = False Then

                ' Each byte is padded to two digits and split around a dot, so bufferCFG(0)=31 and
                ' bufferCFG(1)=7 give "[HW 3.1 - FW 0.7]". Values of 100 or more keep only their
                ' first two digits.
                TextBoxHWSW.AppendText(" [HW " & bufferCFG(0).ToString.PadLeft(2, "0").Substring(0, 1) & "." & bufferCFG(0).ToString.PadLeft(2, "0").Substring(1, 1) & " - FW " & bufferCFG(1).ToString.PadLeft(2, "0").Substring(0, 1) & "." & bufferCFG(1).ToString.PadLeft(2, "0").Substring(1, 1) & "]")
                CFG_GLOBAL.CORE.relHW = bufferCFG(0)
                CFG_GLOBAL.CORE.relFW = bufferCFG(1)
            End If



            ' UNPACK runs only when the read length equals the full configuration length, so
            ' shorter reads (such as the core-only read) leave CFG_GLOBAL unchanged.
            If nBytes2Read = CFG_GLOBAL.GetLenght Then
                If (CFG_GLOBAL.UNPACK(bufferCFG) = False) Then
                    MsgBox(T_PARAMNOTVALID, vbInformation, "")
                    CFG_GLOBAL = b_dimensione_pre
                    TabControlCFG.Visible = True
                    TabControlCFG.SelectedIndex = 0

                    Return False
                Else
                    If device1out2out = "SCD516/1" Or device1out2out = "SCD416/1" Or device1out2out = "SC516/1" Or device1out2out = "UNSUPPORTED SC416/1" Then 'CASO SPECIALE DI APPARECCHIO CON 1 OUT
                        Dim i As Byte
                        ' On single-output devices, every one of the 32 CSS entries assigned to
                        ' output 2 is marked disabled after unpacking.
                        For i = 0 To 31
                            If CFG_GLOBAL.CSS(i).out_ass = 2 Then CFG_GLOBAL.CSS(i).enabled = 0    'disabilita 2nd out configuration
                        Next
                    End If
                End If

            End If


            ' IDs outside 30 to 39 (for example 45, 50 or 90) are reported as not programmable.
            ' Only with KEY_Programmazione or DEBUG can the user still choose to continue and get
            ' True.
            If bufferCFG(0) < 30 Or bufferCFG(0) > 39 Then
                MsgBox(T_NOTPROGRAMMABLE & vbCrLf & "[" & bufferCFG(0) & "][" & bufferCFG(1) & "]", vbInformation, "")
                TabControlCFG.SelectedIndex = 0
                TabControlCFG.Visible = True
                If (KEY_Programmazione = True) Or (DEBUG = True) Then
                    ' Synchronise programmable and DUT
                    If (MsgBox(T_PROGRAM, MsgBoxStyle.YesNo, "") = vbYes) Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    Return False
                End If
            End If

            TabControlCFG.SelectedIndex = 0
            TabControlCFG.Visible = True

            Return True

        Catch ex As Exception

            ' Any exception restores the UI state set up above and returns False so the caller
            ' aborts.
            Me.Enabled = True
            MsgBox("READ ERROR")

            semaforoBYPASSUSB = False
            FormProgressBar.Close()
            TabControlCFG.SelectedIndex = 0
            TabControlCFG.Visible = True
            Return False

        End Try


    End Function


#End Region

#Region "WRITE_CONFIG (on device)"
    ''' <summary>
    ''' Runs the write in order: programmer check, device ID probe, core-length read, user
    ''' confirmation, then the byte transfer. Any False result or a TOO OLD device stops the
    ''' sequence before anything is sent.
    ''' </summary>
    Private Sub ButtonWrite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonWrite.Click

        If DeviceConnesso = False Then
            MsgBox(T_DISCONNECTED, vbInformation, "")
            Exit Sub
        End If

        Dim esito As Boolean
        esito = READ_CFG_PROGR()
        If esito = False Then
            Exit Sub
        Else
            ' The 1-byte read identifies the device and sets device1out2out before the longer
            ' read.
            esito = READ_CFG_DEVICE(1, "00006000", True)
            If DEBUG = False Then Me.RichTextBoxRX.Clear()
            If esito = False Then
                Exit Sub
            ElseIf device1out2out = "TOO OLD" Then
                TabControlCFG.Visible = True
                TabControlCFG.SelectedIndex = 0
                Exit Sub
            Else

                ' Reads CFG_GLOBAL.CORE.GetLenght bytes. The full UNPACK branch in READ_CFG_DEVICE
                ' runs only if that length equals CFG_GLOBAL.GetLenght.
                esito = READ_CFG_DEVICE(CFG_GLOBAL.CORE.GetLenght, "00006000", True)
                If DEBUG = False Then Me.RichTextBoxRX.Clear()

                Threading.Thread.Sleep(500)


                If esito = True Then
                    If MsgBox("ARE YOU SURE YOU WANT TO WRITE?", vbYesNo, "") = vbYes Then
                        ' Single-output devices get a warning, because their output-2 entries are
                        ' stored disabled.
                        If device1out2out = "SCD516/1" Or device1out2out = "SCD416/1" Or device1out2out = "SC516/1" Or device1out2out = "UNSUPPORTED SC416/1" Then 'CASO SPECIALE DI APPARECCHIO CON 1 OUT
                            MsgBox("WARNING!" & vbCrLf & "THE DEVICE HAS 1 OUTPUT. ALL 2nd OUTPUT CONFIGURATION WILL NOT BE SAVED.", vbInformation, "")
                        End If

                        ' The GUI is copied into CFG_GLOBAL first, since INVIA_CFG_MSW packs
                        ' whatever CFG_GLOBAL holds.
                        FROM_GRAPHICS_TO_STRUCT()
                        TabControlCFG.SelectedIndex = 2
                        Me.RichTextBoxRX.Clear()
                        INVIA_CFG_MSW()
                        ' After the transfer the receive flags are set for normal message handling
                        ' again.
                        semaforoRXDEC = False
                        semaforoPASS2MSW = True
                        semaforoRXWR = False

                        TabControlCFG.SelectedIndex = 0
                        TabControlCFG.Visible = True
                        If DEBUG = False Then Me.RichTextBoxRX.Text = ""
                    End If
                End If
            End If


        End If


    End Sub

    ''' <summary>
    ''' Packs CFG_GLOBAL into one byte array and sends it one byte per header write, waiting for
    ''' each byte to be confirmed before the next. The sequence is session start, write start,
    ''' address, length and write-mode headers, the bytes, then write stop, session stop and end.
    ''' semaforoErrore, checked before each byte, ends the transfer early.
    ''' </summary>
    Public Sub INVIA_CFG_MSW()

        Try

            '******************************************************************************'
            'HEADER:
            ' AA = indirizzo di partenza (00006000)
            ' BB = numero di bytes da scrivere
            ' DD = 01000000 (scrittura)
            '******************************************************************************'
            Me.Enabled = False
            If Not DEBUG Then TabControlCFG.Visible = False
            Dim BUFFERTOT() As Byte = {}
            Dim BUFFERCORE() As Byte = {}
            Dim BUFFERLEGACY() As Byte = {}
            Dim BUFFERCSS() As Byte = {}


            Dim n As UInteger

            ' Each buffer is sized from its structure's GetLenght, and the PACK results assigned
            ' later replace these arrays.
            ReDim BUFFERCORE(0 To CFG_GLOBAL.CORE.GetLenght - 1)
            ReDim BUFFERLEGACY(0 To CFG_GLOBAL.LEGACY.GetLenght - 1)
            ReDim BUFFERCSS(0 To CFG_GLOBAL.CSS(0).GetLenght - 1)
            ' ReDim with an upper bound equal to the sum gives one extra element, which holds
            ' checkByte.
            ReDim BUFFERTOT(0 To BUFFERCORE.Length + BUFFERLEGACY.Length + BUFFERCSS.Length * 32)

            '2) INVIO COMANDO AVVIO PROGRAMMAZIONE
            FormProgressBar.ProgressBar1.Value = 0
            ' One step per CSS and fixed-section byte, plus a fixed count for the single-step
            ' updates made around the byte loop.
            FormProgressBar.ProgressBar1.Maximum = BUFFERCORE.Length + BUFFERLEGACY.Length + BUFFERCSS.Length * 32 + 6
            FormProgressBar.TextBoxStep.Text = "0/" & FormProgressBar.ProgressBar1.Maximum
            FormProgressBar.TextBoxBytes.Text = "Writing..."
            FormProgressBar.Show()

            'CMD_START
            TRASMETTI(CMD_START)
            FormProgressBar.ProgressBar1.Value += 1
            FormProgressBar.TextBoxStep.Text = FormProgressBar.ProgressBar1.Value & "/" & FormProgressBar.ProgressBar1.Maximum

            Thread.Sleep(PAUSA)

            'CMD_WR_START
            TextBoxM1.Text = "00"
            TextBoxM2.Text = "01"
            TRASMETTI(CMD_WR_START)
            Thread.Sleep(PAUSA)

            'CMD_WRITE
            TextBoxM1.Text = "01"
            TRASMETTI(CMD_WRITE)
            Thread.Sleep(PAUSA)

            'Aggiornamento DATA: INDIRIZZO
            Set_ValueHeader("AA", "00006000")
            TRASMETTI(CMD_WRHEADER)
            Thread.Sleep(PAUSA)

            'Aggiornamento DATA: LEN
            FormProgressBar.ProgressBar1.Value += 1
            FormProgressBar.TextBoxStep.Text = FormProgressBar.ProgressBar1.Value & "/" & FormProgressBar.ProgressBar1.Maximum
            Set_ValueHeader("BB", Hex(CFG_GLOBAL.GetLenght).ToString.PadLeft(8, "0"))
            TRASMETTI(CMD_WRHEADER)
            Thread.Sleep(PAUSA)

            'Aggiornamento DATA: DATA
            FormProgressBar.ProgressBar1.Value += 1
            FormProgressBar.TextBoxStep.Text = FormProgressBar.ProgressBar1.Value & "/" & FormProgressBar.ProgressBar1.Maximum
            Set_ValueHeader("DD", "01000000")
            TRASMETTI(CMD_WRHEADER)
            Thread.Sleep(PAUSA)

            FormProgressBar.ProgressBar1.Value += 1
            FormProgressBar.TextBoxStep.Text = FormProgressBar.ProgressBar1.Value & "/" & FormProgressBar.ProgressBar1.Maximum

            CheckBoxM2.Checked = False
            CheckBoxM3.Checked = False
            CheckBoxM4.Checked = False
            CheckBoxM5.Checked = False
            Me.RichTextBoxRX.Clear()
            'prima core 
            '2) PACCO CORE (globale + alimentatore) 
            BUFFERCORE = CFG_GLOBAL.CORE.PACK
            ' Core bytes go first at offset 0 and legacy bytes follow them, so all CSS data starts
            ' at base = core length + legacy length.
            BUFFERCORE.CopyTo(BUFFERTOT, 0)

            '3) PACCO LEGACY
            BUFFERLEGACY = CFG_GLOBAL.LEGACY.PACK
            BUFFERLEGACY.CopyTo(BUFFERTOT, BUFFERCORE.Length)


            ' The 32 records are stored field by field, not record by record. From base, the first
            ' 4-byte field of each record fills 0..127, the second 128..255, then one byte each at
            ' 256, 288, 320, 352 and 384, another 4-byte field at 416..543, and single bytes at
            ' 544 and 576, each indexed by i.
            For i As Byte = 0 To 31
                '5) I MODULO I

                BUFFERCSS = CFG_GLOBAL.CSS(i).PACK 'ora pacco qui

                'NEW TYPE: MULTI-AXIS PARSING
                '32 parametri
                Dim pre_buffer_1, pre_buffer_2, pre_buffer_3 As Byte()

                '***********************************************************'
                '1) SOGLIA MINIMA IN/OUT (IN) (GLOBALE CSS(i))
                pre_buffer_1 = {BUFFERCSS(0), BUFFERCSS(1), BUFFERCSS(2), BUFFERCSS(3)}
                ' For record i=5 this field lands at base+20..23, the next at base+148..151, and
                ' its byte 8 at base+261.
                pre_buffer_1.CopyTo(BUFFERTOT, BUFFERCORE.Length + BUFFERLEGACY.Length + i * 4)
                '2) SOGLIA MINIMA IN/OUT (OUT) (GLOBALE CSS(i))
                pre_buffer_2 = {BUFFERCSS(4), BUFFERCSS(5), BUFFERCSS(6), BUFFERCSS(7)}
                pre_buffer_2.CopyTo(BUFFERTOT, BUFFERCORE.Length + BUFFERLEGACY.Length + 128 + i * 4)
                '***********************************************************'
                '3) ENABLE/DISABLE
                BUFFERTOT(BUFFERCORE.Length + BUFFERLEGACY.Length + 256 + i) = BUFFERCSS(8)
                '4) AXIS SELECTION
                BUFFERTOT(BUFFERCORE.Length + BUFFERLEGACY.Length + 288 + i) = BUFFERCSS(9)
                '5)
                BUFFERTOT(BUFFERCORE.Length + BUFFERLEGACY.Length + 320 + i) = BUFFERCSS(INDEX_ENABLE)
                '6)
                BUFFERTOT(BUFFERCORE.Length + BUFFERLEGACY.Length + 352 + i) = BUFFERCSS(INDEX_OVERLAP)
                '7)
                BUFFERTOT(BUFFERCORE.Length + BUFFERLEGACY.Length + 384 + i) = BUFFERCSS(12)
                '***********************************************************'
                '8)
                pre_buffer_3 = {BUFFERCSS(13), BUFFERCSS(14), BUFFERCSS(15), BUFFERCSS(16)}
                pre_buffer_3.CopyTo(BUFFERTOT, BUFFERCORE.Length + BUFFERLEGACY.Length + 416 + i * 4)

                '9)
                BUFFERTOT(BUFFERCORE.Length + BUFFERLEGACY.Length + 544 + i) = BUFFERCSS(17)
                '10)
                BUFFERTOT(BUFFERCORE.Length + BUFFERLEGACY.Length + 576 + i) = BUFFERCSS(18)
                '***********************************************************'

                pre_buffer_1 = Nothing
                pre_buffer_2 = Nothing
                pre_buffer_3 = Nothing
            Next
            ' The last array slot holds CFG_GLOBAL.checkByte.
            BUFFERTOT(BUFFERTOT.Length - 1) = CFG_GLOBAL.checkByte

            'invio
            'memorizzo il vecchio pkg

            Dim old_semaforoRXDEC As Boolean = semaforoRXDEC
            semaforoRXDEC = True
            ' Sends CFG_GLOBAL.GetLenght bytes from the start of BUFFERTOT, the same count written
            ' into the BB header.
            contatoreByte = CFG_GLOBAL.GetLenght

            semaforoErrore = False
            ' Each pass sends one byte and then waits in two DoEvents loops until other code
            ' clears SemaforoAttendiPRG and then semaforoRXWR. TimerError runs only during that
            ' byte's wait.
            For n = 0 To CFG_GLOBAL.GetLenght - 1
                If semaforoErrore = False Then
                    TimerError.Start()
                    'invio dato
                    semaforoBYPASSUSB = True
                    SemaforoAttendiPRG = True
                    semaforoRXWR = True
                    ' The byte is sent as two hex digits, for example 10 becomes "0A".
                    TextBoxM1.Text = Hex(BUFFERTOT(n)).ToString.PadLeft(2, "0")
                    TRASMETTI(CMD_WRHEADER)

                    While (SemaforoAttendiPRG)
                        Application.DoEvents()
                    End While

                    semaforoBYPASSUSB = True

                    While semaforoRXWR = True
                        Application.DoEvents()
                    End While

                    semaforoBYPASSUSB = False

                    FormProgressBar.ProgressBar1.Value += 1

                    FormProgressBar.TextBoxStep.Text = FormProgressBar.ProgressBar1.Value & "/" & FormProgressBar.ProgressBar1.Maximum

                    Thread.Sleep(1)
                    TimerError.Stop()
                Else
                    MsgBox("COMUNICATION ERROR. PLEASE REBOOT DEVICE AND TRY AGAIN", vbExclamation, "")
                    ' Leaving the loop still runs the restore of semaforoRXDEC and the closing
                    ' command sequence before buffer cleanup.
                    Exit For
                End If
            Next

            ' The caller's semaforoRXDEC is put back whether the loop finished or was left through
            ' the error branch.
            semaforoRXDEC = old_semaforoRXDEC

            old_semaforoRXDEC = False
            semaforoBYPASSUSB = False
            'SPEDISCI STOP

            TextBoxM1.Text = "00"
            ' Closing sequence that ends the write and the session, the reverse of the opening
            ' commands.
            TRASMETTI(CMD_WRITE)
            Thread.Sleep(PAUSA)


            TextBoxM1.Text = "01"
            TextBoxM2.Text = "00"
            TRASMETTI(CMD_WR_STOP)
            Thread.Sleep(PAUSA)

            TRASMETTI(CMD_STOP)
            FormProgressBar.ProgressBar1.Value += 1
            FormProgressBar.TextBoxStep.Text = FormProgressBar.ProgressBar1.Value & "/" & FormProgressBar.ProgressBar1.Maximum
            Thread.Sleep(PAUSA)


            TRASMETTI(CMD_END)
            Thread.Sleep(PAUSA)

            '11) svuota buffer
FORZATO:
            'LIBERO PROGESS BAR
            FormProgressBar.Close()

            ' The buffers are zeroed and released on both the normal and the error paths.
            Array.Clear(BUFFERCORE, 0, BUFFERCORE.Length)
            Array.Clear(BUFFERLEGACY, 0, BUFFERLEGACY.Length)
            Array.Clear(BUFFERCSS, 0, BUFFERCSS.Length)
            Array.Clear(BUFFERTOT, 0, BUFFERTOT.Length)
            BUFFERCORE = Nothing
            BUFFERLEGACY = Nothing
            BUFFERCSS = Nothing
            BUFFERTOT = Nothing


            Me.Enabled = True
            ' After a full loop, n equals CFG_GLOBAL.GetLenght. After an early exit it is the
            ' index of the byte that was not sent.
            TextBoxDebug.Text = n & " bytes written"

        Catch ex As Exception

            ' Exceptions re-enable the form and show a status message, and a popup appears only in
            ' DEBUG.
            Me.Enabled = True
            TextBoxHWSW.Text = "SOMETHING WENT WRONG"
            If DEBUG = True Then
                MsgBox("ERRORE GRAVE")
            End If

        Finally

        End Try

    End Sub

#End Region

#Region "SAVE/LOAD PLAN GUI"

    ''' <summary>
    ''' Copies the GUI into CFG_GLOBAL before saving, so the file holds what is on screen.
    ''' </summary>
    Private Sub ButtonSavePlan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        'SALVA PLAN
        SaveFileDialog1.Filter = "Config *.txt|*.txt"
        ' The filter limits the dialog to .txt, and the contents written are XML.
        SaveFileDialog1.FileName = "*.txt"

        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            FROM_GRAPHICS_TO_STRUCT()
            FROM_STRUCT_TO_FILE(SaveFileDialog1.FileName)
        End If
    End Sub

    ''' <summary>
    ''' Serializes CFG_GLOBAL with XmlSerializer into a string, then writes it to the file with a
    ''' trailing newline. Any error shows a single generic message.
    ''' </summary>
    Public Sub FROM_STRUCT_TO_FILE(ByVal fileWR As String)
        Try
            'scrittura oggetto su file
            Dim serializer As New XmlSerializer(GetType(LEM_GLOBAL))
            Dim TextWR As TextWriter

            'serializzazione su variabile di memoria
            Dim LEM_CONFIG_CURRENT_X_IO As New StringWriter
            serializer.Serialize(LEM_CONFIG_CURRENT_X_IO, CFG_GLOBAL)
            Dim a As String = LEM_CONFIG_CURRENT_X_IO.ToString
            LEM_CONFIG_CURRENT_X_IO.Close()

            'scrittura d variabile m -> file txt
            Dim percorso_completo As String = Path.GetFullPath(fileWR)
            ' StreamWriter with only a path overwrites an existing file instead of appending.
            TextWR = New StreamWriter(percorso_completo)
            TextWR.WriteLine(a)
            TextWR.Close()
        Catch ex As Exception
            MsgBox("FILE WR ERROR")
        End Try
    End Sub
    ''' <summary>
    ''' Loads the file into CFG_GLOBAL, then redraws the GUI from CFG_GLOBAL. The redraw also runs
    ''' when loading fails, showing the unchanged configuration.
    ''' </summary>
    Private Sub ButtonLoadPlan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonLoad.Click
        'carica file in specie xml
        OpenFileDialog1.Filter = "File di testo|*.txt"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            FROM_FILE_TO_STRUCT(OpenFileDialog1.FileName, False)
            FROM_STRUCT_TO_GRAPHICS()
        End If
    End Sub

    ''' <summary>
    ''' Deserializes a LEM_GLOBAL and assigns it to CFG_GLOBAL only when that succeeds. On an error
    ''' CFG_GLOBAL keeps its previous value and the exception text is shown.
    ''' </summary>
    Public Sub FROM_FILE_TO_STRUCT(ByVal fileRD As String, ByVal INTERNAL As Boolean)
        Try
            Dim LEM_CONFIG_TEMP As LEM_GLOBAL = CFG_GLOBAL
            Dim deserializer As New XmlSerializer(GetType(LEM_GLOBAL))
            ' With INTERNAL True, fileRD is the XML text itself and not a path, as used by the
            ' reset with a resource string.
            If INTERNAL = True Then
                Dim LEM_CONFIG_CURRENT_X_IO As New StringReader(fileRD)

                'deserializzazione su variabile di memoria
                LEM_CONFIG_TEMP = CType(deserializer.Deserialize(LEM_CONFIG_CURRENT_X_IO), LEM_GLOBAL)

                LEM_CONFIG_CURRENT_X_IO.Close()
            Else

                Using TextRD As New StreamReader(fileRD)

                'deserializzazione su variabile di memoria
                LEM_CONFIG_TEMP = CType(deserializer.Deserialize(TextRD), LEM_GLOBAL)

                TextRD.Close()
                End Using
            End If


            ' Reached only after a successful deserialization.
            CFG_GLOBAL = LEM_CONFIG_TEMP
        Catch ex As Exception
            MsgBox("FILE RD ERROR" & vbCrLf & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub ButtonRESET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRESET.Click
        Try
            ' After confirmation, the default configuration resource is loaded, drawn and
            ' overlap-checked. loaded stays False for that whole reload, and CheckBoxAutoFreq is
            ' cleared before loaded is set True again.
            If MsgBox(T_RESET & "?", vbYesNo, "") = vbYes Then
                ' set to load 
                loaded = False
                'reload
                FROM_FILE_TO_STRUCT(My.Resources.configPRG_Dynamic, True)
                FROM_STRUCT_TO_GRAPHICS()
                CHECK_OVERLAP()
                CheckBoxAutoFreq.Checked = False
                'set to loaded
                loaded = True
            End If


        Catch ex As Exception

            MsgBox("ERROR ON 'RESET CLICK' EVENT")
        End Try

    End Sub


#End Region



End Class
