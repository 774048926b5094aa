Imports System.IO
Imports System.Windows.Forms
Imports DORLANIX
Imports mcHID

''' <summary>The DM204 window (FormDM204_Main) on the simulated DM204 (PID FB06, the shipped products list).</summary>
<Collection("USB")>
Public Class DM204Tests
    Implements IDisposable

    Private ReadOnly mem As String = Path.GetTempFileName()
    ''' <summary>
    ''' A new folder per instance, named by a GUID and deleted with its contents in Dispose.
    ''' </summary>
    Private ReadOnly dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "dm204" & Guid.NewGuid().ToString("N"))).FullName
    Private f As FormDM204_Main
    ''' <summary>
    ''' Both tick every 100 ms on the UI thread, so they act while PerformClick waits in a modal box
    ''' or a job's loop.
    ''' </summary>
    Private WithEvents Answerer As New Timer With {.Interval = 100}, Driver As New Timer With {.Interval = 100}
    ' Name for file dialogs, password typed; texts of the message boxes seen (each answered Yes); what a user does next.
    Private FileName As String, Psw As String, Seen As New List(Of String)
    ''' <summary>
    ''' OnTick is the current test's next step, run by Driver; busy skips ticks that arrive while
    ''' OnTick is still running, e.g. when it pumps messages.
    ''' </summary>
    Private OnTick As Action, busy As Boolean
    Private UnplugAt As String ' the message at which the device goes away before the user answers

    ''' <summary>
    ''' Sets the global state the window reads: the product list from the bundled resource, its
    ''' DM204V01 entry, language, DEBUG and make; both timers start before any window opens.
    ''' </summary>
    Public Sub New()
        File.Delete(mem)
        DORLANIX.My.MySettings.Default.PRODOTTO = "DM204V01"
        myElencoProdotti = ToClass(Of ElencoPRODOTTIjson)(CStr(DORLANIX.My.Resources.ResourceManager.GetObject("Prodotti_NORNEMEX")))
        selectedPRODUCT = myElencoProdotti.PRODUCTS.First(Function(p) p.core.PRODOTTO = "DM204V01")
        language = "ENG" : DEBUG = False : VERSIONE = "LEM"
        loaded = False ' as the product list has it (each window's BACK resets it; a test of another window may not)
        Answerer.Start() : Driver.Start()
    End Sub

    ' The device: DVB-T, E33, 16QAM, 2K, FEC 2/3, 1/8, 8 MHz, encoders LCN 201.. 16:9 192 kbps CVBS
    Private Sub Open(Optional password As Integer = 0, Optional debugPanel As Boolean = False)
        ' Bytes as the comment above lists; bytes 10 and 11 hold the password's low and high byte,
        ' so 123 gives 123 and 0, and 300 would give 44 and 1.
        Dim m As New DeviceMemory(mem), img = m.Image
        img(2) = 1 : img(3) = 33 : img(4) = 16 : img(5) = 2 : img(6) = 23 : img(7) = 8 : img(8) = 8
        img(10) = CByte(password And 255) : img(11) = CByte(password >> 8) : img(14) = 8
        ' Four encoder blocks of 8 bytes from byte 16: block k starts with LCN 201 + k, so bytes
        ' 16, 24, 32 and 40 hold 201 to 204.
        For k = 0 To 3 : img(16 + 8 * k) = CByte(201 + k) : img(19 + 8 * k) = 3 : img(20 + 8 * k) = 9 : img(22 + 8 * k) = 1 : Next
        m.Image = img : m.Password = password : m("flex.onid") = "4321" : m("flex.tsid") = "4000" : m.Save()
        ' Set before the default window is created and shown, so only a test that asks gets the
        ' test panel.
        DEBUG = debugPanel
        SimulatedHid.Plug(&H4D8, &HFB06, mem)
        f = Forms.FormDM204_Main
        f.Show()
        ' Pumps messages for up to 300 × 10 ms, about 3 s, leaving as soon as DeviceConnesso is
        ' set; a device that never connects leaves the test's own asserts to fail.
        For i = 1 To 300 : Application.DoEvents() : Threading.Thread.Sleep(10) : If DeviceConnesso Then Exit For
        Next
    End Sub

    ''' <summary>
    ''' The link is dropped first, then the globals are reset as BACK resets them, and every open
    ''' form, default instances included, is disposed, so the next test starts from the same state.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        DisconnectFromHID()
        loaded = False : DeviceConnesso = False ' as BACK leaves them
        For Each w In Application.OpenForms.Cast(Of Form).ToList() : w.Dispose() : Next
        Answerer.Dispose() : Driver.Dispose()
        DEBUG = False : VERSIONE = "LEM"
        File.Delete(mem)
        Directory.Delete(dir, True)
    End Sub


    ' Answers message boxes, file dialogs and the password prompt as a user would.
    Private Sub Answerer_Tick(sender As Object, e As EventArgs) Handles Answerer.Tick
        For Each w As Form In Application.OpenForms.Cast(Of Form).ToList()
            If w.GetType().Name = "MessageBoxForm" Then
                ' The text is recorded before the answer; when it equals UnplugAt the device is
                ' unplugged first, so the job finds no device when the box returns.
                Seen.Add(MessageText(w))
                If MessageText(w) = UnplugAt Then SimulatedHid.Unplug()
                ' Setting DialogResult closes the modal box as if Yes were pressed.
                w.DialogResult = DialogResult.Yes
            ElseIf w.GetType().Name = "DialogForm" Then ' the file dialogs
                ' The first editable drop-down is taken as the name box; "&" is removed from
                ' button texts because it marks the access key.
                Descendants(w).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = FileName
                Descendants(w).OfType(Of Button).First(Function(b) {"Open", "Save"}.Contains(b.Text.Replace("&", ""))).PerformClick()
            ElseIf TypeOf w Is FormDM200_Password AndAlso w.Visible Then
                CType(w, FormDM200_Password).MaskedTextBox1.Text = Psw
                Raise(CType(w, FormDM200_Password).MaskedTextBox1, "OnKeyDown", New KeyEventArgs(Keys.Enter))
            End If
        Next
    End Sub

    ' What the user does next, on another timer (Mono's timer waits for its own Tick to end).
    Private Sub Driver_Tick(sender As Object, e As EventArgs) Handles Driver.Tick
        If OnTick Is Nothing OrElse busy Then Return
        busy = True
        OnTick()
        busy = False
    End Sub

    ''' <summary>
    ''' Each control is followed by all its descendants, depth first; the sequence is built lazily
    ''' as it is walked.
    ''' </summary>
    Private Shared Function Descendants(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(Descendants(x)))
    End Function

    ''' <summary>
    ''' With no arguments a single left click at (5, 5) is sent, used for OnMouseUp and
    ''' OnMouseClick.
    ''' </summary>
    Private Shared Sub Raise(c As Control, method As String, Optional e As EventArgs = Nothing)
        Ui.Raise(c, method, If(e, New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)))
    End Sub

    ''' <summary>
    ''' Each call loads the memory file again, so it shows what the window last wrote.
    ''' </summary>
    Private Function Dev(name As String) As String
        Return New DeviceMemory(mem).Item(name)
    End Function

    <Fact>
    Public Sub ConnectAndRead()
        Open()
        Assert.True(DeviceConnesso)
        Assert.Equal("E21", f.ComboBoxCH.SelectedItem) ' defaults until read
        f.ButtonREADin.PerformClick()
        Assert.Equal("E33", f.ComboBoxCH.SelectedItem)
        Assert.Equal("16QAM", f.ComboBoxConst.SelectedItem)
        Assert.Equal("4321", f.TextBoxONID.Text)
        Assert.Equal("4000", f.TextBoxTSID.Text)
        Assert.Equal("CH2", f.TextBoxName2.Text)
        Assert.Equal("1.0", f.TextBoxFPGA.Text)
        Assert.Empty(Seen)
    End Sub

    <Fact>
    Public Sub WriteSendsTheWholeConfiguration()
        Open()
        f.ButtonREADin.PerformClick()
        ' Read first, so the write sends every other value as the device had it.
        f.ComboBoxCH.SelectedItem = "E40" : f.TextBoxNameN.Text = "NET9" : f.TextBoxLCN3.Text = "7"
        f.ButtonWRITEin.PerformClick()
        Assert.Equal(40, New DeviceMemory(mem).Image(3))
        Assert.Equal("NET9,12289", Dev("flex.nitparms"))
        Assert.Equal("13,7,CH3", Dev("flex.service2"))
        Assert.Equal("1", Dev("flex.saved"))
    End Sub

    <Fact>
    Public Sub SingleParameter()
        Open()
        ' The network page is selected first, as a user would before pressing its button.
        f.TabControl1.SelectedIndex = 1 ' the network page
        f.TextBoxTSID.Text = "777" : f.ButtonTSID.PerformClick()
        Assert.Equal("777", Dev("flex.tsid"))
    End Sub

    <Fact>
    Public Sub SetPassword()
        Open()
        f.TextBoxPassword.Text = "321" : f.ButtonPSW.PerformClick()
        Assert.Equal("321", Dev("password"))
    End Sub

    <Fact>
    Public Sub ChangeDvbStandard()
        Open()
        f.ComboBoxStandardOUT.SelectedItem = "DVB-C"
        f.ButtonStandardOUT.PerformClick()
        Assert.Equal(2, New DeviceMemory(mem).Image(2))
        ' Exactly one box, the confirmation, answered Yes.
        Assert.Equal({T_RUSURE}, Seen)
    End Sub

    <Fact>
    Public Sub ChangeDvbStandardWithoutAnswerReturns()
        Open()
        f.ComboBoxStandardOUT.SelectedItem = "DVB-C"
        ' The device leaves as the confirmation appears, so the reply the window then waits for
        ' never comes.
        UnplugAt = T_RUSURE
        Dim sw = Stopwatch.StartNew()
        ' Checked on each Driver tick: after 6 s the wait flag is cleared, so a hang ends with the
        ' InRange assert failing instead of the run stopping.
        OnTick = Sub() If sw.ElapsedMilliseconds > 6000 Then AttendiRiposta_uC = False ' a hang, ended to fail
        f.ButtonStandardOUT.PerformClick()
        ' Under 6 s means the window's own wait gave up and reported T_NORISPOSTA.
        Assert.InRange(sw.ElapsedMilliseconds, 0, 6000)
        Assert.Contains(T_NORISPOSTA, Seen)
    End Sub

    <Fact>
    Public Sub SaveAndLoadBack()
        Open()
        f.ButtonREADin.PerformClick()
        ' The same path answers both dialogs, the save and then the load.
        FileName = Path.Combine(dir, "a.DM4")
        f.ButtonSAVE.PerformClick()
        Assert.StartsWith("#DM204V1#", File.ReadAllText(FileName))
        ' Changed between save and load, so E33 can only come from the file.
        f.ComboBoxCH.SelectedItem = "E50"
        f.ButtonLOAD.PerformClick()
        Assert.Equal("E33", f.ComboBoxCH.SelectedItem)
    End Sub

    <Fact>
    Public Sub ShortFileOrSeparatorInANameIsRefused()
        Open()
        ' Handled set to True means the box refused the character.
        Dim key As New KeyPressEventArgs("#"c) ' the .DM4 field separator, typed in a name
        Raise(f.TextBoxNameN, "OnKeyPress", key)
        Assert.True(key.Handled)
        FileName = Path.Combine(dir, "c.DM4")
        ' A correct header but only three fields: the load must refuse it with a single T_FILE
        ' box.
        File.WriteAllText(FileName, "#DM204V1#" & vbCrLf & "8#0#8")
        f.ButtonLOAD.PerformClick()
        Assert.Equal({T_FILE}, Seen)
    End Sub

    <Fact>
    Public Sub FailedReadShowsNothing()
        Open()
        Dim m As New DeviceMemory(mem) : m("flex.onid") = "70000" : m.Save() ' out of range: the read stops halfway
        ' Plugged again so the device is given the edited file.
        SimulatedHid.Plug(&H4D8, &HFB06, mem)
        f.ButtonREADin.PerformClick()
        Assert.Equal("E21", f.ComboBoxCH.SelectedItem)
        Assert.Contains(T_NORISPOSTA, Seen)
    End Sub

    <Fact>
    Public Sub PrintShowsTheWindowsValues()
        Open()
        f.ButtonREADin.PerformClick()
        Dim shown = ""
        ' Runs from Driver while ButtonPRINT's click waits: records the print window's channel
        ' text, then presses its BACK.
        OnTick = Sub()
                     shown = Forms.FormDM204_Print.TextBoxCH.Text
                     Forms.FormDM204_Print.ButtonBACK.PerformClick()
                 End Sub
        f.ButtonPRINT.PerformClick()
        Assert.EndsWith("E33", shown)
        Assert.True(f.Visible)
    End Sub

    <Fact>
    Public Sub FirmwareUpdate()
        Open()
        FileName = Path.Combine(dir, "fw.upg")
        File.WriteAllText(FileName, "DM204V01" & vbCrLf & ":x" & String.Concat(Enumerable.Repeat(":10000000" & New String("A"c, 32) & "00", 4033)))
        ' The user picks the file, powers the device off and on (the stand-in's plug)
        OnTick = Sub()
                     ' Each tick presses whichever of the update window's three buttons is
                     ' visible, unplugging before power-off and plugging back before power-on.
                     Dim u = Application.OpenForms.OfType(Of FormUpdate).FirstOrDefault()
                     If u Is Nothing Then Return
                     If u.Button1Selez.Visible Then
                         u.Button1Selez.PerformClick()
                     ElseIf u.Button2Poweroff.Visible Then
                         SimulatedHid.Unplug() : u.Button2Poweroff.PerformClick()
                     ElseIf u.Button3Poweron.Visible Then
                         SimulatedHid.Plug() : u.Button3Poweron.PerformClick()
                     End If
                 End Sub
        f.ButtonUpdateFW.PerformClick()
        Assert.Equal((selectedPRODUCT.core.upgstep + 1).ToString(), Dev("update")) ' 64-byte packets
        Assert.Empty(Seen)
    End Sub

    <Fact>
    Public Sub VideoAdjust()
        Open()
        f.ButtonV2.PerformClick()
        Dim v = Forms.FormDM204_VideoReg
        ' Contrast starts at 128; the new value is sent on MouseUp and expected as the eighth
        ' space-separated field of video.
        Assert.Equal(128, v.TrackBarContrast.Value)
        v.TrackBarContrast.Value = 140
        Raise(v.TrackBarContrast, "OnMouseUp")
        Assert.Equal("140", Dev("video").Split(" "c)(7))
        v.ButtonOK.PerformClick()
    End Sub

    <Fact>
    Public Sub Info()
        VERSIONE = "RENNEREX" ' the only make showing INFO
        Open()
        Dim shown = False
        OnTick = Sub()
                     shown = Forms.FormINFO.Visible
                     Forms.FormINFO.ButtonBACK.PerformClick()
                 End Sub
        f.ButtonINFO.PerformClick()
        Assert.True(shown And f.Visible)
    End Sub

    <Fact>
    Public Sub ChannelPlan()
        Open()
        f.RadioButtonAU.Checked = True
        Assert.Equal(63, f.ComboBoxCH.Items.Count)
        Assert.Equal("10", f.TextBoxONID.Text)
        Assert.Equal("7MHz", f.ComboBoxBW.SelectedItem)
    End Sub

    <Fact>
    Public Sub BackAndExit()
        Forms.FormSplash.Show() ' the start, that BACK returns to
        Open()
        f.ButtonBACK.PerformClick()
        Assert.True(f.IsDisposed And Forms.FormProdottiV5.Visible)
        ' The product list must open on the tab of the selected product's page.
        Assert.Equal(selectedPRODUCT.graphic.page, Forms.FormProdottiV5.TabControlProdotti.SelectedIndex)
        ' The first window is disposed, so this Open shows a new default instance.
        Open()
        f.ButtonEXIT.PerformClick()
        Assert.True(f.IsDisposed)
        Assert.False(DisconnectFromHID())
    End Sub

    <Fact>
    Public Sub TestPanel()
        Open(debugPanel:=True)
        ' Serial 70000 goes to the device, and the box is expected to move on to 70001 for the
        ' next one.
        f.TextBoxNS.Text = "70000" : f.ButtonNS.PerformClick()
        Assert.Equal("70000", Dev("serial"))
        Assert.Equal("70001", f.TextBoxNS.Text)
        ' Expected dac line "2 1 104 1 248 2 3 0": 258 = 1·256 + 2, 360 = 1·256 + 104 and 760 =
        ' 2·256 + 248, each sent low byte then high byte, then the correction 3 and 0.
        f.TextBoxDACstart.Text = "258" : f.TextBoxDACmiddle.Text = "360" : f.TextBoxDACend.Text = "760" : f.TextBoxCorrez.Text = "3"
        f.ButtonDAC.PerformClick()
        Assert.Equal("2 1 104 1 248 2 3 0", Dev("dac"))
        Raise(f.ButtonSingle21, "OnMouseClick")
        Assert.Equal("2 1 1", Dev("dacsingle"))
        f.TextBoxSend.Text = "getfwversion" : f.ButtonSend.PerformClick()
        Assert.Contains("FPGA v1.0", f.TextBoxRx.Text)
        FileName = Path.Combine(dir, "cmd.txt")
        ' ButtonFILE picks this file through the answered dialog, and ButtonSendFile sends it;
        ' onid 77 must reach the device.
        File.WriteAllText(FileName, String.Join(vbCrLf, {"onid 77", "#9600#COM1", "save", "#END"}))
        f.ButtonFILE.PerformClick()
        f.ButtonSendFile.PerformClick()
        Assert.Equal("77", Dev("flex.onid"))
        Assert.Equal(3, Seen.Count) ' one question a row
    End Sub

    <Fact>
    Public Sub SendWithoutTheDeviceReturns()
        Open(debugPanel:=True)
        ' Unplugged before the send, with the same 6 s guard as
        ' ChangeDvbStandardWithoutAnswerReturns, here on AttendiPassthrough.
        SimulatedHid.Unplug()
        Dim sw = Stopwatch.StartNew()
        OnTick = Sub() If sw.ElapsedMilliseconds > 6000 Then AttendiPassthrough = False ' a hang, ended to fail
        f.TextBoxSend.Text = "getfwversion" : f.ButtonSend.PerformClick()
        Assert.InRange(sw.ElapsedMilliseconds, 0, 6000)
        ' Plugged back, the same command must succeed, so the failed send left the window usable.
        SimulatedHid.Plug()
        f.ButtonSend.PerformClick()
        Assert.Contains("FPGA v1.0", f.TextBoxRx.Text)
    End Sub

    <Fact>
    Public Sub AnalyzerCommands()
        DORLANIX.My.MySettings.Default.ETL_IP = "127.0.0.1" ' the analyzer's address, on this machine
        ModuleCollaudo.connessoETL = False ' as the start leaves it (other windows' tests connect too)
        Open(debugPanel:=True)
        ' Cleared after Open, so only what the buttons below send is recorded.
        Ivi.Visa.Interop.Instrument.Commands.Clear()
        f.ButtonETLOK.PerformClick()
        f.RadioButtonTV.Checked = True
        f.RadioButtonMER.Checked = True
        f.ButtonA.PerformClick()
        f.ButtonETLKO.PerformClick()
        Dim c = Ivi.Visa.Interop.Instrument.Commands
        Assert.Equal("INST SAN", c(0)) ' the wide band first
        ' Commands 1 to 11 are not compared; from the twelfth index on, the list must match
        ' exactly.
        Assert.Equal({"INST CATV", "SENS:DTV:BAND:CHAN B8MHZ", "FREQ:RF 474000000", "CONF:DTV:MEAS MERF", "SENS:DTV:BAND:CHAN B8MHZ", "FREQ:RF 482000000"}, c.Skip(12))
        Assert.Empty(Seen)
    End Sub

    <Fact>
    Public Sub PasswordGate()
        ' The device's password is 123; 99 is wrong for both the read and the write, and each
        ' refusal shows one T_WRONGPSW.
        Open(123)
        Psw = "99"
        f.ButtonREADin.PerformClick()
        Assert.Equal("E21", f.ComboBoxCH.SelectedItem) ' wrong password: nothing shown
        f.ButtonWRITEin.PerformClick()
        Assert.Equal(33, New DeviceMemory(mem).Image(3)) ' nor written
        Assert.Equal({T_WRONGPSW, T_WRONGPSW}, Seen)
        Psw = "555" ' the global password opens too
        f.ButtonREADin.PerformClick()
        Assert.Equal("E33", f.ComboBoxCH.SelectedItem)
    End Sub

    <Fact>
    Public Sub LoadRefusesAnotherHeader()
        Open()
        FileName = Path.Combine(dir, "b.DM4")
        ' Another product's header over a full field line: the load must refuse it, keep E21 and
        ' show only T_FILE.
        File.WriteAllText(FileName, "#AT40#" & vbCrLf & "8#0#8#50#64#0#0#78#1#X#1#1#0#0#32#1")
        f.ButtonLOAD.PerformClick()
        Assert.Equal("E21", f.ComboBoxCH.SelectedItem)
        Assert.Equal({T_FILE}, Seen)
    End Sub
End Class
