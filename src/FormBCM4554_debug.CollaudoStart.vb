' Runs a stepwise product test driven by the START/AVANTI button. On START it reads the test
' script named in settings and splits it into lines on carriage returns, and it takes the product
' fields from the '#'-separated first line. If CheckPID passes, it sets up the step counter and
' track bar, optionally opens instrument sessions, loads PWM amplitudes into buffer_DEFAULT,
' copies them to buffer_ATTENUATORI and runs step 1 through COLLAUDA. Later presses raise
' passo_salvato and run that step, then call FINE_COLLAUDO after the last step; form fields carry
' this state between presses.
Imports System.IO
Imports Ivi.Visa.Interop
Imports System.Math
Partial Public Class FormBCM4554_debug
    Inherits System.Windows.Forms.Form

    ' instantiate a new ResourceManager

    ' instantiate a new Message Object

    ' instantiate a new ResourceManager

    ' instantiate a new Message Object


    Private Sub ButtonAvanti_Click(sender As System.Object, e As System.EventArgs) Handles ButtonAvanti.Click

        ' The button caption acts as the run state: START begins a run, AVANTI (set by
        ' AbilitaAvanti) advances it, and any other caption makes a click do nothing.
        If ButtonAvanti.Text = "START" Then

            ' Both "NULL" and an empty setting mean no script is configured, which falls through
            ' to the message in the outer Else.
            If My.Settings.FILE_COLL_DSP <> "NULL" And My.Settings.FILE_COLL_DSP <> "" Then 'se trovo il reference
                DataInizio = Date.Now

                ' The file is read in its own Try, so a missing or unreadable path shows the
                ' file not found message and the test does not start.
                Try
                    Dim reader As New StreamReader(My.Settings.FILE_COLL_DSP)
                    testo_collaudo = reader.ReadToEnd
                    reader.Close()
                    reader = Nothing
                Catch ex As Exception
                    MsgBox("Uno o più file di collaudo non trovati", MsgBoxStyle.Exclamation, "")
                    Exit Sub
                End Try

                TextBoxRiassunto.Text = ""

                Try
                    ' Splitting on CR alone leaves the LF of CRLF line endings at the start of
                    ' every element after the first.
                    testo_collaudo_split1 = testo_collaudo.Split(Chr(&HD))
                    ' Header fields by index: 0 product, 1 hex PID, 2 PID, 3 product value, 4
                    ' model, 5 tester, 6 bench, 7 extra character, 8 code/text flags. A missing
                    ' field among 0 to 3 throws into the outer Catch, while fields 4 to 8 each
                    ' have their own Try, so a short header only warns.
                    testo_collaudo_split2 = testo_collaudo_split1(0).Split("#")


                    Me.Text = testo_collaudo_split1(0)

                    TextBoxProdotto.Text = testo_collaudo_split2(0)
                    TextBoxPID.Text = testo_collaudo_split2(1) & " (" & testo_collaudo_split2(2) & ")"
                    ' Dropping the first two characters turns "0x1A2B" into "1A2B", which CheckPID
                    ' then parses as hex.
                    pidUSBcercatoHEX = testo_collaudo_split2(1).Remove(0, 2)
                    pidUSBcercato = testo_collaudo_split2(2)

                    'MODELLO
                    Try
                        ComboBoxMODELLO.SelectedItem = testo_collaudo_split2(4)
                    Catch ex As Exception
                        MsgBox("ATTENZIONE! MODELLO PER STAMPA BARCODE NON PRESENTE SU FILE COLLAUDO")
                    End Try

                    'COLLAUDATORE
                    Try
                        ComboBoxCOLLAUDATORE.SelectedItem = testo_collaudo_split2(5)
                    Catch ex As Exception
                        MsgBox("ATTENZIONE! COLLAUDATORE NON IMPOSTATO SU FILE COLLAUDO")
                    End Try

                    'BANCO
                    Try
                        ComboBoxBANCO.SelectedItem = testo_collaudo_split2(6)
                    Catch ex As Exception
                        MsgBox("ATTENZIONE! BANCO NON IMPOSTATO SU FILE COLLAUDO")
                    End Try

                    'carattere dummy
                    Try
                        TextBoxDummy.Text = testo_collaudo_split2(7)
                    Catch ex As Exception
                        MsgBox("ATTENZIONE! CARATTERE AGGIUNTIVO NON PRESENTE (esempio X=XYZ)")
                    End Try

                    'codice-testo
                    Try
                        ' New-format flags look like "B1T0": character 0 is 'B', character 2 is
                        ' 'T', and characters 1 and 3 set the code and text boxes, so "B1T0"
                        ' checks code and unchecks text. Any other pattern, or a field shorter
                        ' than four characters (Substring throws), checks both boxes.
                        If testo_collaudo_split2(8).Substring(0, 1) = "B" And testo_collaudo_split2(8).Substring(2, 1) = "T" Then 'codice nuovo
                            ' The one-character string is compared with the number 1 by numeric
                            ' conversion, so a non-digit throws and the Catch checks both boxes.
                            If testo_collaudo_split2(8).Substring(1, 1) = 1 Then
                                CheckBoxCode.Checked = True
                            Else
                                CheckBoxCode.Checked = False
                            End If
                            If testo_collaudo_split2(8).Substring(3, 1) = 1 Then
                                CheckBoxText.Checked = True
                            Else
                                CheckBoxText.Checked = False
                            End If
                        Else 'codice vecchio
                            CheckBoxCode.Checked = True
                            CheckBoxText.Checked = True
                        End If
                    Catch ex As Exception
                        CheckBoxCode.Checked = True
                        CheckBoxText.Checked = True
                    End Try

                    If CheckPID(pidUSBcercatoHEX) Then

                        ' The step count excludes the header and one more element. For example, a
                        ' header plus five CR-terminated step lines splits into seven elements,
                        ' which gives five steps.
                        TextBoxStep.Text = "1/" & testo_collaudo_split1.Length - 2

                        TrackBarColl.Minimum = 1
                        TrackBarColl.Maximum = testo_collaudo_split1.Length - 2

                        TrackBarColl.Value = 1


                        ' passo_salvato is the step that AVANTI advances from.
                        passo_salvato = 1

                        AbilitaAvanti()


                        DeviceConnesso = True

                        FormBCM4554_Main.local_PID_USB = pidUSBcercato
                        product = testo_collaudo_split2(3)
                        My.Settings.PRODOTTO = testo_collaudo_split2(0)

                        OnChanged(pidUSBcercato)

                        ' The flags are cleared so that nothing from an earlier run survives. Each
                        ' flag is set again only when its instrument is configured and reached,
                        ' or, for the field meter, when an address is set.
                        Connected_Field = False
                        Connected_Network = False
                        Connected_Spectrum = False

                        If CheckBoxStrumento.Checked = True Then

                            'SPECTRUM
                            Try
                                If My.Settings.COLL_IP_SPECTRUM <> "" Then
                                    ' The session opens with a 5000 ms timeout. Connected_Spectrum
                                    ' becomes True before the *IDN? query, so if the query fails
                                    ' the flag stays True while the message is shown.
                                    msgSpectrum = rmSpectrum.Open("TCPIP::" & My.Settings.COLL_IP_SPECTRUM, AccessMode.NO_LOCK, 5000, "")
                                    ConnessioneSpectrum.IO = msgSpectrum
                                    Connected_Spectrum = True
                                    ConnessioneSpectrum.WriteString("*IDN?", True)
                                    idSpectrum = ConnessioneSpectrum.ReadString
                                End If
                            Catch ex As Exception
                                MsgBox("SPECTRUM NON TROVATO")
                            End Try

                            'FIELD
                            Try
                                If My.Settings.COLL_IP_FIELD <> "" Then
                                    ' No session is opened for the field meter here; only the flag
                                    ' follows from a non-empty address.
                                    Connected_Field = True
                                End If
                            Catch ex As Exception
                                MsgBox("MISURATORE DI CAMPO NON TROVATO")
                            End Try

                            'NETWORK
                            Try
                                If My.Settings.COLL_IP_NETWORK <> "" Then
                                    msgNetwork = rmNetwork.Open("TCPIP::" & My.Settings.COLL_IP_NETWORK, AccessMode.NO_LOCK, 5000, "")
                                    ConnessioneNetwork.IO = msgNetwork
                                    Connected_Network = True
                                    ConnessioneNetwork.WriteString("*IDN?", True)
                                    idNetwork = ConnessioneNetwork.ReadString
                                End If
                            Catch ex As Exception
                                MsgBox("NETWORK NON TROVATO")
                            End Try

                        End If


                        If My.Settings.FILE_COLL_PWM <> "" Then

                            ' This read has no Try of its own, so a missing file or a non-numeric
                            ' value reaches the outer Catch, which shows the generic message and
                            ' calls FINE_COLLAUDO.
                            Dim reader_pwm As New StreamReader(My.Settings.FILE_COLL_PWM)
                            Dim testo_collaudo_PWM As String = reader_pwm.ReadToEnd
                            reader_pwm.Close()
                            reader_pwm = Nothing

                            ' Filling starts at index 1, so buffer_DEFAULT(0) keeps whatever value
                            ' it already holds.
                            Dim ampiezza_progressivo As UInt16 = 1 'parto da 1 perchè il primo punto lo metto a default

                            Dim linee() As String = testo_collaudo_PWM.Split(Chr(&HD))
                            ' The first comma field of each line is skipped because punto starts
                            ' at 1, and the values are written to consecutive slots across all
                            ' lines. For example, the lines "A,10,20" and "B,30" fill slots 1, 2
                            ' and 3 with 10, 20 and 30.
                            For linea As Byte = 0 To linee.Length - 1
                                Dim punti() As String = linee(linea).Split(",")
                                For punto As UInt16 = 1 To punti.Length - 1
                                    buffer_DEFAULT(ampiezza_progressivo) = Convert.ToUInt16(punti(punto))
                                    ampiezza_progressivo = ampiezza_progressivo + 1
                                Next
                            Next

                        End If

                        'CREAZIONE DEL BUFFER PER GLI ATTENUATORI:
                        ReDim buffer_ATTENUATORI(buffer_DEFAULT.Length)
                        ' ReDim without Preserve clears the array and, with bound n, creates n+1
                        ' elements. buffer_ATTENUATORI is therefore one element longer than
                        ' buffer_DEFAULT, and its last slot stays zero after this copy.
                        For ampiezza_progressivo As UInt16 = 0 To buffer_DEFAULT.Length - 1
                            buffer_ATTENUATORI(ampiezza_progressivo) = buffer_DEFAULT(ampiezza_progressivo)
                        Next

                        PopolaPWM()

                        ' Step 1 runs at once, so the first AVANTI press moves to step 2.
                        COLLAUDA(1)

                    Else
                        PictureBoxConnesso.Image = My.Resources._1_ledgrey
                        ' The caption stays START and the LED turns grey, so the operator can
                        ' connect the device and press START again.
                        MsgBox(testo_collaudo_split2(0) & " (0x" & pidUSBcercatoHEX & ") non connesso", MsgBoxStyle.Exclamation, "")
                        DeviceConnesso = False
                    End If

                Catch ex As Exception
                    MsgBox("QUALCOSA NON HA FUNZIONATO")
                    FINE_COLLAUDO()
                End Try
            Else
                MsgBox("Uno o più file di collaudo non trovati", MsgBoxStyle.Exclamation, "")
            End If

        ElseIf ButtonAvanti.Text = "AVANTI" Then

            ' Maximum equals the step count, so pressing the button on the last step ends the test
            ' instead of running a further step.
            If passo_salvato < TrackBarColl.Maximum Then
                passo_salvato += 1
                COLLAUDA(passo_salvato)
            Else
                FINE_COLLAUDO()
            End If

        End If


    End Sub

    ''' <summary>
    ''' Puts the form into running mode: the caption becomes AVANTI, which routes the next click to
    ''' the step branch, and the stop, resend, back and track-bar controls are shown.
    ''' </summary>
    Public Sub AbilitaAvanti()

        ButtonAvanti.Text = "AVANTI"
        ButtonStop.Visible = True
        ButtonRiTX.Visible = True
        ButtonIndietro.Visible = True
        TrackBarColl.Enabled = True
        PictureBoxConnesso.Image = My.Resources._1_Ledgreen

    End Sub

    ''' <summary>
    ''' When the check box is off, CheckPID returns True without looking for the device. Otherwise
    ''' it prefixes "&amp;H" so that CInt reads the text as hex, e.g. "1A2B" gives 6699. It then
    ''' asks CheckDeviceConnected about vendor &amp;H4D8 with that product ID. A parse or lookup
    ''' error shows a message and counts as not connected.
    ''' </summary>
    Function CheckPID(ByVal pid_to_check As String)

        If CheckBoxCheckPID.Checked = True Then
            TextBoxRiassunto.Text = "CERCO DISPOSITIVO USB (" & pid_to_check & ")"

            Try
                If CheckDeviceConnected(&H4D8, Convert.ToUInt32(CInt("&H" & pid_to_check))) = True Then
                    TextBoxRiassunto.Text = "DISPOSITIVO USB TROVATO!"
                    Return True
                Else
                    Return False
                End If

            Catch ex As Exception
                MsgBox("USB PID CHECK ERROR (" & pid_to_check & ")", MsgBoxStyle.Exclamation, "")
                Return False
            End Try
        Else
            Return True
        End If

    End Function
End Class
