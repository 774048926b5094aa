' Sends the device configuration over the serial port when the Write button is pressed, and swaps
' the main form for the print form when Print is pressed. The write handler first asks the user to
' confirm 'PC-P' mode, then has AggiornaValoriAT50 pack the form's controls into the shared Record
' array. It then sends "Zp" until the device answers 'p', reads 42 more bytes, and sends "Z"
' followed by each of the 43 Record bytes, waiting for one reply byte after each. The wait form
' shows progress, and the Finally block closes it and the port whatever the outcome.
Partial Public Class FormAT50_Main
    Inherits System.Windows.Forms.Form


    Private Sub PulsanteWRITE_EventoPulsantePremuto(ByVal sender As System.Object) Handles _
        PulsanteWRITE.EventoPulsantePremuto
        Dim MsgStart As String
        Dim Ok As Byte
        ' Variables
        Dim s As Byte

        ' With no serial ports on the machine, only a message in the current language is shown and
        ' nothing else runs.
        If My.Computer.Ports.SerialPortNames.Count <= 0 Then
            Select Case language
                Case "ITA"
                    MsgBox("NESSUNA PORTA COM.", vbInformation, "ERRORE")
                Case "FRA"
                    MsgBox("AUCUNE PORTE COM.", vbExclamation, "ERREUR")
                Case Else
                    MsgBox("NO COM PORT.", vbInformation, "ERROR")
            End Select
        Else
            Try

                Select Case language
                    Case "ITA"
                        ' These footer texts are replaced with the "writing" texts once the user
                        ' confirms the prompt below.
                        FormAT50_WaitCOM.TextBoxHeader.Text = "ATTENDERE"
                        FormAT50_WaitCOM.TextBoxFoot.Text = "LETTURA CONFIGURAZIONE"
                        MsgStart = "PER EVITARE DANNI AL DISPOSITIVO ASSICURARSI DI AVERE MESSO IL DISPOSITIVO IN MODALITA' 'PC-P'."
                    Case "FRA"
                        FormAT50_WaitCOM.TextBoxHeader.Text = "ATTENDRE"
                        FormAT50_WaitCOM.TextBoxFoot.Text = "LECTURE DE LA CONFIGURATION"
                        MsgStart = "POUR EVITER D'ENDOMMAGER LA CENTRALE, ASSUREZ-VOUS DE VISUALISER 'PC-P'."
                    Case Else
                        FormAT50_WaitCOM.TextBoxHeader.Text = "PLEASE WAIT"
                        FormAT50_WaitCOM.TextBoxFoot.Text = "READING CONFIGURATION"
                        MsgStart = "TO AVOID DAMAGES, PUT THE DEVICE IN 'PC-P' MODE."
                End Select

                ' Cancelling the prompt skips the whole transfer, but the Finally block still runs
                ' and closes Porta232.
                If MsgBox(MsgStart, MsgBoxStyle.OkCancel, "") = MsgBoxResult.Ok Then
                    Select Case language
                        Case "ITA"
                            FormAT50_WaitCOM.TextBoxHeader.Text = "ATTENDERE"
                            FormAT50_WaitCOM.TextBoxFoot.Text = "SCRITTURA CONFIGURAZIONE"
                        Case "FRA"
                            FormAT50_WaitCOM.TextBoxHeader.Text = "ATTENDRE"
                            FormAT50_WaitCOM.TextBoxFoot.Text = "ECRITURE DE LA CONFIGURATION"
                        Case Else
                            FormAT50_WaitCOM.TextBoxHeader.Text = "PLEASE WAIT"
                            FormAT50_WaitCOM.TextBoxFoot.Text = "WRITING CONFIGURATION"
                    End Select
                    FormAT50_WaitCOM.ProgressBarWait.Value = 0
                    FormAT50_WaitCOM.ProgressBarWait.RightToLeftLayout = False

                    ' Only these two VERSIONE values get a different picture on the wait form.
                    If VERSIONE = "VALDANEX" Or VERSIONE = "VELMENEX" Then
                        FormAT50_WaitCOM.PictureBoxA.Image = My.Resources.AT50traspNoID3
                    End If

                    Dim DATI(0 To 45) As Byte

                    ' The wait form is shown and DoEvents lets it paint before the thread blocks
                    ' in the sleep and the serial reads below.
                    FormAT50_WaitCOM.Show()
                    TextBoxFOOT.Text = "WRITING"
                    Me.Cursor = Cursors.WaitCursor
                    Application.DoEvents()
                    ' WRITE CONFIGURATION

                    Threading.Thread.Sleep(1000)

                    ' Preparazione valori da scrivere da configurazione
                    AggiornaValoriAT50()

                    ' Record must already be filled by AggiornaValoriAT50 before this point,
                    ' because the send loop below only reads it.
                    SetSerial()

                    s = 0
                    ' Handshake: s counts retries, so a failed reply at s = 0, 1 and 2 retries
                    ' after 500 ms, and a fourth failure at s = 3 leaves the loop. That gives four
                    ' attempts at most.
                    Do
                        Porta232.Write("Zp")

                        ' If the port's read timeout elapses, ReadByte throws TimeoutException,
                        ' which goes to the "no reply" handler below.
                        DATI(0) = Porta232.ReadByte

                        If DATI(0) = Asc("p"c) Then
                            ' A 'p' reply jumps over the failure message to the data read at
                            ' LOADOK.
                            GoTo LOADOK
                        Else 'FORZO IL RESTART COMUNICAZIONE
                            If s >= 3 Then Exit Do
                            s += 1
                            Threading.Thread.Sleep(500)
                        End If

                    Loop

                    ' This point is reached only when all four handshake attempts got a byte other
                    ' than 'p'.
                    FormAT50_WaitCOM.Close()

                    Select Case language
                        Case "ITA"
                            MsgBox("DATI NON VALIDI. RIPROVARE.", MsgBoxStyle.Exclamation, "Connessione Fallita")
                        Case "FRA"
                            MsgBox("DONNEES NON VALIDES. EPROUVER UNE AUTRE FOIS.", MsgBoxStyle.Exclamation, "Erreur de connexion")
                        Case Else
                            MsgBox("NO VALID DATA. TRY AGAIN.", MsgBoxStyle.Exclamation, "Connection Failure")
                    End Select
                    Exit Sub
LOADOK:

                    ' Reads the 42 bytes that follow the 'p' reply, filling DATI(1) to DATI(42).
                    For z = 1 To 42
                        DATI(z) = Porta232.ReadByte

                    Next

                    Application.DoEvents()

                    ' "Z" is sent once, and then the 43 Record bytes, indices 0 to 42, follow one
                    ' at a time.
                    Porta232.Write("Z")
                    For n = 0 To 42
                        'COMANDO SCRITTURA SU EPROM
                        Porta232.Write(Chr(Record(n)))
                        ' After each byte, one reply byte is read before the next byte is sent.
                        ' The progress bar advances by one per byte, 43 steps in all.
                        Ok = Porta232.ReadByte
                        FormAT50_WaitCOM.ProgressBarWait.Value += 1
                        Application.DoEvents()
                        ' Any reply that fails this test ends the loop, so the remaining Record
                        ' bytes are not sent.
                        If Ok = Convert.ToString(Record(n)) And Ok = Convert.ToByte(Chr(Record(n))) Then
                            Continue For
                        Else
                            FormAT50_WaitCOM.Close()
                            Select Case language
                                Case "ITA"
                                    MsgBox("ERRORE DI COMUNICAZIONE." & vbNewLine & "SPEGNERE E RIACCENDERE IL DISPOSITIVO." & vbNewLine, MsgBoxStyle.Exclamation, "Connessione Fallita")
                                Case "FRA"
                                    MsgBox("ERREUR DE COMUNICATION." & vbNewLine & "DEBRANCHEE ET RECONNECTER LA CENTRALE." & vbNewLine, MsgBoxStyle.Exclamation, "Erreur de connexion")
                                Case Else
                                    MsgBox("COMUNICATION ERROR." & vbNewLine & "TURN OFF AND ON THE DEVICE." & vbNewLine, MsgBoxStyle.Exclamation, "Connection Failure")
                            End Select
                            ' Leaves the send loop after the error message. The Finally block
                            ' still closes the port and restores the cursor.
                            Exit For
                        End If
                    Next

                End If
            Catch ex As TimeoutException
                ' A ReadByte timeout during the handshake, the 42-byte read or the send loop lands
                ' here.
                FormAT50_WaitCOM.Close()
                Select Case language
                    Case "ITA"
                        MsgBox("NESSUNA RISPOSTA." & vbNewLine & vbNewLine &
                               "1) ASSICURARSI DI AVER SELEZIONATO LA GIUSTA COM PORT." & vbNewLine &
                               "2) SE SI,ASSICURARSI DI ESSERE IN MODALITA' 'PC-P'." & vbNewLine &
                               "3) SE NON IN 'PC-P',SPEGNERE E RIACCENDERE LA CENTRALE." & vbNewLine &
                               "4) RIPETERE LA PROCEDURA METTENDO LA CENTRALE IN 'PC-P'.", MsgBoxStyle.Exclamation, "Connessione Fallita")
                    Case "FRA"
                        MsgBox("PAS DE REPONSE." & vbNewLine & vbNewLine &
                               "1) ASSUREZ-VOUS D'AVOIR SELECTIONNE LA CORRECTE PORTE COM." & vbNewLine &
                               "2) SI OUI, ASSUREZ-VOUS D'ETRE EN MODALITE 'PC-P'" & vbNewLine &
                               "3) SI NON EN 'PC-P', DEBRANCHER ET RECONNECTER LA CENTRALE." & vbNewLine &
                               "4) REPETER LA PROCEDURE AVEC LA CENTRALE EN MODALITE 'PC-P'.", MsgBoxStyle.Exclamation, "Erreur de connexion")
                    Case Else
                        MsgBox("NO REPLY." & vbNewLine & vbNewLine &
                               "1) ASSURE YOURSELF TO HAVE SELECTED THE RIGHT COM PORT." & vbNewLine &
                               "2) IF YES, ASSURE YOURSELF TO BE IN 'PC-P' MODE." & vbNewLine &
                               "3) IF NOT IN 'PC-P', TURN OFF AND ON THE DEVICE." & vbNewLine &
                               "4) REPEAT THE PROCEDURE ENABLING THE 'PC-P' MODE.", MsgBoxStyle.Exclamation, "Connection Failure")
                End Select
            Catch ex As Exception
                ' Any other failure, including conversion errors raised in AggiornaValoriAT50, is
                ' shown with its own message text.
                FormAT50_WaitCOM.Close()
                Select Case language
                    Case "ITA"
                        MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Connessione Fallita")
                    Case "FRA"
                        MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Erreur de connexion")
                    Case Else
                        MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Connection Failure")
                End Select

            Finally


                ' Closing the wait form is wrapped so that an error here cannot stop the port
                ' close and the cursor reset below.
                Try
                    FormAT50_WaitCOM.Close()

                Catch ex As Exception

                End Try


                Porta232.Close()

                TextBoxFOOT.Text = ""
                Me.Cursor = Cursors.Default
                Application.DoEvents()

            End Try

        End If

    End Sub


    ''' <summary>
    ''' Fills Record(0) to Record(42) from the form: the header, the two combo indices, six supply
    ''' flags, ten channel pairs, ten gains and four auto values. These are the 43 bytes the write
    ''' loop sends.
    ''' </summary>
    Public Sub AggiornaValoriAT50()

        ' Preparazione valori da scrivere da configurazione

        Dim CONTROLLOINTAT50() As Object = {ControlloIN1, ControlloIN2, ControlloIN3, ControlloIN4, ControlloINB3, ControlloINB1}


        ' The ten panel controls are listed in channel order, so channel n lands at Record(9 +
        ' 2n), Record(10 + 2n) and Record(29 + n).
        Dim CONTROLLOPANELTAT50() As Object = {ControlloPanelCH1, ControlloPanelCH2, ControlloPanelCH3, ControlloPanelCH4,
                                               ControlloPanelCH5, ControlloPanelCH6, ControlloPanelCH7, ControlloPanelCH8, ControlloPanelCH9, ControlloPanelCH10}

        ' The selected items of these four controls become Record(39) to Record(42), in the order
        ' listed here.
        Dim CONTROLLOAUTOAT50() As Object = {DomainUpDownU4, DomainUpDownINTERS, DomainUpDownB3, DomainUpDownB1}
        Record(0) = 80 ' HEADER
        ' SelectedIndex is zero-based, so the first entry is stored as 1.
        Record(1) = ComboBoxCONFIG.SelectedIndex + 1 ' C1...C5
        Record(2) = ComboBoxTeleAlim.SelectedIndex    'ALIM TELESORV

        ' Inputs map to Record(3) to Record(8), holding 1 when SUPPLYON is true and 0 otherwise.
        For n = 0 To 5
            If CONTROLLOINTAT50(n).SUPPLYON = False Then
                Record(3 + n) = &H0     ' ALIM TELEALIM
            Else
                Record(3 + n) = &H1     ' ALIM TELESORV

            End If

        Next


        For n = 0 To 9
            ' An "OFF" channel stores &H47 in both of its bytes. For example, n = 3 writes
            ' Record(15) and Record(16).
            If CONTROLLOPANELTAT50(n).tbch = "OFF" Then
                Record(9 + (2 * n)) = &H47   ' CODIFICA CACCIA
                Record(9 + (2 * n) + 1) = &H47

            Else
                Dim PrimaVoce As String = CONTROLLOPANELTAT50(n).TBCH.ToString
                Dim Stringa() As String
                ' The text is split on "-", giving two numbers. For example, "5-7" stores 5 and
                ' then 7.
                Stringa = PrimaVoce.Split("-")

                Record(9 + (2 * n)) = Convert.ToByte(Stringa(0))

                ' When both halves match, as in "5-5", the second byte is &H47 instead of the
                ' repeated number.
                If stringa(0) = stringa(1) Then
                    Record(9 + (2 * n) + 1) = &H47
                Else
                    Record(9 + (2 * n) + 1) = Convert.ToByte(Stringa(1))
                End If
            End If

            ' An "OFF" gain stores &H1F. Otherwise both "-" and "dB" are removed, so "-12dB"
            ' becomes the byte 12.
            If CONTROLLOPANELTAT50(n).GBAT = "OFF" Then
                Record(29 + n) = &H1F   ' CODIFICA CACCIA
            Else
                Dim STRVALORE As String = CONTROLLOPANELTAT50(n).GBAT.ToString.Replace("-", "")
                STRVALORE = STRVALORE.Replace("dB", "")
                Record(29 + n) = Convert.ToByte(STRVALORE)
            End If

        Next

        For n = 0 To 3
            ' Same stripping as the gains above: a selected item such as "-6dB" becomes 6. Any
            ' text that is not a number 0 to 255 makes Convert.ToByte throw.
            Dim STRVALORE As String = CONTROLLOAUTOAT50(n).selecteditem.ToString.Replace("-", "")
            STRVALORE = STRVALORE.Replace("dB", "")
            Record(39 + n) = Convert.ToByte(STRVALORE)
        Next

    End Sub

    Private Sub PulsantePRINT_EventoPulsantePremuto(ByVal sender As System.Object) Handles PulsantePRINT.EventoPulsantePremuto

        ' The main form stays hidden while the print form is open. The loop pumps messages until
        ' the print form is no longer visible, and then the main form is shown again.
        Me.Visible = False

        FormPrint.Show()
        Do Until FormPrint.Visible = False
            Application.DoEvents()
        Loop
        Me.Visible = True

    End Sub

End Class
