' Handles the main form's buttons. Helper forms are opened "modally" by hiding or disabling this
' form and pumping Application.DoEvents until the helper is no longer visible. A .DT3
' configuration file is read by splitting it on '#' and mapping fixed field positions onto the
' form's combo boxes and text boxes. Device commands are sent through SEND2FLEX inside a shared
' pause sequence: raise SemaforoBuffer, wait while SemaforoADV is set, stop TimerBuffer, then
' clear the flag and restart the timer when done. User messages follow the `language` string, and
' any unrecognised value falls back to English.
Imports System.IO.Ports
Imports System.IO
Imports System.IO.File

Partial Public Class FormDTS300_Main
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Opens the info form and hides this one. The busy loop blocks the handler but keeps messages
    ''' flowing, so this form reappears only after FormINFO hides or closes itself.
    ''' </summary>
    Private Sub ButtonINFO_Click(sender As Object, e As EventArgs) Handles ButtonINFO.Click
        FormINFO.Show()
        Me.Visible = False

        While FormINFO.Visible
            Application.DoEvents()
        End While

        Me.Visible = True

    End Sub


    ''' <summary>
    ''' Opens the channel table without waiting, so this form stays visible and usable alongside it.
    ''' </summary>
    Private Sub ButtonTabCH_Click(sender As Object, e As EventArgs) Handles ButtonTabCH.Click
        FormDTS200_Tabella.Show()
    End Sub

    ''' <summary>
    ''' Manual configuration is allowed only when a frequency is present. Clicking with an empty
    ''' frequency box only shows the localized warning below.
    ''' </summary>
    Private Sub ButtonMANCFG_Click(sender As Object, e As EventArgs) Handles ButtonMANCFG.Click

        If TextBoxFreq.Text <> "" Then

            ' Cleared before the config form opens, so only that form can set it while open. A
            ' True left over from an earlier session therefore cannot trigger a save.
            semaforoSALVA = False
            Me.Visible = False
            FormDTS200_MANCFG.Show()

            While FormDTS200_MANCFG.Visible
                Application.DoEvents()
            End While
            Me.Visible = True

            ' Writes to file only if the config form raised semaforoSALVA before it closed.
            If semaforoSALVA Then SALVA_SU_FILE()

        Else

            Select Case language

                Case "ITA"
                    MsgBox("IMPOSTARE FREQUENZA.", vbExclamation)
                Case "FRA"
                    MsgBox("REGLER LA FREQUENCE.", vbExclamation)
                Case "SPA"
                    MsgBox("Antes ajustar la frequencia", vbExclamation)
                Case Else
                    MsgBox("SET FREQUENCY FIRST.", vbExclamation)
            End Select
        End If

    End Sub
    ''' <summary>
    ''' Unlike the info and config buttons, this keeps the form visible but disabled while the print
    ''' form is open. Enabled is set on every pass of the loop and restored once printing closes.
    ''' </summary>
    Private Sub ButtonPRINT_Click(sender As Object, e As EventArgs) Handles ButtonPRINT.Click

        FormDTS200_Print.Show()
        While FormDTS200_Print.Visible
            Me.Enabled = False
            Application.DoEvents()
        End While
        Me.Enabled = True

    End Sub

    ''' <summary>
    ''' Loads a .DT3 file by field position after a header check. Fields 2 to 5 are indexes for
    ''' supply, polarity, 22 kHz and DiSEqC. Field 6 gives the standard and input FEC, field 7 the
    ''' symbol rate and field 8 the frequency. Fields 41 to 45 give output settings and 46 to 49 the
    ''' text boxes.
    ''' </summary>
    Private Sub ButtonLOAD_Click(sender As Object, e As EventArgs) Handles ButtonLOAD.Click
        Dim Re As System.IO.StreamReader
        Dim strArr() As String
        Dim LineaDaScrivere As String
        ' VB array bounds are upper indexes, so these hold 12 combo boxes and 4 text boxes; the
        ' order here fixes which field each one reads.
        Dim CmbFLEX(11) As ComboBox
        Dim TxtFLEX(3) As TextBox
        Dim ValoreNUM As Byte
        Dim ValoreNUM2 As Short


        OpenFileDialog1.Filter = "Config *.DT3|*.DT3"
        OpenFileDialog1.FileName = "*.DT3"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            CmbFLEX(0) = ComboBoxSupply
            CmbFLEX(1) = ComboBoxPol
            CmbFLEX(2) = ComboBox22KHz
            CmbFLEX(3) = ComboBoxDSQ
            CmbFLEX(4) = ComboBoxStandard
            CmbFLEX(5) = ComboBoxSR
            CmbFLEX(6) = ComboBoxFECin
            CmbFLEX(7) = ComboBoxStandardOUT
            CmbFLEX(8) = ComboBoxCarr
            CmbFLEX(9) = ComboBoxConst
            CmbFLEX(10) = ComboBoxFECout
            CmbFLEX(11) = ComboBoxTg
            TxtFLEX(0) = TextBoxTSID
            TxtFLEX(1) = TextBoxONID
            TxtFLEX(2) = TextBoxNID
            TxtFLEX(3) = TextBoxName


            ' The whole file is read and the reader closed before any parsing, so no file handle
            ' stays open while controls change.
            Re = New System.IO.StreamReader(OpenFileDialog1.FileName)
            LineaDaScrivere = Re.ReadToEnd
            Re.Close()
            Re = Nothing

            ' Splitting on '#' gives the zero-based fields that all following indexes refer to.
            strArr = Split(LineaDaScrivere, "#")

            ' AndAlso keeps strArr(1) from being read when the text has no '#'. Only the DTS300
            ' header is checked before fixed positions up to 49 are used.
            If strArr.Length > 1 AndAlso strArr(1).Contains("DTS300") Then

                For n = 0 To CmbFLEX.Length - 1
                    Select Case n
                        ' The standard combo and the input FEC combo (index 6) are both set from
                        ' field 6, which is why Case 6 is skipped.
                        Case 4
                            ' The string field is compared numerically through VB's late
                            ' conversion. Below 12 selects standard 1 with FEC = code − 4 (7 → 3).
                            ' From 12 to 17 selects standard 2 with FEC = code − 12 (14 → 2).
                            ' Otherwise it selects standard 0 with FEC = code − 46 (48 → 2).
                            If strArr(6) < 12 Then
                                CmbFLEX(4).SelectedIndex = 1
                                CmbFLEX(6).SelectedIndex = strArr(6) - 4
                            ElseIf strArr(6) < 18 Then
                                CmbFLEX(4).SelectedIndex = 2
                                CmbFLEX(6).SelectedIndex = strArr(6) - 12
                            Else
                                CmbFLEX(4).SelectedIndex = 0
                                CmbFLEX(6).SelectedIndex = strArr(6) - 46
                            End If

                        Case 5
                            If CmbFLEX(5).Items.Contains(strArr(7)) Then
                                CmbFLEX(5).SelectedItem = strArr(7)
                            Else
                                CmbFLEX(5).Items.Add(strArr(7))
                            End If

                            CmbFLEX(5).SelectedItem = strArr(7)

                        Case 6
                            'Skip
                        Case 7
                            ' The last five characters of field 41 (after the low-priority line)
                            ' name the output standard.
                            CmbFLEX(7).SelectedItem = strArr(41).Substring(strArr(41).Length - 5, 5)

                        Case 8
                            ' Any "8" anywhere in field 42 selects carrier index 0, and every
                            ' other value selects index 1.
                            If strArr(42).Contains("8") Then
                                CmbFLEX(8).SelectedIndex = 0
                            Else
                                CmbFLEX(8).SelectedIndex = 1
                            End If

                        Case 9
                            ' Field 43 is parsed as a decimal Int16, and Convert.ToInt16 raises
                            ' FormatException on non-numeric text. A number outside the six cases
                            ' leaves the constellation selection as it was.
                            ValoreNUM2 = Convert.ToInt16(strArr(43))

                            Select Case ValoreNUM2
                                Case 4 : CmbFLEX(9).SelectedItem = "QPSK"
                                Case 16 : CmbFLEX(9).SelectedItem = "16QAM"
                                Case 32 : CmbFLEX(9).SelectedItem = "32QAM"
                                Case 64 : CmbFLEX(9).SelectedItem = "64QAM"
                                Case 128 : CmbFLEX(9).SelectedItem = "128QAM"
                                Case 256 : CmbFLEX(9).SelectedItem = "256QAM"
                            End Select

                        Case 10
                            CmbFLEX(10).SelectedItem = strArr(44)

                        Case 11
                            For ValoreNUM = 0 To CmbFLEX(11).Items.Count - 1
                                ' Selects the first Tg item whose text contains the first two
                                ' characters of field 45 without the zero padding ("04" -> "1/4").
                                ' Characters 4 to 5 of the same field give
                                ' the country below.
                                If CmbFLEX(11).Items(ValoreNUM).ToString.Contains(strArr(45).Substring(0, 2).TrimStart("0"c)) Then
                                    ' The match is by substring and Exit For keeps the first hit,
                                    ' so the item order decides the result when several items
                                    ' contain the same digits.
                                    CmbFLEX(11).SelectedItem = CmbFLEX(11).Items(ValoreNUM)
                                    Exit For
                                End If
                            Next

                        Case Else
                            ' Indexes 0 to 3 take fields 2 to 5 as selected indexes, for example n
                            ' = 2 reads strArr(4).
                            LOAD_COMBO(CmbFLEX(n), strArr(2 + n))
                    End Select
                Next

                ' Characters 4 and 5 of field 45 pick the country radio button. Any other code
                ' leaves all four buttons unchanged.
                If strArr(45).Substring(4, 2) = "IT" Then
                    RadioButtonIT.Checked = True
                ElseIf strArr(45).Substring(4, 2) = "EN" Then
                    RadioButtonEN.Checked = True
                ElseIf strArr(45).Substring(4, 2) = "FR" Then
                    RadioButtonFR.Checked = True
                ElseIf strArr(45).Substring(4, 2) = "AU" Then
                    RadioButtonAU.Checked = True
                End If

                For n = 0 To TxtFLEX.Length - 1
                    ' Fields 46 to 49 fill TSID, ONID, NID and name, up to the line end, with
                    ' spaces trimmed.
                    LOAD_TEXT(TxtFLEX(n), strArr(46 + n).Split(vbCr)(0).Trim(" "c))
                Next


                ' The frequency is set last, and a non-empty value here also lets the manual
                ' configuration button proceed.
                TextBoxFreq.Text = strArr(8)

            Else
                ' Reached when the text has no '#' or field 1 lacks "DTS300"; the form is left
                ' unchanged.
                Select Case language
                    Case "ITA"
                        MsgBox("File non conforme", vbExclamation, "ERRORE")
                    Case "FRA"
                        MsgBox("Données non valides", vbExclamation, "ERREUR")
                    Case "SPA"
                        MsgBox("Archivo Incorrecto", vbExclamation, "ERROR")
                    Case Else
                        MsgBox("File not readable", vbExclamation, "ERROR")
                End Select
            End If
        End If
    End Sub
    ''' <summary>
    ''' Valore is converted to an index by late binding, so "2" selects the third item. An index
    ''' outside the item range makes SelectedIndex raise ArgumentOutOfRangeException.
    ''' </summary>
    Private Sub LOAD_COMBO(ByRef Contenitore As ComboBox, ByVal Valore As Object)
        Contenitore.SelectedIndex = Valore
    End Sub
    ''' <summary>
    ''' Assigns Valore as the text through implicit conversion.
    ''' </summary>
    Private Sub LOAD_TEXT(ByRef Contenitore As TextBox, ByVal Valore As Object)
        Contenitore.Text = Valore
    End Sub
    ''' <summary>
    ''' Needs the product setting to contain "DTS300" and a connected device. `And` evaluates both
    ''' sides, and either one false just shows the unconnected message with nothing paused.
    ''' </summary>
    Private Sub ButtonUpdateFW_Click(sender As Object, e As EventArgs) Handles ButtonUpdateFW.Click
        Dim testooutput As String = ""

        If My.Settings.PRODOTTO.Contains("DTS300") And ConnectedDTS300V01 Then

            ' Pauses buffer polling: the flag is raised first, then the handler waits until
            ' SemaforoADV clears before stopping the timer.
            SemaforoBuffer = True
            While SemaforoADV
                Application.DoEvents()
            End While
            TimerBuffer.Stop()

            ' With DEBUG on, the firmware check is skipped and the update form opens for any
            ' version.
            If DEBUG Then

            ElseIf TextBoxFW.Text = "1.0" Or TextBoxFW.Text = "1.1" Then

                testooutput = ""
                Select Case language
                    Case "ITA"
                        testooutput = "Versione hardware non supportata."
                    Case "FRA"
                        testooutput = "On ne peut pas actualiser le firmware de cette version du hardware."
                    Case Else
                        testooutput = "Hardware version not supported."
                End Select

                MsgBox(testooutput, vbCritical, "")
                ' The unsupported-hardware exit undoes the pause before returning.
                SemaforoBuffer = False
                TimerBuffer.Start()

                Return
            End If

            '-------------------------------------------------------------------------------

            Me.Enabled = False
            ' Runs the update form while this form is disabled, and returns only after that form
            ' is no longer visible.
            FormAT40_UpdateUC.Show()
            While FormAT40_UpdateUC.Visible
                Application.DoEvents()
            End While
            Me.Enabled = True


            '-------------------------------------------------------------------------------
            testooutput = ""
            Select Case language
                Case "ITA"
                    testooutput = "Attendere il reboot del dispositivo e poi scollegare e ricollegare il cavo USB per procedere."
                Case "FRA"
                    testooutput = "ATTENDRE LE REBOOT DE L'APPAREIL, COUPER ET CONNECTER L'USB POUR CONTINUER"
                Case "SPA"
                    testooutput = "Espere a que reinicie, luego desconecte y vuelva a conectar el USB."
                Case Else
                    testooutput = "Wait device reboot end, then unconnect and re-connect USB cable to continue."
            End Select
            MsgBox(testooutput, vbCritical, "")

            ' Polling resumes only after the user has acknowledged the reboot instruction.
            SemaforoBuffer = False
            TimerBuffer.Start()
        Else
            MsgBox(TESTO_unconnected, vbExclamation, "")
            Return


        End If
    End Sub

    ''' <summary>
    ''' Serves both SID buttons: sender decides between "sidremap 100" for ButtonSIDon and "sidremap
    ''' 0" for ButtonSIDoff, each followed by "save". The inner handler undoes the pause and wait
    ''' form on a send failure, while the outer one only reports.
    ''' </summary>
    Private Sub ButtonSIDon_Click(sender As Object, e As EventArgs) Handles ButtonSIDon.Click, ButtonSIDoff.Click
        Dim appoggio As String = ""

        Try

            If ConnectedDTS300V01 Then
                appoggio = ""

                SemaforoBuffer = True
                While SemaforoADV
                    Application.DoEvents()
                End While
                TimerBuffer.Stop()

                Me.Cursor = Cursors.WaitCursor
                FormDTS300_Wait.Show()

                Try
                    If sender Is Me.ButtonSIDon Then
                        appoggio = "sidremap 100"
                    Else
                        appoggio = "sidremap 0"
                    End If
                    ' The remap value is sent first and "save" only after it succeeds, so a failed
                    ' remap is never saved.
                    SEND2FLEX(appoggio, 80)
                    SEND2FLEX("save", 80)
                Catch ex As Exception
                    MsgBox("ERROR remap", vbInformation, "")

                    FormDTS300_Wait.Close()
                    Me.Cursor = Cursors.Default
                    SemaforoBuffer = False
                    TimerBuffer.Start()
                    Return
                End Try

                FormDTS300_Wait.Close()
                Me.Cursor = Cursors.Default
                SemaforoBuffer = False
                TimerBuffer.Start()
            Else
                MsgBox(TESTO_unconnected, vbInformation, "")

                Return
            End If

        Catch ex As Exception
            MsgBox("ERROR (1)", vbExclamation, "")
        End Try

    End Sub

    ''' <summary>
    ''' Toggles multi-audio, with LEDLANG holding the current state. The pause is taken before the
    ''' FPGA check, and every branch that passes that check falls through to the shared resume at
    ''' the end.
    ''' </summary>
    Private Sub XButtonLAN_Click(sender As Object, e As EventArgs) Handles ButtonLAN.Click
        Dim testooutput As String
        Dim appoggio As String

        '------------------------------------------------------------------------------------
        SemaforoBuffer = True
        While SemaforoADV
            Application.DoEvents()
        End While
        TimerBuffer.Stop()

        ' An empty FPGA box (version not read yet) or a first character of 0, 1 or 2 means a version
        ' below 3.00. The pause was already taken above, so it is undone before returning.
        If TextBoxFPGA.Text = "" Or TextBoxFPGA.Text.StartsWith("0") Or TextBoxFPGA.Text.StartsWith("1") Or TextBoxFPGA.Text.StartsWith("2") Then

            Select Case language
                Case "ITA"
                    testooutput = "OPZIONE VALIDA SOLO PER VERSIONE FPGA 3.00 O SUPERIORE"
                Case "FRA"
                    testooutput = "CETTE OPTION EST DISPONIBLE A PARTIR DE LA VERSION 3.00 DU FPGA"
                Case Else
                    testooutput = "OPTION VALID ONLY FROM FPGA VERSION 3.00"
            End Select

            MsgBox(testooutput, vbInformation, "")
            SemaforoBuffer = False
            TimerBuffer.Start()
            Return
        End If
        '------------------------------------------------------------------------------------

        If nServ > 0 Then


            ' When multi-audio is on, the user is asked to remove it. Declining, or a false
            ' SemaforoLanguageOK, changes nothing on the device.
            If LEDLANG Then
                If ConnectedDTS300V01 And nServ <> 0 Then
                    appoggio = ""

                    Select Case language
                        Case "ITA"
                            appoggio = "RIMUOVERE MULTIAUDIO?"
                        Case "FRA"
                            appoggio = "SUPPRIMER LE MULTIAUDIO?"
                        Case "SPA"
                            appoggio = "¿Desactivar MULTI-IDIOMA?"
                        Case Else
                            appoggio = "REMOVE MULTIAUDIO?"
                    End Select

                    If MsgBox(appoggio, vbYesNo, "") = MsgBoxResult.Yes Then   'MULTI OFF
                        If SemaforoLanguageOK Then
                            Me.Cursor = Cursors.WaitCursor
                            FormDTS300_Wait.Show()

                            ' Local state and the LED are reset before the device commands are
                            ' sent.
                            MultiLangServ = 0
                            LEDLANG = False
                            Me.PictureBoxLAN.Image = My.Resources.Resource1._1_ledgrey

                            SEND2FLEX("addserv 127,0,1000,0,0", 80)

                            TimerBuffer.Stop()

                            ' Slot 32 holds the service set aside when multi-audio was turned on,
                            ' and it is added back here. An LCN of "000" or "---" counts as none,
                            ' so only the PID is sent.
                            If SERVIZI_FLEX(32).LCN <> "000" And SERVIZI_FLEX(32).LCN <> "---" Then
                                ' The round trip through Int32 drops leading zeros, for example
                                ' PID "00105" becomes "105" and LCN "007" becomes "7".
                                SEND2FLEX("addserv " & CStr(Convert.ToInt32(SERVIZI_FLEX(32).PID)) & "," & CStr(Convert.ToInt32(SERVIZI_FLEX(32).LCN)), 80)
                            Else
                                SEND2FLEX("addserv " & CStr(Convert.ToInt32(SERVIZI_FLEX(32).PID)), 80)
                            End If
                            SEND2FLEX("runserv", 80)
                            SEND2FLEX("save", 80)
                            SEND2FLEX("servlist", 80)

                            ' The service list is re-read from the device before the table is
                            ' rebuilt, so the table reflects the device's state after the change.
                            LEGGI_SERVIZI_IN_FLEX()
                            Me.Cursor = Cursors.Default
                            FormDTS300_Wait.Close()

                            CREA_TABELLA2()
                        Else
                            MsgBox(TESTO_NONDISP, vbInformation, "")
                        End If
                    End If
                End If

                '-------------------------------------------------------------------------------------------
                '-------------------------------------------------------------------------------------------
                '-------------------------------------------------------------------------------------------

            Else
                If ConnectedDTS300V01 And nServ <> 0 Then

                    ' Multi-audio is added only after the user confirms the TESTO_AUDIOMPEG
                    ' prompt.
                    If MsgBox(TESTO_AUDIOMPEG, vbYesNo, "") = MsgBoxResult.Yes Then

                        Me.Cursor = Cursors.WaitCursor
                        FormDTS300_Wait.Show()

                        ' Waits again for SemaforoADV to clear before scanning.
                        While SemaforoADV
                            Application.DoEvents()
                        End While

                        '---------------------------------------------------------------------------------------------------
                        SEND2FLEX("netscan", 80)
                        ' The network scan results are sorted before the service list is requested
                        ' and read into SERVIZI_FLEX.
                        ORDINA_SERVIZI_TROVATI()
                        '---------------------------------------------------------------------------------------------------

                        'setto un timeout per EXIT

                        TimerTimeout.Interval = 30000

                        '------------------------------------------------------------------------------------------
                        SEND2FLEX("servlist", 80)
                        LEGGI_SERVIZI_IN_FLEX()

                        Me.Cursor = Cursors.Default
                        FormDTS300_Wait.Close()

                        ' The low-priority form chooses the service. Its choice is read from
                        ' LOWPRI_SERV once the form is hidden.
                        FormDTS300_LowPri.Show()
                        FormDTS300_LowPri.TextBoxHeader.Text = TESTO_MULTI
                        While FormDTS300_LowPri.Visible
                            Application.DoEvents()
                        End While

                        Me.Cursor = Cursors.WaitCursor
                        FormDTS300_Wait.Show()

                        '---- Da qui in poi lavora su serv secondi e killer


                        For indietro As Byte = 0 To 32
                            ' Scans slots 0 to 32 and acts only on the first service whose name
                            ' equals LOWPRI_SERV. That service is removed from its slot and
                            ' re-added under 127 with its PID, keeping its LCN when one is set
                            ' (otherwise 1000).
                            If SERVIZI_FLEX(indietro).NAME = LOWPRI_SERV Then

                                ' The PID is stored as a decimal string without leading zeros and
                                ' used in the commands below.
                                MultiLangServ = CStr(Convert.ToInt32(SERVIZI_FLEX(indietro).PID))

                                SEND2FLEX("addserv " & CStr(indietro) & ",0,1000,0", 80)    ' Rimuove servizio
                                If SERVIZI_FLEX(indietro).LCN <> "---" And SERVIZI_FLEX(indietro).LCN <> "000" Then
                                    SEND2FLEX("addserv 127," & MultiLangServ & "," & CStr(Convert.ToInt32(SERVIZI_FLEX(indietro).LCN)) & ",", 80)
                                Else
                                    SEND2FLEX("addserv 127," & MultiLangServ & ",1000,", 80)
                                End If
                                SEND2FLEX("runserv", 80)
                                SEND2FLEX("save", 80)
                                CREA_TABELLA2()

                                '---- Lavora su serv kiler: copia su secondi

                                SERVIZI_FLEX(32).NAME = SERVIZI_FLEX(indietro).NAME
                                SERVIZI_FLEX(32).LCN = SERVIZI_FLEX(indietro).LCN
                                SERVIZI_FLEX(32).PID = SERVIZI_FLEX(indietro).PID

                                ' These are the same empty markers ("-----", "---", "") that other
                                ' code compares against to detect an unused slot.
                                SERVIZI_FLEX(indietro).PID = "-----"
                                SERVIZI_FLEX(indietro).LCN = "---"
                                SERVIZI_FLEX(indietro).NAME = ""

                                Exit For
                            End If
                        Next indietro

                        Me.Cursor = Cursors.Default
                        FormDTS300_Wait.Close()

                        ' The LED turns green and LEDLANG is set even when no slot matched the
                        ' chosen name.
                        Me.PictureBoxLAN.Image = My.Resources.Resource1._1_Ledgreen
                        LEDLANG = True

                    End If

                End If
            End If
        End If

        '----------------------------------------------------

        SemaforoBuffer = False
        ' Shared resume for every path past the FPGA check.
        TimerBuffer.Start()

    End Sub


    ''' <summary>
    ''' Sends the private-specifier value only for a number from 0 to 65535. Out-of-range values
    ''' send nothing but still close the wait form and resume. Text that cannot be compared as a
    ''' number raises inside the inner Try and is reported as "ERROR pdsd".
    ''' </summary>
    Private Sub ButtonPDSD_Click(sender As Object, e As EventArgs) Handles ButtonPDSD.Click
        Dim appoggio As String = ""

        Try

            If ConnectedDTS300V01 Then

                SemaforoBuffer = True
                While SemaforoADV
                    Application.DoEvents()
                End While
                TimerBuffer.Stop()

                Me.Cursor = Cursors.WaitCursor
                FormDTS300_Wait.Show()

                Try
                    If TextBoxPDSD.Text >= 0 And TextBoxPDSD.Text <= 65535 Then

                        ' Any spelling of zero, such as "00", sends "privspec 0". Other values are
                        ' sent exactly as typed, followed by "save".
                        If TextBoxPDSD.Text = 0 Then
                            appoggio = "privspec 0"
                        Else
                            appoggio = "privspec " & TextBoxPDSD.Text
                        End If

                        SEND2FLEX(appoggio, 80)
                        SEND2FLEX("save", 80)
                    End If

                Catch ex As Exception
                    MsgBox("ERROR pdsd", vbInformation, "")

                    FormDTS300_Wait.Close()
                    Me.Cursor = Cursors.Default
                    SemaforoBuffer = False
                    TimerBuffer.Start()

                    Return
                End Try

                FormDTS300_Wait.Close()
                Me.Cursor = Cursors.Default
                SemaforoBuffer = False
                TimerBuffer.Start()
            Else
                MsgBox(TESTO_unconnected, vbInformation, "")

                Return
            End If

        Catch ex As Exception
            MsgBox("ERROR (1)", vbExclamation, "")
        End Try

    End Sub
End Class
