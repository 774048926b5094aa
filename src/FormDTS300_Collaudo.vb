''' <summary>
''' Lets an operator program a serial number and DAC values into the device through
''' FormDTS300_Main.SEND2FLEX, send raw text over USB, replay a command file on SerialPortDTS300 one
''' confirmed row at a time, and step through a '#'-separated script. The script drives an
''' instrument over ConnessioneLAN and the device through FormDTS300_Main. Device writes first raise
''' SemaforoBuffer, wait for SemaforoADV to clear and stop FormDTS300_Main.TimerBuffer, then reverse
''' this afterwards. File replay is paced by SemaforoRXX, which is cleared by DataReceived2 or by
''' TimerRXX. Script position is held in testoSplit1 and nPasso. Every wait is a busy loop on the UI
''' thread that keeps it alive with Application.DoEvents.
''' </summary>
Public Class FormDTS300_Collaudo

    Public Delegate Sub MyDelegate2()
    ''' <summary>
    ''' Wait flag for one serial reply during file replay; raised before the wait, cleared by
    ''' updateDataReceived2 on a prompt or by TimerRXX_Tick on timeout.
    ''' </summary>
    Dim SemaforoRXX As Boolean
    ''' <summary>
    ''' Set only by TimerRXX_Tick; once True, the file replay loop stops at its next test.
    ''' </summary>
    Dim errors As Boolean
    Dim testo As String
    ''' <summary>
    ''' Script lines from ButtonStartColl_Click; its Length is the step count shown and the loop
    ''' bound in Collaudo.
    ''' </summary>
    Dim testoSplit1 As String()
    ''' <summary>
    ''' Fields of the step Collaudo is running, split on '#'.
    ''' </summary>
    Dim testoSplit2 As String()

    Private Sub ButtonNSERIE_Click(sender As System.Object, e As System.EventArgs) Handles ButtonNSERIE.Click
        Dim okO As Boolean = False

        okO = True

        If okO Then
            Dim AnsweB As Integer

            Dim sDEC As UInt16
            Dim C2DEC As UInt16
            Dim C3DEC As UInt16

            Dim MyNumber As Integer
            Try
                ' SemaforoBuffer goes up before waiting on SemaforoADV, and TimerBuffer stops only
                ' once that wait ends. Each early exit below lowers the flag and restarts the
                ' timer.
                SemaforoBuffer = True
                While SemaforoADV
                    Application.DoEvents()
                End While
                FormDTS300_Main.TimerBuffer.Stop()

                Try
                    MyNumber = CInt(TextBoxNSERIE.Text)
                    ' 999999 fits in 20 bits, so the high byte sent below is at most 15.
                    If MyNumber < 0 Or MyNumber > 999999 Then
                        MsgBox("NON VALIDO")
                        SemaforoBuffer = False
                        FormDTS300_Main.TimerBuffer.Start()
                        Exit Sub
                    End If
                Catch ex As Exception
                    MsgBox("NON VALIDO")
                    SemaforoBuffer = False
                    FormDTS300_Main.TimerBuffer.Start()
                    Exit Sub
                End Try

                ' Splits the number into three bytes, sent low first. For example, 70000 gives
                ' sDEC = 112, C2DEC = 17 and C3DEC = 1, because 1*65536 + 17*256 + 112 = 70000.
                C3DEC = MyNumber >> 16
                C2DEC = (MyNumber >> 8) And &HFF
                sDEC = MyNumber And &HFF

                FormDTS300_Main.SEND2FLEX("W" & Convert.ToChar(sDEC) & Convert.ToChar(C2DEC) & Convert.ToChar(C3DEC), 78)

                ' Rebuilds the echoed number from BufferIn positions 3, 4 and 5, read right after
                ' SEND2FLEX returns, using the same low-first byte order that was sent.
                TextBoxNSERIE.Text = Convert.ToInt32(FormDTS300_Main.BufferIn(3)) + Convert.ToInt32(FormDTS300_Main.BufferIn(4) * 256) + Convert.ToInt32(FormDTS300_Main.BufferIn(5) * 256 * 256)

                AnsweB = FormDTS300_Main.BufferIn(3) + FormDTS300_Main.BufferIn(4) * 256 + FormDTS300_Main.BufferIn(5) * 256 * 256

                ' The saved serial number advances only when the echo matches. "+= 1" on the text
                ' adds numerically, so 70000 becomes 70001 and is then stored in NSERIE_DTS.
                If AnsweB = MyNumber Then
                    TextBoxOK.Text = "OK"
                    TextBoxNSERIE.Text += 1
                    My.Settings.NSERIE_DTS = TextBoxNSERIE.Text
                    My.Settings.Save()
                Else
                    TextBoxOK.Text = "NO"
                End If

                ' DoEvents paints the result first. The one-second Sleep then blocks the UI before
                ' the box is cleared.
                Application.DoEvents()
                System.Threading.Thread.Sleep(1000)
                TextBoxOK.Text = ""

                SemaforoBuffer = False
                FormDTS300_Main.TimerBuffer.Start()
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub FormDTS300_Collaudo_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        TextBoxNSERIE.Text = My.Settings.NSERIE_DTS
        TextBoxFile.Text = My.Settings.DTS300_FILE

        ConnessioneLAN = New Ivi.Visa.Interop.FormattedIO488
        ' IP_ADDRESS is built once here, so ButtonETLOK_Click uses whatever TextBoxIP held at load
        ' time.
        IP_ADDRESS = "TCPIP::" & TextBoxIP.Text
        connessoETL = False

        ' The script start button stays disabled until a script path has been saved, either
        ' earlier or through ButtonCambiaFileColl_Click.
        If My.Settings.FILE_COLL_DTS = "" Then
            ButtonStartColl.Enabled = False
        Else
            TextBoxFileColl.Text = My.Settings.FILE_COLL_DTS
        End If


    End Sub

    Private Sub ButtonDAC_Click(sender As System.Object, e As System.EventArgs) Handles ButtonDAC.Click

        If FormDTS300_Main.ConnectedDTS300V01 Then
            Dim checkDIR As Byte

            Dim C2DECstart As UInt16
            Dim C3DECstart As UInt16
            Dim C2DECmiddle As UInt16
            Dim C3DECmiddle As UInt16
            Dim C2DECend As UInt16
            Dim C3DECend As UInt16
            Dim CORRez As Byte

            Try
                SemaforoBuffer = True
                While SemaforoADV
                    Application.DoEvents()
                End While
                FormDTS300_Main.TimerBuffer.Stop()

                ' Each value goes through Convert.ToInt16 and is split into a low byte and a high
                ' byte, sent low first. For example, 1000 gives C3DEC = 232 and C2DEC = 3. Text
                ' outside the Int16 range, or text that is not a number, throws and ends in "ERROR
                ' (5)".
                C3DECstart = Convert.ToInt16(TextBoxDACstart.Text) And &HFF
                C2DECstart = Convert.ToInt16(TextBoxDACstart.Text) >> 8 And &HFF

                C3DECmiddle = Convert.ToInt16(TextBoxDACmiddle.Text) And &HFF
                C2DECmiddle = Convert.ToInt16(TextBoxDACmiddle.Text) >> 8 And &HFF

                C3DECend = Convert.ToInt16(TextBoxDACend.Text) And &HFF
                C2DECend = Convert.ToInt16(TextBoxDACend.Text) >> 8 And &HFF

                ' The text is converted implicitly to Byte, so anything outside 0 to 255 or not
                ' numeric lands in the Catch.
                CORRez = TextBoxCorrez.Text

                If RadioButtonM.Checked Then
                    checkDIR = 1
                Else
                    checkDIR = 0
                End If
                ' The payload after "W" is start, middle and end (each low byte then high byte),
                ' then CORRez, then the direction byte.
                FormDTS300_Main.SEND2FLEX("W" & Convert.ToChar(C3DECstart) & Convert.ToChar(C2DECstart) _
                                           & Convert.ToChar(C3DECmiddle) & Convert.ToChar(C2DECmiddle) _
                                           & Convert.ToChar(C3DECend) & Convert.ToChar(C2DECend) _
                                           & Convert.ToChar(CORRez) & Convert.ToChar(checkDIR), 89)

                SemaforoBuffer = False
                FormDTS300_Main.TimerBuffer.Start()
            Catch ex As Exception
                SemaforoBuffer = False
                FormDTS300_Main.TimerBuffer.Start()
                MsgBox("ERROR (5)")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' One handler serves three buttons: ButtonSingle21 sends the start value, ButtonSingle45 the
    ''' middle value, and any other sender the end value.
    ''' </summary>
    Private Sub ButtonSingle69_Click(sender As System.Object, e As System.EventArgs) Handles ButtonSingle69.Click, ButtonSingle45.Click, ButtonSingle21.Click

        If FormDTS300_Main.ConnectedDTS300V01 Then
            Try
                FormDTS300_Main.TimerBuffer.Stop()

                If sender Is ButtonSingle21 Then
                    numero = TextBoxDACstart.Text
                ElseIf sender Is ButtonSingle45 Then
                    numero = TextBoxDACmiddle.Text
                Else
                    numero = TextBoxDACend.Text
                End If

                Dim sDEC As UInt16
                Dim C2DEC As UInt16
                Dim checkDIR As Byte

                ' Same low-first order as ButtonDAC_Click. The direction byte is reversed here,
                ' though: it is 0 when CheckBox2052 is checked.
                C2DEC = Convert.ToInt16(numero) And &HFF
                sDEC = Convert.ToInt16(numero) >> 8 And &HFF

                If CheckBox2052.Checked Then
                    checkDIR = 0
                Else
                    checkDIR = 1
                End If
                FormDTS300_Main.SEND2FLEX("W" & Convert.ToChar(C2DEC) & Convert.ToChar(sDEC) & Convert.ToChar(checkDIR), 67)

                ' Lowers SemaforoADV after the send. A ButtonSend_Click wait in progress is one
                ' loop that this ends.
                SemaforoADV = False

                SemaforoBuffer = False
                FormDTS300_Main.TimerBuffer.Start()
            Catch ex As Exception
                FormDTS300_Main.TimerBuffer.Start()
            End Try
        End If

    End Sub

    Private Sub ButtonSend_Click(sender As System.Object, e As System.EventArgs) Handles ButtonSend.Click
        Dim len As Byte

        ' CByte throws when the text is longer than 255 characters. Convert.ToByte below also
        ' throws on any character above code 255.
        len = CByte(TextBoxSend.TextLength)

        FormRX.Show()
        ' Frame layout: byte 0 is 0, byte 1 is 80, then the text bytes, then 13 right after the
        ' last one. For example, "AB" fills positions 0 to 4.
        toWrite(0) = 0
        toWrite(1) = 80
        For k = 0 To len - 1
            toWrite(2 + k) = Convert.ToByte(TextBoxSend.Text.Chars(k))
        Next k
        toWrite(len + 2) = 13

        ' SemaforoADV is raised before the write. The loop below then spins until another handler,
        ' such as ButtonSingle69_Click, lowers it.
        SemaforoADV = True

        FormDTS300_Main.Write_to_USB()

        While SemaforoADV
            Application.DoEvents()
        End While

    End Sub

    Private Sub ButtonFILE_Click(sender As System.Object, e As System.EventArgs) Handles ButtonFILE.Click
        FormDTS300_Main.OpenFileDialog1.Filter = "Elenco comandi *.txt|*.txt"
        FormDTS300_Main.OpenFileDialog1.FileName = "*.txt"
        If (FormDTS300_Main.OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            TextBoxFile.Text = FormDTS300_Main.OpenFileDialog1.FileName
            My.Settings.DTS300_FILE = TextBoxFile.Text
            My.Settings.Save()
        End If
    End Sub

    Private Sub ButtonSendFile_Click(sender As System.Object, e As System.EventArgs) Handles ButtonSendFile.Click
        Dim c() As String
        Dim file2Send As String
        Dim comand As String

        If TextBoxFile.Text = "" Or My.Settings.DTS300_FILE = "" Then
            Exit Sub
        End If

        Dim filerd As New System.IO.StreamReader(My.Settings.DTS300_FILE)
        file2Send = filerd.ReadToEnd()
        filerd.Close()
        filerd = Nothing

        ' Splitting on CR alone leaves the LF of a CRLF file at the start of every row after the
        ' first.
        Dim Rows() As String = Split(file2Send, vbCr)

        n = 0
        errors = False

        ' Each row is offered in a Yes/No box. The loop runs until a row contains "#END" or a
        ' timeout sets errors, and it depends on such a row existing.
        While Rows(n).Contains("#END") = False And errors = False
            If MsgBox(Rows(n) & "?", vbYesNo, "") = MsgBoxResult.Yes Then
                ' A row with '#' only reconfigures the port, which is opened later by the first
                ' command row. For "#9600#COM3", c(1) = "9600" becomes the baud rate and c(2) =
                ' "COM3" the port name.
                If Rows(n).Contains("#") Then   'nuovo port COM
                    c = Split(Rows(n), "#")
                    If SerialPortDTS300.IsOpen Then
                        SerialPortDTS300.Close()
                    End If
                    With SerialPortDTS300
                        .PortName = c(2).ToString
                        .BaudRate = c(1).ToString
                        .Parity = IO.Ports.Parity.None
                        .DataBits = 8
                        .StopBits = IO.Ports.StopBits.One
                        .Encoding = System.Text.Encoding.Default
                        .ReadTimeout = 8000
                        .WriteTimeout = 1000
                    End With
                Else
                    If SerialPortDTS300.IsOpen = False Then
                        SerialPortDTS300.Open()
                    End If

                    ' Stale input is discarded and TextBox4 emptied, so the stop test in
                    ' updateDataReceived2 sees only this command's reply.
                    SerialPortDTS300.DiscardInBuffer()

                    TextBox4.Text = SerialPortDTS300.ReadExisting
                    TextBox4.Text = ""

                    comand = ""


                    Dim comando As String
                    ' Drops the first character, which for rows after the first is the leading LF
                    ' left by the split.
                    comando = Rows(n).Remove(0, 1)

                    ' The timeout timer starts before the write so that a reply which never comes
                    ' still ends the wait below.
                    TimerRXX.Start()
                    SerialPortDTS300.Write(comando & Chr(13))

                    SemaforoRXX = True

                    While SemaforoRXX
                        Application.DoEvents()
                    End While

                    TimerRXX.Stop()

                End If
            End If
            n += 1
        End While
        If SerialPortDTS300.IsOpen Then
            SerialPortDTS300.Close()
        End If

    End Sub

    Private Sub DataReceived2(sender As Object, e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPortDTS300.DataReceived
        ' DataReceived fires on a serial-port thread. Invoke runs the read on the thread that owns
        ' TextBox4.
        TextBox4.Invoke(New MyDelegate2(AddressOf updateDataReceived2))

    End Sub

    Sub updateDataReceived2()
        TextBox4.Text += SerialPortDTS300.ReadExisting
        ' The reply is accumulated across events. The wait ends once ">" or "permanent" appears
        ' anywhere in the text gathered so far.
        If TextBox4.Text.Contains(">") Or TextBox4.Text.Contains("permanent") Then
            SemaforoRXX = False
        End If
    End Sub

    Private Sub TimerRXX_Tick(sender As System.Object, e As System.EventArgs) Handles TimerRXX.Tick
        ' The timer is stopped first so that the message box cannot be stacked by further ticks.
        TimerRXX.Stop()
        SemaforoRXX = False
        MsgBox("NESSUNA RISPOSTA")
        errors = True
    End Sub

#Region "COLLAUDO AUTO"


    Private Sub ButtonETLOK_Click(sender As System.Object, e As System.EventArgs) Handles ButtonETLOK.Click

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

    Private Sub ButtonETLKO_Click(sender As System.Object, e As System.EventArgs) Handles ButtonETLKO.Click
        DisconnettiETL()

        ButtonETLOK.Enabled = True
        ButtonETLKO.Enabled = False
        GroupBoxMODE.Enabled = False
        GroupBoxWindows.Enabled = False
        GroupBoxComandi.Enabled = False
    End Sub

    Private Sub RadioButtonSpectMODE_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonSpectMODE.CheckedChanged

        ' CheckedChanged fires for the button being cleared as well. The Checked test makes only
        ' the newly selected mode send its command.
        If connessoETL And sender.checked = True Then
            ETL_SPECTRUM(frequenza)
            ButtonADJ.Enabled = False

            ButtonLB.Enabled = True
            GroupBoxWindows.Enabled = False
        End If

    End Sub

    Private Sub RadioButtonTV_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonTV.CheckedChanged
        If connessoETL And sender.checked = True Then
            ETL_TVANALYZER(ComboBoxCHtest.SelectedIndex, frequenza)
            GroupBoxWindows.Enabled = True
            ' Checking Overview here triggers RadioButtonOverview_CheckedChanged, which sends
            ' ETL_OVERVIEW as well.
            RadioButtonOverview.Checked = True
            ButtonADJ.Enabled = True
            ButtonLB.Enabled = False
        End If

    End Sub

    Private Sub RadioButtonOverview_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonOverview.CheckedChanged

        If connessoETL And sender.checked Then

            ETL_OVERVIEW(ComboBoxCHtest.SelectedIndex)
        End If

    End Sub

    Private Sub RadioButtonSpalla_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonSpalla.CheckedChanged
        If connessoETL And sender.checked Then
            ETL_SPALLA()
        End If
    End Sub

    Private Sub RadioButtonConstellation_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonConstellation.CheckedChanged
        If connessoETL And sender.checked Then
            ETL_CONSTELLATION()
        End If
    End Sub

    Private Sub RadioButtonMER_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonMER.CheckedChanged

        If connessoETL And sender.checked Then
            ETL_MER()
        End If
    End Sub


    Private Sub ButtonADJ_Click(sender As System.Object, e As System.EventArgs) Handles ButtonADJ.Click
        If connessoETL And RadioButtonTV.Checked And CheckBoxETL.Checked Then
            ETL_ADJATTEN()
        Else
            Exit Sub
        End If

    End Sub

    Private Sub ButtonLB_Click(sender As System.Object, e As System.EventArgs) Handles ButtonLB.Click
        If ButtonLB.Enabled And CheckBoxETL.Checked And connessoETL Then
            LargaBanda()
        Else
            Exit Sub
        End If
    End Sub

    Private Sub ComboBoxCHtest_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxCHtest.SelectedIndexChanged
        ' Indices 0 to 7 step 7 MHz from 177.5 MHz, and 8 onward step 8 MHz from 474 MHz. For
        ' example, index 3 gives 198500000 and index 10 gives 490000000.
        If ComboBoxCHtest.SelectedIndex < 8 Then
            frequenza = 177500000 + 7000000 * ComboBoxCHtest.SelectedIndex
        Else
            frequenza = 474000000 + 8000000 * (ComboBoxCHtest.SelectedIndex - 8)
        End If

        Cambia_CH_ETL(frequenza, ComboBoxCHtest.SelectedIndex, RadioButtonSpectMODE.Checked)
    End Sub

    Private Sub ButtonA_Click(sender As System.Object, e As System.EventArgs) Handles ButtonA.Click
        Try
            ' Moving past the last item throws, and the Catch turns that into the message.
            ComboBoxCHtest.SelectedIndex += 1
        Catch ex As Exception
            MsgBox("MASSIMO E69")
        End Try
    End Sub

    Private Sub ButtonI_Click(sender As System.Object, e As System.EventArgs) Handles ButtonI.Click
        Try
            ' The guard stops at index 0. An index of -1, when nothing is selected, also reaches
            ' the message.
            If ComboBoxCHtest.SelectedIndex > 0 Then
                ComboBoxCHtest.SelectedIndex -= 1
            Else
                MsgBox("MINIMO E12")
            End If
        Catch ex As Exception
            MsgBox("MINIMO E12")
        End Try
    End Sub

    Private Sub ButtonCambiaFileColl_Click(sender As System.Object, e As System.EventArgs) Handles ButtonCambiaFileColl.Click
        OpenFileDialog1.Filter = "File di collaudo *.txt|*.txt"
        OpenFileDialog1.FileName = "*.txt"
        If (OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            TextBoxFileColl.Text = OpenFileDialog1.FileName
            My.Settings.FILE_COLL_DTS = TextBoxFileColl.Text
            My.Settings.Save()
            ButtonStartColl.Enabled = True
        Else
            Exit Sub
        End If
    End Sub

    Private Sub ButtonStartColl_Click(sender As System.Object, e As System.EventArgs) Handles ButtonStartColl.Click
        Dim filerd As System.IO.StreamReader

        Try
            filerd = New System.IO.StreamReader(My.Settings.FILE_COLL_DTS)
            testo = filerd.ReadToEnd()
            filerd.Close()
            filerd = Nothing

            ' Trailing CR and LF are trimmed first so the last line does not yield an empty step.
            ' Later lines keep their leading LF, which does not matter to the Contains tests in
            ' Collaudo.
            testoSplit1 = testo.TrimEnd(Chr(13), Chr(10)).Split({Chr(13)}) 'scomposizione per righe
        Catch ex As Exception
            MsgBox("ERRORE NEL FILE")
            Exit Sub
        End Try


        ButtonStartColl.Enabled = False
        ButtonAvanti.Enabled = True
        ButtonIndietro.Enabled = True
        ButtonStopColl.Enabled = True
        TrackBarCollaudo.Enabled = True
        ' The TrackBar runs 1 to Length, since Collaudo shows step passo as passo + 1.
        TrackBarCollaudo.Maximum = testoSplit1.Length

        nPasso = 0
        Collaudo(0)
    End Sub

    ''' <summary>
    ''' Runs script lines from passo onward. A line is fields split on '#': 0 target (ETL or USB), 1
    ''' command, 2 text shown, 3 argument, 5 "GO" to go on alone, 6 pause in ms. Each line needs at
    ''' least six fields, and seven when it carries GO with AUTO checked.
    ''' </summary>
    Public Sub Collaudo(passo As UInt16)
        Do
            Dim spazio As Char
            spazio = "#"

            TextBoxStep.Text = passo + 1 & "/" & testoSplit1.Length
            ' Assigning Value does not raise Scroll or MouseUp, so this does not call Collaudo
            ' again.
            TrackBarCollaudo.Value = passo + 1
            testoSplit2 = testoSplit1(passo).Split(spazio)
            TextBoxCommenti.Text = testoSplit2(2)

            ' A line marked ETL while not connected, or with CheckBoxETL cleared, also fails the
            ' USB test and ends in "COMANDO NON GESTITO".
            If testoSplit2(0).Contains("ETL") And connessoETL And CheckBoxETL.Checked Then '----------ETL---------

                Select Case testoSplit2(1)

                    Case "TVANALYZER"
                        ' These modes are selected through their radio buttons, so the matching
                        ' CheckedChanged handler sends the command. A button that is already
                        ' checked raises no event and sends nothing.
                        RadioButtonTV.Checked = True
                    Case "SPECTRUM"
                        RadioButtonSpectMODE.Checked = True
                    Case "ADJATTEN"
                        ETL_ADJATTEN()
                    Case "LargaBanda"
                        LargaBanda()
                    Case "OVERVIEW"
                        RadioButtonOverview.Checked = True
                    Case "SPALLA"
                        RadioButtonSpalla.Checked = True
                    Case "CONST"
                        RadioButtonConstellation.Checked = True
                    Case "MER"
                        RadioButtonMER.Checked = True
                    Case "CHANGECH"
                        ' Selecting by item text raises ComboBoxCHtest_SelectedIndexChanged, which
                        ' recomputes frequenza and retunes.
                        ComboBoxCHtest.SelectedItem = testoSplit2(3)
                    Case "READCFG"
                    Case "WRITECFG"

                    ' Any other name is written to the instrument as a raw command string.
                    Case Else
                        Try
                            ConnessioneLAN.WriteString(testoSplit2(1), True)
                        Catch ex As Exception
                            MsgBox("ERRORE COMANDI ETL")
                        End Try
                End Select

            ElseIf testoSplit2(0).Contains("USB") Then
                ' USB commands not listed here are ignored without any message.
                Select Case testoSplit2(1)
                    Case "TRSCAN"
                        FormDTS300_Main.SCAN()
                    Case "TUNER_R"
                        FormDTS300_Main.TUNER_READ()
                    Case "CHANGE_DVB"
                        ' Field 3 is converted implicitly from text to the index, so it must be a
                        ' whole number in range.
                        FormDTS300_Main.ComboBoxStandardOUT.SelectedIndex = testoSplit2(3)
                        FormDTS300_Main.CAMBIA_DVB()
                    Case "UPDATE"
                        If testoSplit2(3) = "0" Then
                            CheckBoxTest.Checked = False
                        Else
                            CheckBoxTest.Checked = True
                        End If
                    Case "TSID"
                        FormDTS300_Main.TextBoxTSID.Text = testoSplit2(3)
                        FormDTS300_Main.CAMBIA_TSID()
                    Case "TELEALIM"
                        FormDTS300_Main.ComboBoxSupply.SelectedIndex = testoSplit2(3)
                        FormDTS300_Main.CAMBIA_REMOTESUPPLY()
                End Select

            Else
                MsgBox("COMANDO NON GESTITO")
            End If

            If CheckBoxAudio.Checked Then
                My.Computer.Audio.Play(My.Resources.Resources.click, AudioPlayMode.Background)
            End If

            ' A step runs on to the next only with CheckBoxAvanti checked and GO in field 5. It
            ' then sleeps for field 6 milliseconds on the UI thread. Otherwise it returns and
            ' waits for ButtonAvanti.
            If CheckBoxAvanti.Checked And testoSplit2(5).Contains("GO") Then
                passo += 1
                ' nPasso advances with passo, so Avanti and Indietro resume from the last step
                ' that was run.
                nPasso += 1
                System.Threading.Thread.Sleep(testoSplit2(6))
            Else
                Exit Sub
            End If
        Loop While passo < testoSplit1.Length
        ' Reached only when automatic advance runs past the last line.
        Collaudo_Finito()
    End Sub

    Public Sub Collaudo_Finito()
        ButtonStopColl.Enabled = False
        ButtonStartColl.Enabled = True
        ButtonAvanti.Enabled = False
        ButtonIndietro.Enabled = False

        TextBoxCommenti.Text = ""

        ' Resets the TrackBar to its first position, matching the 1-based step display.
        TrackBarCollaudo.Value = 1
        TrackBarCollaudo.Enabled = False
        TextBoxStep.Text = "0/0"
        If CheckBoxAudio.Checked Then
            My.Computer.Audio.Play(My.Resources.Resources._1foto, AudioPlayMode.Background)
        End If

    End Sub

    Private Sub ButtonAvanti_Click(sender As System.Object, e As System.EventArgs) Handles ButtonAvanti.Click
        ' On the last index, Avanti ends the script instead of running beyond testoSplit1.
        If nPasso < testoSplit1.Length - 1 Then

            nPasso += 1
            Collaudo(nPasso)
        Else
            Collaudo_Finito()
        End If
    End Sub

    Private Sub ButtonIndietro_Click(sender As System.Object, e As System.EventArgs) Handles ButtonIndietro.Click
        If nPasso > 0 Then
            nPasso -= 1
            Collaudo(nPasso)
        End If

    End Sub

    Private Sub TrackBarCollaudo_Scroll(sender As System.Object, e As System.EventArgs) Handles TrackBarCollaudo.Scroll
        ' Dragging only updates the label. The step runs on MouseUp.
        TextBoxStep.Text = TrackBarCollaudo.Value & "/" & testoSplit1.Length
    End Sub

    Private Sub TrackBarCollaudo_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TrackBarCollaudo.MouseUp
        ' The TrackBar value is 1-based while steps are 0-based, so value 1 runs step 0.
        nPasso = TrackBarCollaudo.Value - 1
        Collaudo(nPasso)
    End Sub

    Private Sub ButtonStopColl_Click(sender As System.Object, e As System.EventArgs) Handles ButtonStopColl.Click
        ' Only resets the controls. Collaudo runs on the UI thread, so this click is handled
        ' between steps, never during one.
        Collaudo_Finito()
    End Sub


#End Region

End Class
