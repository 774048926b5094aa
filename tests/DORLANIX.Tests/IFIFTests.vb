Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports DORLANIX
Imports mcHID

''' <summary>The IFIF window (FormIFIF_Main) and its test page on the simulated SAT32 (PID FB20).</summary>
<Collection("USB")>
Public Class IFIFTests
    Implements IDisposable

    ''' <summary>
    ''' GetTempFileName creates an empty file only to reserve a unique name. The constructor deletes
    ''' it at once, so the simulated device starts with no memory file. Tests then seed keys with
    ''' File.AppendAllText, which creates the file again.
    ''' </summary>
    Private ReadOnly mem As String = Path.GetTempFileName()
    ''' <summary>
    ''' The "N" GUID format gives 32 hex digits with no hyphens, so each test instance gets its own
    ''' folder for saved and exported files. Dispose deletes the folder with everything in it.
    ''' </summary>
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "ifif" & Guid.NewGuid().ToString("N"))
    Private ReadOnly f As FormIFIF_Main
    ''' <summary>
    ''' WithEvents lets Answerer_Tick handle this timer through Handles. Because a timer also ticks
    ''' inside the message loop of a modal box, it can answer dialogs that block a PerformClick call
    ''' until they close.
    ''' </summary>
    Private WithEvents Answerer As New Timer With {.Interval = 100}
    ' The user's answer to message boxes, file dialogs and the password prompt; the messages seen.
    Private Reply As DialogResult = DialogResult.Yes, FileName As String, Psw As String = "", Seen As New List(Of String)

    ''' <summary>
    ''' The constructor runs before every test, so each test gets a new memory file, folder and
    ''' window. The "USB" collection keeps these tests from running in parallel with ModuleUSBTests
    ''' on the shared simulated HID.
    ''' </summary>
    Public Sub New()
        File.Delete(mem)
        Directory.CreateDirectory(dir)
        DEBUG = False
        SimulatedHid.Plug(&H4D8, &HFB20, mem)
        ' The answerer starts before the splash is shown, so a message box during startup is
        ' already handled.
        Answerer.Start()
        ' The start as a user goes: the English flag, the SATELLITE tab, the SAT32 icon.
        Dim splash = Forms.FormSplash
        splash.Show()
        Raise(splash, "PictureBoxENG_MouseEnter", Nothing, EventArgs.Empty)
        Raise(splash, "PictureBox_Click", Nothing, EventArgs.Empty)
        Dim list = Forms.FormProdottiV5, sat32 = ListaProdotti.First(Function(p) p.Testo = "SAT32")
        ' The product's category doubles as the tab index. That puts the SAT32 icon in the first
        ' position that the next click targets.
        list.TabControlProdotti.SelectedIndex = sat32.categoria
        Raise(list, "PictureBox_11_MouseClick", list.PictureBox_11, Left) ' row 1, column 1
        f = Forms.FormIFIF_Main
        ' Pump waits until the connection sets DeviceConnesso. Every test therefore starts
        ' connected, with the 32-row reset table shown.
        Pump(Function() DeviceConnesso)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Disconnecting first stops HID notifications from reaching windows that are about to be
        ' disposed.
        DisconnectFromHID()
        ' ToList takes a snapshot, because disposing a form removes it from OpenForms during the
        ' loop.
        For Each w In Application.OpenForms.Cast(Of Form).ToList() : w.Dispose() : Next
        Answerer.Dispose()
        File.Delete(mem)
        Directory.Delete(dir, True)
    End Sub


    ' Answers message boxes, file dialogs and the password prompt as a user would.
    Private Sub Answerer_Tick(sender As Object, e As EventArgs) Handles Answerer.Tick
        ' The loop walks a snapshot because closing or clicking a box changes OpenForms. Mono's
        ' box and dialog classes are internal, so they are recognised by type name.
        For Each w As Form In Application.OpenForms.Cast(Of Form).ToList()
            If w.GetType().Name = "MessageBoxForm" Then
                ' Mono's box draws its text itself: read its string fields; press the Reply button, else close
                Seen.Add(String.Join(" ", w.GetType().GetFields(BindingFlags.NonPublic Or BindingFlags.Instance).Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) x.GetValue(w))))
                Dim bs = w.Controls.OfType(Of Button)()
                ' DialogResult.Yes.ToString() gives "Yes", which is compared with the captions. A
                ' box without that button, such as an OK-only one while Reply is Yes, is closed
                ' instead.
                If Not bs.Any(Function(b) b.Text = Reply.ToString()) Then w.Close() Else bs.First(Function(b) b.Text = Reply.ToString()).PerformClick()
            ElseIf w.GetType().Name = "DialogForm" Then ' Mono's file dialog: name, then Save/Open
                ' Only a combo box whose exact type is ComboBox and which is editable (DropDown)
                ' is the file-name field. FileName must be set before the dialog opens.
                Descendants(w).OfType(Of ComboBox).First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = FileName
                ' First throws if the dialog has neither a Save nor an Open button.
                Descendants(w).OfType(Of Button).First(Function(b) b.Text = "Save" OrElse b.Text = "Open").PerformClick()
            ElseIf TypeOf w Is FormDM200_Password AndAlso w.Visible Then
                Dim p = CType(w, FormDM200_Password)
                p.MaskedTextBox1.Text = Psw
                ' Pressing Enter in the box submits the typed password.
                Raise(p.MaskedTextBox1, "OnKeyDown", New KeyEventArgs(Keys.Enter))
            End If
        Next
    End Sub

    ' The user does act once ready holds (own timer: Mono ticks no timer inside its own tick).
    Private Shared Sub Later(ready As Func(Of Boolean), act As Action)
        ' Each call gets its own 200 ms timer. The timer is disposed before act runs, so act runs
        ' at most once even when it opens or closes windows. Callers register Later before the
        ' click that opens a modal window, because that click does not return until the window
        ' closes.
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
            If Not ready() Then Return
            t.Dispose() : act()
        End Sub
        t.Start()
    End Sub

    ''' <summary>
    ''' Yields every nested control depth-first, each parent before its children, so controls inside
    ''' group boxes and panels of a dialog are found.
    ''' </summary>
    Private Shared Function Descendants(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(Descendants(x)))
    End Function

    ''' <summary>
    ''' A single click at point (5, 5), shared by every mouse event that the tests raise.
    ''' </summary>
    Private Shared ReadOnly Left As New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0), Right As New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0)

    Private Function Dev(name As String) As String
        ' A new DeviceMemory is built over the memory file on each call, so each assertion reads
        ' the device state at that moment.
        Return New DeviceMemory(mem).Item(name)
    End Function

    Private Function Row(i As Integer) As String
        ' CStr of an empty cell gives "". For example, row 0 of the reset table becomes
        ' "01|01|IN1|10700|950|36|974|OUT1|False".
        Return String.Join("|", f.DataGridViewDCSS.Rows(i).Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value)))
    End Function

    <Fact>
    Public Sub ConnectShowsTheResetTable()
        Assert.True(DeviceConnesso)
        Assert.Equal(32, f.DataGridViewDCSS.RowCount)
        Assert.Equal("01|01|IN1|10700|950|36|974|OUT1|False", Row(0))
    End Sub

    <Theory>
    <InlineData("123", "03|03|IN1|11060|1310|36|1054|OUT1|True")>
    <InlineData("124", "03|03|IN3|11800|1200|36|1046|OUT1|False")> ' wrong: refused (T_WRONGPSW), the table stays
    Public Sub ReadAsksTheDevicePassword(typed As String, row3 As String)
        ' Plugging again after appending the password makes the simulated device start with it.
        ' Pump then waits for the new connection.
        File.AppendAllText(mem, "password=123" & vbLf)
        SimulatedHid.Plug(&H4D8, &HFB20, mem)
        Pump(Function() DeviceConnesso, 300)
        Psw = typed
        f.ButtonRead.PerformClick()
        Assert.Equal(row3, Row(2))
        ' A wrong password produces exactly one message, and the right one none.
        Assert.Equal(If(typed = "123", 0, 1), Seen.Count)
        If typed = "123" Then Assert.Equal("[HW = v1.0] [FW = v1.0]", f.TextBoxHWSW.Text)
    End Sub

    <Fact>
    Public Sub ReadsADeviceOfHardwareBelowOne()
        File.AppendAllText(mem, "hardware=0.5" & vbLf)
        SimulatedHid.Plug(&H4D8, &HFB20, mem)
        Pump(Function() DeviceConnesso, 300)
        f.ButtonRead.PerformClick()
        Assert.Equal("[HW = v0.5] [FW = v1.0]", f.TextBoxHWSW.Text)
        Assert.Equal("03|03|IN1|11060|1310|36|1054|OUT1|True", Row(2))
    End Sub

    <Fact>
    Public Sub WriteLongAndShortSendTheTable()
        f.CheckBoxLong.Checked = True
        f.ButtonWrite.PerformClick()
        Assert.Equal("2 900 846 36 2", Dev("slot03")) ' user band 3, IF 1200 MHz, OUT 1046 MHz, 36 MHz, IN3, OUT1, off
        Assert.Equal("17", Dev("in2")) ' QUATTRO, VH
        ' The device memory is changed behind the window's back, then re-plugged and read, so the
        ' grid reflects the device before the short write.
        File.AppendAllText(mem, "slot01=0 650 774 36 8" & vbLf) ' the device has slot 1 on OUT2
        SimulatedHid.Plug(&H4D8, &HFB20, mem)
        Pump(Function() DeviceConnesso, 300)
        f.ButtonRead.PerformClick()
        f.CheckBoxLong.Checked = False
        f.CheckBoxON1.Checked = True
        ' Setting CurrentCell and then Value goes through the grid's edit handling. A grid value
        ' of 1000 MHz is stored as 1000000 kHz in ElencoSlots.
        f.DataGridViewDCSS.CurrentCell = f.DataGridViewDCSS(COL_FreqOUT, 0)
        f.DataGridViewDCSS.CurrentCell.Value = 1000
        f.ButtonWrite.PerformClick()
        Assert.Equal("144", Dev("in0")) ' QUATTRO with supply
        Assert.Equal("1", Dev("boots"))
        Assert.StartsWith("00 01 03 E8 24 03 B6 08 01 02 03 F2", Dev("en5520table"))
        f.ButtonRead.PerformClick()
        Assert.Equal("01|01|IN1|10700|950|36|1000|OUT2|False", Row(0)) ' the table the short write sent
    End Sub

    <Fact>
    Public Sub TestPageSendsPwmAndPilot()
        Raise(f, "ButtonPWM_Click", Nothing, EventArgs.Empty) ' the button shows in DEBUG only
        Dim p = Forms.FormIFIF_PWMs
        p.TabControl1.SelectedTab = p.TabPage4 ' PWMs
        p.NumericUpDown3.Value = 120
        p.Button3.PerformClick()
        p.TabControl1.SelectedTab = p.TabPage6 ' COMANDI
        p.NumericUpDownPilota.Value = 7
        p.Button1pilota.PerformClick()
        Assert.Equal("120", Dev("pwm3"))
        Assert.Equal("1", Dev("pilot7"))
        p.CheckBox1.Checked = True ' -10 dB "OFF"
        Assert.Equal("0", Dev("atten10"))
    End Sub

    <Fact>
    Public Sub ThresholdOutOfRangeIsRefusedOnWriteAndIgnoredOnRead()
        ' This seeds 37 threshold bytes, 01 up to 25 in hex. For instance,
        ' CByte(10).ToString("X2") gives "0A".
        File.AppendAllText(mem, "thres=" & String.Join(" ", Enumerable.Range(1, 37).Select(Function(i) CByte(i).ToString("X2"))) & vbLf)
        SimulatedHid.Plug(&H4D8, &HFB20, mem)
        Pump(Function() DeviceConnesso, 300)
        Raise(f, "ButtonPWM_Click", Nothing, EventArgs.Empty) ' the button shows in DEBUG only
        Dim p = Forms.FormIFIF_PWMs
        p.TabControl1.SelectedTab = p.TabPage2 ' SOGLIE
        ' 300 is above 255, the largest value one byte can hold.
        p.TextBox5db.Text = "300" ' a dB threshold is one byte
        p.ButtonScriviSoglie.PerformClick()
        Assert.Equal({"ERROR ON THRESHOLD VALUES"}, Seen.Select(Function(m) m.Trim()))
        Assert.StartsWith("01 02 03", Dev("thres")) ' nothing written
        p.ButtonLeggiSoglie.PerformClick() ' the read shows the device's values
        ' The read shows values taken from the seeded bytes, not the refused 300.
        Assert.Equal({"513", "7", "12"}, {p.TextBox15low.Text, p.TextBox0db.Text, p.TextBox5db.Text})
    End Sub

    <Fact>
    Public Sub SingleSlotInputAndOutputAreReadAndWritten()
        Dim s5 = f.GroupBoxBarre.Controls.OfType(Of Button).First(Function(b) b.Text = "05")
        ' A left press writes slot 5 to the device and a right press reads it back. Row(4) is slot
        ' 05 because rows are zero-based.
        Raise(s5, "OnMouseDown", Left)
        Assert.Equal("4 750 918 36 0", Dev("slot05"))
        Raise(s5, "OnMouseDown", Right)
        Assert.Equal("05|05|IN1|10800|1050|36|1118|OUT1|False", Row(4))
        f.RadioButtonWB2.Checked = True
        Raise(f.ButtonIN2, "OnMouseDown", Left)
        Assert.Equal("34", Dev("in1"))
        f.NumericUpDownLevel1.Value = 7
        Raise(f.ButtonOUT1, "OnMouseDown", Left)
        Assert.Equal("128 7", Dev("out0"))
    End Sub

    <Fact>
    Public Sub SetPasswordWritesTheNewOne()
        Psw = "456"
        f.ButtonPsw.PerformClick()
        Assert.Equal("456", Dev("password"))
    End Sub

    <Fact>
    Public Sub EditingTheTableAndAutoFrequencies()
        f.DataGridViewDCSS.CurrentCell = f.DataGridViewDCSS(COL_FreqOUT, 0)
        f.DataGridViewDCSS.CurrentCell.Value = 1000
        Assert.Equal(1000000UI, f.ElencoSlots(0).FreqOUT)
        ' Turning on automatic frequencies shows an OK box. With the default Reply of Yes the
        ' answerer would close it instead of pressing OK.
        Reply = DialogResult.OK
        f.CheckBoxAutoFreq.Checked = True
        ' 1036000 is slot 0's 1000000 plus 36000, the 36 MHz of the bandwidth column. Slot 1 gets
        ' that value and becomes read-only.
        Assert.Equal(1036000UI, f.ElencoSlots(1).FreqOUT)
        Assert.True(f.DataGridViewDCSS(COL_FreqOUT, 1).ReadOnly)
        f.RadioButtonWB2.Checked = True ' a slot moved to IN2 takes its oscillator: 10700 - 10410
        f.DataGridViewDCSS.CurrentCell = f.DataGridViewDCSS(COL_InNr, 0)
        f.DataGridViewDCSS.CurrentCell.Value = "IN2"
        Assert.Equal("IN2", f.ElencoSlots(0).InNr)
        Assert.Equal("01|01|IN2|10700|290|36|1000|OUT1|True", Row(0))
    End Sub

    <Fact>
    Public Sub InputTypePolarityAndSupply()
        f.RadioButtonQuad2.Checked = True
        f.ComboBoxPOL2.SelectedItem = "HH"
        f.CheckBoxON2.Checked = True
        Assert.Equal("UNIV HH True", f.INPUTs(1).Tipo & " " & f.INPUTs(1).Banda & " " & f.INPUTs(1).Telealim)
    End Sub

    <Fact>
    Public Sub OutputLevelAndSlope()
        f.NumericUpDownLevel1.Value = 12
        Raise(f.ButtonS1P, "OnMouseClick", Left)
        Assert.Equal("12", f.OUTPUTs(0).Level)
        Assert.Equal("+2", f.OUTPUTs(0).Slope)
        Assert.Equal("SLOPE +2dB", f.GroupBoxSlope1.Text)
    End Sub

    <Fact>
    Public Sub PrintAndInfo()
        Dim rows = 0, info = False
        ' This is registered before ButtonPrint's click, which blocks while the print window is
        ' open. The row count is therefore captured inside the handler.
        Later(Function() Forms.FormIFIF_Print.Visible, Sub()
            rows = Forms.FormIFIF_Print.DataGridViewCopy.RowCount
            Forms.FormIFIF_Print.ButtonBack.PerformClick()
        End Sub)
        f.ButtonPrint.PerformClick()
        Later(Function() Forms.FormINFO.Visible, Sub()
            info = True
            Forms.FormINFO.Close()
        End Sub)
        Raise(f, "ButtonInfo_Click", Nothing, EventArgs.Empty) ' the button shows for VERSIONE LEM only
        Assert.Equal(32, rows)
        ' Passes only if the info window appeared and the main window stayed visible after it
        ' closed.
        Assert.True(info And f.Visible)
    End Sub

    <Fact>
    Public Sub SaveAndLoadBackWithTheHeaderCheck()
        FileName = Path.Combine(dir, "cfg.SCD")
        f.DataGridViewDCSS.CurrentCell = f.DataGridViewDCSS(COL_FreqOUT, 0)
        f.DataGridViewDCSS.CurrentCell.Value = 1000
        f.ButtonSave.PerformClick()
        Assert.StartsWith("IFIF_V0", File.ReadAllText(FileName))
        f.ButtonRESET.PerformClick()
        Assert.Equal(974000UI, f.ElencoSlots(0).FreqOUT)
        f.ButtonLoad.PerformClick()
        Assert.Equal(1000000UI, f.ElencoSlots(0).FreqOUT)
        ' Swapping the header and the frequency shows whether the load was refused. A refused load
        ' keeps 1000000, while an accepted one would give 1100000.
        File.WriteAllText(FileName, File.ReadAllText(FileName).Replace("IFIF_V0", "AT40v1.0").Replace("1000000", "1100000"))
        f.ButtonLoad.PerformClick()
        Assert.Equal(1000000UI, f.ElencoSlots(0).FreqOUT) ' another header: refused
        ' The two messages are the reset confirmation and the file error from the refused load.
        Assert.Equal({T_RESET & "?", T_FILE}, Seen.Select(Function(m) m.Trim()))
    End Sub

    <Fact>
    Public Sub ExportTheSdCardFile()
        FileName = Path.Combine(dir, "SAT32evo.SD")
        f.ButtonSD.PerformClick()
        Dim sd = File.ReadAllBytes(FileName)
        Assert.Equal(261, sd.Length)
        ' 4 inputs (QUATTRO), then slot 1: ID, slot, OUT 974 MHz (low, high), BW 36, IF 950 MHz, IN1/OUT1 off
        Assert.Equal("10 10 10 10 00 00 CE 03 24 B6 03 00", String.Join(" ", sd.Take(12).Select(Function(b) b.ToString("X2"))))
    End Sub

    <Fact>
    Public Sub FirmwareUpdateOfTheMicrocontroller()
        FileName = Path.Combine(dir, "fw.upg")
        ' The file is a header line followed by 4033 identical records of 16 bytes of &HAA,
        ' concatenated without line breaks.
        File.WriteAllText(FileName, "SAT32V01" & vbCrLf & ":x" & String.Concat(Enumerable.Repeat(":10000000" & New String("A"c, 32) & "00", 4033)))
        Dim u = Forms.FormUpdate
        Later(Function() Forms.FormUpdateSelect.Visible, Sub() Forms.FormUpdateSelect.ButtonUC.PerformClick())
        Later(Function() u.Visible, Sub()
            u.Button1Selez.PerformClick()
            ' The device is unplugged before the power-off step and plugged again before power-on,
            ' as the user would cycle it.
            SimulatedHid.Unplug() : u.Button2Poweroff.PerformClick()
            SimulatedHid.Plug() : u.Button3Poweron.PerformClick()
        End Sub)
        f.ButtonUpdate.PerformClick()
        ' The expected text is 1008 followed by 1008 × 64 × &HAA, which is 10967040.
        Assert.Equal("1008 " & 1008 * 64 * &HAA, Dev("loader")) ' upgstep + 1 packets
        Assert.True(f.Enabled)
    End Sub

    <Fact>
    Public Sub FirmwareUpdateOfTheEN5520FlashFromAB32File() ' about 130 s: the window's own pauses (1024 x 0.1 s, then 26 s)
        FileName = Path.Combine(dir, "fw.b32")
        File.WriteAllBytes(FileName, Enumerable.Repeat(CByte(7), 1000).ToArray())
        Later(Function() Forms.FormUpdateSelect.Visible, Sub() Forms.FormUpdateSelect.ButtonFLASH.PerformClick())
        f.ButtonUpdate.PerformClick()
        ' 1000 bytes of 7 give 7000, and the other 64536 bytes of &HFF add 64536 × 255 = 16456680.
        Assert.Equal("65536 " & (7000 + 64536L * 255), Dev("en5520fw")) ' the file's 1000 bytes, the rest of the 64 KiB &HFF
    End Sub

    <Fact>
    Public Sub BackShowsTheProductListOnItsTabAndExitLeaves()
        f.ButtonBack.PerformClick()
        Assert.True(f.IsDisposed)
        Assert.True(Forms.FormProdottiV5.Visible)
        Assert.Equal(selectedPRODUCT.graphic.page, Forms.FormProdottiV5.TabControlProdotti.SelectedIndex)
        ' False means Back had already disconnected.
        Assert.False(DisconnectFromHID()) ' already left
        Raise(Forms.FormProdottiV5, "PictureBox_11_MouseClick", Forms.FormProdottiV5.PictureBox_11, Left)
        Dim again = Forms.FormIFIF_Main
        Pump(Function() DeviceConnesso)
        Assert.Equal(32, again.DataGridViewDCSS.RowCount)
        again.ButtonExit.PerformClick()
        Assert.True(again.IsDisposed)
        Assert.False(DisconnectFromHID())
    End Sub

    <Fact>
    Public Sub TestPageScriptMissingOrEndingInANewline()
        ' Resetting the settings gives the defaults of a fresh install before the script file
        ' setting is pointed at a missing file.
        DORLANIX.My.MySettings.Default.Reset()
        Raise(f, "ButtonPWM_Click", Nothing, EventArgs.Empty)
        Dim p = Forms.FormIFIF_PWMs
        p.TabControl1.SelectedTab = p.TabPage1
        p.CheckBoxAudio.Checked = False
        DORLANIX.My.MySettings.Default.FILE_COLL_SAT32 = Path.Combine(dir, "gone.txt")
        p.ButtonStart.PerformClick() ' the chosen file is gone: a message
        Assert.Single(Seen)
        FileName = Path.Combine(dir, "coll.txt")
        File.WriteAllText(FileName, "SAT32 TEST" & vbCrLf & "1#NSERIE#0#SERIAL#GO" & vbCrLf)
        p.TextBoxNS.Text = "1234"
        p.ButtonFileColl.PerformClick()
        p.ButtonStart.PerformClick() ' the script runs to its end
        Assert.StartsWith("TEMPO COLLAUDO", p.TextBoxCommenti.Text)
        Assert.True(p.ButtonStart.Enabled)
    End Sub

    <Fact>
    Public Sub TestPageRunsItsScriptWithTheFieldMeter()
        ' Mod binds tighter than +, so the port lies between 20000 and 39999. For example, process
        ' 45123 gets 20000 + 5123 = 25123.
        Dim port = 20000 + Process.GetCurrentProcess().Id Mod 20000
        ' The field meter sees one signal: 11747 MHz, 65 dBuV, MER 30 dB, margin 12 dB.
        Dim meter = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "FieldMeter.exe") & """ " & port & " 11747:650:300:120") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Try
            ' Waiting for the meter's first output line means it is listening before the window
            ' connects.
            meter.StandardOutput.ReadLine() ' "listening"
            FileName = Path.Combine(dir, "coll.txt")
            File.WriteAllText(FileName, String.Join(vbCrLf, {"SAT32 TEST", "1#NSERIE#0#SERIAL#GO", "2#HDPROTAB#WR#TUNE#11747#VL#27500#100#GO",
                "3#HDPROTAB#RD#MEASURE#100#40<LEV<80#8<MER<40#3<NM<20#STOP", "4#HDPROTAB#WR#NO SIGNAL#12000#VH#27500#100#GO", "5#HDPROTAB#RD#MEASURE#100#40<LEV<80#8<MER<40#3<NM<20#GO"}))
            DORLANIX.My.MySettings.Default.Reset() ' the settings of a fresh install
            Raise(f, "ButtonPWM_Click", Nothing, EventArgs.Empty) ' the button shows in DEBUG only
            Dim p = Forms.FormIFIF_PWMs
            p.TabControl1.SelectedTab = p.TabPage8 ' the meter's address
            p.TextBoxIP_FIELD.Text = "127.0.0.1:" & port : p.Button11.PerformClick()
            p.TabControl1.SelectedTab = p.TabPage1 ' the test
            p.CheckBoxAudio.Checked = False ' meter, auto-advance and serial stay checked
            p.TextBoxNS.Text = "1234"
            p.ButtonFileColl.PerformClick()
            p.ButtonStart.PerformClick() ' steps 1 to 3, then the script's STOP
            Assert.Equal("1234", Dev("serial"))
            Assert.Equal({"65", "30", "12"}, {p.TextBoxLEV.Text, p.TextBoxMER.Text, p.TextBoxNM.Text})
            Assert.Equal(Drawing.Color.LightGreen, p.TextBoxLEV.BackColor)
            ' Avanti resumes after the script's STOP with steps 4 and 5.
            p.ButtonAvanti.PerformClick() ' nothing at 12000 MHz: the level fails after its retries, to the end
            Assert.Equal({"20", Drawing.Color.Red.Name}, {p.TextBoxLEV.Text, p.TextBoxLEV.BackColor.Name})
            Assert.StartsWith("TEMPO COLLAUDO", p.TextBoxCommenti.Text)
            Assert.Empty(Seen)
        Finally
            ' Kill runs even when an assertion fails, so the meter process never outlives the
            ' test.
            meter.Kill()
        End Try
    End Sub

End Class
