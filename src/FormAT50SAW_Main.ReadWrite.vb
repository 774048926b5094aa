Imports System.IO.Ports
Imports System.Threading

Partial Public Class FormAT50SAW_Main
    Inherits System.Windows.Forms.Form

    ' FINESTRA PRINCIPALE

    Private Sub AGGIORNA_GRAFICA()

        ' Each array index lines up with the same index of an AT50SAW field, so ledATS(n) and
        ' labsTAS(n) both show TELEALIM(n). The elements are typed Object, so image and text are
        ' resolved by late binding at run time.
        Dim ledATS(5) As Object
        ledATS(0) = ButtonTA1
        ledATS(1) = ButtonTA2
        ledATS(2) = ButtonTA3
        ledATS(3) = ButtonTA4
        ledATS(4) = ButtonTAB1
        ledATS(5) = ButtonTAB3

        ' Indices 0 to 3 are the four DomainUpDown controls and 4 to 7 are labels; ATTENUATORI(n)
        ' feeds entry n, and every entry only needs a text property.
        Dim chattenuatori(7) As Object
        chattenuatori(0) = DomainUpDownU1
        chattenuatori(1) = DomainUpDownU2
        chattenuatori(2) = DomainUpDownU3
        chattenuatori(3) = DomainUpDownU4
        chattenuatori(4) = LabelB1ATT
        chattenuatori(5) = LabelB3ATT
        chattenuatori(6) = LabelInterstAtt
        chattenuatori(7) = LabelSATatt

        ' Index 9 holds LabelCH0, so the tenth channel from STARTCH/STOPCH appears on the label
        ' named 0.
        Dim LabelLim(9) As Object
        LabelLim(0) = LabelCH1
        LabelLim(1) = LabelCH2
        LabelLim(2) = LabelCH3
        LabelLim(3) = LabelCH4
        LabelLim(4) = LabelCH5
        LabelLim(5) = LabelCH6
        LabelLim(6) = LabelCH7
        LabelLim(7) = LabelCH8
        LabelLim(8) = LabelCH9
        LabelLim(9) = LabelCH0

        Dim LabelAtt(9) As Object
        LabelAtt(0) = LabelATT1
        LabelAtt(1) = LabelATT2
        LabelAtt(2) = LabelATT3
        LabelAtt(3) = LabelATT4
        LabelAtt(4) = LabelATT5
        LabelAtt(5) = LabelATT6
        LabelAtt(6) = LabelATT7
        LabelAtt(7) = LabelATT8
        LabelAtt(8) = LabelATT9
        LabelAtt(9) = LabelATT0

        Dim labsTAS(5) As Object
        labsTAS(0) = Labelx1
        labsTAS(1) = Labelx2
        labsTAS(2) = Labelx3
        labsTAS(3) = Labelx4
        labsTAS(4) = Labelxb1
        labsTAS(5) = Labelxb3


        ' The band's change handler must not read the old mask back over AT50SAW meanwhile
        SemaforoGrafica = True
        ' A value of AT50SAW.LTE beyond the combo's items throws, and the first item is selected
        ' instead.
        Try
            ComboBox3G4G.SelectedIndex = AT50SAW.LTE
        Catch ex As Exception
            ComboBox3G4G.SelectedIndex = 0
        End Try
        SemaforoGrafica = False

        ' TELE ALIMENTAZIONI  
        For n = 0 To 5
            If AT50SAW.TELEALIM(n) = 0 Then
                ledATS(n).image = My.Resources._1_ledgrey
                labsTAS(n).text = "0"
            Else
                ledATS(n).image = My.Resources.ledred
                labsTAS(n).text = "1"
            End If
        Next

        ' CONFIGURAZIONE 
        Try
            ' If CFG gives an index past the end of the list, the exception is swallowed and the
            ' combo keeps whatever it showed before.
            ComboBoxCONFIG.SelectedIndex = AT50SAW.CFG - 1 ' AT50SAW.CFG: 1-4, le combobox vanno da 0 a 3
        Catch ex As Exception
            ' nothing
        End Try

        ' SWITCH SUPPLY 24V 
        ComboBoxTeleAlim.SelectedIndex = AT50SAW.SUPPLY24

        ' ATTENUATORI 
        For n = 0 To 7
            chattenuatori(n).text = "-" & AT50SAW.ATTENUATORI(n) & "dB"
        Next

        ' CHANNELS 
        For n = 0 To 9
            ' VOFF in STARTCH marks a disabled channel; VOFF only in STOPCH marks a single
            ' channel, shown as start-start. The AUSTRALIA version shifts both numbers by 5 for
            ' display, so start 21 and stop 30 appear as "26-35".
            If AT50SAW.STARTCH(n) = VOFF Then
                LabelLim(n).text = "OFF"

            ElseIf AT50SAW.STOPCH(n) = VOFF Then
                If VERSIONE = "AUSTRALIA" Then
                    LabelLim(n).text = (AT50SAW.STARTCH(n) + 5) & "-" & (AT50SAW.STARTCH(n) + 5)
                Else
                    LabelLim(n).text = AT50SAW.STARTCH(n) & "-" & AT50SAW.STARTCH(n)
                End If

            Else
                If VERSIONE = "AUSTRALIA" Then
                    LabelLim(n).text = (AT50SAW.STARTCH(n) + 5) & "-" & (AT50SAW.STOPCH(n) + 5)
                Else
                    LabelLim(n).text = AT50SAW.STARTCH(n) & "-" & AT50SAW.STOPCH(n)
                End If
            End If
        Next

        ' ATTENUATIONS CHANNELS 
        For n = 0 To 9
            ' ATTOFF is the per-channel marker for "no attenuation set" and is shown as OFF rather
            ' than as a dB value.
            If AT50SAW.ATTENCH(n) = ATTOFF Then
                LabelAtt(n).text = "OFF"
            Else
                LabelAtt(n).text = "-" & AT50SAW.ATTENCH(n) & "dB"
            End If
        Next

        ' SAT
        If AT50SAW.SATtelealim = 0 Then
            ButtonTAsat.Image = My.Resources._1_ledgrey
            Labelxsat.Text = "0"
        Else
            ButtonTAsat.Image = My.Resources.ledred
            Labelxsat.Text = "1"
        End If

        ' SATcfg is used directly as a list index, so it must stay below the number of items in
        ' ComboBoxSATpol.
        ComboBoxSATpol.SelectedIndex = AT50SAW.SATcfg

        ' AUX ATT
        LabelAUXatt.Text = "-" & AT50SAW.ATT20DB & "dB"

        ' FIRMWARE / HARDWARE
        Try
            ' Each revision byte is shown as its first two decimal characters, so 21 reads "v2.1".
            ' A value with fewer than two digits throws, and both boxes then show "?".
            TextBoxFW.Text = "FW v" & AT50SAW.FWREV.ToString()(0) & "." & AT50SAW.FWREV.ToString()(1)
            TextBoxHW.Text = "HW v" & AT50SAW.HWREV.ToString()(0) & "." & AT50SAW.HWREV.ToString()(1)
        Catch ex As Exception
            TextBoxFW.Text = "?"
            TextBoxHW.Text = "?"
        End Try

        ' AUTOLEVELING 
        Dim MINA, MINE, HWMIN As Byte
        ' Three products accept a lower autoleveling window (95 to 110) than the rest (100 to
        ' 115). HWMIN is only used for the other products, below.
        If My.Settings.PRODOTTO = "AT407SAWV01" Or My.Settings.PRODOTTO = "ATN406SAWV01" Or My.Settings.PRODOTTO = "CAP510SAWV01" Then
            MINA = 110
            MINE = 95
            HWMIN = 10
        Else
            MINA = 115
            MINE = 100
            HWMIN = 20
        End If

        ' A value under MINE is raised to MINA, and a value over MINA is lowered to MINA. With the
        ' default limits, 90 becomes 115, 120 becomes 115, and 105 is kept. The clamp is written
        ' back into AT50SAW, not only into the control.
        If AT50SAW.AUTOLEVELING < MINE Then
            AT50SAW.AUTOLEVELING = MINA
        End If

        If AT50SAW.AUTOLEVELING <= MINA Then
            NumericUpDownAUTOLEV.Value = AT50SAW.AUTOLEVELING
        Else
            NumericUpDownAUTOLEV.Value = MINA
            AT50SAW.AUTOLEVELING = MINA
        End If

        ' For the remaining products, hardware older than HWMIN has its autoleveling forced to
        ' 110, which overrides the clamp above.
        If Not (My.Settings.PRODOTTO = "AT407SAWV01") And Not (My.Settings.PRODOTTO = "ATN406SAWV01") And Not (My.Settings.PRODOTTO = "CAP510SAWV01") Then
            Try
                If AT50SAW.HWREV < HWMIN Then
                    AT50SAW.AUTOLEVELING = 110
                    NumericUpDownAUTOLEV.Value = AT50SAW.AUTOLEVELING
                End If

            Catch ex As Exception
            End Try
        End If


    End Sub

    ''' <summary>
    ''' Reads the device, checks its password, and only then fills the form; the form stays disabled
    ''' for the whole exchange.
    ''' </summary>
    Private Sub ButtonREAD_Click(sender As System.Object, e As System.EventArgs) Handles ButtonREAD.Click

        If DeviceConnesso Then
            Me.Enabled = False
            Me.UseWaitCursor = True

            FormWait.Show()

            Semaforo_ErroreUSB = False
            ' The timer runs only while LeggiDati works. If its Tick fires, it sets
            ' Semaforo_ErroreUSB, which is what the check after the read looks at.
            TimerTimeout.Start()
            LeggiDati()
            TimerTimeout.Stop()

            If Semaforo_ErroreUSB = False Then

                ' controllo password
                If AT50SAW.PSWUSER = 0 Then
                    AGGIORNA_GRAFICA()
                    LEGGI_GRAFICA()
                Else
                    FormWait.Visible = False
                    FormDM200_Password.Show()
                    ' The password dialog is shown modeless, so this loop pumps messages until it
                    ' hides. The entered value is then read from PasswordInseritaUtente.
                    Do While FormDM200_Password.Visible = True
                        Application.DoEvents()
                    Loop

                    FormWait.Visible = True

                    ' Either the device's user password or its global password opens the data.
                    If PasswordInseritaUtente = AT50SAW.PSWUSER Or PasswordInseritaUtente = AT50SAW.PSWGLOBAL Then
                        AGGIORNA_GRAFICA()
                        LEGGI_GRAFICA()
                    Else
                        MsgBox(TestoLingua.T_WRONGPSW, MsgBoxStyle.Exclamation)
                    End If
                End If

            Else
                MsgBox(TestoLingua.T_NORISPOSTA, MsgBoxStyle.Exclamation)
            End If

            ' FormWait is closed and the form is re-enabled on every path, whether or not the
            ' password matched.
            FormWait.Close()

            Me.UseWaitCursor = False
            Me.Enabled = True

        Else
            MsgBox(TestoLingua.T_DISCONNECTED, MsgBoxStyle.Exclamation)
        End If
    End Sub

    'Lettura configurazione dal DM200
    Private Sub TimerTimeout_Tick(sender As System.Object, e As System.EventArgs) Handles TimerTimeout.Tick
        ' Clears both waiting flags and flags the error. The timer stops itself, so each Start
        ' yields at most one timeout.
        AttendiRiposta_uC = False
        AttendiPassthrough = False
        Semaforo_ErroreUSB = True
        TimerTimeout.Stop()
    End Sub

    ''' <summary>
    ''' Sends the "R" request and decodes the reply from BufferIn at fixed byte offsets into the
    ''' AT50SAW fields. Callers must then run AGGIORNA_GRAFICA to show them.
    ''' </summary>
    Public Sub LeggiDati()

        Try
            Dim RitornoDMStringa As String = ""
            Dim ATTT(4) As String
            Dim GG(4) As String

            InviaNotPassthrough("testoinutile", "R")

            If DeviceConnesso = True Then

                ' TELEALIMENTAZIONI
                For n = 0 To 5
                    ' The layout is: bytes 2 to 7 power feeds, 8 config, 9 supply switch, 10 to 17
                    ' attenuators, 18 to 27 channel starts, 28 to 37 channel stops, 38 to 47
                    ' channel attenuations, and 48 autoleveling.
                    AT50SAW.TELEALIM(n) = BufferIn(2 + n)
                Next

                ' CONFIGURAZIONE
                AT50SAW.CFG = BufferIn(8)

                ' SWITCH TELEALIM 24V
                AT50SAW.SUPPLY24 = BufferIn(9)

                ' ATTENUATORI
                For n = 0 To 7
                    AT50SAW.ATTENUATORI(n) = BufferIn(10 + n)
                Next

                ' CHANNELS
                For n = 0 To 9
                    AT50SAW.STARTCH(n) = BufferIn(18 + n)
                Next

                For n = 0 To 9
                    AT50SAW.STOPCH(n) = BufferIn(28 + n)
                Next

                ' ATT CHANNELS
                For n = 0 To 9
                    AT50SAW.ATTENCH(n) = BufferIn(38 + n)
                Next

                ' ATT AUTOLEVELING
                AT50SAW.AUTOLEVELING = BufferIn(48)

                ' PASSWORD
                AT50SAW.PSWUSER = (BufferIn(50) * 256) + BufferIn(49)
                ' Passwords are 16-bit values stored low byte first. For example, byte 49 = 44 and
                ' byte 50 = 1 gives 1*256 + 44 = 300.
                AT50SAW.PSWGLOBAL = (BufferIn(52) * 256) + BufferIn(51)

                ' SAT
                AT50SAW.SATtelealim = BufferIn(53)
                AT50SAW.SATcfg = BufferIn(54)

                ' AUX ATT
                AT50SAW.ATT20DB = BufferIn(55)

                ' FIRMWARE / HARDWARE
                AT50SAW.HWREV = BufferIn(56)
                AT50SAW.FWREV = BufferIn(57)

                ' TIPO UMTS/LTE
                AT50SAW.LTE = BufferIn(63)
                ' On AT50SAWV01 with firmware 20 or lower, an LTE byte of 0 is read as 1.
                If My.Settings.PRODOTTO = "AT50SAWV01" And AT50SAW.FWREV <= 20 Then
                    If AT50SAW.LTE = 0 Then
                        AT50SAW.LTE = 1
                    End If
                End If


                ' NUMERO DI SERIE
                Try
                    AT50SAW.SERIAL = (BufferIn(59) * 256) + BufferIn(58)
                    ' PadLeft only widens the text, so serial 42 shows as "00042" and a longer
                    ' number is left whole.
                    LabelSerial.Text = "SERIAL: " & AT50SAW.SERIAL.ToString.PadLeft(5, "0") & vbCrLf &
                                       "PSW: " & AT50SAW.PSWUSER.ToString.PadLeft(3, "0") & vbCrLf &
                                       "GLOBAL PSW: " & AT50SAW.PSWGLOBAL.ToString.PadLeft(3, "0")
                Catch ex As Exception
                    LabelSerial.Text = "SERIAL: unknown" & vbCrLf &
                                       "PSW: " & AT50SAW.PSWUSER.ToString.PadLeft(3, "0") & vbCrLf &
                                       "GLOBAL PSW: " & AT50SAW.PSWGLOBAL.ToString.PadLeft(3, "0")
                End Try

                ' DEBUG 
                If DEBUG AndAlso semaforoUpd Then
                    ' Bytes 60 to 62 are shown only in debug mode. The divider is built low byte
                    ' first, the same way as the passwords.
                    NumericUpDown1.Value = BufferIn(60)
                    TextBoxDIV.Text = BufferIn(61) + BufferIn(62) * 256
                End If

            End If

        Catch ex As Exception
            ' An exception here leaves the fields already decoded with their new values and the
            ' rest with their old ones.
            MsgBox(TestoLingua.T_ERRORE, MsgBoxStyle.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Picks the command code for the current product and passes Tipo's character code, for example
    ''' "R" gives 82. A product that matches no branch sends nothing, and no message is shown.
    ''' </summary>
    Public Sub InviaNotPassthrough(ByVal Testo As String, ByVal Tipo As String)

        Try

            If DeviceConnesso Then

                ' The exact matches for AT50SAW5510 and AT50SAW556 must stay ahead of the
                ' Contains("AT50SAW") test, since both names contain that text.
                If My.Settings.PRODOTTO = "AT50SAW5510" Then
                    Send2uC(64290UI, AscW(Tipo), Testo, True)
                ElseIf My.Settings.PRODOTTO = "AT50SAW556" Then
                    Send2uC(64292UI, AscW(Tipo), Testo, True)

                    ' ATS50SAW01 ----------------------------------------------------------------------------------------
                ElseIf My.Settings.PRODOTTO.Contains("ATS50SAW") Then
                    Send2uC(64330UI, AscW(Tipo), Testo, True)

                    ' AT50SAW--------------------------------------------------------------------------------------------
                ElseIf My.Settings.PRODOTTO.Contains("AT50SAW") Then
                    Send2uC(64331UI, AscW(Tipo), Testo, True)

                    ' AGIL---------------------------------------------------------------------------------------------
                ElseIf My.Settings.PRODOTTO.Contains("AGIL") Then
                    Send2uC(64332UI, AscW(Tipo), Testo, True)

                    ' ATN406-----------------------------------------------------------------------------------------
                ElseIf My.Settings.PRODOTTO.Contains("ATN406SAW") Then
                    Send2uC(64328UI, AscW(Tipo), Testo, True)

                    ' AT407-----------------------------------------------------------------------------------------
                ElseIf My.Settings.PRODOTTO.Contains("AT407SAW") Then
                    Send2uC(64326UI, AscW(Tipo), Testo, True)

                ElseIf My.Settings.PRODOTTO.Contains("CAP510SAW") Then
                    Send2uC(64336UI, AscW(Tipo), Testo, True)

                End If


            Else
                MsgBox(TestoLingua.T_DISCONNECTED, MsgBoxStyle.Information)
            End If

        Catch ex As Exception
            ' Any exception from Send2uC is reported here with this fixed message instead of the
            ' translated text.
            MsgBox("ERROR (8)")
        End Try

    End Sub

    ' Scrittura configurazione sul DM200

    Private Sub ButtonWRITE_Click(sender As System.Object, e As System.EventArgs) Handles ButtonWRITE.Click

        If DeviceConnesso Then

            Me.Enabled = False
            Me.UseWaitCursor = True

            FormWait.Show()

            Semaforo_ErroreUSB = False
            TimerTimeout.Start()
            ' The device is read before writing, so the password check uses the passwords
            ' currently stored on it.
            LeggiDati()
            TimerTimeout.Stop()

            If Semaforo_ErroreUSB = False Then

                ' controllo password
                If AT50SAW.PSWUSER = 0 Then
                    OK_SCRIVI()
                Else

                    FormWait.Visible = False
                    FormDM200_Password.Show()
                    Do While FormDM200_Password.Visible = True
                        Application.DoEvents()
                    Loop

                    FormWait.Visible = True

                    If PasswordInseritaUtente = AT50SAW.PSWUSER Or PasswordInseritaUtente = AT50SAW.PSWGLOBAL Then
                        OK_SCRIVI()
                    Else
                        MsgBox(TestoLingua.T_WRONGPSW, MsgBoxStyle.Exclamation)
                    End If
                End If

            Else
                MsgBox(TestoLingua.T_NORISPOSTA, MsgBoxStyle.Exclamation)
            End If

            FormWait.Close()

            Me.UseWaitCursor = False
            Me.Enabled = True

        Else
            MsgBox(TestoLingua.T_DISCONNECTED, MsgBoxStyle.Exclamation)
        End If

    End Sub

    ''' <summary>
    ''' AGGIORNA_GRAFICA runs after LEGGI_GRAFICA and before SCRIVI_CONFIG, so its autoleveling
    ''' clamp on AT50SAW is applied before the write.
    ''' </summary>
    Private Sub OK_SCRIVI()

        LEGGI_GRAFICA()
        AGGIORNA_GRAFICA()
        SCRIVI_CONFIG()

    End Sub

    ''' <summary>
    ''' SetupCONFIG is called just before Configurazione is sent with the "W" command. When the
    ''' device is disconnected nothing is sent and no message appears.
    ''' </summary>
    Public Sub SCRIVI_CONFIG()

        Try

            If DeviceConnesso Then

                SetupCONFIG()
                InviaNotPassthrough(Configurazione, "W")

            End If
        Catch ex As Exception
            MsgBox(TestoLingua.T_ERRORE, MsgBoxStyle.Exclamation)
        End Try

    End Sub

End Class
