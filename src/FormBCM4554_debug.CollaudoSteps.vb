' Runs a scripted test and calibration sequence on the form. COLLAUDA takes a step index and reads
' that step's line from testo_collaudo_split1. It splits the line on '#' into
' testo_collaudo_split2 and dispatches on the command name in field 1. Commands drive the device
' through helpers such as SET_PWM, SETDATACFG_to_uC and SET_NSERIE, and drive the instruments
' through ConnessioneSpectrum, ConnessioneNetwork and the JSON field-meter calls. Results are kept
' in shared fields such as misuraSpectrum, refSpectrum and buffer_ATTENUATORI, so reference,
' value, CALPWM and PWMSAVE steps depend on the steps before them having filled those fields.
' After each command the loop pauses and then either moves to the next step or returns with
' ButtonAvanti enabled.
Imports System.IO
Imports System.Threading
Imports System.Drawing.Printing

Partial Public Class FormBCM4554_debug
    Inherits Form

    ''' <summary>
    ''' Executes step stepCOLL, and the steps after it while auto-advance stays on. stepCOLL is also
    ''' written to TrackBarColl.Value, so it must lie within that control's range or the assignment
    ''' throws.
    ''' </summary>
    Sub COLLAUDA(ByVal stepCOLL As UInt16)

        ' Set on each pass from the step's GO field and the auto-advance checkbox; it decides
        ' whether the loop runs another step.
        Dim AvantiAuto As Boolean
        Dim tempo_ms As UInt32
        ' Declared outside the loop so CALPWM keeps the last measurement and reference across
        ' passes and steps. When no instrument branch matches, the previous values (0 at first)
        ' are reused.
        Dim Actual_Val As Decimal
        Dim Actual_ref As Decimal

        ' Each pass runs one step. The pass ends with Exit While unless the GO field reads GO and
        ' auto-advance is checked; in that case stepCOLL moves on and the loop repeats.
        While 1 'ESEGUI ALL'INFINITO
            'disabilita controlli
            ButtonAvanti.Enabled = False
            ' The step-size buttons stay disabled unless this step is PWM, PREATTEN or a CALPWM
            ' that fails, each of which enables them again below.
            ButtonM.Enabled = False
            ButtonP.Enabled = False
            ButtonM3.Enabled = False
            ButtonP3.Enabled = False
            ButtonP5.Enabled = False
            ButtonM5.Enabled = False

            ' Indices into the split step line: COL_STEP_TESTO points at the pause in milliseconds
            ' and COL_STEP_GO at the GO flag. Commands with more parameters move both past their
            ' last parameter. For example, SPECTRUM uses 5 and 6, so a line whose fields 5 and 6
            ' are 500 and GO sleeps 500 ms and then advances.
            Dim COL_STEP_TESTO As UInt16 = 4
            Dim COL_STEP_GO As UInt16 = 5

            ' Clears the pass/fail colours that a previous FIELD step may have left.
            TextBoxLEV.BackColor = Color.White
            TextBoxMER.BackColor = Color.White
            TextBoxNM.BackColor = Color.White

            passo_salvato = stepCOLL
            TrackBarColl.Value = CInt(passo_salvato)
            TextBoxStep.Text = CStr(passo_salvato) & "/" & TrackBarColl.Maximum

            'COMANDO CONTENUTO NELLO STEP CORRENTE
            Me.Text = testo_collaudo_split1(stepCOLL + 1)
            ' The line for step n is element n + 1 of testo_collaudo_split1, and the whole line
            ' also becomes the window title. Field 2 is the operator text and fields 3 onward are
            ' the parameters.
            testo_collaudo_split2 = testo_collaudo_split1(stepCOLL + 1).Split("#"c)
            TextBoxTesto.Text = testo_collaudo_split2(2)
            TextBoxRiassunto.Text = ""

            ' Any command name not listed falls to Case Else.
            Select Case testo_collaudo_split2(1)
                '---------------------------------------------------------------------------------------------------------------------------------------------
                Case "NSERIE"
                    ' The serial is set only when this checkbox is on. Every path out of this
                    ' branch, including the GoTo jumps, reaches Uscita, so the step always takes
                    ' its pause and GO from fields 3 and 4.
                    If CheckBoxSetNserie.Checked = True Then
                        'VEDO SE DSP CONTIENE NUMERO DI HW USB MA NON DI SERIE 
                        FormBCM4554_Main.Read_CFG_From_uC()
                        ' Reads the configuration twice with a 500 ms gap before BufferIn is used;
                        ' byte 3 goes to the FW box and byte 2 to the HW box.
                        Thread.Sleep(500)
                        FormBCM4554_Main.Read_CFG_From_uC()
                        TextBoxFW.Text = BufferIn(3).ToString
                        TextBoxHW.Text = BufferIn(2).ToString

                        Dim N_FWHW_trovato As String = "[FW letto: " & BufferIn(3).ToString & "][HW letto: " & BufferIn(2).ToString & "]"

                        If CheckBoxBarcode.Checked = True Then
                            ' The model code is the four characters starting at the first '[' of
                            ' the selected model name, with the bracket included.
                            Dim IndiceBracket As UShort = ComboBoxMODELLO.SelectedItem.ToString.IndexOf("[")
                            Dim Modello_Trovato As String = ComboBoxMODELLO.SelectedItem.ToString.Substring(IndiceBracket, 4)

                            Dim MODELLO_HW_ATTESO_TROVATO As Boolean = False
                            Dim j As UInt16
                            ' Scans ElencoHWaccettati from index 2 to the second-to-last entry.
                            ' Each entry starts with a four-character model code followed by a
                            ' two-character expected HW. The loop does not stop at a match, so
                            ' every matching entry is checked and can prompt.
                            For j = 2 To ElencoHWaccettati.Length - 2
                                If ElencoHWaccettati(j).Substring(0, 4) = Modello_Trovato Then
                                    MODELLO_HW_ATTESO_TROVATO = True
                                    Dim N_HW_atteso_trovato As String = "[HW atteso: " & ElencoHWaccettati(j).Substring(4, 2) & "]"
                                    Me.Text = N_FWHW_trovato & N_HW_atteso_trovato
                                    ' Dots are stripped from the displayed HW before it is
                                    ' compared with the two expected characters.
                                    If TextBoxHW.Text.Replace(".", "") <> ElencoHWaccettati(j).Substring(4, 2) Then
                                        If MsgBox("ATTENZIONE! HW DISPOSITIVO " & _
                                                  TextBoxHW.Text.Replace(".", "") & " NON COINCIDENTE CON MODELLO " & ElencoHWaccettati(j).Substring(4, 2) & _
                                                  vbCrLf & "IMPOSTARE COMUNQUE NUMERO DI SERIE?", MsgBoxStyle.YesNo, "") = MsgBoxResult.No Then
                                            ' Answering No skips the barcode file, SET_NSERIE and
                                            ' the history entry, and goes straight to the step's
                                            ' index setup.
                                            GoTo Uscita
                                        End If
                                    End If
                                End If
                            Next
                            ' A model with no entry in the list still lets the operator choose to
                            ' set the serial.
                            If Not MODELLO_HW_ATTESO_TROVATO Then
                                If MsgBox("MODELLO RICHIESTO DA FILE NON TROVATO" & vbCrLf & "IMPOSTARE COMUNQUE NUMERO DI SERIE?", MsgBoxStyle.YesNo, "") = MsgBoxResult.No Then
                                    GoTo Uscita
                                End If
                            End If
                        End If

                        If CheckBoxBarcode.Checked = True Then
                            ' LEGGO LA STRINGA CHE MEMORIZZA I NUMERI DI SERIE STAMPATI IN PASSATO DAL FILE DI CONFIGURAZIONE:
                            'LEGGO FILE
                            Try
                                Dim readerSTR As New StreamReader(My.Settings.FILE_COLL_PRINTER)
                                Dim stringaletta As String = readerSTR.ReadToEnd
                                readerSTR.Close()
                                readerSTR = Nothing

                                ' The text after the 10-character LASTSERIAL marker holds, for
                                ' each model code, the last printed five-digit serial.
                                ' stringaIniziale is everything after the marker.
                                Dim ind1 As UInt32 = stringaletta.IndexOf("LASTSERIAL")
                                Dim stringaIniziale As String = stringaletta.Substring(ind1 + 10, stringaletta.Length - (ind1 + 10))
                                Dim IndiceBracket As UShort = ComboBoxMODELLO.SelectedItem.ToString.IndexOf("[")
                                Dim Modello_Trovato As String = ComboBoxMODELLO.SelectedItem.ToString.Substring(IndiceBracket, 4)
                                ' A model code missing from the section gives -1, which fails the
                                ' UShort conversion, and the Catch reports it.
                                Dim indice As UInt16 = CUShort(stringaIniziale.IndexOf(Modello_Trovato)) + 4
                                ' Takes the five characters right after the model code. For
                                ' example, 00042 there puts 00043 in the box, padded back to five
                                ' digits.
                                Dim LastDSPnumber As String = stringaIniziale.Substring(indice, 5).PadLeft(5, "0")
                                TextBoxNserie.Text = (CDbl(LastDSPnumber) + 1).ToString.PadLeft(5, "0") 'incrementa il nserie e lo mette nella casella
                                TextBoxserial.Text = TextBoxNserie.Text
                                ' Printing runs before the file is rewritten, so an exception
                                ' while printing lands in the Catch and leaves the stored serial
                                ' unchanged.
                                CONCATENA_BARCODE_E_STAMPA()

                                ' SALVO SUL FILE DI CONFIGURAZIONE STAMPANTE LA NUOVA STRINGA CREATA CON i NUMERI DI SERIE IN USO DAL FFILE DI CONF. BARCODE
                                stringaIniziale = stringaIniziale.Remove(indice, 5)
                                ' Replacing five characters with five keeps stringaIniziale at its
                                ' original length. Removing that length after the marker and
                                ' inserting the new tail therefore changes only this model's
                                ' serial.
                                stringaIniziale = stringaIniziale.Insert(indice, TextBoxNserie.Text.PadLeft(5, "0"))

                                stringaletta = stringaletta.Remove(ind1 + 10, stringaIniziale.Length)
                                stringaletta = stringaletta.Insert(ind1 + 10, stringaIniziale)
                                ' False overwrites the file instead of appending to it.
                                Dim writerSTR As New StreamWriter(My.Settings.FILE_COLL_PRINTER, False)
                                writerSTR.Write(stringaletta)
                                writerSTR.Close()
                            Catch ex As Exception
                                MsgBox("NON HO SALVATO L'ULTIMO NUMERO DI SERIE SUL FILE DEL BARCODE", MsgBoxStyle.Critical, "")
                            End Try

                        End If

                        ' Reached whether or not the barcode box is checked. Without it,
                        ' TextBoxserial still holds the value the increment below left after the
                        ' previous serial.
                        SET_NSERIE(pidUSBcercato)

                        'scrittura sullo storico!
                        StringaStorico = StringaStorico & "#" & TextBoxserial.Text
                        ' Appends the serial to StringaStorico after a '#' separator and raises
                        ' semaforoStorico.
                        semaforoStorico = 1
                        ' Prepares the next serial. CDbl drops leading zeros, so 00043 becomes 44
                        ' here and in NSERIE_DSP.
                        TextBoxserial.Text = CStr(CDbl(TextBoxserial.Text) + 1)
                        My.Settings.NSERIE_DSP = TextBoxserial.Text
                        My.Settings.Save()
                    Else
                        TextBoxTesto.Text = "NUMERO DI SERIE NON IMPOSTATO (spunta disabilitata)"
                    End If
Uscita:
                    ' Every NSERIE path ends here: the step reads its pause from field 3 and GO
                    ' from field 4.
                    COL_STEP_TESTO = 3
                    COL_STEP_GO = 4
                    '---------------------------------------------------------------------------------------------------------------------------------------------
                Case "CFG_DSP"
                    ' CFG_DSP keeps the default indices 4 and 5, right after its single parameter
                    ' in field 3.
                    LOAD_DSP_CONFIG(testo_collaudo_split2(3))


                    '---------------------------------------------------------------------------------------------------------------------------------------------
                Case "INPUT_AGC"
                    ' Field 3 converts to Byte and field 4 to UInteger; non-numeric text throws
                    ' here, outside any Try.
                    FormBCM4554_Main.EnableDisableInputAGC(CByte(testo_collaudo_split2(3)), _
                                                CUInt(testo_collaudo_split2(4)))
                    COL_STEP_TESTO = 5
                    COL_STEP_GO = 6
                    '---------------------------------------------------------------------------------------------------------------------------------------------
                Case "UB_AGC"
                    ' Four parameters in fields 3 to 6, so pause and GO sit in fields 7 and 8.
                    FormBCM4554_Main.EnableDisableUBAGC(CByte(testo_collaudo_split2(3)), _
                                            CByte(testo_collaudo_split2(4)), _
                                             CUInt(testo_collaudo_split2(5)), _
                                             CUInt(testo_collaudo_split2(6)))
                    COL_STEP_TESTO = 7
                    COL_STEP_GO = 8
                    '---------------------------------------------------------------------------------------------------------------------------------------------
                Case "PILOT"
                    ' Field 3 is the pilot's index in ComboBoxPilots, selected before PILOTA runs.
                    ComboBoxPilots.SelectedIndex = CInt(testo_collaudo_split2(3))
                    PILOTA()

                    '---------------------------------------------------------------------------------------------------------------------------------------------
                Case "SPECTRUM"
                    COL_STEP_TESTO = 5
                    COL_STEP_GO = 6

                    ' Runs only with the instrument checkbox on and the analyser connected.
                    ' Otherwise the step shows NON ESEGUITO but still follows its GO field.
                    If CheckBoxStrumento.Checked = True And Connected_Spectrum = True Then
                        Try
                            ConnessioneSpectrum.WriteString(testo_collaudo_split2(3), True)
                            ' RISP in field 4 means the command returns a reply. The parsed value
                            ' stays in misuraSpectrum for the SPECTRUMREF, SPECTRUMVAL and CALPWM
                            ' steps.
                            If testo_collaudo_split2(4) = "RISP" Then
                                rispostaSpectrum = ConnessioneSpectrum.ReadString
                                misuraSpectrum = CalcolaMisura(rispostaSpectrum, "SPECTRUM")
                            End If
                        Catch ex As Exception
                            ' Communication errors only show a message; the step then continues to
                            ' its pause and GO handling.
                            MsgBox("ERRORE MSG SPECTRUM" & vbCrLf & ex.ToString)
                        End Try
                    Else
                        TextBoxTesto.Text = "NON ESEGUITO"
                    End If
                    '---------------------------------------------------------------------------------------------------------------------------------------------
                Case "SPECTRUMREF"
                    COL_STEP_TESTO = 6
                    COL_STEP_GO = 7
                    ' Fields 3 and 4 carry the limits as >min and <max. The markers are dropped
                    ' and points become commas before CDec parses with the current culture, so
                    ' >-30.5 reads as -30.5 where the comma is the decimal separator.
                    Dim Valore_Rif_Str_Max As Decimal = CDec(testo_collaudo_split2(4).Replace("<", "").Replace(".", ","))
                    Dim Valore_Rif_Str_min As Decimal = CDec(testo_collaudo_split2(3).Replace(">", "").Replace(".", ","))
                    ' Both limits are exclusive. With limits -31 and -29, a reading of exactly -31
                    ' is rejected, and the reference falls back to -31 after a warning.
                    If misuraSpectrum > Valore_Rif_Str_min And misuraSpectrum < Valore_Rif_Str_Max Then
                        refSpectrum = misuraSpectrum
                        TextBoxRIF.Text = CStr(refSpectrum)
                    Else
                        MsgBox("RIFERIMENTO NON CONFORME (" & Valore_Rif_Str_min & "<x<" & Valore_Rif_Str_Max & ")" & vbCrLf & "PRENDO LIMITE INFERIORE: " & Valore_Rif_Str_min)
                        refSpectrum = Valore_Rif_Str_min
                        TextBoxRIF.Text = Valore_Rif_Str_min
                    End If
                    '---------------------------------------------------------------------------------------------------------------------------------------------
                Case "SPECTRUMVAL"
                    ' Shows the last SPECTRUM measurement without taking a new one.
                    TextBoxVAL.Text = CStr(misuraSpectrum)
                    '---------------------------------------------------------------------------------------------------------------------------------------------
                Case "NETWORK"
                    COL_STEP_TESTO = 5
                    COL_STEP_GO = 6
                    ' Same gating as SPECTRUM, using the network analyser connection and
                    ' misuraNetwork.
                    If CheckBoxStrumento.Checked = True And Connected_Network = True Then
                        Try
                            ConnessioneNetwork.WriteString(testo_collaudo_split2(3), True)
                            If testo_collaudo_split2(4) = "RISP" Then
                                rispostaNetwork = ConnessioneNetwork.ReadString
                                misuraNetwork = CalcolaMisura(rispostaNetwork, "NETWORK")
                            End If
                        Catch ex As Exception
                            MsgBox("ERRORE MSG NETWORK" & vbCrLf & ex.ToString)
                        End Try
                    Else
                        TextBoxTesto.Text = "NON ESEGUITO"
                    End If
                    '---------------------------------------------------------------------------------------------------------------------------------------------
                Case "NETWORKREF"
                    COL_STEP_TESTO = 6
                    COL_STEP_GO = 7
                    ' Only the > and < markers are stripped here before CDec.
                    Dim Valore_Rif_Net_Max As Decimal = CDec(testo_collaudo_split2(4).Replace("<", ""))
                    Dim Valore_Rif_Net_min As Decimal = CDec(testo_collaudo_split2(3).Replace(">", ""))
                    ' Exclusive limits again; outside them the reference becomes the lower limit.
                    If misuraNetwork > Valore_Rif_Net_min And misuraNetwork < Valore_Rif_Net_Max Then
                        refNetwork = misuraNetwork
                        TextBoxRIF.Text = CStr(refNetwork)
                    Else
                        MsgBox("RIFERIMENTO NON CONFORME (" & Valore_Rif_Net_min & "<x<" & Valore_Rif_Net_Max & ")" & vbCrLf & "PRENDO LIMITE INFERIORE: " & Valore_Rif_Net_min)
                        TextBoxRIF.Text = Valore_Rif_Net_min
                        refNetwork = Valore_Rif_Net_min
                    End If
                    '---------------------------------------------------------------------------------------------------------------------------------------------
                Case "NETWORKVAL"
                    ' Shows the last NETWORK measurement without taking a new one.
                    TextBoxVAL.Text = CStr(misuraNetwork)

                    '---------------------------------------------------------------------------------------------------------------------------------------------    
                Case "FIELD"
                    COL_STEP_TESTO = 7
                    COL_STEP_GO = 8
                    If CheckBoxStrumento.Checked = True And Connected_Field = True Then
                        Dim stringa_errore As Boolean = False
                        ' RD reads the field meter and checks the result against the limits; WR
                        ' writes settings to it.
                        If testo_collaudo_split2(3) = "RD" Then
                            Me.Enabled = False 'Disabilito il form in modo da ARRESTARE IL COLLAUDO se lo spettrometro dà il timeout
                            Dim risp As String = ReadJSON_Misure(My.Settings.COLL_IP_FIELD)
                            Me.Enabled = True
                            ' A TIMEOUT reply leaves the boxes and the GO field untouched.
                            If risp <> "TIMEOUT" Then
                                ' Limits in fields 4 to 6 lose their first character, a marker
                                ' such as >, so >45 becomes 45.
                                TextBoxLL.Text = testo_collaudo_split2(4).Remove(0, 1)
                                TextBoxML.Text = testo_collaudo_split2(5).Remove(0, 1)
                                TextBoxNL.Text = testo_collaudo_split2(6).Remove(0, 1)
                                ' Fields 0, 1 and 2 of the '#'-separated reply go to the LEV, MER
                                ' and NM boxes respectively.
                                Dim campo() As String = risp.Split("#"c)
                                TextBoxLEV.Text = campo(0)
                                TextBoxNM.Text = campo(2)
                                TextBoxMER.Text = campo(1)
                                ' Val reads the leading number of each box. A reading below its
                                ' limit fails, and one equal to the limit passes.
                                If Val(TextBoxLEV.Text) < Val(TextBoxLL.Text) Then
                                    TextBoxLEV.BackColor = Color.Red
                                    stringa_errore = True
                                Else
                                    TextBoxLEV.BackColor = Color.GreenYellow
                                End If
                                If Val(TextBoxMER.Text) < Val(TextBoxML.Text) Then
                                    TextBoxMER.BackColor = Color.Red
                                    stringa_errore = True
                                Else
                                    TextBoxMER.BackColor = Color.GreenYellow
                                End If
                                If Val(TextBoxNM.Text) < Val(TextBoxNL.Text) Then
                                    TextBoxNM.BackColor = Color.Red
                                    stringa_errore = True
                                Else
                                    TextBoxNM.BackColor = Color.GreenYellow
                                End If
                                ' Repaints the colours before the modal message box appears.
                                Me.Update()
                                If stringa_errore = True Then
                                    ' STOP in the GO field blocks auto-advance for this pass only,
                                    ' because the step line is split afresh on every pass.
                                    testo_collaudo_split2(COL_STEP_GO) = "STOP"
                                    MsgBox("MISURE NON CONFORMI")
                                End If
                            End If
                        ElseIf testo_collaudo_split2(3) = "WR" Then
                            Me.Enabled = False
                            ' Field 5 is passed as the UInteger argument and field 4 as the Byte
                            ' argument, the reverse of their order in the line.
                            WriteJSON_TER(My.Settings.COLL_IP_FIELD, CUInt(testo_collaudo_split2(5)), CByte(testo_collaudo_split2(4)))
                            Me.Enabled = True
                        End If
                    Else
                        TextBoxTesto.Text = "NON ESEGUITO"
                    End If
                    '---------------------------------------------------------------------------------------------------------------------------------------------
                Case "PWM"
                    ' Sets the shared mode flag to PWM; PREATTEN sets it to 1.
                    semaforoPWMorATTEN = 0 ' 0 = PWM   1=ATTENUATORI
                    COL_STEP_TESTO = 5
                    COL_STEP_GO = 6
                    ' With implicit conversion, the string in field 4 is added numerically to the
                    ' offset. For example, PWM 2 at 10 dB reads buffer_ATTENUATORI(ElencoOffset(2)
                    ' + 10).
                    TextBoxDIV.Text = buffer_ATTENUATORI(ElencoOffset(testo_collaudo_split2(3)) + testo_collaudo_split2(4))
                    TextBoxATTEN.Text = "-" & testo_collaudo_split2(4) & "dB"
                    LabelPWM.Text = "PWM" & testo_collaudo_split2(3)
                    ' Sends the stored divisor for that PWM and attenuation to the device.
                    SET_PWM(CByte(testo_collaudo_split2(3)), Convert.ToUInt16(TextBoxDIV.Text), "FALSE")
                    ButtonM.Enabled = True
                    ButtonP.Enabled = True
                    ButtonP3.Enabled = True
                    ButtonM3.Enabled = True
                    ButtonP5.Enabled = True
                    ButtonM5.Enabled = True

                    '---------------------------------------------------------------------------------------------------------------------------------------------
                Case "PWMSAVE" ' VECCHIA PWM ESEGUIVA TUTTO PER DIFAULT
                    COL_STEP_TESTO = 3
                    COL_STEP_GO = 4
                    ' Recalculates with all nine options on, and sends buffer_ATTENUATORI only
                    ' when the recalculation returns True.
                    If RICALIBRA_VALORI(True, True, True, True, True, True, True, True, True) Then
                        SEND_PWM_VALUES(buffer_ATTENUATORI)
                    Else
                        MsgBox("ERRORE NEL CALCOLO DEI VALORI")
                    End If
                Case "PWMSAVE_ADVANCED"
                    COL_STEP_TESTO = 12
                    COL_STEP_GO = 13
                    ' Fields 3 to 11 are the nine options, each parsed by CBool, so pause and GO
                    ' move to fields 12 and 13.
                    If RICALIBRA_VALORI(CBool(testo_collaudo_split2(3)), _
                                           CBool(testo_collaudo_split2(4)), _
                                           CBool(testo_collaudo_split2(5)), _
                                           CBool(testo_collaudo_split2(6)), _
                                           CBool(testo_collaudo_split2(7)), _
                                           CBool(testo_collaudo_split2(8)), _
                                           CBool(testo_collaudo_split2(9)), _
                                           CBool(testo_collaudo_split2(10)), _
                                           CBool(testo_collaudo_split2(11))) Then
                        SEND_PWM_VALUES(buffer_ATTENUATORI)
                    Else
                        MsgBox("ERRORE NEL CALCOLO DEI VALORI")
                    End If
                Case "PWMSAVE_NORICALCOLA"
                    COL_STEP_TESTO = 3
                    COL_STEP_GO = 4
                    ' Sends buffer_ATTENUATORI exactly as earlier PWM and CALPWM steps left it.
                    SEND_PWM_VALUES(buffer_ATTENUATORI)

                    '---------------------------------------------------------------------------------------------------------------------------------------------
                Case "PREATTEN"
                    semaforoPWMorATTEN = 1 ' PASSA AL CALC VELOCE ATTENUAT 
                    TextBoxATTEN.Text = "-" & testo_collaudo_split2(3) & "dB"
                    TextBoxDIV.Text = ""
                    LabelPWM.Text = ""
                    ButtonM.Enabled = True
                    ButtonP.Enabled = True
                    ButtonP3.Enabled = True
                    ButtonM3.Enabled = True
                    ButtonP5.Enabled = True
                    ButtonM5.Enabled = True
                    ' PREATTEN keeps the default indices, so field 4 is its pause.
                    SET_PREATTEN(Convert.ToByte(testo_collaudo_split2(3)))
                    '---------------------------------------------------------------------------------------------------------------------------------------------
                Case "CALPWM"
                    COL_STEP_TESTO = 10
                    COL_STEP_GO = 11
                    ' Without the instrument checkbox, CALPWM changes nothing and the step goes on
                    ' to its pause and GO fields.
                    If CheckBoxStrumento.Checked = True Then
                        ' Fields are: 3 the instrument (SPECTRUM or NETWORK), 4 the query command,
                        ' 5 a name such as PWM2, 6 the attenuation in dB, 7 the tolerance, 8 the
                        ' divisor step and 9 the TimerCAL interval in ms. Field 10 is the pause
                        ' used inside the loop and after the step.
                        Dim tempPWM As Byte = CByte(testo_collaudo_split2(5).Replace("PWM", ""))
                        Dim tempATNT As Byte = CByte(testo_collaudo_split2(6))
                        Dim TolleranzaIQ As Decimal = CDec(testo_collaudo_split2(7))
                        'Controllo sufficienza variazione
                        Dim tempSTEPdiv As Byte = CByte(testo_collaudo_split2(8))
                        tempo_ms = CUInt(testo_collaudo_split2(9))

                        Dim DIVIS_BACKUP As UShort
                        If (True) Then
                            ' The starting divisor comes from the stored table entry and is kept
                            ' in DIVIS_BACKUP for a restore after a failure.
                            TextBoxDIV.Text = buffer_ATTENUATORI(ElencoOffset(tempPWM) + tempATNT)
                            DIVIS_BACKUP = TextBoxDIV.Text
                            TextBoxATTEN.Text = "-" & tempATNT & "dB"
                            LabelPWM.Text = "PWM" & tempPWM
                            ' Nothing in this loop clears semaforoCAL. The loop ends when that
                            ' flag turns False, when the divisor hits a bound, or when the reading
                            ' matches the target.
                            TimerCAL.Interval = tempo_ms
                            TimerCAL.Start()
                            semaforoCAL = True
                            While 1
                                Try
                                    ' Pauses field 10 milliseconds between adjustments; a missing
                                    ' or non-numeric field just skips the pause.
                                    Dim nomeCOMANDO_PAUSA As UInt32 = testo_collaudo_split2(COL_STEP_TESTO)
                                    If nomeCOMANDO_PAUSA > 0 Then
                                        Thread.Sleep(nomeCOMANDO_PAUSA)
                                    End If
                                Catch ex As Exception
                                End Try
                                If semaforoCAL = False Then
                                    GoTo Uscita_CALPWM
                                End If
                                ' Applies the current divisor before measuring, so each reading
                                ' reflects the last adjustment.
                                SET_PWM(tempPWM, Convert.ToUInt16(TextBoxDIV.Text), "FALSE")

                                If testo_collaudo_split2(3) = "SPECTRUM" And (My.Settings.COLL_IP_SPECTRUM <> "") Then
                                    ' Only certain instrument identifiers are handled. Any other
                                    ' shows a message and leaves Actual_Val and Actual_ref at
                                    ' their previous values.
                                    If idSpectrum.Contains("Agilent") Or idSpectrum.Contains("Siglent") Then
                                        ConnessioneSpectrum.WriteString(testo_collaudo_split2(4), True)
                                        rispostaSpectrum = ConnessioneSpectrum.ReadString
                                        Actual_Val = CalcolaMisura(rispostaSpectrum, "SPECTRUM") 'MISURO ATTEN
                                        Actual_ref = refSpectrum 'prendo rif memorizzato
                                    Else
                                        MsgBox("SPECTRUM NON GESTITO")
                                    End If

                                ElseIf testo_collaudo_split2(3) = "NETWORK" And (My.Settings.COLL_IP_NETWORK <> "") Then
                                    If idNetwork.Contains("Agilent") Or idNetwork.Contains("Keysight") Then
                                        ConnessioneNetwork.WriteString(testo_collaudo_split2(4), True)
                                        rispostaNetwork = ConnessioneNetwork.ReadString
                                        Actual_Val = CalcolaMisura(rispostaNetwork, "NETWORK")
                                        Actual_ref = refNetwork
                                    Else
                                        MsgBox("NETWORK NON GESTITO")
                                    End If
                                End If

                                ' The target is the stored reference minus the attenuation, with a
                                ' band of plus or minus the tolerance. For example, reference -20,
                                ' 10 dB and tolerance 0.5 give the band -30.5 < x < -29.5.
                                TextBoxRiassunto.Text = "Rif: " & Actual_ref & vbCrLf & "Val: " & (Actual_ref - tempATNT) & vbCrLf & (Actual_ref - tempATNT) - TolleranzaIQ & "<" & Actual_Val & "<" & (Actual_ref - tempATNT) + TolleranzaIQ

                                TextBoxVAL.Text = Actual_Val
                                ' Below the band the divisor grows by the step size, and above it
                                ' it shrinks. TextBoxDIV is added to numerically, so 500 with step
                                ' 4 becomes 504. A reading exactly on a band edge counts as a
                                ' match.
                                If Actual_Val < ((Actual_ref - tempATNT) - TolleranzaIQ) Then 'AUMENTA GAIN SIMULATORE PER AUMENTARE VALORE MISURATO
                                    ' Growth stops once the divisor reaches 1024, and shrinking
                                    ' stops once it is down to 2; either bound ends as a failed
                                    ' calibration.
                                    If CDbl(TextBoxDIV.Text) < 1024 Then
                                        TextBoxDIV.Text += tempSTEPdiv
                                    Else
                                        GoTo Uscita_CALPWM
                                    End If
                                ElseIf Actual_Val > ((Actual_ref - tempATNT) + TolleranzaIQ) Then 'DIMINUISCI
                                    If CDbl(TextBoxDIV.Text) > 2 Then
                                        TextBoxDIV.Text -= tempSTEPdiv
                                    Else

                                        GoTo Uscita_CALPWM
                                    End If
                                Else
                                    ' On a match the timer stops, the divisor is stored back into
                                    ' buffer_ATTENUATORI and the failure handling is skipped. The
                                    ' adjustment buttons stay disabled.
                                    TimerCAL.Stop()
                                    buffer_ATTENUATORI(ElencoOffset(tempPWM) + tempATNT) = TextBoxDIV.Text
                                    GoTo Exit_CALPWM
                                End If
                            End While
                        End If
Uscita_CALPWM:
                        ' Failure path, reached by the flag, a divisor bound or an unfinished
                        ' loop.
                        TimerCAL.Stop()
                        ' Answering Yes sends the backed-up starting divisor to the device again.
                        If MsgBox("NON SONO RIUSCITO A CALIBRARE, PASSO IN MANUALE." & vbCrLf & "RIPRISTINO VALORE INIZIALE?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                            TextBoxDIV.Text = DIVIS_BACKUP
                            SET_PWM(tempPWM, Convert.ToUInt16(TextBoxDIV.Text), "FALSE")
                        End If
                        ' Fields 3 and 4 are rewritten to the PWM number and attenuation, the same
                        ' positions the PWM step reads them from. The GO field becomes STOP so the
                        ' test stays on this step.
                        testo_collaudo_split2(3) = tempPWM 'il 3 sposta lo step il 6 invece no
                        testo_collaudo_split2(4) = tempATNT
                        testo_collaudo_split2(COL_STEP_GO) = "STOP"

                        ' Switches back to PWM mode and enables the buttons for manual adjustment.
                        semaforoPWMorATTEN = 0 ' ripristino modalità PWM
                        ButtonM.Enabled = True
                        ButtonP.Enabled = True
                        ButtonP3.Enabled = True
                        ButtonM3.Enabled = True
                        ButtonP5.Enabled = True
                        ButtonM5.Enabled = True
Exit_CALPWM:
                    End If
                    '---------------------------------------------------------------------------------------------------------------------------------------------
                Case "SOGLIE"
                    COL_STEP_TESTO = 7
                    COL_STEP_GO = 8
                    'non memorizzo il passo perchè il refresh della soglia fa tutto lui
                    TextBoxThresDClo.Text = testo_collaudo_split2(3)
                    TextBoxThresDChi.Text = testo_collaudo_split2(4)
                    TextBoxThresI12.Text = testo_collaudo_split2(5)
                    TextBoxThresI24.Text = testo_collaudo_split2(6)
                    ' The four thresholds go into their text boxes before MemorizzaSoglie is
                    ' called; pause and GO are in fields 7 and 8.
                    MemorizzaSoglie()

                    '---------------------------------------------------------------------------------------------------------------------------------------------
                Case "PWMMICRO"
                    COL_STEP_TESTO = 5
                    COL_STEP_GO = 6
                    ' Field 3 reaches NumericUpDownPWM by implicit conversion, and ComboBoxPWM is
                    ' forced to TRUE before PWM_to_uC runs.
                    NumericUpDownPWM.Value = testo_collaudo_split2(3)
                    ComboBoxPWM.SelectedItem = "TRUE"
                    TextBoxPWM.Text = testo_collaudo_split2(4)
                    PWM_to_uC()
                    '---------------------------------------------------------------------------------------------------------------------------------------------

                Case "FASTAGC"
                    COL_STEP_TESTO = 4
                    COL_STEP_GO = 5
                    ' Sends field 3 as a Byte under code 22; MONITOR below does the same under 23.
                    SETDATACFG_to_uC(22, CByte(testo_collaudo_split2(3)))
                    '---------------------------------------------------------------------------------------------------------------------------------------------

                Case "MONITOR"
                    COL_STEP_TESTO = 4
                    COL_STEP_GO = 5
                    SETDATACFG_to_uC(23, CByte(testo_collaudo_split2(3)))
                    '---------------------------------------------------------------------------------------------------------------------------------------------


                    '---------------------------------------------------------------------------------------------------------------------------------------------
                Case Else
                    ' An unknown command only shows a message; the default indices 4 and 5 still
                    ' drive the pause and the advance.
                    MsgBox("COMANDO SCONOSCIUTO")
            End Select

            'QUA FINISCE LO STEP, SE NECESSARIO VA ALLO STEP SEGUENTE IN AUTOMATICO
            'CONTROLLO VELOCITA'
            Try
                ' A line too short to have a GO field throws, and the Catch treats that as no
                ' auto-advance.
                If testo_collaudo_split2(COL_STEP_GO) = "GO" And CheckBoxAvantiAuto.Checked = True Then
                    AvantiAuto = True
                Else
                    AvantiAuto = False
                End If
            Catch ex As Exception
                AvantiAuto = False
            End Try

            Try
                ' The pause runs whether or not the step advances. Non-numeric text such as GO, or
                ' an absent field, throws during conversion and means no pause.
                Dim nomeCOMANDO_PAUSA As UInt32 = testo_collaudo_split2(COL_STEP_TESTO)
                If nomeCOMANDO_PAUSA > 0 Then
                    Thread.Sleep(nomeCOMANDO_PAUSA)
                End If
            Catch ex As Exception

            End Try

            If AvantiAuto = True Then
                If CheckBoxAudio.Checked = True Then
                    ' An empty or NULL setting means no sound; background play returns at once.
                    If My.Settings.COLL_AUDIO_STEP <> "" And My.Settings.COLL_AUDIO_STEP <> "NULL" Then My.Computer.Audio.Play(My.Settings.COLL_AUDIO_STEP, AudioPlayMode.Background)
                End If
            Else
                If CheckBoxAudio.Checked = True Then
                    If My.Settings.COLL_AUDIO_STEPSTOP <> "" And My.Settings.COLL_AUDIO_STEPSTOP <> "NULL" Then My.Computer.Audio.Play(My.Settings.COLL_AUDIO_STEPSTOP, AudioPlayMode.Background)
                End If
            End If


            ' ButtonAvanti is enabled at the end of every pass, even when the loop continues to
            ' the next step.
            ButtonAvanti.Enabled = True
            'se non + vai avanti aumenta 
            If AvantiAuto = True Then
                ' Once the step index reaches TrackBarColl.Maximum, auto-advance ends the test
                ' through FINE_COLLAUDO instead of incrementing.
                If stepCOLL >= TrackBarColl.Maximum Then
                    FINE_COLLAUDO()
                    Exit While
                Else
                    stepCOLL += 1
                End If
            Else
                Exit While
            End If
        End While
    End Sub

End Class
