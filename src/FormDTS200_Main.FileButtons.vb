' Handles the main form's buttons: loading a '#'-delimited .dts configuration, opening the
' secondary forms, and saving the current configuration. The load handler fills the input and
' output controls from fixed field positions, then calls SET_TUNER. If STATODTS200.LOC reports
' lock, or the user confirms anyway, it sends the file's services to the device through
' INVIA_AL_FLEX. Most other buttons show a form and pump Application.DoEvents until that form
' hides. The save handler rebuilds STATODTS200.MODULAZ with the inverse of the load mapping before
' calling SALVA_FILE.
Imports System.IO.Ports
Imports System.IO
Imports System.Text

Partial Public Class FormDTS200_Main
    Inherits System.Windows.Forms.Form

#Region "Pulsanti"
    ''' <summary>
    ''' Runs only while DTSconnected is set; with no connection the button does nothing and shows no
    ''' message.
    ''' </summary>
    Private Sub PulsanteLOAD_EventoPulsantePremuto(ByVal sender As Object) Handles PulsanteLOAD.EventoPulsantePremuto

        If DTSconnected Then
            Dim MsgStr_unlock As String
            Dim n_servizio As String

            Try
                ' errore is cleared here and set to True in the Catch, so afterwards it tells
                ' whether this load failed.
                errore = False
                OpenFileDialog1.DefaultExt = "*.dts"
                OpenFileDialog1.Filter = "DTS Config (*.dts)|*.dts"
                If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim Reader As StreamReader
                    Reader = New StreamReader(OpenFileDialog1.FileName)
                    Dim contenuto As String = ""

                    contenuto = Reader.ReadToEnd
                    ' TestoSplit is a form-level field, so the parsed fields stay available to
                    ' other code. Field 0 must be "TMCONFIG", 2 is the IF frequency, 3
                    ' polarity/band letters, 4 the modulation code, 5 the symbol rate, 6 power,
                    ' 8–11 output settings and 14–44 services; a missing field throws and lands in
                    ' the Catch.
                    TestoSplit = Split(contenuto, "#")
                    Reader.Close()
                    Reader = Nothing

                    ' VERIFICO ORA DEL FILE
                    If TestoSplit(0) = "TMCONFIG" Then
                        '# Fin|frequenza I.F in Mhz |pol|
                        TextBox1IF.Text = Val(TestoSplit(2)) & " MHz"
                        ' Stores the text with its " MHz" suffix; Val keeps only the leading
                        ' number, so a field like "1250abc" gives "1250 MHz".
                        STATODTS200.FREQ1IF = TextBox1IF.Text

                        ' A first letter of "V" picks index 0; any other letter picks index 1.
                        If TestoSplit(3).Substring(0, 1) = "V" Then
                            ComboBoxPolIN.SelectedIndex = 0
                        Else
                            ComboBoxPolIN.SelectedIndex = 1
                        End If
                        ' A second letter of "L" turns 22 kHz OFF; anything else turns it ON.
                        If TestoSplit(3).Substring(1, 1) = "L" Then
                            ComboBox22KHZ.SelectedItem = "OFF"
                        Else
                            ComboBox22KHZ.SelectedItem = "ON"
                        End If
                        'serata|modulazione|telea
                        If (TestoSplit(5) <> "27500") And (TestoSplit(5) <> "22000") Then
                            ' Symbol rates other than 27500 and 22000 are added to the list once,
                            ' so that SelectedItem can match them.
                            If Not ComboBoxSRIN.Items.Contains(TestoSplit(5)) Then
                                ComboBoxSRIN.Items.Add(TestoSplit(5))
                            End If
                            ComboBoxSRIN.SelectedItem = TestoSplit(5)
                        Else
                            ComboBoxSRIN.SelectedItem = TestoSplit(5)
                        End If
                        '/// telea
                        If TestoSplit(6).Contains("0") Then
                            ' Any "0" anywhere in field 6 selects OFF.
                            ComboBoxTelealimIN.SelectedItem = "OFF"
                        Else
                            ComboBoxTelealimIN.SelectedItem = "ON"
                        End If
                        '/// modulazione
                        If Val(TestoSplit(4).Substring(1, 2)) >= 46 Then
                            ' Characters 1–2 of field 4 form a numeric code: 46 and up is DVB-S
                            ' with FEC index code−46, 12–45 is 8PSK with code−12, and below 12 is
                            ' QPSK with code−4. For example, "x13" gives 8PSK with FEC index 1.
                            ComboBoxStandardIN.SelectedItem = "DVB-S"
                            ComboBoxFECIN.SelectedIndex = Val(TestoSplit(4).Substring(1, 2)) - 46
                        ElseIf Val(TestoSplit(4).Substring(1, 2)) >= 12 Then
                            ComboBoxStandardIN.SelectedItem = "DVB-S2 (8PSK)"
                            ComboBoxFECIN.SelectedIndex = Val(TestoSplit(4).Substring(1, 2)) - 12
                        Else
                            ComboBoxStandardIN.SelectedItem = "DVB-S2 (QPSK)"
                            ComboBoxFECIN.SelectedIndex = Val(TestoSplit(4).Substring(1, 2)) - 4
                        End If
                        '8  8k 2k Num_carrier(2k/8k) 6 3 2k  

                        Select Case TestoSplit(8)
                            ' Values not listed in these Select blocks leave the current selection
                            ' unchanged.
                            Case "8" : ComboBoxCarrierOUT.SelectedItem = "8K"
                            Case "2" : ComboBoxCarrierOUT.SelectedItem = "2K"
                        End Select

                        '  MODULAZIONE(constellation) 4 16QAM 16 16QAM
                        Select Case TestoSplit(9)
                            Case "4" : ComboBoxConstOUT.SelectedItem = "QPSK"
                            Case "16" : ComboBoxConstOUT.SelectedItem = "16QAM"
                            Case "64" : ComboBoxConstOUT.SelectedItem = "64QAM"
                        End Select

                        ' FEC CODE(code rate)  12 12 12  34
                        Select Case TestoSplit(10)
                            Case "12" : ComboBoxFECOUT.SelectedItem = "1/2"
                            Case "23" : ComboBoxFECOUT.SelectedItem = "2/3"
                            Case "34" : ComboBoxFECOUT.SelectedItem = "3/4"
                            Case "56" : ComboBoxFECOUT.SelectedItem = "5/6"
                            Case "78" : ComboBoxFECOUT.SelectedItem = "7/8"
                        End Select
                        ' guard inteval
                        Select Case TestoSplit(11)
                            ' Single-digit guard values must carry a leading space; "4" without it
                            ' matches no case.
                            Case " 4" : ComboBoxTgOUT.SelectedItem = "1/4"
                            Case " 8" : ComboBoxTgOUT.SelectedItem = "1/8"
                            Case "16" : ComboBoxTgOUT.SelectedItem = "1/16"
                            Case "32" : ComboBoxTgOUT.SelectedItem = "1/32"
                        End Select

                        'SETTARE FREQUENZA INPUT SE LOC =1
                        SET_TUNER()
                        ' LOC is read only after tuning and the screen refresh, so the lock test
                        ' below reflects the newly applied settings.
                        AGGIORNA_MASCHERE_TUNER()

                        'QUANDO SI SETTA FREQ.INPUT PROVARE A SCANNARE. SE LO FA PASSARE ALLA COSTRUZIONE TABELLA
                        'SE  NON SCANNA CONTINUARE AD AGGIUNGERE SERIVIZ IPER FARLO SCANNARE
                        If STATODTS200.LOC = 1 Then 'se aggancia
                            'quello che segue è da fare dopo che ho settato il tuner(che mi aggancia :freqnzascanzione=freqmultiplex
                            AZZERA_SERVIZI_FLEX()
                            'BISOGNA FARLO SCANNARE SE CAMBIO STANDARD TRANSPONDER,PROGRAM DEL TUNER E PONDER FREQUENCE
                            NETSCAN()
' Reached either directly when locked or by the GoTo from the unlocked branch, so both paths send
' the same services.
Label21:
                            ' Reads 31 service entries from fields 14–44. Characters 0–4 are the
                            ' first number and characters 6–8 an optional second one. The
                            ' string-to-0 comparison converts the text to a number, so non-numeric
                            ' text throws into the Catch.
                            For n = 0 To 30
                                n_servizio = "#" & TestoSplit(14 + n) & "#"
                                If Not TestoSplit(14 + n).Substring(0, 5) = 0 Then
                                    If Not TestoSplit(14 + n).Substring(6, 3) = 0 Then
                                        ' For example, an entry starting "12345" with "067" at
                                        ' characters 6–8 sends "addserv 12345,067". If the second
                                        ' part is zero, only "addserv 12345" is sent.
                                        INVIA_AL_FLEX("addserv " & TestoSplit(14 + n).Substring(0, 5) & "," & TestoSplit(14 + n).Substring(6, 3))
                                    Else
                                        INVIA_AL_FLEX("addserv " & TestoSplit(14 + n).Substring(0, 5))

                                    End If
                                End If

                            Next
                            ' These follow the whole addserv loop. Services are then read back,
                            ' the table is rebuilt and the bitrate is refreshed, in that order.
                            INVIA_AL_FLEX("runserv")  'Start encoding services
                            INVIA_AL_FLEX("remux 1")
                            LEGGI_SERVIZI_FLEX()

                            'COSTRUISCE LA TABELLINA
                            CREA_TABELLA()
                            LEGGI_BITRATE_FLEX()
                        Else
                            ' Without lock, the service count and table are cleared and the power
                            ' and C/N boxes are repainted. The bitrate is still read before asking
                            ' the user.
                            nServ = 0
                            AzzeraTabella()
                            PictureBoxPowerIN.Invalidate()
                            PictureBoxCNIN.Invalidate()

                            LEGGI_BITRATE_FLEX()


                            Select Case language
                                Case "ITA" : MsgStr_unlock = "SEGNALE NON AGGANCIATO.AGGIUNGERE SERVIZI UGUALMENTE?"
                                Case Else : MsgStr_unlock = "UNLOCKED SIGNAL. ADD SERVICES ANYMORE?"
                            End Select


                            ' Yes jumps back to the service loop and adds the services without
                            ' lock; No ends the handler with the table empty.
                            If (MsgBox(MsgStr_unlock, vbYesNo, "ERROR") = MsgBoxResult.Yes) Then
                                GoTo Label21
                            End If

                        End If
                    Else
                        Select Case language
                            Case "ITA" : MsgBox("FILE NON VALIDO")
                            Case Else : MsgBox("NOT A VALID FILE")

                        End Select

                    End If

                End If

            Catch ex As Exception
                Select Case language
                    ' Parse errors in the file are reported here too, as communication error 14.
                    Case "ITA" : MsgBox("ERRORE DI COMUNICAZIONE (14)")
                    Case Else : MsgBox("COMMUNICATION ERROR (14)")
                End Select

                errore = True
            End Try

        End If
    End Sub


    ''' <summary>
    ''' Opens the firmware update form only when connected. The main form stays disabled while that
    ''' form is visible.
    ''' </summary>
    Private Sub PulsanteUpdateFW_EventoPulsantePremuto(ByVal sender As Object) Handles PulsanteUpdateFW.EventoPulsantePremuto
        Try
            If DTSconnected Then

                FormDTS200_UpdateUC.Show()
                While FormDTS200_UpdateUC.Visible
                    ' The loop keeps the main form disabled and processes messages, so the update
                    ' form stays responsive. Control returns only after that form hides.
                    Me.Enabled = False
                    Application.DoEvents()
                End While
                Me.Enabled = True

            End If
        Catch ex As Exception
            Select Case language
                Case "ITA" : MsgBox("ERRORE NON SUPPORTATO", MsgBoxStyle.Exclamation, "ERRORE")
                Case Else : MsgBox("NOT SUPPORTED ERROR", MsgBoxStyle.Exclamation, "ERROR")
            End Select
        End Try
    End Sub

    ''' <summary>
    ''' Same blocking pattern as the update button, but it shows a "not connected" message when
    ''' there is no connection.
    ''' </summary>
    Private Sub PulsanteAdvanced_EventoPulsantePremuto(ByVal sender As Object) Handles PulsanteAdvanced.EventoPulsantePremuto

        errore = False
        ' Porta avanti il programma
        If DTSconnected Then

            FormDTS200_Advanced.Show()
            While FormDTS200_Advanced.Visible
                Me.Enabled = False
                Application.DoEvents()
            End While
            Me.Enabled = True
        Else
            Select Case language
                Case "ITA" : MsgBox("NON CONNESSO", MsgBoxStyle.Exclamation, "ERRORE")
                Case Else : MsgBox("NOT CONNECTED", MsgBoxStyle.Exclamation, "ERROR")
            End Select
        End If

    End Sub

    Private Sub PulsanteTabCH_EventoPulsantePremuto(ByVal sender As Object) Handles PulsanteTabCH.EventoPulsantePremuto
        ' Opened without blocking and without checking the connection.
        FormDTS200_Tabella.Show()
    End Sub

    ' Questo pulsante permette di stampare il file
    Private Sub PulsantePrint_EventoPulsantePremuto(ByVal sender As Object) Handles PulsantePrint.EventoPulsantePremuto

        ' Shown regardless of connection state, with the main form disabled until the print form
        ' hides.
        FormDTS200_Print.Show()
        While FormDTS200_Print.Visible
            Me.Enabled = False
            Application.DoEvents()
        End While
        Me.Enabled = True

    End Sub


    ' Questo pulsante permette di salvare il file
    Private Sub PulsanteMANCFG_EventoPulsantePremuto(ByVal sender As Object) Handles PulsanteMANCFG.EventoPulsantePremuto

        ' A non-empty IF box is the only precondition for saving; it is filled by loading a file.
        If Not TextBox1IF.Text = "" Then
            ' Saving happens only if semaforoSALVA is True once the MANCFG form has hidden.
            semaforoSALVA = False
            ' The main form is hidden rather than disabled while MANCFG is open.
            Me.Visible = False
            FormDTS200_MANCFG.Show()
            While FormDTS200_MANCFG.Visible
                Application.DoEvents()
            End While
            Me.Visible = True
            If semaforoSALVA Then
                Select Case ComboBoxStandardIN.SelectedIndex
                    Case 0 : STATODTS200.MODULAZ = 46
                    Case 1 : STATODTS200.MODULAZ = 4
                    Case 2 : STATODTS200.MODULAZ = 12
                End Select
                ' Inverse of the load decoding: DVB-S gives 46, index 1 gives 4 and index 2 gives
                ' 12, plus the FEC index. For example, standard index 2 with FEC index 1 stores
                ' 13, which loads back as 8PSK with FEC index 1.
                STATODTS200.MODULAZ = STATODTS200.MODULAZ + ComboBoxFECIN.SelectedIndex  ' prelevare dalle boxes 
                ' SALVA_FILE runs only after MODULAZ has been updated, so the saved file reflects
                ' the current boxes.
                SALVA_FILE()
            End If
        Else
            Select Case language
                Case "ITA" : MsgBox("IMPOSTARE FREQUENZA.", MsgBoxStyle.Exclamation)
                Case Else : MsgBox("SET FREQUENCY FIRST.", MsgBoxStyle.Exclamation)
            End Select

        End If
    End Sub
#End Region

End Class
