Imports System.IO
Imports System.Windows.Forms
Imports DORLANIX
Imports mcHID
Imports DTS = DORLANIX.FormDTS300_Main

''' <summary>The DTS300 window (FormDTS300_Main) on the simulated DTS300 (PID FB08).</summary>
<Collection("USB")>
Public Class DTS300Tests
    Implements IDisposable

    ''' <summary>
    ''' The simulated device's memory as "name=value" lines; deleted here so only Open's seed is in
    ''' it.
    ''' </summary>
    Private ReadOnly mem As String = Path.GetTempFileName()
    ''' <summary>
    ''' The one file every file dialog is answered with, beside mem under the same name.
    ''' </summary>
    Private ReadOnly dt3 As String = Path.ChangeExtension(mem, "DT3")
    Private f As DTS
    ''' <summary>
    ''' Also run from Application.Idle, so windows are answered between timer ticks as well.
    ''' </summary>
    Private WithEvents Answerer As New Timer With {.Interval = 150}
    ' How the user answers message boxes, file dialogs (name typed), the LCN prompt and the service choice.
    Private Reply As DialogResult = DialogResult.Yes, Lcn As String = "12", Pick As String = "News24"
    ''' <summary>
    ''' Seen keeps message box texts in order; Shown keeps one record from each Print or INFO
    ''' window.
    ''' </summary>
    Private ReadOnly Seen As New List(Of String), Shown As New List(Of String)

    Public Sub New()
        File.Delete(mem)
        DORLANIX.My.MySettings.Default.PRODOTTO = "DTS300V01"
        loaded = False : nServ = 0 : Array.Clear(SERVIZI_FLEX, 0, 64) ' as a fresh start has them
        Answerer.Start() : AddHandler Application.Idle, AddressOf Answerer_Tick ' first, before other tests' timers
    End Sub

    ' The start: English flag, DTS300 icon; the device's memory holds seed ("name=value" lines).
    Private Sub Open(Optional seed As String = "", Optional debugMode As Boolean = False, Optional build As String = Nothing)
        ' ";" splits the seed into lines and "|" becomes ";" inside a value:
        ' "slots=302:1000|301:1000" is one line "slots=302:1000;301:1000".
        File.WriteAllText(mem, seed.Replace(";", vbLf).Replace("|", ";"))
        ' The simulated HID answers for vendor &H4D8, product &HFB08, backed by the memory file.
        SimulatedHid.Plug(&H4D8, &HFB08, mem)
        Dim s = Forms.FormSplash
        s.Show()
        ' The flag is hovered and then clicked, like a mouse would.
        Raise(s.PictureBoxENG, "OnMouseEnter") : Raise(s.PictureBoxENG, "OnClick")
        DEBUG = debugMode : VERSIONE = If(build, VERSIONE) ' the DEBUG box; another build
        ' The product's button is found by reference equality of its background image with the
        ' list entry's image.
        Dim p = ListaProdotti.First(Function(x) x.Testo = "DTS300"), icon = p.Immagine
        Forms.FormProdottiV5.TabControlProdotti.SelectedIndex = p.categoria
        Raise(Descendants(Forms.FormProdottiV5).First(Function(b) b.BackgroundImage Is icon), "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        f = Forms.FormDTS300_Main
        ' Returns only once connected and Label2 no longer shows "0".
        Pump(Function() f.ConnectedDTS300V01 AndAlso f.Label2.Text <> "0") ' the prompt after power-on
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' TimerBuffer is stopped before Dispose so no poll runs against a closing window.
        If f IsNot Nothing Then f.TimerBuffer.Stop() : f.Dispose()
        DisconnectFromHID()
        ' The production-test window is opened only when DEBUG is set.
        If DEBUG Then Forms.FormDTS300_Collaudo.Dispose()
        Answerer.Dispose() : RemoveHandler Application.Idle, AddressOf Answerer_Tick
        DEBUG = False
        File.Delete(mem) : File.Delete(dt3)
    End Sub

    ' Answers the windows a job opens, as a user would.
    Private Sub Answerer_Tick(sender As Object, e As EventArgs) Handles Answerer.Tick
        ' Copied to a list because answering closes forms, which changes OpenForms.
        For Each w As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Visible).ToList()
            Select Case w.GetType().Name
                Case "MessageBoxForm"
                    Seen.Add(MessageText(w))
                    Dim b = Descendants(w).OfType(Of Button)
                    ' Clicks the button whose text is Reply's name, e.g. "Yes", else the first
                    ' button.
                    Call If(b.FirstOrDefault(Function(x) x.Text = Reply.ToString()), b.First()).PerformClick()
                Case "DialogForm" ' the file dialog: type the name, press Save/Open
                    ' The editable combo (DropDown style) is the file name box.
                    Descendants(w).First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown).Text = dt3
                    Descendants(w).OfType(Of Button).First(Function(x) x.Text = "Save" OrElse x.Text = "Open").PerformClick()
                Case "FormDTS300_LCN"
                    Dim l = CType(w, FormDTS300_LCN)
                    ' The LCN is typed and confirmed with Enter.
                    l.TextBoxLCN.Text = Lcn : Raise(l.TextBoxLCN, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
                Case "FormDTS300_SR"
                    Dim r = CType(w, FormDTS300_SR)
                    ' Always 6000, the value ViewToggleAndChannelPlan expects after "MAN".
                    r.TextBoxSR.Text = "6000" : Raise(r.TextBoxSR, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
                Case "FormDTS300_LowPri"
                    Dim p = CType(w, FormDTS300_LowPri)
                    ' The first list entry containing Pick, e.g. "News24".
                    p.ListBoxServ.SelectedItem = p.ListBoxServ.Items.Cast(Of String).First(Function(s) s.Contains(Pick))
                    p.ButtonOK.PerformClick()
                Case "FormDTS200_MANCFG"
                    Dim m = CType(w, FormDTS200_MANCFG)
                    ' SID 302 with LCN 5 is added and saved; ManualServiceList expects
                    ' "00302,005#".
                    m.TextBoxSID.Text = "302" : m.TextBoxLCN.Text = "5" : Raise(m.PulsanteADD, "OnClick") : Raise(m.PulsanteSAVE, "OnClick")
                Case "FormDTS200_Print"
                    Dim p = CType(w, FormDTS200_Print)
                    ' Records name, IF text and row count, e.g. "FormDTS200_Print:1100:1".
                    Shown.Add(p.Name & ":" & p.TextBoxIF.Text & ":" & p.DataGridViewPRINT.RowCount) : Raise(p.PulsanteClear, "OnClick")
                Case "FormINFO"
                    ' Records whether the main window stays visible while INFO is shown.
                    Shown.Add(w.Name & ":" & f.Visible) : CType(w, FormINFO).ButtonBACK.PerformClick()
            End Select
        Next
    End Sub

    Private Shared Function Descendants(c As Control) As IEnumerable(Of Control)
        ' Depth-first, each control before its children, down every level.
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(Descendants(x)))
    End Function

    Private Shared Sub Raise(c As Control, what As String, Optional a As EventArgs = Nothing)
        Ui.Raise(c, what, If(a, EventArgs.Empty))
    End Sub

    Private Function Dev(name As String) As String
        ' A new read on every call, so the value reflects the device's latest writes.
        Dim m As New DeviceMemory(mem)
        Return m(name)
    End Function

    ' A click on a service of the tree.
    Private Sub Choose(root As Integer, Optional i As Integer = 0)
        ' The tree is clicked first, then the node of group root at index i is selected.
        Raise(f.TreeViewInput, "OnClick")
        f.TreeViewInput.SelectedNode = f.TreeViewInput.Nodes(root).Nodes(i)
    End Sub

    <Fact>
    Public Sub ConnectAndPollStatus()
        Open()
        Assert.Equal("CONNECTED", f.TextBoxCONN.Text)
        ' The FPGA version arrives with the status poll, waited for up to 8000.
        Pump(Function() f.TextBoxFPGA.Text <> "", 8000)
        Assert.Equal("3.10", f.TextBoxFPGA.Text)
        Assert.Equal("2.1", f.TextBoxFW.Text)
        Assert.Equal(0.5, CDbl(f.TextBoxOVFL.Text))
        Assert.Equal(2, CInt(efficienza_banda)) ' 0.5 of 24.124 Mbit/s (64QAM 2/3 1/32)
    End Sub

    <Fact>
    Public Sub ReadAndWriteInput()
        Open()
        f.TextBoxFreq.Text = "1100" : f.ComboBoxPol.SelectedIndex = 1 : f.ComboBoxSR.SelectedItem = "22000"
        f.ComboBoxStandard.SelectedIndex = 2 : f.ComboBoxFECin.SelectedItem = "3/4"
        f.ButtonWRITEin.PerformClick()
        ' The device holds the frequency times 1000 (1100 gives 1100000) and the FEC as a code:
        ' standard index 2 with 3/4 gives 14.
        Assert.Equal("1100000 1 22000 14", String.Join(" ", {"freq", "pol", "sr", "fecin"}.Select(AddressOf Dev)))
        ' Cleared so the read below must bring every value back.
        f.TextBoxFreq.Text = "" : f.ComboBoxPol.SelectedIndex = 0 : f.ComboBoxStandard.SelectedIndex = 0
        f.ButtonREADin.PerformClick()
        Assert.Equal("1100 Horizontal (18V) 22000 DVB-S2 (8PSK) 3/4", String.Join(" ", f.TextBoxFreq.Text, f.ComboBoxPol.Text, f.ComboBoxSR.Text, f.ComboBoxStandard.Text, f.ComboBoxFECin.Text))
    End Sub

    <Fact>
    Public Sub ScanListsServices()
        Open("slots=302:5")
        f.ButtonSCAN.PerformClick()
        Assert.Equal({3, 1, 1, 1}, f.TreeViewInput.Nodes.Cast(Of TreeNode).Select(Function(n) n.Nodes.Count))
        ' Seeded slot 302:5 shows as MoviesOne with LCN 005.
        Assert.Equal("[PID=00302] [LCN=005] MoviesOne", f.TreeViewInput.Nodes(0).Nodes(1).Text)
        Assert.Equal(5, f.TreeViewInput.Nodes(0).Nodes(1).ImageIndex) ' enabled
        ' A service not in any slot shows image 4.
        Assert.Equal(4, f.TreeViewInput.Nodes(1).Nodes(0).ImageIndex)
    End Sub

    <Fact>
    Public Sub SingleInputParameters()
        Open()
        f.ComboBoxSupply.SelectedIndex = 0 : f.ButtonSupply.PerformClick()
        f.ComboBoxPol.SelectedIndex = 1 : f.ButtonPol.PerformClick()
        f.ComboBox22KHz.SelectedIndex = 1 : f.Button22KHZ.PerformClick()
        f.ComboBoxDSQ.SelectedIndex = 1 : f.ButtonDSQ.PerformClick()
        f.ComboBoxStandard.SelectedIndex = 1 : f.ComboBoxFECin.SelectedItem = "3/4" : f.ButtonFECin.PerformClick()
        f.ComboBoxSR.SelectedItem = "29000" : f.ButtonSR.PerformClick()
        f.TextBoxFreq.Text = "1500" : f.ButtonFreq.PerformClick()
        ' Standard index 1 with 3/4 is stored as FEC code 7; 1500 becomes 1500000.
        Assert.Equal("0 1 1 1 7 29000 1500000", String.Join(" ", {"supply", "pol", "22k", "dsq", "fecin", "sr", "freq"}.Select(AddressOf Dev)))
    End Sub

    <Fact>
    Public Sub ReadAndWriteOutput()
        Open("tsid=33;nitname=Net 1;guard=8;carr=2")
        f.ButtonREADout.PerformClick()
        ' The seeded name "Net 1" comes back as "Net1", without the space.
        Assert.Equal("33 8572 40 Net1 12289 2K 2/3 1/8 64QAM", String.Join(" ", f.TextBoxTSID.Text.Trim(), f.TextBoxONID.Text.Trim(), f.TextBoxPDSD.Text.Trim(),
            f.TextBoxName.Text, f.TextBoxNID.Text, f.ComboBoxCarr.Text, f.ComboBoxFECout.Text, f.ComboBoxTg.Text, f.ComboBoxConst.Text))
        f.TextBoxTSID.Text = "77" : f.TextBoxName.Text = "My Net" : f.ComboBoxConst.SelectedItem = "16QAM" : f.ComboBoxTg.SelectedItem = "1/4"
        f.ButtonWRITEout.PerformClick()
        ' "My Net" is written as "MyNet"; 16QAM is stored as 16 and 1/4 as 4; carr stays at its
        ' seeded 2.
        Assert.Equal("77 MyNet 16 4 2 23", String.Join(" ", {"tsid", "nitname", "const", "guard", "carr", "fec"}.Select(AddressOf Dev)))
        ' Writing the output also fills "saved", which starts with the TSID between bars.
        Assert.StartsWith("|77|", Dev("saved"))
    End Sub

    <Fact>
    Public Sub SingleOutputParametersAndDvbChange()
        Open()
        f.ComboBoxCarr.SelectedItem = "2K" : f.ButtonCarr.PerformClick()
        f.ComboBoxConst.SelectedItem = "QPSK" : f.ButtonConst.PerformClick()
        f.ComboBoxFECout.SelectedItem = "5/6" : f.ButtonFECout.PerformClick()
        f.ComboBoxTg.SelectedItem = "1/8" : f.ButtonTg.PerformClick()
        f.TextBoxTSID.Text = "5" : f.ButtonTSID.PerformClick()
        f.TextBoxONID.Text = "6" : f.ButtonONID.PerformClick()
        f.TextBoxName.Text = "Net" : f.TextBoxNID.Text = "7" : f.ButtonNID.PerformClick()
        f.TextBoxName.Text = "Other" : f.ButtonNameN.PerformClick() ' keeps the device's NID
        f.ButtonWizard.PerformClick() ' the expert view shows PDSD
        f.TextBoxPDSD.Text = "9" : f.ButtonPDSD.PerformClick()
        ' Each button wrote only its own value; the NID set with "Net" survived the rename to
        ' "Other".
        Assert.Equal("2 4 56 8 5 6 Other 7 9", String.Join(" ", {"carr", "const", "fec", "guard", "tsid", "onid", "nitname", "nid", "privspec"}.Select(AddressOf Dev)))
        f.ComboBoxStandardOUT.SelectedItem = "DVB-C" : f.ButtonStandardOUT.PerformClick()
        Assert.Equal("2 180 85", String.Join(" ", {"std", "power", "tempalarm"}.Select(AddressOf Dev)))
        ' Changing to DVB-C asks exactly one question, answered Yes.
        Assert.Contains("Continue?", Seen.Single())
    End Sub

    <Fact>
    Public Sub EnableServiceWithLcn()
        Open()
        f.ButtonSCAN.PerformClick()
        f.ButtonLCN.PerformClick() ' LCN on
        ' Choosing asks for the LCN, answered with Lcn ("12").
        Choose(0)
        Assert.Equal("[PID=00301] [LCN=012] News24", f.TreeViewInput.Nodes(0).Nodes(0).Text)
        ' Slot 0 holds PID 301 with LCN 12.
        Assert.StartsWith("301:12;", Dev("slots"))
        Choose(0) ' again: off
        ' The freed slot reads "0:1000".
        Assert.StartsWith("0:1000;", Dev("slots"))
    End Sub

    <Fact>
    Public Sub LcnToggle()
        Open()
        f.ButtonSCAN.PerformClick()
        f.ButtonLCN.PerformClick() : f.ButtonLCN.PerformClick() ' on, off: no LCN asked
        ' 99 would show in the slot only if an LCN were asked for.
        Lcn = "99"
        Choose(2)
        ' Without LCN the service is stored with 1000.
        Assert.StartsWith("401:1000;", Dev("slots"))
    End Sub

    <Fact>
    Public Sub MultiAudio()
        Open("slots=301:7")
        Pump(Function() f.TextBoxFPGA.Text <> "", 8000) ' FPGA 3.x needed
        f.ButtonSCAN.PerformClick()
        ' Multi-audio writes the seeded service into the last of 128 slots.
        f.ButtonLAN.PerformClick()
        Dim s = Dev("slots").Split(";"c)
        ' Slot 0 is freed and index 127 holds 301:7.
        Assert.Equal("0:1000 301:7", s(0) & " " & s(127))
        ' The running list equals the slot list.
        Assert.Equal(Dev("slots"), Dev("running"))
    End Sub

    <Fact>
    Public Sub LowPriorityStream()
        Open("slots=302:1000|301:1000")
        f.ButtonSCAN.PerformClick()
        ' The service window is answered with Pick ("News24").
        f.ButtonPRI.PerformClick()
        Assert.Equal("301,0", Dev("lowpri"))
        Assert.EndsWith("[LowPriority]", f.TreeViewInput.Nodes(0).Nodes(0).Text)
    End Sub

    <Fact>
    Public Sub SidOnOff()
        Open()
        f.ButtonSIDon.PerformClick()
        Assert.Equal("100", Dev("sidremap"))
        f.ButtonSIDoff.PerformClick()
        Assert.Equal("0", Dev("sidremap"))
    End Sub

    <Fact>
    Public Sub Remux()
        Open("slots=302:1000")
        f.ButtonRemux.PerformClick()
        ' remux becomes 1 and the running list takes the slot list.
        Assert.Equal("1 302:1000", Dev("remux") & " " & Dev("running"))
    End Sub

    <Fact>
    Public Sub ClearServices()
        Open("slots=302:5")
        f.ButtonSCAN.PerformClick()
        f.ButtonClearServ.PerformClick()
        ' Clear empties the device's slot list and disables the service in the tree.
        Assert.Equal("", Dev("slots"))
        Assert.Equal(4, f.TreeViewInput.Nodes(0).Nodes(1).ImageIndex)
    End Sub

    <Fact>
    Public Sub SaveForSdCardAndLoadBack()
        Open("slots=302:5")
        f.ButtonSCAN.PerformClick()
        f.TextBoxFreq.Text = "1234.5" : f.ComboBoxStandard.SelectedIndex = 2 : f.ComboBoxFECin.SelectedItem = "3/4"
        f.ComboBoxStandardOUT.SelectedItem = "DVB-C" : f.ComboBoxConst.SelectedItem = "256QAM" : f.ComboBoxTg.SelectedItem = "1/4"
        f.RadioButtonEN.Checked = True : f.TextBoxName.Text = "MyNet"
        ' A message names the file first; the dialog after it is answered with dt3.
        f.ButtonSAVE.PerformClick()
        Assert.Contains("Save as 'DTS300.DT3'", Seen.Single())
        ' Header, then the input line with frequency 1234.5 and FEC code 14, then one "PID,LCN#"
        ' entry per service.
        Assert.StartsWith("#CONFIG DTS300v2.0#" & vbCrLf & "0#0#0#0#14#27500#1234.5#" & vbCrLf & "00302,005#", File.ReadAllText(dt3))
        ' Everything is changed before loading, so each value below comes from the file.
        f.TextBoxFreq.Text = "" : f.ComboBoxStandardOUT.SelectedItem = "DVB-T" : f.ComboBoxTg.SelectedItem = "1/32" : f.RadioButtonIT.Checked = True
        f.ButtonLOAD.PerformClick()
        Assert.Equal("1234.5 DVB-S2 (8PSK) 3/4 DVB-C 256QAM 1/4 True 1 MyNet", String.Join(" ", f.TextBoxFreq.Text, f.ComboBoxStandard.Text, f.ComboBoxFECin.Text,
            f.ComboBoxStandardOUT.Text, f.ComboBoxConst.Text, f.ComboBoxTg.Text, f.RadioButtonEN.Checked, f.TextBoxTSID.Text, f.TextBoxName.Text))
    End Sub

    <Fact>
    Public Sub LoadRefusesAnotherHeader()
        Open()
        ' A DTS200 header, which the DTS300 window refuses.
        File.WriteAllText(dt3, "#CONFIG DTS200v1.0#" & vbCrLf & "1#1#1#1#14#22000#1100#")
        f.ButtonLOAD.PerformClick()
        Assert.Contains("File not readable", Seen.Single())
        ' The frequency box stays empty.
        Assert.Equal("", f.TextBoxFreq.Text)
    End Sub

    <Fact>
    Public Sub ReplyWithoutPromptWaitsForTimeout()
        Open()
        ' Stopped so no status poll sends a command during the test.
        f.TimerBuffer.Stop()
        ' Waits until no command is pending.
        Pump(Function() Not SemaforoADV)
        SemaforoADV = True : risposta = ""
        ' A reply carrying "Ok" without the '>' prompt.
        SimulatedHid.Post(New Byte() {0, 80, AscW("O"), AscW("k")})
        ' Pumps for 500 with no condition.
        Pump(, 500)
        Assert.True(SemaforoADV) ' no '>': the reply goes on
        Assert.StartsWith("Ok", risposta)
        ' A short timeout, so the pending reply is ended by the timer.
        f.TimerTimeout.Interval = 200 : f.TimerTimeout.Start()
        Pump(Function() Not SemaforoADV)
        ' The timeout is reported once.
        Assert.Contains("NO REPLY", Seen.Single())
    End Sub

    <Fact>
    Public Sub EmptyBoxesAndAFileWithoutFieldsDoNotCrash()
        Open()
        ' Leaving an empty box raises no message.
        f.TextBoxFreq.Text = "" : Raise(f.TextBoxFreq, "OnLeave")
        f.TextBoxTSID.Text = "" : Raise(f.TextBoxTSID, "OnLeave")
        File.WriteAllText(dt3, "hello") ' no '#'
        f.ButtonLOAD.PerformClick()
        ' The only message is the file refusal.
        Assert.Equal({"File not readable"}, Seen)
    End Sub

    <Fact>
    Public Sub NetworkIdAbove32767IsReadRenamedAndSaved()
        ' A NID above 32767.
        Open("nid=40000")
        f.ButtonREADout.PerformClick()
        Assert.Equal("40000", f.TextBoxNID.Text)
        f.TextBoxName.Text = "Other" : f.ButtonNameN.PerformClick()
        ' Renaming keeps the NID at 40000.
        Assert.Equal("Other 40000", Dev("nitname") & " " & Dev("nid"))
        f.TextBoxFreq.Text = "1100" : f.ComboBoxStandard.SelectedIndex = 2 : f.ComboBoxFECin.SelectedItem = "3/4"
        f.ButtonSAVE.PerformClick()
        ' The saved file carries the full NID and the name.
        Assert.Contains("#40000#Other", File.ReadAllText(dt3))
    End Sub

    <Fact>
    Public Sub AddingAServiceWithEverySlotInUseEnablesNothing()
        ' PIDs 1000 to 1126, 127 entries, all in use.
        Open("slots=" & String.Join("|", Enumerable.Range(1000, 127).Select(Function(p) p & ":1000")))
        f.ButtonSCAN.PerformClick()
        Choose(0)
        Assert.Equal(4, f.TreeViewInput.Nodes(0).Nodes(0).ImageIndex)
        ' Nothing is left pending on the buffer.
        Assert.False(SemaforoBuffer)
    End Sub

    <Fact>
    Public Sub ManualServiceList()
        Open()
        f.TextBoxFreq.Text = "1100"
        ' The MANCFG window is answered by Answerer_Tick and saved to dt3.
        f.ButtonMANCFG.PerformClick()
        Assert.Contains(vbLf & "00302,005#00000,000#", File.ReadAllText(dt3))
    End Sub

    <Fact>
    Public Sub DipTablePrintAndInfo()
        Open("slots=302:5", build:="LEM") ' INFO is shown in this build only
        f.ButtonSCAN.PerformClick()
        f.ButtonTabCH.PerformClick()
        Assert.True(Forms.FormDTS200_Tabella.Visible)
        ' The first three cells of row 9 of the channel table.
        Assert.Equal("E21 474 MHz 0001000000", String.Join(" ", Enumerable.Range(0, 3).Select(Function(i) Forms.FormDTS200_Tabella.DataGridViewCH(i, 9).Value)))
        Forms.FormDTS200_Tabella.Close()
        f.TextBoxFreq.Text = "1100"
        f.ButtonPRINT.PerformClick()
        f.ButtonINFO.PerformClick()
        ' Print and INFO were each shown once, in that order.
        Assert.Equal({"FormDTS200_Print:1100:1", "FormINFO:False"}, Shown)
        Assert.True(f.Visible And f.Enabled)
    End Sub

    <Fact>
    Public Sub ViewToggleAndChannelPlan()
        Open()
        ' The first toggle shows the expert view; the second goes back.
        f.ButtonWizard.PerformClick()
        Assert.True(f.TextBoxPDSD.Visible And Not f.TextBoxEasy1.Visible)
        f.ButtonWizard.PerformClick()
        Assert.True(f.TextBoxEasy1.Visible And Not f.ButtonPDSD.Visible)
        ' The French plan fills TSID 10 and ONID and NID 8442.
        f.RadioButtonFR.PerformClick()
        Assert.Equal("10 8442 8442", String.Join(" ", f.TextBoxTSID.Text, f.TextBoxONID.Text, f.TextBoxNID.Text))
        f.ComboBoxSR.SelectedItem = "MAN" ' a symbol rate typed in
        ' Answerer_Tick typed 6000 into the symbol-rate window.
        Assert.Equal("6000", f.ComboBoxSR.Text)
    End Sub

    <Fact>
    Public Sub EnterInAnEmptySymbolRateBoxIsRefused()
        ' Used without a device.
        Dim r = Forms.FormDTS300_SR
        r.Show()
        Raise(r.TextBoxSR, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
        Assert.Contains("NOT A VALID NUMBER.", Seen)
    End Sub

    <Fact>
    Public Sub Back()
        Open()
        f.ButtonBACK.PerformClick()
        ' Back disposes the window and shows the product list again.
        Assert.True(f.IsDisposed And Forms.FormProdottiV5.Visible)
        Assert.Equal(2, Forms.FormProdottiV5.TabControlProdotti.SelectedIndex) ' transmodulators
        ' Closed so the next test starts without it.
        Forms.FormProdottiV5.Close()
    End Sub

    <Fact>
    Public Sub ExitCloses()
        Open()
        f.ButtonEXIT.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub ProductionTestWindow()
        ' DEBUG opens the production-test window as well.
        Open(debugMode:=True)
        Dim c = Forms.FormDTS300_Collaudo
        Assert.True(c.Visible)
        c.TextBoxNSERIE.Text = "70000" : c.ButtonNSERIE.PerformClick()
        ' The serial number is written, and the box moves on to the next one.
        Assert.Equal("70000 70001", Dev("serial") & " " & c.TextBoxNSERIE.Text)
        c.TextBoxDACstart.Text = "258" : c.TextBoxDACmiddle.Text = "1" : c.TextBoxDACend.Text = "2" : c.TextBoxCorrez.Text = "3" : c.ButtonDAC.PerformClick()
        ' The four DAC values are stored with a trailing 0.
        Assert.Equal("258,1,2,3,0", Dev("dac"))
        c.ButtonSingle21.PerformClick()
        Assert.Equal("258,1", Dev("dacsingle"))
        c.TextBoxSend.Text = "fwversion" : c.ButtonSend.PerformClick()
        ' The raw command's reply shows in FormRX.
        Assert.Contains("FPGA 3.10", Forms.FormRX.TextBoxRX.Text)
        c.ButtonETLOK.PerformClick() ' the analyzer (VISA)
        c.RadioButtonTV.Checked = True
        ' Choosing TV sends "INST CATV" to the analyzer.
        Assert.Contains("INST CATV", Ivi.Visa.Interop.Instrument.Commands)
        File.WriteAllText(dt3, "USB#TSID#tsid#77#x#GO#10" & vbCr & "ETL#MER#mer#x#x#GO#10" & vbCrLf) ' a test script, ending in a line break
        ' The script file is chosen through the dialog, answered with dt3, before it is started.
        c.ButtonCambiaFileColl.PerformClick()
        c.ButtonStartColl.PerformClick()
        ' The USB line wrote TSID 77; the ETL line sent the MER measurement last.
        Assert.Equal("77 CONF:DTV:MEAS MERF", Dev("tsid") & " " & Ivi.Visa.Interop.Instrument.Commands.Last())
    End Sub

    <Fact>
    Public Sub ProductionTestCommandFileOverSerial()
        ' Link names of this process only, so parallel runs keep their own pair.
        Dim porta = "/dev/ttyUSBDTS300T" & Process.GetCurrentProcess().Id, sim = "/tmp/ttyDTS300SIM-" & Process.GetCurrentProcess().Id
        Dim link = Process.Start("socat", $"pty,raw,echo=0,link={porta} pty,raw,echo=0,link={sim}")
        Pump(Function() File.Exists(porta) AndAlso File.Exists(sim))
        Dim dts200 = Process.Start(New ProcessStartInfo("mono", $"""{Path.Combine(AppContext.BaseDirectory, "DTS200Sim.exe")}"" {sim} {mem}.sim") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Try
            dts200.StandardOutput.ReadLine() ' it has opened its end
            Open(debugMode:=True)
            ' A header naming speed and port, then two commands and "#END".
            File.WriteAllText(dt3, String.Join(vbCrLf, "x#9600#" & porta, "tsid 77", "tsid", "#END", ""))
            Forms.FormDTS300_Collaudo.ButtonFILE.PerformClick()
            Forms.FormDTS300_Collaudo.ButtonSendFile.PerformClick()
            ' Each sent line is shown in a message box with "?"; the lines after the first begin
            ' with vbLf.
            Assert.Equal({"x#9600#" & porta & "?", vbLf & "tsid 77?", vbLf & "tsid?"}, Seen)
            ' The reply to "tsid" shows 77 in decimal and hex.
            Assert.Contains("TSID:77(0x004D)", Forms.FormDTS300_Collaudo.TextBox4.Text)
        Finally
            dts200.Kill() : link.Kill() : link.WaitForExit()
            File.Delete(porta) : File.Delete(sim)
        End Try
    End Sub
End Class
