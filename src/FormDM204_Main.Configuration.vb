' Copies the main form's configuration controls into the shared MODULATORE record and the four
' ENCODER records, sends that configuration to the hardware as one packed character command, and
' handles changing the output standard on its own. LeggiMaschera checks and copies the controls.
' ScriviConfig sends whatever those records hold, so it matches the screen only after
' LeggiMaschera has returned True. DVB_CHANGE reads the device first, then asks for a password if
' one is set and for confirmation, and sends only the new standard. All three share
' DeviceConnesso, FormWait, TimerTimeout and the Semaforo_ErroreUSB and AttendiRiposta_uC flags
' that limit each wait for the hardware.
Imports System.Drawing.Printing
Imports System.IO.Ports
Imports System.Math
Imports System.Threading
Imports DVB_RADIX_IP
Imports DVB_RADIX_LIC
Imports DVB_RADIX_Streamer
Imports System.ComponentModel
Imports System.Web.Script.Serialization

Partial Public Class FormDM204_Main
    Inherits System.Windows.Forms.Form


#Region "GESTIONE CONFIGURAZIONE"


    ''' <summary>
    ''' Reads MODULATORE first and then ENCODER(0) to ENCODER(3), returning False at the first bad
    ''' value. Fields set before that point keep their new values, so a False result can leave both
    ''' records partly updated. Several values are cut out of the combo item text: FFT trims K from
    ''' both ends (8K gives 8), FEC removes the second character (2/3 gives 23), and guard drops the
    ''' first two characters (1/32 gives 32). Bandwidth is SelectedIndex plus 7, so the first entry
    ''' gives 7.
    ''' </summary>
    Function LeggiMaschera() As Boolean
        'LEGGO LA CONFIGURAZIONE DALLE MASCHERE E LA SALVO IN MEMORIA
        '*************************************************************

        'Leggo la lingua
        '---------------
        If RadioButtonIT.Checked = True Then
            ' The radio buttons map to Canalizz 0 to 4 in this order. If none is checked, the
            ' previous value stays.
            MODULATORE.Canalizz = 0
        ElseIf RadioButtonEN.Checked = True Then
            MODULATORE.Canalizz = 1
        ElseIf RadioButtonFR.Checked = True Then
            MODULATORE.Canalizz = 2
        ElseIf RadioButtonAU.Checked = True Then
            MODULATORE.Canalizz = 3
        ElseIf RadioButtonFIN.Checked = True Then
            MODULATORE.Canalizz = 4
        End If

        'Leggo la modulazione
        '---------------------
        MODULATORE.Modulazione = ComboBoxStandardOUT.SelectedIndex + 1

        'Leggo il trim
        '-------------------
        MODULATORE.CH = ComboBoxCH.SelectedItem.ToString.Trim(CChar("C"), CChar("E"), CChar("a"), CChar("d"))
        ' CH is the item text with C, E, a and d stripped from both ends, so an item E21 becomes
        ' 21.
        If MODULATORE.Canalizz = 3 Then 'Australia
            'VERIFICA
            '--------
            If MODULATORE.CH < 13 Then
                ' When Canalizz is 3, a channel below 13 is replaced by 5 plus the list index, so
                ' index 3 gives 8.
                MODULATORE.CH = 5 + ComboBoxCH.SelectedIndex
            End If
        End If

        'Leggo la costellazione
        '-----------------------
        Select Case ComboBoxConst.SelectedItem
            ' Only these six items set Costellaz, and any other selection keeps the previous
            ' value. The last two are stored as 28 and 56, and each is later sent as one
            ' character.
            Case "QPSK"
                MODULATORE.Costellaz = 4
            Case "16QAM"
                MODULATORE.Costellaz = 16
            Case "32QAM"
                MODULATORE.Costellaz = 32
            Case "64QAM"
                MODULATORE.Costellaz = 64
            Case "128QAM"
                MODULATORE.Costellaz = 28
            Case "256QAM"
                MODULATORE.Costellaz = 56
        End Select

        'Leggo il tipo di FFT
        '---------------------
        MODULATORE.Carrier = ComboBoxCarr.SelectedItem.ToString.Trim(CChar("K"))

        'Leggo il FEC
        '------------
        MODULATORE.fec = ComboBoxFECout.SelectedItem.ToString.Remove(1, 1)

        'Leggo la guardia
        '----------------
        MODULATORE.Tg = ComboBoxTg.SelectedItem.ToString.Remove(0, 2)

        'Leggo la banda
        '--------------
        MODULATORE.BW = ComboBoxBW.SelectedIndex + 7

        'Leggo la potenza
        '----------------
        MODULATORE.Power = ComboBoxPower.SelectedIndex

        'Leggo la password
        '-----------------
        Try
            ' Convert.ToUInt16 throws on empty, non-numeric, negative or above-65535 text, and the
            ' Catch handles that like a value above 999. The accepted range is therefore 0 to 999.
            MODULATORE.Password = Convert.ToUInt16(TextBoxPassword.Text)
            If MODULATORE.Password > 999 Then
                FormWait.Visible = False
                MsgBox(TestoLingua.T_WRONGPSW, MsgBoxStyle.Exclamation, "")
                TextBoxPassword.Text = "000"
                Return False
            End If
        Catch ex As Exception
            FormWait.Visible = False
            MsgBox(TestoLingua.T_WRONGPSW, MsgBoxStyle.Exclamation, "")
            TextBoxPassword.Text = "000"
            Return False
        End Try

        'Leggo l'Encoders Resolution 
        '--------------------------------
        MODULATORE.EncResolution = ComboBoxResolution.SelectedItem.ToString()(1).ToString

        'Leggo l'Encoders bitrate 
        '--------------------------------
        MODULATORE.EncBitrate = ComboBoxVBR.SelectedIndex

        'Leggo il TS ID del servizio
        '---------------------------
        Try
            ' TSID, PDSD, ONID and NID all follow this pattern. Values above 65535 fail in the
            ' conversion and reach the Catch, so the If itself rejects only 0, which gives an
            ' accepted range of 1 to 65535. Each failure writes its own default back into the box.
            MODULATORE.TSID = Convert.ToUInt16(TextBoxTSID.Text)
            If MODULATORE.TSID > UInt16.MaxValue Or MODULATORE.TSID < 1 Then
                FormWait.Visible = False
                MsgBox(TestoLingua.T_WRONGTSID, MsgBoxStyle.Exclamation, "")
                TextBoxTSID.Text = 33
                Return False
            End If
        Catch ex As Exception
            FormWait.Visible = False
            MsgBox(TestoLingua.T_WRONGTSID, MsgBoxStyle.Exclamation, "")
            TextBoxTSID.Text = 33
            Return False
        End Try

        'Leggo il PDSD
        '-------------
        Try
            MODULATORE.PDSD = Convert.ToUInt16(TextBoxPDSD.Text)
            If MODULATORE.PDSD > UInt16.MaxValue Or MODULATORE.PDSD < 1 Then
                FormWait.Visible = False
                MsgBox(TestoLingua.T_WRONGPDSD, MsgBoxStyle.Exclamation, "")
                TextBoxPDSD.Text = 40
                Return False
            End If
        Catch ex As Exception
            FormWait.Visible = False
            MsgBox(TestoLingua.T_WRONGPDSD, MsgBoxStyle.Exclamation, "")
            TextBoxPDSD.Text = 40
            Return False
        End Try

        'Leggo l'ONID del servizio
        '-------------------------
        Try
            MODULATORE.ONID = Convert.ToUInt16(TextBoxONID.Text)
            If MODULATORE.ONID > UInt16.MaxValue Or MODULATORE.ONID < 1 Then
                FormWait.Visible = False
                MsgBox(TestoLingua.T_WRONGONID, MsgBoxStyle.Exclamation, "")
                TextBoxONID.Text = 8572
                Return False
            End If
        Catch ex As Exception
            FormWait.Visible = False
            MsgBox(TestoLingua.T_WRONGONID, MsgBoxStyle.Exclamation, "")
            TextBoxONID.Text = 8572
            Return False
        End Try

        'Leggo il NID del servizio
        '-------------------------
        Try
            MODULATORE.NID = Convert.ToUInt16(TextBoxNID.Text)
            If MODULATORE.NID > UInt16.MaxValue Or MODULATORE.NID < 1 Then
                FormWait.Visible = False
                MsgBox(TestoLingua.T_WRONGNID, MsgBoxStyle.Exclamation, "")
                TextBoxNID.Text = 12289
                Return False
            End If
        Catch ex As Exception
            FormWait.Visible = False
            MsgBox(TestoLingua.T_WRONGNID, MsgBoxStyle.Exclamation, "")
            TextBoxNID.Text = 12289
            Return False
        End Try

        'Leggo il Name del servizio
        '--------------------------
        MODULATORE.Name = TextBoxNameN.Text

        'Verifico che il name sia al massimo 16 caratteri
        '------------------------------------------------
        If MODULATORE.Name.ToString.Length > 16 Then
            ' A network name longer than 16 characters is replaced by DVBNET in the box. Here
            ' FormWait visibility is not touched.
            TextBoxNameN.Text = "DVBNET"
            MsgBox(TestoLingua.T_NAMELONG & " (Network Name)", MsgBoxStyle.Exclamation, "")
            Return False
        End If

        'Leggo l'LCN del servizio
        '------------------------
        Dim TextBoxLCN As Object() = {TextBoxLCN1, TextBoxLCN2, TextBoxLCN3, TextBoxLCN4}

        'Leggo l'Encoders Frame rate 
        '---------------------------
        Dim ComboFramerate As Object() = {ComboBoxFrameRate1, ComboBoxFrameRate2, ComboBoxFrameRate3, ComboBoxFrameRate4}

        'Leggo l'Encoders aspect 
        '------------------------
        Dim ComboAspect As Object() = {ComboBoxAspect1, ComboBoxAspect2, ComboBoxAspect3, ComboBoxAspect4}

        'Leggo l'Encoders audio bitrate 
        '------------------------------
        Dim ComboAudBR As Object() = {ComboBoxAudioBR1, ComboBoxAudioBR2, ComboBoxAudioBR3, ComboBoxAudioBR4}

        'Leggo l'Encoders mode 
        '---------------------
        Dim ComboModo As Object() = {ComboBoxMode1, ComboBoxMode2, ComboBoxMode3, ComboBoxMode4}

        'Leggo l'Encoders source 
        '-----------------------
        Dim ComboSource As Object() = {ComboBoxSource1, ComboBoxSource2, ComboBoxSource3, ComboBoxSource4}

        'Leggo il SID del servizio
        '-------------------------
        Dim TextBoxSID As Object() = {TextBoxSID1, TextBoxSID2, TextBoxSID3, TextBoxSID4}

        'Leggo il Name del servizio
        '--------------------------
        Dim TextBoxName As Object() = {TextBoxName1, TextBoxName2, TextBoxName3, TextBoxName4}

        'Ciclo sui 4 servizi
        '-------------------
        For k = 0 To 3
            ' The encoders are read in turn, so a bad value in encoder k leaves the earlier
            ' encoders already updated. Presence is reset to 0 here, and that is the value
            ' ScriviConfig sends. Vaspect is the list index plus 1, while Vstd, Astd and Source
            ' are raw indexes. The audio bitrate is the two characters at positions 1 and 2 of the
            ' item text, converted to a Byte. The controls sit in Object arrays and are reached
            ' late-bound.
            ENCODER(k).Presence = 0
            Try
                ' The LCN range is 0 to 999. On failure the box gets 101 plus k, so encoder 1
                ' shows 101.
                ENCODER(k).LCN = Convert.ToUInt16(TextBoxLCN(k).text)
                If ENCODER(k).LCN > 999 Then
                    FormWait.Visible = False
                    MsgBox(TestoLingua.T_WRONGLCN & " (encoder " & k + 1 & ")", MsgBoxStyle.Exclamation, "")
                    TextBoxLCN(k).text = 101 + k
                    Return False
                End If
            Catch ex As Exception
                FormWait.Visible = False
                MsgBox(TestoLingua.T_WRONGLCN & " (encoder " & k + 1 & ")", MsgBoxStyle.Exclamation, "")
                TextBoxLCN(k).text = 101 + k
                Return False
            End Try

            'Frame rate
            '----------
            ENCODER(k).Vstd = ComboFramerate(k).selectedindex

            'Aspect 
            '------
            ENCODER(k).Vaspect = ComboAspect(k).selectedindex + 1

            'Bit rate audio
            '--------------
            ENCODER(k).Abitrate = Convert.ToByte(ComboAudBR(k).selecteditem.ToString.Substring(1, 2))

            'Modo audio
            '----------
            ENCODER(k).Astd = ComboModo(k).selectedindex

            'Scelta della sorgente
            '---------------------
            ENCODER(k).Source = ComboSource(k).selectedindex

            'Legge il displayname
            '--------------------
            ENCODER(k).Name = CStr(TextBoxName(k).text)
            'Verifica che il name sia al massimo 16 caratteri
            '------------------------------------------------
            If ENCODER(k).Name.ToString.Length > 16 Then
                TextBoxName(k).text = "DM204 CH" & k + 1
                MsgBox(TestoLingua.T_NAMELONG & " (encoder " & k + 1 & ")", MsgBoxStyle.Exclamation, "")
                Return False
            End If

            'Legge il SID
            '------------
            Try
                ' The SID follows the TSID rule, 1 to 65535. On failure the box gets 11 plus k.
                ENCODER(k).SID = Convert.ToUInt16(TextBoxSID(k).text)
                If ENCODER(k).SID > UInt16.MaxValue Or ENCODER(k).SID < 1 Then
                    FormWait.Visible = False
                    MsgBox(TestoLingua.T_WRONGSID & " (encoder " & k + 1 & ")", MsgBoxStyle.Exclamation, "")
                    TextBoxSID(k).text = 11 + k
                    Return False
                End If
            Catch ex As Exception
                FormWait.Visible = False
                MsgBox(TestoLingua.T_WRONGSID & " (encoder " & k + 1 & ")", MsgBoxStyle.Exclamation, "")
                TextBoxSID(k).text = 11 + k
                Return False
            End Try
        Next
        Return True
    End Function

    ''' <summary>
    ''' Packs MODULATORE and the four ENCODER records into one string and sends it with code W.
    ''' Nothing is sent while DeviceConnesso is False. Any exception is caught and shown with the
    ''' generic error text, so the caller gets no failure result.
    ''' </summary>
    Sub ScriviConfig()
        'SCRIVO LA CONFIGURAZIONE IN MEMORIA VOLATILE SULL'HARDWARE
        '**********************************************************
        Try

            'Compongo il comando
            '********************
            Dim Comando As String = ""

            ' The global part is 13 characters in a fixed order. The password goes low byte first,
            ' so 300 gives the characters 44 and then 1.
            If DeviceConnesso = True Then

                'Scrivo i dati globali
                '---------------------
                Comando = Chr(MODULATORE.Modulazione) _
                        & Chr(MODULATORE.CH) _
                        & Chr(MODULATORE.Costellaz) _
                        & Chr(MODULATORE.Carrier) _
                        & Chr(MODULATORE.fec) _
                        & Chr(MODULATORE.Tg) _
                        & Chr(MODULATORE.BW) _
                        & Chr(MODULATORE.Power) _
                        & ChrW(MODULATORE.Password And 255) _
                        & ChrW((MODULATORE.Password And 65280) >> 8) _
                        & Chr(MODULATORE.Canalizz) _
                        & Chr(MODULATORE.EncResolution) _
                        & Chr(MODULATORE.EncBitrate)

                'Scrivo per tutti e quattro i processori
                '---------------------------------------
                For n = 0 To 3
                    ' Each encoder adds 8 characters, with LCN split low byte first like the
                    ' password. The full command is therefore 13 + 4 × 8 = 45 characters.
                    Comando = Comando _
                        & Chr(ENCODER(n).Presence) _
                        & ChrW(ENCODER(n).LCN And 255) _
                        & ChrW((ENCODER(n).LCN And 65280) >> 8) _
                        & Chr(ENCODER(n).Vstd) _
                        & Chr(ENCODER(n).Vaspect) _
                        & Chr(ENCODER(n).Abitrate) _
                        & Chr(ENCODER(n).Astd) _
                        & Chr(ENCODER(n).Source)
                Next
                'Invio il comando
                '----------------
                InviaNotPassthrough(Comando, "W")

            End If

        Catch ex As Exception
            MsgBox(TestoLingua.T_ERRORE, MsgBoxStyle.Exclamation, "")
        End Try
    End Sub

    Private Sub ButtonStandardOUT_Click(sender As System.Object, e As System.EventArgs) Handles ButtonStandardOUT.Click
        DVB_CHANGE()
    End Sub

    ''' <summary>
    ''' Handles only the output standard. It needs a connection, reads the device under a timeout,
    ''' and compares Modulazione as it stands after LeggiDevice with the selection. The new value is
    ''' sent with code E only if it differs and the user confirms. Every path past the connection
    ''' check closes FormWait.
    ''' </summary>
    Sub DVB_CHANGE()

        ' The message and Exit Sub both belong to the single-line If, so nothing else runs while
        ' disconnected.
        If DeviceConnesso = False Then MsgBox(TestoLingua.T_DISCONNECTED, MsgBoxStyle.Exclamation, "") : Exit Sub

        Dim NewStd As Byte
        Dim err As Boolean = False

        UseWaitCursor = True
        FormWait.Show()

        ' The flag is cleared before the timer starts, so only a timeout during this LeggiDevice
        ' call can trigger the check below.
        Semaforo_ErroreUSB = False
        TimerTimeout.Start()

        LeggiDevice()

        TimerTimeout.Stop()

        If Semaforo_ErroreUSB = True Then
            MsgBox(TestoLingua.T_NORISPOSTA, MsgBoxStyle.Exclamation, "")
            FormWait.Close()
            UseWaitCursor = False
            Exit Sub
        End If

        ' Uses the same SelectedIndex plus 1 encoding as LeggiMaschera, so it compares directly
        ' with Modulazione.
        NewStd = ComboBoxStandardOUT.SelectedIndex + 1

        If MODULATORE.Password <> 0 Then

            'Chiede la password all'utente
            '-----------------------------
            FormWait.Visible = False
            ' The password form is shown modeless, and the loop pumps messages until the form
            ' hides. This makes it act as a blocking prompt while FormWait stays hidden.
            FormDM200_Password.Show()
            Do While FormDM200_Password.Visible = True
                Application.DoEvents()
            Loop
            FormWait.Visible = True

            ' Either Password or gPassword is accepted.
            If PasswordInseritaUtente = MODULATORE.Password Or PasswordInseritaUtente = MODULATORE.gPassword Then

                'Scrive lo standard SOLO se lo standard è cambiato
                '-------------------------------------------------
                If MODULATORE.Modulazione <> NewStd Then

                    'Chiede l'utente se proprio vuole cambiare standard
                    '--------------------------------------------------
                    FormWait.Visible = False
                    ' Declining sends nothing. FormWait is shown again either way, then closed at
                    ' the end.
                    If MsgBox(TestoLingua.T_RUSURE, MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then
                        FormWait.Visible = True
                        InviaNotPassthrough(Chr(NewStd), "E")
                        AttendiRiposta_uC = True
                        Semaforo_ErroreUSB = False
                        TimerTimeout.Start()
                        ' The loop ends when AttendiRiposta_uC is cleared elsewhere or when
                        ' TimerTimeout sets Semaforo_ErroreUSB.
                        Do While AttendiRiposta_uC = True And Semaforo_ErroreUSB = False
                            Application.DoEvents()
                        Loop
                        TimerTimeout.Stop()
                        ' A timeout is reported, and the method still goes on to the shared
                        ' cleanup.
                        If Semaforo_ErroreUSB = True Then MsgBox(TestoLingua.T_NORISPOSTA, MsgBoxStyle.Exclamation, "")
                    End If
                    FormWait.Visible = True

                End If
            Else
                MsgBox(TestoLingua.T_WRONGPSW, MsgBoxStyle.Exclamation, "")
            End If

        Else

            'Scrive lo standard SOLO se lo standard è cambiato
            '-------------------------------------------------
            If MODULATORE.Modulazione <> NewStd Then
                ' Same steps as the password branch, taken when Password is 0.
                FormWait.Visible = False
                If MsgBox(TestoLingua.T_RUSURE, MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then
                    FormWait.Visible = True
                    InviaNotPassthrough(Chr(NewStd), "E")
                    AttendiRiposta_uC = True
                    Semaforo_ErroreUSB = False
                    TimerTimeout.Start()
                    Do While AttendiRiposta_uC = True And Semaforo_ErroreUSB = False
                        Application.DoEvents()
                    Loop
                    TimerTimeout.Stop()
                    If Semaforo_ErroreUSB = True Then MsgBox(TestoLingua.T_NORISPOSTA, MsgBoxStyle.Exclamation, "")
                End If
                FormWait.Visible = True
            End If

        End If

        ' The early no-answer exit does its own cleanup. Every other path ends here.
        FormWait.Close()
        UseWaitCursor = False

    End Sub

#End Region


End Class
