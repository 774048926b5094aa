' Runs a stepwise test sequence against a connected device and keeps related calibration values in
' the application settings. ButtonStart_Click loads a text script whose first line is a title and
' whose other lines are steps. COLLAUDA runs those steps one by one: it sends a configuration file
' to the device, sets a serial number, or writes and reads a field analyser over JSON. It keeps
' advancing while each step ends in "GO" and auto-advance is ticked, and calls FINE_COLLAUDO after
' the last line. AbilitaAvanti and AbilitaStart switch the buttons between running and idle, and
' the threshold handler reads device values back into the form.
Imports System.IO
Imports Newtonsoft.Json.Linq
Imports System.Math


Partial Public Class FormIFIF_PWMs
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the 31 attenuation boxes, the two threshold boxes and the overcurrent box into user
    ''' settings as raw text, with no parsing or range check. Save then persists them, so they are
    ''' restored on the next run.
    ''' </summary>
    Private Sub Button10_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click

        My.Settings.A0DB = TextBox0db.Text
        My.Settings.A1DB = TextBox1db.Text
        My.Settings.A2DB = TextBox2db.Text
        My.Settings.A3DB = TextBox3db.Text
        My.Settings.A4DB = TextBox4db.Text
        My.Settings.A5DB = TextBox5db.Text
        My.Settings.A6DB = TextBox6db.Text
        My.Settings.A7DB = TextBox7db.Text
        My.Settings.A8DB = TextBox8db.Text
        My.Settings.A9DB = TextBox9db.Text
        My.Settings.A10DB = TextBox10db.Text
        My.Settings.A11DB = TextBox11db.Text
        My.Settings.A12DB = TextBox12db.Text
        My.Settings.A13DB = TextBox13db.Text
        My.Settings.A14DB = TextBox14db.Text
        My.Settings.A15DB = TextBox15db.Text
        My.Settings.A16DB = TextBox16db.Text
        My.Settings.A17DB = TextBox17db.Text
        My.Settings.A18DB = TextBox18db.Text
        My.Settings.A19DB = TextBox19db.Text
        My.Settings.A20DB = TextBox20db.Text
        My.Settings.A21DB = TextBox21db.Text
        My.Settings.A22DB = TextBox22db.Text
        My.Settings.A23DB = TextBox23db.Text
        My.Settings.A24DB = TextBox24db.Text
        My.Settings.A25DB = TextBox25db.Text
        My.Settings.A26DB = TextBox26db.Text
        My.Settings.A27DB = TextBox27db.Text
        My.Settings.A28DB = TextBox28db.Text
        My.Settings.A29DB = TextBox29db.Text
        My.Settings.A30DB = TextBox30db.Text

        My.Settings.THR_15L = TextBox15low.Text
        My.Settings.THR_15H = TextBox15high.Text

        My.Settings.OVERCURR = TextBoxOvercurrent.Text

        My.Settings.Save()


    End Sub

    ''' <summary>
    ''' One handler serves both the read and the write buttons, and the sender decides which command
    ''' is sent. Only a read fills the form from BufferIn; a write sends code 32 and changes no text
    ''' box here.
    ''' </summary>
    Private Sub ButtonSoglieAtten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonLeggiSoglie.Click, ButtonScriviSoglie.Click

        ' The array has 31 slots, indices 0 to 30, matching TextBox0db to TextBox30db, so the loop
        ' below reads one byte per attenuation box.
        Dim calibAtten(30) As Object

        calibAtten(0) = TextBox0db
        calibAtten(1) = TextBox1db
        calibAtten(2) = TextBox2db
        calibAtten(3) = TextBox3db
        calibAtten(4) = TextBox4db
        calibAtten(5) = TextBox5db
        calibAtten(6) = TextBox6db
        calibAtten(7) = TextBox7db
        calibAtten(8) = TextBox8db
        calibAtten(9) = TextBox9db
        calibAtten(10) = TextBox10db
        calibAtten(11) = TextBox11db
        calibAtten(12) = TextBox12db
        calibAtten(13) = TextBox13db
        calibAtten(14) = TextBox14db
        calibAtten(15) = TextBox15db
        calibAtten(16) = TextBox16db
        calibAtten(17) = TextBox17db
        calibAtten(18) = TextBox18db
        calibAtten(19) = TextBox19db
        calibAtten(20) = TextBox20db
        calibAtten(21) = TextBox21db
        calibAtten(22) = TextBox22db
        calibAtten(23) = TextBox23db
        calibAtten(24) = TextBox24db
        calibAtten(25) = TextBox25db
        calibAtten(26) = TextBox26db
        calibAtten(27) = TextBox27db
        calibAtten(28) = TextBox28db
        calibAtten(29) = TextBox29db
        calibAtten(30) = TextBox30db

        Dim settAtten(30) As Object

        settAtten(0) = My.Settings.A0DB
        settAtten(1) = My.Settings.A1DB
        settAtten(2) = My.Settings.A2DB
        settAtten(3) = My.Settings.A3DB
        settAtten(4) = My.Settings.A4DB
        settAtten(5) = My.Settings.A5DB
        settAtten(6) = My.Settings.A6DB
        settAtten(7) = My.Settings.A7DB
        settAtten(8) = My.Settings.A8DB
        settAtten(9) = My.Settings.A9DB
        settAtten(10) = My.Settings.A10DB
        settAtten(11) = My.Settings.A11DB
        settAtten(12) = My.Settings.A12DB
        settAtten(13) = My.Settings.A13DB
        settAtten(14) = My.Settings.A14DB
        settAtten(15) = My.Settings.A15DB
        settAtten(16) = My.Settings.A16DB
        settAtten(17) = My.Settings.A17DB
        settAtten(18) = My.Settings.A18DB
        settAtten(19) = My.Settings.A19DB
        settAtten(20) = My.Settings.A20DB
        settAtten(21) = My.Settings.A21DB
        settAtten(22) = My.Settings.A22DB
        settAtten(23) = My.Settings.A23DB
        settAtten(24) = My.Settings.A24DB
        settAtten(25) = My.Settings.A25DB
        settAtten(26) = My.Settings.A26DB
        settAtten(27) = My.Settings.A27DB
        settAtten(28) = My.Settings.A28DB
        settAtten(29) = My.Settings.A29DB
        settAtten(30) = My.Settings.A30DB

        ' Order matters: index 0, 1 and 2 map to consecutive 16-bit values in the reply, so
        ' reordering these boxes reorders which value lands where.
        Dim settTHR(2) As Object

        settTHR(0) = TextBox15low
        settTHR(1) = TextBox15high
        settTHR(2) = TextBoxOvercurrent

        ' Without a device nothing is sent, and the boxes keep their current text.
        If DeviceConnesso Then
            If sender Is ButtonLeggiSoglie Then
                FormIFIF_Main.SET_THRES(CByte(0))
            Else
                FormIFIF_Main.SET_THRES(CByte(32))
            End If
            If sender Is ButtonLeggiSoglie Then
                Dim mioptr As UShort
                Dim mioptr_soglia As UInt32
                ' Reply data starts at BufferIn offset 7, and the three 16-bit thresholds come
                ' first.
                mioptr_soglia = 7
                mioptr = 0
                For index As UShort = 0 To settTHR.Length - 1
                    ' Each threshold is little-endian: low byte at 7+2*index, high byte next. For
                    ' example, bytes 16 and 2 at offsets 7 and 8 give 16+256*2 = 528 in
                    ' TextBox15low, and index 2 reads offsets 11 and 12.
                    settTHR(index).text = (BufferIn(mioptr_soglia + 2 * index) + 256 * BufferIn(mioptr_soglia + 2 * index + 1)).ToString
                    ' After the three thresholds mioptr is 6, which moves the attenuation bytes
                    ' past them.
                    mioptr += 2
                Next
                For index1 As UShort = 0 To calibAtten.Length - 1
                    ' Each attenuation is a single byte at 7+6+index1, so TextBox0db gets offset
                    ' 13 and TextBox30db gets offset 43.
                    calibAtten(index1).text = BufferIn(mioptr_soglia + mioptr + index1)
                Next
            End If
        Else
            MsgBox(TestoLingua.T_DISCONNECTED, MsgBoxStyle.Information, "")
            Exit Sub
        End If
    End Sub

    Private Sub ButtonFileColl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFileColl.Click
        Dim numerofile As Integer
        ' Only the path is stored, and the file is read when the test starts. ButtonStart_Click
        ' treats the literal "NULL" in this setting as "no file chosen".
        OpenFileDialog1.Filter = "File Coll *.txt|*.txt"
        OpenFileDialog1.FileName = "*.txt"
        Try
            If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                My.Settings.FILE_COLL_SAT32 = OpenFileDialog1.FileName
                My.Settings.Save()
            End If
        Catch ex As Exception
            MsgBox("Errore", MsgBoxStyle.Exclamation, "")
        End Try

    End Sub

    Private Sub ButtonStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonStart.Click

        ' "NULL" is the sentinel for a path that was never chosen. Any other value is opened, and
        ' a missing file ends up in the Catch below.
        If My.Settings.FILE_COLL_SAT32 <> "NULL" Then
            Dim localReader As StreamReader
            Try
                localReader = New StreamReader(My.Settings.FILE_COLL_SAT32)
                testo_collaudo = localReader.ReadToEnd()
                localReader.Close()
                localReader = Nothing
                ' Trimming trailing CR and LF keeps a final newline in the file from becoming an
                ' empty last step, which would fail the "#" field lookups in COLLAUDA.
                testo_collaudo = testo_collaudo.TrimEnd(ControlChars.Cr, ControlChars.Lf)
                testo_collaudo_split1 = testo_collaudo.Split(vbCrLf)
                Me.Text = testo_collaudo_split1(0)        ' il primo monento non viene passato alla routine di collaudo
                TextBoxStep.Text = "1/" & (testo_collaudo_split1.Length - 1).ToString

                TrackBarColl.Minimum = 1
                TrackBarColl.Maximum = testo_collaudo_split1.Length - 1
                TrackBarColl.Value = 1
                ' passo_salvato records the step in progress; COLLAUDA updates it on every
                ' iteration.
                passo_salvato = 1
                ' The running button state is set before COLLAUDA, because that call may return at
                ' the first step that does not auto-advance and leave the user to continue by
                ' hand.
                AbilitaAvanti()
                DataInizio = DateTime.Now
                COLLAUDA(1)
            Catch ex As Exception
                ' Restores the form in case the failure came from inside COLLAUDA while it had
                ' disabled the form.
                Me.Enabled = True
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "")
            End Try
        Else
            MsgBox("Nessun file di collaudo salvato", MsgBoxStyle.Exclamation, "")
        End If


    End Sub

    ''' <summary>
    ''' Running state: Start is off, and advance, stop, resend and the step track bar are on.
    ''' </summary>
    Public Sub AbilitaAvanti()
        ButtonStart.Enabled = False
        ButtonAvanti.Enabled = True
        ButtonStop.Enabled = True
        ButtonRitrasmetti.Enabled = True
        TrackBarColl.Enabled = True
    End Sub

    ''' <summary>
    ''' Idle state: it reverses AbilitaAvanti and also clears the comment, step counter and caption,
    ''' and puts the track bar back to 1.
    ''' </summary>
    Public Sub AbilitaStart()
        ButtonStart.Enabled = True
        ButtonAvanti.Enabled = False
        ButtonStop.Enabled = False
        ButtonRitrasmetti.Enabled = False
        TextBoxCommenti.Text = ""
        TextBoxStep.Text = "0/0"
        Me.Text = ""
        TrackBarColl.Value = 1
        TrackBarColl.Enabled = False
    End Sub

    ''' <summary>
    ''' Wired at run time to each choice button that COLLAUDA creates. The clicked button's text
    ''' becomes the configuration name that COLLAUDA opens once the choice form is hidden.
    ''' </summary>
    Private Sub ClickRadioButton(sender As Object, e As EventArgs)
        Dim RB As RadioButton = sender
        cfg_da_caricare = RB.Text
    End Sub

    ''' <summary>
    ''' Each step line is split on "#". Field 1 is the command, field 2 its parameter and field 3
    ''' the comment shown to the user, and the last field decides whether the loop moves on. The
    ''' method returns early, without FINE_COLLAUDO, on any stop or error, so the sequence can be
    ''' resumed from passo_salvato.
    ''' </summary>
    Public Sub COLLAUDA(ByVal passo As UShort)
        Dim nomefile As String
        Dim testo_config_file As String, localReader As StreamReader
        Dim ii As UShort
        Dim I2 As Byte
        Dim NumFrequenze As UShort
        Dim MeterButton As RadioButton

        Do
            passo_salvato = passo
            ' ii counts measurement retries and restarts at 0 for every step, so retries are per
            ' step and not per test.
            ii = 0
            testo_collaudo_split2 = testo_collaudo_split1(passo).Split("#")
            TrackBarColl.Value = passo
            TextBoxStep.Text = passo & "/" & (testo_collaudo_split1.Length - 1).ToString
            TextBoxCommenti.Text = testo_collaudo_split2(3)
            If testo_collaudo_split2(1) = "NSERIE" Then
                If CheckBoxNSERIE.Checked Then
                    IMPOSTA_NSERIE()
                Else
                    TextBoxCommenti.Text = "NUMERO DI SERIE NON IMPOSTATO (SPUNTA DISABILITATA)"
                End If

            ElseIf testo_collaudo_split2(1) = "SAT32" Or testo_collaudo_split2(1) = "SAT32IN" Or testo_collaudo_split2(1) = "SAT32OUT" Or testo_collaudo_split2(1) = "SAT32SLOTS" Or testo_collaudo_split2(1) = "CFGCHOICE" Then
                nomefile = Application.StartupPath.ToString
                nomefile += "\IFIF_CFGs\"
                Try
                    cfg_da_caricare = testo_collaudo_split2(2)
                    If testo_collaudo_split2(1) = "CFGCHOICE" Then
                        ' For CFGCHOICE, field 2 is a count N and fields 3 to 3+N-1 are the
                        ' configuration names offered. Field 3 therefore doubles as the first
                        ' choice and the comment.
                        NumFrequenze = CUShort(testo_collaudo_split2(2))
                        FormIFIF_SceltaCFG.Show()
                        For I2 = 0 To NumFrequenze - 1
                            Try
                                MeterButton = New RadioButton
                                MeterButton.Parent = FormIFIF_SceltaCFG.GroupBox1
                                MeterButton.Name = "FILE" & I2 + 1
                                MeterButton.Size = New Point(500, 30)
                                MeterButton.Text = testo_collaudo_split2(3 + I2)
                                ' Buttons are stacked 35 pixels apart from y=30, so with N=3 they
                                ' sit at 30, 65 and 100.
                                MeterButton.Location = New Point(10, 30 + I2 * 35)
                                FormIFIF_SceltaCFG.GroupBox1.Controls.Add(MeterButton)
                                AddHandler MeterButton.Click, AddressOf ClickRadioButton
                                ' The first choice is pre-selected and stored, so closing the form
                                ' without clicking still loads field 3.
                                If I2 = 0 Then
                                    MeterButton.Checked = True
                                    cfg_da_caricare = MeterButton.Text
                                End If

                            Catch ex As Exception
                                MsgBox("errore")
                            End Try

                        Next
                        ' Blocks this step, while still pumping UI messages, until the choice form
                        ' is hidden. Clicks handled meanwhile update cfg_da_caricare through
                        ' ClickRadioButton.
                        While FormIFIF_SceltaCFG.Visible
                            Application.DoEvents()
                        End While
                        FormIFIF_SceltaCFG.Close()
                    End If
                    ' The file name is the folder plus the chosen name plus ".SCD". A missing file
                    ' lands in the Catch, which shows a message and leaves the sequence paused on
                    ' this step.
                    localReader = New StreamReader(nomefile & cfg_da_caricare & ".SCD")
                    testo_config_file = localReader.ReadToEnd()
                    localReader.Close()
                    localReader = Nothing
                Catch ex As Exception
                    MsgBox(TestoLingua.T_FILE, MsgBoxStyle.Information, "")
                    Exit Sub              ' esco se non trovo il file
                End Try
                ' A file without the "IFIF_V0" marker is rejected before anything is parsed or
                ' sent.
                If testo_config_file.Contains("IFIF_V0") Then
                    FormIFIF_Main.FROM_FILE_TO_STRUCT(testo_config_file)
                    FormIFIF_Main.FROM_STRUCT_TO_GRAPHICS()
                    If DeviceConnesso Then
                        ' The form is disabled for the whole transfer so the user cannot start
                        ' another step or edit values mid-send.
                        Me.Enabled = False
                        FormIFIF_Main.FROM_STRUCT_TO_FILE()
                        ' The structure is rebuilt from Config_String after FROM_STRUCT_TO_FILE,
                        ' so what is sent next matches the serialised form, not the file as read.
                        FormIFIF_Main.FROM_FILE_TO_STRUCT(Config_String)
                        If testo_collaudo_split2(1) = "SAT32" Or testo_collaudo_split2(1) = "CFGCHOICE" Then
                            ' SAT32 and CFGCHOICE run UPDATE_EN5520 and REBOOT before sending, and
                            ' pass True as both the fourth and sixth SendReceiveCFG arguments.
                            FormIFIF_Main.UPDATE_EN5520(1)             'update e reb-oot EN5520 se sat32 ma non solo slot o ingressi
                            FormIFIF_Main.REBOOT()
                            FormIFIF_Main.SendReceiveCFG(32, False, 255, True, 255, True, 0, False, False, False)
                        ElseIf testo_collaudo_split2(1) = "SAT32IN" Then
                            ' SAT32IN differs from SAT32 only in the sixth argument (False) and
                            ' skips the update and reboot.
                            FormIFIF_Main.SendReceiveCFG(32, False, 255, True, 255, False, 0, False, False, False)
                        ElseIf testo_collaudo_split2(1) = "SAT32OUT" Then
                            ' SAT32OUT passes False as the fourth argument and True as the sixth,
                            ' again with no update or reboot.
                            FormIFIF_Main.SendReceiveCFG(32, False, 255, False, 255, True, 0, False, False, False)
                        ElseIf testo_collaudo_split2(1) = "SAT32SLOTS" Then     'x aggiornare EN5520 oltre slot
                            ' SAT32SLOTS repeats the update and reboot but passes False as both
                            ' the fourth and sixth arguments.
                            FormIFIF_Main.UPDATE_EN5520(1)
                            FormIFIF_Main.REBOOT()
                            FormIFIF_Main.SendReceiveCFG(32, False, 255, False, 255, False, 0, False, False, False)

                        End If
                        Me.Enabled = True
                    Else
                        MsgBox(TestoLingua.T_DISCONNECTED, MsgBoxStyle.Information, "")
                        Exit Sub
                    End If
                Else
                    MsgBox(TestoLingua.T_FILE, MsgBoxStyle.Information, "")
                    Exit Sub          ' esco se non trovo il file
                End If

            ElseIf testo_collaudo_split2(1) = "HDPROTAB" Then
                ' With instrument steps unticked, the step only shows a note and still counts as
                ' done, so auto-advance continues.
                If CheckBoxStrum.Checked Then
                    Try
                        If testo_collaudo_split2(2) = "WR" Then
                            TextBoxCommenti.Text = testo_collaudo_split2(3)
                            Me.Enabled = False
                            ' WR sends fields 4, 5 and 6 to the analyser at the configured IP
                            ' address. Field 7 is the wait in milliseconds before the step ends.
                            WriteJSON(My.Settings.IP_FIELD, testo_collaudo_split2(4), testo_collaudo_split2(5), testo_collaudo_split2(6))
                            Me.Enabled = True
                            Attesa = True
                            TimerComando.Interval = testo_collaudo_split2(7)
                            TimerComando.Start()
                            ' Busy-waits while pumping messages until Attesa turns False. Nothing
                            ' in this loop clears it, so the wait ends only when something outside
                            ' the loop does.
                            While Attesa
                                Application.DoEvents()
                            End While
                        Else
                            If testo_collaudo_split2(2) = "RD" Then
                                ii = 0
' Retry target: every out-of-range reading below jumps back here, waits again and takes a fresh
' measurement.
lettura:
                                Me.Enabled = False
                                TextBoxCommenti.Text = testo_collaudo_split2(3)
                                Attesa = True
                                ' For RD, field 4 is the wait in milliseconds before reading.
                                ' Fields 5, 6 and 7 are the limits for level, MER and the third
                                ' value.
                                TimerComando.Interval = testo_collaudo_split2(4)
                                TimerComando.Start()
                                While Attesa
                                    Application.DoEvents()
                                End While
                                Dim per_strumento As String = ReadJSON_Misure(My.Settings.IP_FIELD)
                                ' The analyser reply is a "#"-separated string of level, MER and a
                                ' third value, in that order.
                                Dim parti As String() = per_strumento.Split("#")
                                Me.Enabled = True
                                TextBoxLEV.Text = parti(0)
                                TextBoxMER.Text = parti(1)
                                TextBoxNM.Text = parti(2)
                                ' Limits are written as "low<name<high"; splitting on "<" gives
                                ' the low bound at index 0 and the high bound at index 2. For
                                ' example, "40<LEV<60" gives 40 and 60.
                                Dim parteslevel As String() = testo_collaudo_split2(5).Split("<")
                                TextBoxLL.Text = parteslevel(0)
                                TextBoxLH.Text = parteslevel(2)
                                TextBoxLL.Visible = True
                                TextBoxLH.Visible = True
                                ' Bounds are inclusive and compared as Single. A non-numeric
                                ' reading or limit throws and ends in the communication-failure
                                ' message.
                                If Convert.ToSingle(TextBoxLEV.Text) >= Convert.ToSingle(TextBoxLL.Text) And Convert.ToSingle(TextBoxLEV.Text) <= Convert.ToSingle(TextBoxLH.Text) Then
                                    TextBoxLEV.BackColor = Color.LightGreen
                                Else
                                    TextBoxLEV.BackColor = Color.Red
                                    ' Nel caso di insuccesso la sequenza viene ripetuta per il numero di tentativi 
                                    ' definito nei setting
                                    If ii < My.Settings.nTENT Then
                                        TextBoxMER.Text = ""
                                        TextBoxNM.Text = ""
                                        ii += 1
                                        GoTo lettura
                                    End If
                                End If
                                ' If level still failed after the last retry, execution falls
                                ' through to here, so MER and the third value are still checked
                                ' and coloured.
                                Dim partemer As String() = testo_collaudo_split2(6).Split("<")
                                TextBoxML.Text = partemer(0)
                                TextBoxMH.Text = partemer(2)
                                TextBoxML.Visible = True
                                TextBoxMH.Visible = True
                                If Convert.ToSingle(TextBoxMER.Text) >= Convert.ToSingle(TextBoxML.Text) And Convert.ToSingle(TextBoxMER.Text) <= Convert.ToSingle(TextBoxMH.Text) Then
                                    TextBoxMER.BackColor = Color.LightGreen
                                Else
                                    TextBoxMER.BackColor = Color.Red
                                    ' Nel caso di insuccesso la sequenza viene ripetuta per il numero di tentativi 
                                    ' definito nei setting
                                    If ii < My.Settings.nTENT Then
                                        TextBoxLEV.Text = ""
                                        TextBoxNM.Text = ""
                                        ii += 1
                                        GoTo lettura
                                    End If
                                End If
                                ' The third value uses the same inclusive, retry-on-failure rule
                                ' as level and MER, against the limits in field 7.
                                Dim partemend As String() = testo_collaudo_split2(7).Split("<")
                                TextBoxNL.Text = partemend(0)
                                TextBoxNH.Text = partemend(2)
                                TextBoxNL.Visible = True
                                TextBoxNH.Visible = True
                                If Convert.ToSingle(TextBoxNM.Text) >= Convert.ToSingle(TextBoxNL.Text) And Convert.ToSingle(TextBoxNM.Text) <= Convert.ToSingle(TextBoxNH.Text) Then
                                    TextBoxNM.BackColor = Color.LightGreen
                                Else
                                    TextBoxNM.BackColor = Color.Red
                                    ' Nel caso di insuccesso la sequenza viene ripetuta per il numero di tentativi 
                                    ' definito nei setting
                                    If ii < My.Settings.nTENT Then
                                        TextBoxLEV.Text = ""
                                        TextBoxMER.Text = ""
                                        ii += 1
                                        GoTo lettura
                                    End If
                                End If
                            Else
                                ' Any field 2 other than WR or RD only shows a message, and the
                                ' step still ends normally.
                                MsgBox("COMANDO NON VALIDO")
                            End If
                        End If
                    Catch ex As Exception
                        ' Re-enables the form because the failure may have happened while it was
                        ' disabled for a write or a read.
                        MsgBox("COMUNICAZIONE ANALIZZATORE DI CAMPO FALLITA")
                        Me.Enabled = True
                    End Try
                Else
                    TextBoxCommenti.Text = "COMANDO JSON NON INVIATO (SPUNTA DISABILITATA)"
                End If
            Else
                ' An unknown command in field 1 pauses the sequence on this step without finishing
                ' the test.
                MsgBox("ERRORE LETTURA RIGA COLLAUDO - COLLAUDO IN PAUSA")
                Exit Sub
            End If

            ' Forces a repaint so the colours and values are visible before the sound plays and
            ' the next step starts.
            Me.Refresh()
            If CheckBoxAudio.Checked Then
                ' ii reaches nTENT once every retry was used. If a reading is still red then, forcing
                ' the last field to "STOP" halts auto-advance.
                If ii >= My.Settings.nTENT And (TextBoxLEV.BackColor = Color.Red Or TextBoxMER.BackColor = Color.Red Or TextBoxNM.BackColor = Color.Red) Then
                    My.Computer.Audio.Play(My.Resources.boing, AudioPlayMode.Background)
                    ' Overwriting the last field in memory makes the "GO" test below fail, so the
                    ' sequence pauses here and the script file is left as it is.
                    testo_collaudo_split2(testo_collaudo_split2.Length - 1) = "STOP"
                Else
                    My.Computer.Audio.Play(My.Resources.click, AudioPlayMode.Background)
                End If
            End If
            ' Auto-advance needs both "GO" as the last field and the advance box ticked. Otherwise
            ' the method returns with passo_salvato on the current step, which is left for the
            ' user to continue.
            If testo_collaudo_split2(testo_collaudo_split2.Length - 1) = "GO" And CheckBoxAvanti.Checked Then
                passo += 1
            Else
                Exit Sub
            End If
        Loop While passo < testo_collaudo_split1.Length     ' esco da loop se arrivo in fondo a file collaudo
        ' Reached only when the loop steps past the last line, never from one of the early returns
        ' above.
        FINE_COLLAUDO()
    End Sub

    Public Sub FINE_COLLAUDO()
        If CheckBoxAudio.Checked Then
            My.Computer.Audio.Play(My.Resources._1foto, AudioPlayMode.Background)
        End If
        DataFine = DateTime.Now
        ' Elapsed time runs from DataInizio, set when Start was pressed, so manual pauses between
        ' steps are included.
        TempoTrascorso = DataFine - DataInizio
        AbilitaStart()
        ' Only the Minutes and Seconds parts of the interval are shown, so 1 h 2 min 5 s displays
        ' as 2'5''.
        TextBoxCommenti.Text = "TEMPO COLLAUDO: " & TempoTrascorso.Minutes & "'" & TempoTrascorso.Seconds & "''"
    End Sub

    ''' <summary>
    ''' Shared by four check boxes, and each change saves all four states together. The loaded_sat32
    ''' guard keeps settings unchanged while the boxes are being set up, before the flag is True.
    ''' </summary>
    Private Sub CheckBoxAvanti_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxAvanti.CheckedChanged, CheckBoxAudio.CheckedChanged, CheckBoxStrum.CheckedChanged, CheckBoxNSERIE.CheckedChanged
        If loaded_sat32 Then
            If CheckBoxAudio.Checked Then
                My.Settings.SAT32_audio = True
            Else
                My.Settings.SAT32_audio = False
            End If
            If CheckBoxAvanti.Checked Then
                My.Settings.SAT32_avanti = True
            Else
                My.Settings.SAT32_avanti = False
            End If
            If CheckBoxStrum.Checked Then
                My.Settings.SAT32_strum = True
            Else
                My.Settings.SAT32_strum = False
            End If
            If CheckBoxNSERIE.Checked Then
                My.Settings.SAT32_nserie = True
            Else
                My.Settings.SAT32_nserie = False
            End If

            My.Settings.Save()

        End If

    End Sub

    ''' <summary>
    ''' Only returns the buttons and display to the idle state. The step position and loaded script
    ''' stay in the form's fields until the next Start reloads them.
    ''' </summary>
    Private Sub ButtonStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonStop.Click
        AbilitaStart()
    End Sub


End Class
