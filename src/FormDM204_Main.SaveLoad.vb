' Partial form class that handles the manual configuration page and the test ("collaudo") page of
' the main window. Manual configuration flows both ways: LeggiMaschera must accept the form before
' MODULATORE and the four ENCODER entries are written to a '#'-separated .DM4 file, and loading
' checks the file shape with ConfigCompleta before copying it back and calling UpdateMaschera. The
' ETL handlers enable controls after connecting, turn the selected radio mode into an ETL_ call,
' and map the channel combo index to a frequency. The test run splits a text file into steps held
' in testoSplit1, with nPasso as the shared step index passed to Collaudo, which the forward,
' back, stop and trackbar handlers all move.
Partial Public Class FormDM204_Main
    Inherits System.Windows.Forms.Form

    '/// Variabili

#Region "MANUALE"
    '///////////////
    '/// MANUALE ///
    '///////////////
    Private Sub TextBoxLCN1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBoxTSID.KeyPress, TextBoxONID.KeyPress, TextBoxNID.KeyPress, TextBoxPassword.KeyPress, TextBoxLCN1.KeyPress, TextBoxLCN2.KeyPress, TextBoxLCN3.KeyPress, TextBoxLCN4.KeyPress, TextBoxSID4.KeyPress, TextBoxSID3.KeyPress, TextBoxSID2.KeyPress, TextBoxSID1.KeyPress
        ' Only digits and backspace (code 8) reach the numeric boxes; any other key is marked
        ' handled and dropped, so the ID, LCN, SID and password boxes hold digits only.
        If Not IsNumeric(e.KeyChar) And Asc(e.KeyChar) <> 8 Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBoxNameN_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBoxNameN.KeyPress, TextBoxName1.KeyPress, TextBoxName2.KeyPress, TextBoxName3.KeyPress, TextBoxName4.KeyPress
        ' '#' separates the fields of the .DM4 file, so it is kept out of the names.
        If e.KeyChar = "#"c Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Hides the main window while FormINFO is open and pumps messages until it is hidden again, so
    ''' this handler does not return until the info window closes.
    ''' </summary>
    Private Sub ButtonINFO_Click(sender As Object, e As EventArgs) Handles ButtonINFO.Click
        FormINFO.Show()
        Me.Visible = False
        While FormINFO.Visible
            Application.DoEvents()
        End While
        Me.Visible = True
    End Sub
    Private Sub ButtonSAVE_Click(sender As Object, e As EventArgs) Handles ButtonSAVE.Click
        ' Nothing is saved unless LeggiMaschera returns True; otherwise the handler ends without
        ' opening the dialog.
        Dim verificato As Boolean = False
        '///questa funzione legge i valori della maschera e li controlla 
        verificato = LeggiMaschera()

        If verificato Then
            '///crea il file 
            SaveFileDialog1.Filter = "Config *.DM4|*.DM4"
            SaveFileDialog1.FileName = "*.DM4"

            Dim Stream1 As System.IO.StreamWriter = Nothing
            Dim risultato As DialogResult = SaveFileDialog1.ShowDialog()
            If risultato = Windows.Forms.DialogResult.OK Then
                Try
                    Stream1 = New System.IO.StreamWriter(SaveFileDialog1.FileName)
                    ' File layout: a header line, one line of 16 modulator fields, then one line
                    ' of 9 fields for each of the 4 encoders, every line ending in CRLF;
                    ' ButtonLOAD_Click reads the fields back by the same positions.
                    Stream1.Write("#DM204V1#" & vbCrLf)
                    Stream1.Write(MODULATORE.BW & "#" & MODULATORE.Canalizz & "#" & MODULATORE.Carrier & "#" &
                                  MODULATORE.CH & "#" & MODULATORE.Costellaz & "#" & MODULATORE.EncBitrate & "#" &
                                  MODULATORE.EncResolution & "#" & MODULATORE.fec & "#" & MODULATORE.Modulazione & "#" &
                                  MODULATORE.Name & "#" & MODULATORE.NID & "#" & MODULATORE.ONID & "#" & MODULATORE.Password & "#" &
                                  MODULATORE.Power & "#" & MODULATORE.Tg & "#" & MODULATORE.TSID & vbCrLf)

                    For k = 0 To 3
                        Stream1.Write(ENCODER(k).Abitrate & "#" & ENCODER(k).Astd & "#" & ENCODER(k).LCN & "#" & ENCODER(k).Name & "#" & ENCODER(k).Presence & "#" & ENCODER(k).SID & "#" & ENCODER(k).Source & "#" & ENCODER(k).Vaspect & "#" & ENCODER(k).Vstd & vbCrLf)
                    Next
                    Stream1.Close()
                    Stream1 = Nothing
                Catch ex As Exception
                    ' On any write error the stream is disposed with its own errors ignored, and
                    ' only a generic message is shown.
                    Try
                        If Stream1 IsNot Nothing Then Stream1.Dispose()
                    Catch
                    End Try
                    Stream1 = Nothing
                    MsgBox("FILE ERROR")
                End Try
            End If
        End If
    End Sub
    Private Sub ButtonLOAD_Click(sender As Object, e As EventArgs) Handles ButtonLOAD.Click

        OpenFileDialog1.Filter = "Config *.DM4|*.DM4"
        OpenFileDialog1.FileName = "*.DM4"

        Dim risultato As DialogResult = OpenFileDialog1.ShowDialog()
        If risultato = Windows.Forms.DialogResult.OK Then
            ' The whole file is read into memory and the reader closed before parsing, so the file
            ' is no longer held open while the fields are copied.
            Dim sr As System.IO.StreamReader = New System.IO.StreamReader(OpenFileDialog1.FileName)
            Dim Tutto As String = sr.ReadToEnd()
            sr.Close()
            sr = Nothing

            ' A saved file ends in CRLF, so splitting it gives seven items, the last one empty;
            ' ConfigCompleta needs only the first six.
            Dim arrs1() As String = Tutto.Split(New String() {vbCrLf}, StringSplitOptions.None)
            Dim arrsMODULATORE() As String

            ' The header only has to contain "DM204"; the file's shape is checked before any field
            ' is assigned, so a short file changes nothing and shows the T_FILE message instead.
            If arrs1(0).Contains("DM204") AndAlso ConfigCompleta(arrs1) Then
                ' Indexes 0 to 15 match the write order used in ButtonSAVE_Click; fields beyond
                ' the sixteenth are ignored.
                arrsMODULATORE = arrs1(1).Split("#")
                MODULATORE.BW = arrsMODULATORE(0)
                MODULATORE.Canalizz = arrsMODULATORE(1)
                MODULATORE.Carrier = arrsMODULATORE(2)
                MODULATORE.CH = arrsMODULATORE(3)
                MODULATORE.Costellaz = arrsMODULATORE(4)
                MODULATORE.EncBitrate = arrsMODULATORE(5)
                MODULATORE.EncResolution = arrsMODULATORE(6)
                MODULATORE.fec = arrsMODULATORE(7)
                MODULATORE.Modulazione = arrsMODULATORE(8)
                MODULATORE.Name = arrsMODULATORE(9)
                MODULATORE.NID = arrsMODULATORE(10)
                MODULATORE.ONID = arrsMODULATORE(11)
                MODULATORE.Password = arrsMODULATORE(12)
                MODULATORE.Power = arrsMODULATORE(13)
                MODULATORE.Tg = arrsMODULATORE(14)
                MODULATORE.TSID = arrsMODULATORE(15)

                Dim arrsENCODERS() As String

                For k = 0 To 3
                    arrsENCODERS = arrs1(2 + k).Split("#")
                    ENCODER(k).Abitrate = arrsENCODERS(0)
                    ENCODER(k).Astd = arrsENCODERS(1)
                    ENCODER(k).LCN = arrsENCODERS(2)
                    ENCODER(k).Name = arrsENCODERS(3)
                    ENCODER(k).Presence = arrsENCODERS(4)
                    ENCODER(k).SID = arrsENCODERS(5)
                    ENCODER(k).Source = arrsENCODERS(6)
                    ENCODER(k).Vaspect = arrsENCODERS(7)
                    ENCODER(k).Vstd = arrsENCODERS(8)
                Next
                ' Called once, after the modulator and all four encoders have been assigned.
                UpdateMaschera()
            Else
                MsgBox(TestoLingua.T_FILE, vbInformation + vbOKOnly, "")
            End If
        End If

    End Sub
    Private Function ConfigCompleta(righe() As String) As Boolean
        If righe.Length < 6 Then Return False
        If righe(1).Split("#"c).Length < 16 Then Return False
        For k = 2 To 5
            If righe(k).Split("#"c).Length < 9 Then Return False
        Next
        Return True
    End Function
    Private Sub ButtonPRINT_Click(sender As Object, e As EventArgs) Handles ButtonPRINT.Click
        ' Same wait loop as the info button: the main window is hidden until FormDM204_Print is no
        ' longer visible.
        Me.Visible = False
        FormDM204_Print.Show()
        While FormDM204_Print.Visible
            Application.DoEvents()
        End While
        Me.Visible = True
    End Sub
    Private Sub ButtonUpdateFW_Click(sender As Object, e As EventArgs) Handles ButtonUpdateFW.Click
        ' The update window opens only while DeviceConnesso is True; meanwhile the main form is
        ' disabled, not hidden, until FormUpdate closes.
        If DeviceConnesso = True Then
            Me.Enabled = False
            FormUpdate.Show()
            While FormUpdate.Visible
                Application.DoEvents()
            End While
            Me.Enabled = True
        Else
            MsgBox(TestoLingua.T_DISCONNECTED, vbExclamation + vbOKOnly, "")
        End If
    End Sub
    Private Sub TimerTimeout_Tick(sender As Object, e As EventArgs) Handles TimerTimeout.Tick
        ' When the timeout fires, both wait flags are cleared and the USB error flag is set; the
        ' timer stops itself, so one start gives at most one tick.
        AttendiRiposta_uC = False
        AttendiPassthrough = False
        Semaforo_ErroreUSB = True
        TimerTimeout.Stop()
    End Sub
    Private Sub Button1_MouseEnter(sender As Object, e As EventArgs) Handles ButtonV1.MouseEnter, ButtonV2.MouseEnter, ButtonV3.MouseEnter, ButtonV4.MouseEnter
        ' sender is used late-bound to switch the hovered video button to Popup style; the same
        ' hint text goes to both status boxes.
        sender.FlatStyle = FlatStyle.Popup
        TextBoxStatus.Text = TestoLingua.T_VIDEOPARAM
        TextBoxFOOT.Text = TestoLingua.T_VIDEOPARAM
        Application.DoEvents()
    End Sub
    Private Sub ButtonV1_MouseLeave(sender As Object, e As EventArgs) Handles ButtonV1.MouseLeave, ButtonV2.MouseLeave, ButtonV3.MouseLeave, ButtonV4.MouseLeave
        sender.flatstyle = FlatStyle.Standard
        TextBoxStatus.Text = ""
        TextBoxFOOT.Text = ""
        Application.DoEvents()
    End Sub
    Private Sub ButtonV1_Click(sender As Object, e As EventArgs) Handles ButtonV1.Click, ButtonV2.Click, ButtonV3.Click, ButtonV4.Click
        ' Stores which of the four video buttons was clicked as 1 to 4 in EncoderRegolazioni, then
        ' shows FormDM204_VideoReg.
        If sender Is ButtonV1 Then
            EncoderRegolazioni = 1
        ElseIf sender Is ButtonV2 Then
            EncoderRegolazioni = 2
        ElseIf sender Is ButtonV3 Then
            EncoderRegolazioni = 3
        ElseIf sender Is ButtonV4 Then
            EncoderRegolazioni = 4
        End If
        FormDM204_VideoReg.Show()
    End Sub

    Private Sub TextBoxLCN1_TextChanged(sender As Object, e As EventArgs) Handles TextBoxLCN1.TextChanged
        Try
            ' The TSID box follows LCN1: "0150" gives 150 and "0" gives 101. Text that cannot be
            ' read as a number, empty text included, ends in the Catch and leaves TSID unchanged.
            If (TextBoxLCN1.Text <> 0) And (TextBoxLCN1.Text <> "") Then
                TextBoxTSID.Text = Convert.ToInt32(TextBoxLCN1.Text)
            Else
                TextBoxTSID.Text = 101
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBoxDACstart_TextChanged(sender As Object, e As EventArgs) Handles TextBoxDACend.TextChanged, TextBoxDACmiddle.TextChanged, TextBoxDACstart.TextChanged
        ' Settings are written only while loaded is True; all three DAC boxes are saved together
        ' whichever one changed.
        If loaded Then
            My.Settings.DACL = TextBoxDACstart.Text
            My.Settings.DACM = TextBoxDACmiddle.Text
            My.Settings.DACH = TextBoxDACend.Text
            My.Settings.Save()
        End If
    End Sub
#End Region

#Region "COLLAUDO"
    '////////////////////
    '/// SEZIONE ETL ///
    '////////////////////
    Private Sub ButtonETLOK_Click(sender As Object, e As EventArgs) Handles ButtonETLOK.Click
        ' Opens the ETL connection at IP_ADDRESS and then enables the mode, command and channel
        ' controls, with OK disabled so the connection is not opened twice.
        ConnettiETL(IP_ADDRESS)
        ButtonETLOK.Enabled = False
        ButtonETLKO.Enabled = True
        GroupBoxMODE.Enabled = True
        GroupBoxComandi.Enabled = True
        ButtonLB.Enabled = True
        ButtonI.Enabled = True
        ButtonA.Enabled = True
        ComboBoxCHtest.Enabled = True
    End Sub

    Private Sub ButtonETLKO_Click(sender As Object, e As EventArgs) Handles ButtonETLKO.Click
        ' Disconnecting disables the mode, window and command groups and re-enables the OK button
        ' for a new connection.
        DisconnettiETL()
        ButtonETLOK.Enabled = True
        ButtonETLKO.Enabled = False
        GroupBoxMODE.Enabled = False
        GroupBoxWindows.Enabled = False
        GroupBoxComandi.Enabled = False
    End Sub
    Private Sub FormDM204_Main_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The LAN connection is closed on exit only when DEBUG is set, and any error while closing
        ' is ignored so the form still closes.
        If DEBUG Then
            Try
                ConnessioneLAN.IO.Close()
            Catch ex As Exception
            End Try
        End If
    End Sub
    Private Sub ButtonLB_Click(sender As Object, e As EventArgs) Handles ButtonLB.Click
        ' Wide-band runs only when the button is enabled, the ETL checkbox is ticked and the
        ' connection is up.
        If ButtonLB.Enabled = True And CheckBoxETL.Checked = True And connessoETL Then
            LargaBanda()
        End If
    End Sub
    Private Sub ButtonADJ_Click(sender As Object, e As EventArgs) Handles ButtonADJ.Click
        If connessoETL = True And RadioButtonTV.Checked = True And CheckBoxETL.Checked Then
            ETL_ADJATTEN()
        End If
    End Sub
    Private Sub RadioButtonTV_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonTV.CheckedChanged
        ' CheckedChanged fires for both the button losing and the button gaining the check;
        ' testing checked makes only the newly selected mode send its command.
        If connessoETL And sender.checked = True Then
            ETL_TVANALYZER(ComboBoxCHtest.SelectedIndex, frequenza)
            GroupBoxWindows.Enabled = True
            ' Selecting Overview here also raises its CheckedChanged, which sends ETL_OVERVIEW for
            ' the current channel.
            RadioButtonOverview.Checked = True
            ButtonADJ.Enabled = True
            ButtonLB.Enabled = False
        End If
    End Sub
    Private Sub RadioButtonSpectMODE_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonSpectMODE.CheckedChanged
        If connessoETL And sender.checked = True Then
            ' Spectrum mode disables the attenuation button and analysis windows and enables
            ' wide-band, the reverse of TV mode.
            ETL_SPECTRUM(frequenza)
            ButtonADJ.Enabled = False
            ButtonLB.Enabled = True
            GroupBoxWindows.Enabled = False
        End If
    End Sub
    Private Sub ComboBoxCHtest_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxCHtest.SelectedIndexChanged
        ' Indexes 0 to 7 step by 7 MHz from 177.5 MHz and later ones by 8 MHz from 474 MHz: index
        ' 3 gives 198500000 and index 10 gives 490000000. The spectrum flag is passed on as well.
        If ComboBoxCHtest.SelectedIndex < 8 Then
            frequenza = 177500000 + (7000000 * (ComboBoxCHtest.SelectedIndex))
        Else
            frequenza = 474000000 + (8000000 * (ComboBoxCHtest.SelectedIndex - 8))
        End If
        Cambia_CH_ETL(frequenza, ComboBoxCHtest.SelectedIndex, RadioButtonSpectMODE.Checked)
    End Sub

    Private Sub RadioButtonSpalla_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonSpalla.CheckedChanged
        If connessoETL And sender.checked Then
            ETL_SPALLA()
        End If
    End Sub
    Private Sub RadioButtonConstellation_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonConstellation.CheckedChanged
        If connessoETL And sender.checked Then
            ETL_CONSTELLATION()
        End If
    End Sub
    Private Sub RadioButtonMER_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonMER.CheckedChanged
        If connessoETL And sender.checked Then
            ETL_MER()
        End If
    End Sub
    Private Sub RadioButtonOverview_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonOverview.CheckedChanged
        If connessoETL And sender.checked Then
            ETL_OVERVIEW(ComboBoxCHtest.SelectedIndex)
        End If
    End Sub
    Private Sub ButtonA_Click(sender As Object, e As EventArgs) Handles ButtonA.Click
        Try
            ' Setting an index past the last item throws, and the Catch turns that into the
            ' upper-limit message.
            ComboBoxCHtest.SelectedIndex = ComboBoxCHtest.SelectedIndex + 1
        Catch ex As Exception
            MsgBox("MASSIMO E69")
        End Try
    End Sub
    Private Sub ButtonI_Click(sender As Object, e As EventArgs) Handles ButtonI.Click
        Try
            ' Index 0 is the lower end, so going back from it only shows the lower-limit message.
            If ComboBoxCHtest.SelectedIndex > 0 Then
                ComboBoxCHtest.SelectedIndex = ComboBoxCHtest.SelectedIndex - 1
            Else
                MsgBox("MINIMO E12")
            End If
        Catch ex As Exception
            MsgBox("MINIMO E12")
        End Try
    End Sub
    Private Sub ButtonCambiaFileColl_Click(sender As Object, e As EventArgs) Handles ButtonCambiaFileColl.Click
        OpenFileDialog1.Filter = "File di collaudo *.txt|*.txt"
        OpenFileDialog1.FileName = "*.txt"
        Dim risultato As DialogResult = OpenFileDialog1.ShowDialog()
        If risultato = Windows.Forms.DialogResult.OK Then
            TextBoxFileColl.Text = OpenFileDialog1.FileName
            ' The chosen path is stored in settings, where ButtonStartColl_Click reads it.
            My.Settings.FILE_COLL = TextBoxFileColl.Text
            My.Settings.Save()
            ButtonStartColl.Enabled = True
        End If
    End Sub
    Private Sub ButtonStartColl_Click(sender As Object, e As EventArgs) Handles ButtonStartColl.Click
        'Carica File
        Dim sr As System.IO.StreamReader
        Try
            sr = New System.IO.StreamReader(My.Settings.FILE_COLL)
            testo = sr.ReadToEnd()
            sr.Close()
            sr = Nothing
            ' Trailing CR and LF are trimmed before splitting, so a final line break does not add
            ' an empty step; each remaining line is one step.
            testoSplit1 = testo.TrimEnd(Chr(13), Chr(10)).Split(New String() {vbCrLf}, StringSplitOptions.None)
        Catch ex As Exception
            MsgBox("ERRORE NEL FILE")
            Exit Sub
        End Try


        ButtonStartColl.Enabled = False
        ButtonAvanti.Enabled = True
        ButtonIndietro.Enabled = True
        ButtonStopColl.Enabled = True
        TrackBarCollaudo.Enabled = True
        ' The trackbar maximum equals the number of steps, and its value is read as step number +
        ' 1 in TrackBarCollaudo_MouseUp.
        TrackBarCollaudo.Maximum = testoSplit1.Length
        nPasso = 0
        Collaudo(0)
    End Sub
    Private Sub ButtonAvanti_Click(sender As Object, e As EventArgs) Handles ButtonAvanti.Click
        'Avanti
        If nPasso < testoSplit1.Length - 1 Then
            nPasso = nPasso + 1
            Collaudo(nPasso)
        Else
            Collaudo_Finito()
        End If
    End Sub
    ''' <summary>
    ''' Restores the controls to the state before a run: Start enabled, navigation disabled, step
    ''' text "0/0"; the sound plays only when CheckBoxAudio is ticked.
    ''' </summary>
    Public Sub Collaudo_Finito()
        ButtonStopColl.Enabled = False
        ButtonStartColl.Enabled = True
        ButtonAvanti.Enabled = False
        ButtonIndietro.Enabled = False
        TextBoxCommenti.Text = ""
        TrackBarCollaudo.Value = 1
        TrackBarCollaudo.Enabled = False
        TextBoxStep.Text = "0/0"
        If CheckBoxAudio.Checked Then
            My.Computer.Audio.Play(My.Resources._1foto, AudioPlayMode.Background)
        End If
    End Sub
    Private Sub ButtonIndietro_Click(sender As Object, e As EventArgs) Handles ButtonIndietro.Click
        'Indietro
        If nPasso > 0 Then
            nPasso = nPasso - 1
            Collaudo(nPasso)
        End If
    End Sub
    Private Sub ButtonStopColl_Click(sender As Object, e As EventArgs) Handles ButtonStopColl.Click
        Collaudo_Finito()
    End Sub
    Private Sub TrackBarCollaudo_MouseUp(sender As Object, e As MouseEventArgs) Handles TrackBarCollaudo.MouseUp
        'SE si schioda il trackbar
        nPasso = TrackBarCollaudo.Value - 1
        Collaudo(nPasso)
    End Sub
#End Region

End Class
