Imports System.IO

Partial Public Class FormIFIF_PWMs
    Inherits System.Windows.Forms.Form

    ' Name of the configuration (IFIF_CFGs\<name>.SCD) chosen in FormIFIF_SceltaCFG or by the script.
    Dim cfg_da_caricare As String

    ''' <summary>
    ''' Restores what Button10, Button11 and the test options saved, then allows a new test.
    ''' </summary>
    Private Sub FormIFIF_PWMs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' loaded_sat32 stays False while the saved values are written into the controls, and it
        ' becomes True again only after AbilitaStart. Code that checks it can therefore tell
        ' restored values from user edits.
        loaded_sat32 = False
        ' The two arrays pair by index, so TextBox n db receives A n DB. Both hold 31 entries, and
        ' the loop below needs settAtten to be at least as long as calibAtten.
        Dim calibAtten() As Object = {TextBox0db, TextBox1db, TextBox2db, TextBox3db, TextBox4db, TextBox5db, TextBox6db, TextBox7db, _
                                      TextBox8db, TextBox9db, TextBox10db, TextBox11db, TextBox12db, TextBox13db, TextBox14db, TextBox15db, _
                                      TextBox16db, TextBox17db, TextBox18db, TextBox19db, TextBox20db, TextBox21db, TextBox22db, TextBox23db, _
                                      TextBox24db, TextBox25db, TextBox26db, TextBox27db, TextBox28db, TextBox29db, TextBox30db}
        Dim settAtten() As Object = {My.Settings.A0DB, My.Settings.A1DB, My.Settings.A2DB, My.Settings.A3DB, My.Settings.A4DB, My.Settings.A5DB, _
                                     My.Settings.A6DB, My.Settings.A7DB, My.Settings.A8DB, My.Settings.A9DB, My.Settings.A10DB, _
                                     My.Settings.A11DB, My.Settings.A12DB, My.Settings.A13DB, My.Settings.A14DB, My.Settings.A15DB, My.Settings.A16DB, My.Settings.A17DB, My.Settings.A18DB, My.Settings.A19DB, My.Settings.A20DB, _
                                     My.Settings.A21DB, My.Settings.A22DB, My.Settings.A23DB, My.Settings.A24DB, My.Settings.A25DB, My.Settings.A26DB, My.Settings.A27DB, My.Settings.A28DB, My.Settings.A29DB, My.Settings.A30DB}
        For n = 0 To calibAtten.Length - 1
            calibAtten(n).text = settAtten(n)
        Next
        ' Setting these texts fires TextBox15_TextChanged, which fills the volt boxes as well.
        TextBox15low.Text = My.Settings.THR_15L
        TextBox15high.Text = My.Settings.THR_15H
        ' This also fires the overcurrent TextChanged handler, which shows the matching voltage.
        TextBoxOvercurrent.Text = My.Settings.OVERCURR
        TextBoxIP_FIELD.Text = My.Settings.IP_FIELD
        TextBoxNtent.Text = My.Settings.nTENT
        TextBoxNS.Text = My.Settings.NSERIE_IFIF
        CheckBoxAudio.Checked = My.Settings.SAT32_audio
        CheckBoxAvanti.Checked = My.Settings.SAT32_avanti
        CheckBoxStrum.Checked = My.Settings.SAT32_strum
        CheckBoxNSERIE.Checked = My.Settings.SAT32_nserie
        AbilitaStart()
        loaded_sat32 = True
    End Sub

    ' PWM 1-5, the EN5520 AGC, the fixed -10 dB attenuator and the pilot tone. The source holds no IFIF
    ' command code for them: 57 (PWM, byte 3 = 1-5), 58 (AGC, byte 3 = UB, 255 with ALL), 59 (-10 dB)
    ' and 60 (pilot, byte 3 = UB, 255 = all) are chosen here among the codes no other command uses;
    ' byte 5 is the value (the AGC as its code 16 + dB, the attenuator and the pilot 1 on, 0 off).
    Private Sub ButtonComando_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, Button2.Click, Button3.Click, Button4.Click, Button5.Click, Button6.Click, Button7.Click, Button1pilota.Click, ButtonPilotaON.Click, ButtonPilotaOFF.Click, CheckBox1.CheckedChanged
        Dim pwm() As Button = {Button1, Button2, Button3, Button4, Button5}
        Dim valore() As NumericUpDown = {NumericUpDown1, NumericUpDown2, NumericUpDown3, NumericUpDown4, NumericUpDown5}
        ' n is 0..4 for the PWM buttons and -1 for every other sender, which then selects one of
        ' the branches below.
        Dim n = Array.IndexOf(pwm, sender)
        If VarGlobali.DeviceConnesso Then
            ' Common frame: byte 0 = 0, byte 1 = 160, byte 4 = 0. Byte 3 defaults to 255 (all) and
            ' is overwritten only where a single target is chosen.
            VarGlobali.toWrite(0) = 0
            VarGlobali.toWrite(1) = 160
            VarGlobali.toWrite(3) = 255
            VarGlobali.toWrite(4) = 0
            If n >= 0 Then
                VarGlobali.toWrite(2) = 57
                ' Example: Button3 gives n = 2, so byte 3 = 3 (PWM 3).
                VarGlobali.toWrite(3) = n + 1
                VarGlobali.toWrite(5) = valore(n).Value
            ElseIf sender Is Button6 Then
                VarGlobali.toWrite(2) = 58
                ' With CheckBox2 checked, byte 3 keeps 255 and the AGC applies to every UB.
                If Not CheckBox2.Checked Then VarGlobali.toWrite(3) = NumericUpDownUB.Value
                ' Example: -4 dB sends 12 and +6 dB sends 22, the same code TextBoxAGC shows.
                VarGlobali.toWrite(5) = 16 + NumericUpDownAGC.Value
            ElseIf sender Is Button7 OrElse sender Is CheckBox1 Then
                VarGlobali.toWrite(2) = 59
                ' Button7 resends the current state of CheckBox1. Checked sends 0 (attenuator off)
                ' and unchecked sends 1.
                VarGlobali.toWrite(5) = IIf(CheckBox1.Checked, 0, 1)
            Else
                VarGlobali.toWrite(2) = 60
                ' Button1pilota targets one UB and turns its pilot on. ButtonPilotaON and
                ' ButtonPilotaOFF keep 255 and act on all UBs.
                If sender Is Button1pilota Then VarGlobali.toWrite(3) = NumericUpDownPilota.Value
                VarGlobali.toWrite(5) = IIf(sender Is ButtonPilotaOFF, 0, 1)
            End If
            InviaComando()
        Else
            MsgBox(TestoLingua.T_DISCONNECTED, MsgBoxStyle.Information, "")
        End If
    End Sub

    ' Sends toWrite to the SAT32 and waits for its reply, as Button13 does.
    Private Sub InviaComando()
        ' The timeout timer runs only from the write until the reply wait ends.
        FormIFIF_Main.TimerTimeout.Start()
        ' 65536 - 1248 = 64288, the same value IMPOSTA_NSERIE passes.
        Write2USB(CUInt(65536 - 1248))
        ' The loop ends only when something else sets the flag back to False. DoEvents keeps the
        ' UI running meanwhile, so other handlers can run during the wait.
        VarGlobali.AttendiRiposta_uC = True
        While VarGlobali.AttendiRiposta_uC
            Application.DoEvents()
        End While
        FormIFIF_Main.TimerTimeout.Stop()
    End Sub

    Private Sub NumericUpDownAGC_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownAGC.ValueChanged
        ' Examples: -3 shows "-3dB (13)", and 0 shows "+0dB (16)".
        TextBoxAGC.Text = IIf(NumericUpDownAGC.Value >= 0, "+", "") & NumericUpDownAGC.Value & "dB (" & (16 + NumericUpDownAGC.Value) & ")"
    End Sub

    ' The 15 V thresholds in volts, 25 mV per count as the designer's 560 = 14V and 640 = 16V.
    Private Sub TextBox15_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox15high.TextChanged, TextBox15low.TextChanged
        Dim volt As TextBox = IIf(sender Is TextBox15high, TextBox15highV, TextBox15lowV)
        Try
            ' Example: 560 * 0.025 = 14, shown as "14 V"; 640 shows "16 V".
            volt.Text = Math.Round(CDbl(sender.Text) * 0.025, 2) & " V"
        Catch ex As Exception
            ' Non-numeric text is reset to 0, which fires this handler again and shows "0 V".
            sender.Text = 0
        End Try
    End Sub

    ' Reads the ADC channel of the checked radio button, as Button13 reads AN7.
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Dim radio() As RadioButton = {RadioButton1, RadioButton2, RadioButton3, RadioButton4, RadioButton5, RadioButton6}
        ' canale pairs with radio by index: RadioButton1 reads channel 2 and RadioButton6 reads
        ' channel 3.
        Dim canale() As Byte = {2, 4, 7, 11, 1, 3}
        If VarGlobali.DeviceConnesso Then
            VarGlobali.toWrite(0) = 0
            VarGlobali.toWrite(1) = 160
            VarGlobali.toWrite(2) = 15
            VarGlobali.toWrite(3) = 0
            VarGlobali.toWrite(4) = 0
            ' Channel 7 is the default used when no radio button is checked.
            VarGlobali.toWrite(5) = 7
            For n = 0 To radio.Length - 1
                If radio(n).Checked Then VarGlobali.toWrite(5) = canale(n)
            Next
            InviaComando()
            ' Byte 11 is the high byte and byte 12 the low byte, e.g. 2 and 88 give 600.
            TextBoxData.Text = BufferIn(11) * 256 + BufferIn(12)
            ' Example: 600 * 0.00322265625 = 1.9336, shown as "1.93V".
            TextBoxVolt.Text = Math.Round(CDbl(TextBoxData.Text) * (3.22265625 / 1000), 2) & "V"
        Else
            MsgBox(TestoLingua.T_DISCONNECTED, MsgBoxStyle.Information, "")
        End If
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        ' SelectedIndex is passed unchanged, so it is -1 when no band is selected.
        FormIFIF_Main.SWITCH_TO_LEGACY(ComboBoxBanda.SelectedIndex)
    End Sub

    Private Sub ButtonReboot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonReboot.Click
        FormIFIF_Main.REBOOT()
    End Sub

    Private Sub ButtonTemp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTemp.Click
        FormIFIF_Main.GET_EN5520_TEMP()
    End Sub

    ' Serial, global and user password as the window's password check reads them (and asks for the
    ' password where the device has one).
    Private Sub ButtonReadNS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonReadNS.Click
        If DeviceConnesso Then
            FormIFIF_Main.SemaforoTimeOut = False
            ' When the password check returns True, the method stops and the three boxes keep
            ' their old text.
            If FormIFIF_Main.VERIFICA_SE_PASSWORD(False, False) Then Return
            TextBoxNS.Text = FormIFIF_Main.CORE.SerialNr
            TextBoxPSWG.Text = FormIFIF_Main.CORE.PSW_Global
            TextBoxPSW.Text = FormIFIF_Main.CORE.PSW_Local
        Else
            MsgBox(TestoLingua.T_DISCONNECTED, MsgBoxStyle.Information, "")
        End If
    End Sub

    Private Sub ButtonSetNS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSetNS.Click
        Try
            ' Any exception, such as non-numeric text in TextBoxNS, is swallowed here and nothing
            ' further happens.
            IMPOSTA_NSERIE()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Writes the serial of TextBoxNS and its global password (command 40, as the window's password
    ''' check sends it), then prepares the next serial and keeps it in NSERIE_IFIF.
    ''' </summary>
    Public Sub IMPOSTA_NSERIE()
        If DeviceConnesso Then
            ' CUShort throws for text outside 0..65535 before anything is sent.
            Dim serial As UInt16 = CUShort(TextBoxNS.Text)
            Dim globale As UInt16 = 555
            ' The global password comes from the sine of the serial. Example: serial 1 gives
            ' |round(0.84147 * 1000)| = 841. Serial 65535 keeps 555, and Math.Min caps the result
            ' at 999.
            If serial <> 65535 Then globale = Math.Min(999, Math.Abs(Math.Round(Math.Sin(serial) * 1000, 0)))
            ' Example: 42 is shown as "042".
            TextBoxPSWG.Text = CStr(globale).PadLeft(3, "0")
            toWrite(0) = 0
            toWrite(1) = &HA0
            toWrite(2) = 40
            ' Both values go low byte first. Example: serial 1000 sends 232 then 3, and password
            ' 841 sends 73 then 3.
            toWrite(3) = serial And &HFF
            toWrite(4) = serial >> 8
            toWrite(5) = globale And &HFF
            toWrite(6) = globale >> 8
            FormIFIF_Main.TimerTimeout.Start()
            Write2USB(CStr(64288UI))
            AttendiRiposta_uC = True
            Do While AttendiRiposta_uC = True
                Application.DoEvents()
            Loop
            FormIFIF_Main.TimerTimeout.Stop()
            ' The serial advances only after the reply wait ends, e.g. "1000" becomes "1001". It
            ' is saved so that Load restores it next time.
            TextBoxNS.Text = CStr(CDbl(TextBoxNS.Text) + 1)
            My.Settings.NSERIE_IFIF = TextBoxNS.Text
            My.Settings.Save()
        Else
            MsgBox(TestoLingua.T_DISCONNECTED, MsgBoxStyle.Information, "")
        End If
    End Sub

    ''' <summary>
    ''' Chooses a configuration of IFIF_CFGs and writes it to the device, as the script's CFGCHOICE
    ''' step does.
    ''' </summary>
    Private Sub ButtonCFG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCFG.Click
        Dim cartella As String = Application.StartupPath.ToString & "\IFIF_CFGs\"
        ' A missing folder or one with no .SCD files shows T_FILE and writes nothing.
        If Not Directory.Exists(cartella) OrElse Directory.GetFiles(cartella, "*.SCD").Length = 0 Then
            MsgBox(TestoLingua.T_FILE, MsgBoxStyle.Information, "")
            Return
        End If
        Dim nomi() As String = Directory.GetFiles(cartella, "*.SCD")
        ' Show does not block. The radio buttons are added to the already visible window, and the
        ' loop further down does the waiting.
        FormIFIF_SceltaCFG.Show()
        For I2 = 0 To nomi.Length - 1
            Dim MeterButton As New RadioButton
            MeterButton.Name = "FILE" & I2 + 1
            MeterButton.Size = New Point(400, 30)
            MeterButton.Text = Path.GetFileNameWithoutExtension(nomi(I2))
            ' Buttons stack 35 pixels apart starting at y = 30, e.g. the third sits at y = 100.
            MeterButton.Location = New Point(10, 30 + I2 * 35)
            FormIFIF_SceltaCFG.GroupBox1.Controls.Add(MeterButton)
            AddHandler MeterButton.Click, AddressOf ClickRadioButton
            ' The first file is preselected, so cfg_da_caricare names a file even if the user
            ' makes no choice.
            If I2 = 0 Then
                MeterButton.Checked = True
                cfg_da_caricare = MeterButton.Text
            End If
        Next
        ' The code waits until the selection window is hidden. DoEvents keeps both windows
        ' responsive during the wait.
        While FormIFIF_SceltaCFG.Visible
            Application.DoEvents()
        End While
        FormIFIF_SceltaCFG.Close()
        Dim testo_config_file As String = File.ReadAllText(cartella & cfg_da_caricare & ".SCD")
        ' Only text containing "IFIF_V0" is loaded; any other file shows T_FILE.
        If testo_config_file.Contains("IFIF_V0") Then
            ' The file is parsed into the structure and shown in the main window before any device
            ' check, so the display updates even when disconnected.
            FormIFIF_Main.FROM_FILE_TO_STRUCT(testo_config_file)
            FormIFIF_Main.FROM_STRUCT_TO_GRAPHICS()
            If DeviceConnesso Then
                ' The form stays disabled while the main window writes to the device, which blocks
                ' further clicks here.
                Me.Enabled = False
                ' The structure is written back to Config_String and parsed again, so the EN5520
                ' update, reboot and configuration send all use that round-tripped structure.
                FormIFIF_Main.FROM_STRUCT_TO_FILE()
                FormIFIF_Main.FROM_FILE_TO_STRUCT(Config_String)
                FormIFIF_Main.UPDATE_EN5520(1)
                FormIFIF_Main.REBOOT()
                FormIFIF_Main.SendReceiveCFG(32, False, 255, True, 255, True, 0, False, False, False)
                Me.Enabled = True
            Else
                MsgBox(TestoLingua.T_DISCONNECTED, MsgBoxStyle.Information, "")
            End If
        Else
            MsgBox(TestoLingua.T_FILE, MsgBoxStyle.Information, "")
        End If
    End Sub

End Class
