' Reads a configuration block from a device over a serial port, shows it on the form's controls,
' and flags channel panels whose ranges overlap. The read handler opens the port through SetSerial
' and sends "Zp". Once the reply starts with "p", it fills the shared Record array with 43 bytes.
' AggiornaValoriMaschera decodes Record into the controls and into ElencoCFG, three bytes per
' channel. ControllaOverlap expands each channel's range from ElencoCFG and marks clashing
' channels in blinkCella, which TimerBlink_Tick then toggles on screen.
Imports System.IO.Ports
Partial Public Class FormAT50_Main
    Inherits System.Windows.Forms.Form

    Private Sub ControllaOverlap()
        Dim i, iin, k, kin As Byte
        Dim ultima, primai As Byte
        ' Ten channels with up to seven expanded values each; slots left at zero are skipped later
        ' by the greater-than-20 test.
        Dim overArray(9, 6) As Byte
        For riga As Byte = 0 To 9
            blinkCella(riga) = False
            ' The timer is stopped only while blink is False, when the last tick has already
            ' cleared every overlap flag; if it keeps running, its next tick clears them.
            If blink = False Then TimerBlink.Stop()
        Next
        For i = 0 To 9
            If ElencoCFG(3 * i) <> VOFF Then
                primai = ElencoCFG(3 * i)
                ultima = ElencoCFG(3 * i + 1)
                If ultima <> VOFF Then
                    ' Counts the channels in the inclusive range, e.g. start 21 and end 23 give 3
                    ' entries: 21, 22, 23.
                    iin = ultima - primai + 1
                Else
                    ' An end of VOFF means the channel covers only its start value.
                    iin = 1
                End If
                For j As Byte = 0 To iin - 1
                    overArray(i, j) = primai + j
                Next
            End If
        Next
        For i = 0 To 9
            For k = 0 To 9
                For iin = 0 To 6
                    For kin = 0 To 6
                        ' Two different channels sharing any expanded value above 20 that is not
                        ' VOFF are both marked, e.g. 21-23 and 23-25 clash on 23.
                        If ((overArray(i, iin) = overArray(k, kin)) And (i <> k)) And (overArray(i, iin) > 20) And (overArray(i, iin) <> VOFF) Then
                            blinkCella(i) = True
                            blinkCella(k) = True
                            ' Calling Start on an already running timer keeps it running, so
                            ' repeated matches need no check.
                            TimerBlink.Start()
                        End If
                    Next
                Next
            Next
        Next
    End Sub
    Private Sub TimerBlink_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerBlink.Tick
        Dim controlCH() As Object = {ControlloPanelCH1, ControlloPanelCH2, ControlloPanelCH3, ControlloPanelCH4, ControlloPanelCH5, ControlloPanelCH6, ControlloPanelCH7, ControlloPanelCH8, ControlloPanelCH9, ControlloPanelCH10}
        ' Each tick flips the phase, so marked panels alternate between showing and hiding the
        ' overlap state.
        blink = Not blink
        Dim i As Byte
        If blink = True Then
            For i = 0 To 9
                If blinkCella(i) = True Then
                    controlCH(i).overlap = True
                End If
            Next
        Else
            For i = 0 To 9
                ' The off phase clears every panel, including any marked by an earlier check that
                ' no longer clashes.
                controlCH(i).overlap = False
            Next
        End If

    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim cfg As String = ""

        For n = 0 To 9
            ' One line per channel with its start, end and attenuation bytes, joined by dashes.
            cfg = cfg + ElencoCFG(n * 3).ToString + "-" + ElencoCFG(n * 3 + 1).ToString + "-" + ElencoCFG(n * 3 + 2).ToString + vbCrLf
        Next
        MsgBox(cfg)
    End Sub
    Public Sub SetSerial()
        ' With "NOCOM" selected, the port is neither configured nor opened, so the later Write
        ' fails and the general Catch shows its message.
        If ComboBoxCOM.SelectedItem <> "NOCOM" Then
            With Porta232
                .PortName = ComboBoxCOM.SelectedItem
                .BaudRate = 9600
                .Parity = IO.Ports.Parity.None
                .DataBits = 8
                .StopBits = IO.Ports.StopBits.One
                .ReadTimeout = 1000
                .WriteTimeout = 1000
            End With
            ' Closing before Open lets the port be reopened with the settings just applied.
            If Porta232.IsOpen Then Porta232.Close()
            Porta232.Open()
        End If
    End Sub
    Private Sub PulsanteREAD_EventoPulsantePremuto(ByVal sender As Object) Handles PulsanteREAD.EventoPulsantePremuto
        Dim avviso As String

        ' With no serial ports on the machine, the read is skipped and only the "no COM port"
        ' message is shown.
        If My.Computer.Ports.SerialPortNames.Count > 0 Then
            Try
                Select Case language
                Case "ITA"
                    FormAT50_WaitCOM.TextBoxHeader.Text = "ATTENDERE"
                    FormAT50_WaitCOM.TextBoxFoot.Text = "LETTURA CONFIGURAZIONE"
                    avviso = "PER EVITARE DANNI AL DISPOSITIVO ASSICURARSI DI AVERE MESSO IL DISPOSITIVO IN MODALITA' 'PC-P'."
                Case "FRA"
                    FormAT50_WaitCOM.TextBoxHeader.Text = "ATTENDRE"
                    FormAT50_WaitCOM.TextBoxFoot.Text = "LECTURE DE LA CONFIGURATION"
                    avviso = "POUR EVITER D'ENDOMMAGER LA CENTRALE, ASSUREZ-VOUS DE VISUALISER 'PC-P'."
                Case Else
                    FormAT50_WaitCOM.TextBoxHeader.Text = "PLEASE WAIT"
                    FormAT50_WaitCOM.TextBoxFoot.Text = "READING CONFIGURATION"
                    avviso = "TO AVOID DAMAGES, PUT THE DEVICE IN 'PC-P' MODE."
                End Select
                ' Cancel skips the whole exchange; the Finally block still runs.
                If MsgBox(avviso, MsgBoxStyle.OkCancel, "") = MsgBoxResult.Ok Then
                    FormAT50_WaitCOM.ProgressBarWait.Value = 0
                    FormAT50_WaitCOM.ProgressBarWait.RightToLeftLayout = True
                    If VERSIONE = "VALDANEX" Or VERSIONE = "VELMENEX" Or VERSIONE = "ELROVIK" Then FormAT50_WaitCOM.PictureBoxA.Image = My.Resources.AT50traspNoID3
                    Application.DoEvents()
                    FormAT50_WaitCOM.Show()
                    TextBoxFOOT.Text = "READING..."
                    Me.Cursor = Cursors.WaitCursor
                    Application.DoEvents()
                    Threading.Thread.Sleep(1000)
                    SetSerial()
                    Dim tentativi As Byte = 0
                    ' Each failed attempt raises tentativi by one, so up to four requests are sent
                    ' 500 ms apart before giving up.
                    Do
                        Porta232.Write("Zp")
                        ' ReadByte waits up to the 1000 ms ReadTimeout set in SetSerial, then
                        ' raises the TimeoutException handled below.
                        Record(0) = Porta232.ReadByte
                        If Record(0) = Asc("p") Then
                            ' Bytes 1 to 42 follow the echoed "p", giving the 43-byte Record
                            ' layout that AggiornaValoriMaschera decodes.
                            For z = 1 To 42
                                Record(z) = Porta232.ReadByte
                                FormAT50_WaitCOM.ProgressBarWait.Value += 1
                                Application.DoEvents()
                            Next z
                            ' Decoding happens only after the whole block has arrived.
                            AggiornaValoriMaschera()
                            FormAT50_WaitCOM.Close()
                            Application.DoEvents()
                            Exit Do
                        Else
                            ' A first byte other than "p" counts as a bad reply, not a timeout.
                            If tentativi >= 3 Then
                                FormAT50_WaitCOM.Close()
                                Select Case language
                                Case "ITA"
                                    MsgBox("DATI NON VALIDI. RIPROVARE.", MsgBoxStyle.Exclamation, "Connessione Fallita")
                                Case "FRA"
                                    MsgBox("DONNEES NON VALIDES. ", MsgBoxStyle.Exclamation, "Erreur de connexion")
                                Case Else
                                    MsgBox("NO VALID DATA. TRY AGAIN.", MsgBoxStyle.Exclamation, "Connection Failure")
                                End Select
                                Exit Do
                            Else
                                tentativi += 1
                                Threading.Thread.Sleep(500)
                            End If
                        End If
                    Loop
                End If
            Catch ex As TimeoutException
                ' A timeout usually means no device answered, so the message lists setup steps
                ' instead of the exception text.
                FormAT50_WaitCOM.Close()
                Select Case language
                Case "ITA"
                    MsgBox("NESSUNA RISPOSTA." & vbCrLf & vbCrLf & "1) ASSICURARSI DI AVER SELEZIONATO LA GIUSTA COM PORT." & vbCrLf & "2) SE SI,ASSICURARSI DI ESSERE IN MODALITA' 'PC-P'." & vbCrLf & "3) SE NON IN 'PC-P',SPEGNERE E RIACCENDERE LA CENTRALE." & vbCrLf & "4) RIPETERE LA PROCEDURA METTENDO LA CENTRALE IN 'PC-P'.", MsgBoxStyle.Exclamation, "Connessione Fallita")
                Case "FRA"
                    MsgBox("PAS DE REPONSE." & vbCrLf & vbCrLf & "1) ASSUREZ-VOUS D'AVOIR SELECTIONNE LA CORRECTE PORTE COM." & vbCrLf & "2) SI OUI, ASSUREZ-VOUS D'ETRE EN MODALITE 'PC-P'" & vbCrLf & "3) SI NON EN 'PC-P', DEBRANCHER ET RECONNECTER LA CENTRALE." & vbCrLf & "4) REPETER LA PROCEDURE AVEC LA CENTRALE EN MODALITE 'PC-P'.", MsgBoxStyle.Exclamation, "Erreur de connexion")
                Case Else
                    MsgBox("NO REPLY." & vbCrLf & vbCrLf & "1) ASSURE YOURSELF TO HAVE SELECTED THE RIGHT COM PORT." & vbCrLf & "2) IF YES, ASSURE YOURSELF TO BE IN 'PC-P' MODE." & vbCrLf & "3) IF NOT IN 'PC-P', TURN OFF AND ON THE DEVICE." & vbCrLf & "4) REPEAT THE PROCEDURE ENABLING THE 'PC-P' MODE.", MsgBoxStyle.Exclamation, "Connection Failure")
                End Select
            Catch ex As Exception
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
                ' This runs on every path, including Cancel and timeout, so the port and cursor
                ' are always restored. Messages are shown by the Catch blocks above.
                Porta232.Close()
                TextBoxFOOT.Text = ""
                Me.Cursor = Cursors.Default
                Application.DoEvents()
            End Try
        Else
            Select Case language
            Case "ITA"
                MsgBox("NESSUNA PORTA COM.", MsgBoxStyle.Information, "ERRORE")
            Case "FRA"
                MsgBox("AUCUNE PORTE COM.", MsgBoxStyle.Exclamation, "ERREUR")
            Case Else
                MsgBox("NO COM PORT.", MsgBoxStyle.Information, "ERROR")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Decodes Record by position: 1 holds the configuration as a one-based index, 2 the supply
    ''' setting, 3-8 the six on/off states, 9-28 ten start/end pairs, 29-38 ten channel
    ''' attenuations, and 39-42 four sensor attenuations.
    ''' </summary>
    Public Sub AggiornaValoriMaschera()
        Dim controlCF() As Object = {ControlloIN1, ControlloIN2, ControlloIN3, ControlloIN4, ControlloINB3, ControlloINB1} '0-3:U1-U4 4:U5 B3CIS 5:B1CIS
        Dim controlCH() As Object = {ControlloPanelCH1, ControlloPanelCH2, ControlloPanelCH3, ControlloPanelCH4, ControlloPanelCH5, ControlloPanelCH6, ControlloPanelCH7, ControlloPanelCH8, ControlloPanelCH9, ControlloPanelCH10}
        Dim controlCB() As Object = {DomainUpDownU4, DomainUpDownINTERS, DomainUpDownB3, DomainUpDownB1} '0-1:U1-U2 1:U3 2:U4B3 3:U4B1

        'configurazione canali
        ComboBoxCONFIG.SelectedIndex = Record(1) - 1
        ComboBoxTeleAlim.SelectedIndex = Record(2)
        'stato canali teleallarmi
        For n = 0 To 5
            ' Zero means off and shows the grey LED; any other value means on and shows the green
            ' one.
            If Record(3 + n) = 0 Then
                controlCF(n).SUPPLYON = False
                controlCF(n).SFONDO_IMG = My.Resources.Resource1._1_ledgrey
            Else
                controlCF(n).SUPPLYON = True
                controlCF(n).SFONDO_IMG = My.Resources.Resource1._1_Ledgreen
            End If
        Next
        'range canali teleallarmi
        For n = 0 To 9
            ' ElencoCFG keeps the raw bytes so ControllaOverlap can rebuild the ranges without
            ' rereading the device.
            ElencoCFG(3 * n) = Record(9 + 2 * n)
            ElencoCFG(3 * n + 1) = Record(9 + 2 * n + 1)
            ElencoCFG(3 * n + 2) = Record(29 + n)
            ' A start byte equal to "G" disables the channel; an end byte of "G" alone shows the
            ' start value on both sides of the dash.
            If Record(9 + 2 * n) = Asc("G") Then
                controlCH(n).TBCH = "OFF"
            ElseIf Record(9 + 2 * n + 1) = Asc("G") Then
                controlCH(n).TBCH = Record(9 + 2 * n) & "-" & Record(9 + 2 * n)
            Else
                controlCH(n).TBCH = Record(9 + 2 * n) & "-" & Record(9 + 2 * n + 1)
            End If

            ' 31 marks the attenuation as off; any other value n is shown as "-ndB", e.g. 6
            ' becomes "-6dB".
            If Record(29 + n) = 31 Then
                controlCH(n).GBAT = "OFF"
            Else
                controlCH(n).GBAT = "-" & Record(29 + n) & "dB"
                ' Removes the minus so zero reads "0dB" instead of "-0dB".
                If Record(29 + n) = 0 Then controlCH(n).GBAT = controlCH(n).GBAT.ToString.Replace("-", "")
            End If
        Next

        'Attenuazioni sensori teleallarme
        For n = 0 To 3
            ' Uses the same "-ndB" text as the channel attenuations, with zero shown as "0dB".
            If Record(39 + n) = 0 Then
                controlCB(n).SelectedItem = "0dB"
            Else
                controlCB(n).SelectedItem = "-" & Record(39 + n) & "dB"
            End If
        Next
        ' Runs after ElencoCFG is refilled so the overlap marks match the configuration just read.
        ControllaOverlap()
    End Sub
End Class
