Imports System.IO
Imports System.Windows.Forms
Imports DORLANIX
Imports mcHID

''' <summary>The DM204 window (FormDM204_Main) on the simulated DM204 (PID FB06).</summary>
<Collection("USB")>
Public Class DM204Tests
    Implements IDisposable

    ' The window cannot be made before its .resx lands (resources branch): drop the Skip then.
    Private Const Pending As String = "needs FormDM204_Main.resx (resources branch)"

    Private ReadOnly mem As String = Path.GetTempFileName()
    Private ReadOnly dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "dm204" & Guid.NewGuid().ToString("N"))).FullName
    Private f As FormDM204_Main
    Private WithEvents Answerer As New Timer With {.Interval = 150}
    Private Reply As DialogResult = DialogResult.Yes, FileName As String, Psw As String, Seen As New List(Of String)

    Public Sub New()
        File.Delete(mem)
        DORLANIX.My.MySettings.Default.PRODOTTO = "DM204V01"
        dCSS.selectedPRODUCT = New Module_JSON_DSP.jPRODUCT With {.core = New Module_JSON_DSP.Core With {
            .PRODOTTO = "DM204V01", .usb = &HFB06, .upgrade = "DM204UPG", .upgstep = 3}, .graphic = New Module_JSON_DSP.Graphic}
        language = "ENG" : DEBUG = False : VERSIONE = "LEM"
        Answerer.Start()
    End Sub

    Private Sub Open(Optional password As Integer = 0, Optional debugPanel As Boolean = False)
        Dim m As New DeviceMemory(mem)
        Dim img = m.Image
        img(2) = 1 : img(3) = 33 : img(4) = 16 : img(5) = 2 : img(6) = 23 : img(7) = 8 : img(8) = 8
        img(10) = CByte(password And 255) : img(11) = CByte(password >> 8) : img(14) = 8
        For k = 0 To 3 : img(16 + 8 * k) = CByte(101 + k) : img(19 + 8 * k) = 3 : img(20 + 8 * k) = 9 : img(22 + 8 * k) = 1 : Next
        m.Image = img : m.Password = password : m("flex.onid") = "4321" : m.Save()
        DEBUG = debugPanel
        SimulatedHid.Plug(&H4D8, &HFB06, mem)
        f = DORLANIX.My.MyProject.Forms.FormDM204_Main
        f.Show()
        Pump(Function() DeviceConnesso)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        DisconnectFromHID()
        If f IsNot Nothing Then f.Dispose()
        Answerer.Dispose()
        DEBUG = False
        File.Delete(mem)
        Directory.Delete(dir, True)
    End Sub

    Private Shared Sub Pump(Optional until As Func(Of Boolean) = Nothing, Optional ms As Integer = 3000)
        Dim t = Environment.TickCount
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop Until (until IsNot Nothing AndAlso until()) OrElse Environment.TickCount - t > ms
    End Sub

    ' Answers message boxes, file dialogs and the password prompt as a user would.
    Private Sub Answerer_Tick(sender As Object, e As EventArgs) Handles Answerer.Tick
        For Each w As Form In Application.OpenForms.Cast(Of Form).ToList()
            If w.GetType().Name = "MessageBoxForm" Then
                Seen.Add(String.Join("|", Descendants(w).Select(Function(c) c.Text)))
                w.DialogResult = If(w.Controls.OfType(Of Button).Any(Function(b) b.DialogResult = Reply), Reply, DialogResult.OK)
            ElseIf w.GetType().Name = "FileDialogForm" Then
                Descendants(w).OfType(Of ComboBox).First(Function(c) c.Name.Contains("fileName") OrElse c.GetType().Name.Contains("FileName")).Text = FileName
                Descendants(w).OfType(Of Button).First(Function(b) b.DialogResult = DialogResult.OK OrElse b.Text.Contains("Save") OrElse b.Text.Contains("Open")).PerformClick()
            ElseIf TypeOf w Is FormDM200_Password AndAlso w.Visible Then
                Dim p = CType(w, FormDM200_Password)
                p.MaskedTextBox1.Text = Psw
                CallByName(p, "MaskedTextBox1_KeyDown", CallType.Method, p.MaskedTextBox1, New KeyEventArgs(Keys.Enter))
            End If
        Next
    End Sub

    Private Shared Function Descendants(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(Descendants(x)))
    End Function

    Private Function Dev(name As String) As String
        Dim m As New DeviceMemory(mem)
        Return m(name)
    End Function

    <Fact(Skip:=Pending)>
    Public Sub ConnectAndRead()
        Open()
        Assert.True(f.ComboBoxCH.SelectedItem = "E21") ' defaults shown on load
        f.ButtonREADin.PerformClick()
        Assert.Equal("E33", f.ComboBoxCH.SelectedItem)
        Assert.Equal("16QAM", f.ComboBoxConst.SelectedItem)
        Assert.Equal("4321", f.TextBoxONID.Text)
        Assert.Equal("CH2", f.TextBoxName2.Text)
        Assert.Equal("1.0", f.TextBoxFPGA.Text)
    End Sub

    <Fact(Skip:=Pending)>
    Public Sub PasswordGate()
        Open(123)
        Psw = "99"
        f.ButtonREADin.PerformClick()
        Assert.Equal("E21", f.ComboBoxCH.SelectedItem) ' wrong password: nothing shown
        Assert.Contains(Seen, Function(s) s.Contains(TestoLingua.T_WRONGPSW))
        Psw = "555" ' the global password opens too
        f.ButtonREADin.PerformClick()
        Assert.Equal("E33", f.ComboBoxCH.SelectedItem)
    End Sub

    <Fact(Skip:=Pending)>
    Public Sub WriteAndSingleParameters()
        Open()
        f.ButtonREADin.PerformClick()
        f.ComboBoxCH.SelectedItem = "E40" : f.TextBoxNameN.Text = "NET9" : f.TextBoxLCN3.Text = "7"
        f.ButtonWRITEin.PerformClick()
        Assert.Equal(40, CInt(Dev("image").Split(" "c)(3)))
        Assert.Equal("NET9,12289,", Dev("flex.nitparms"))
        Assert.Equal("13,7,DM204 CH3", Dev("flex.service2"))
        f.TextBoxTSID.Text = "777" : f.ButtonTSID.PerformClick()
        Assert.Equal("777", Dev("flex.tsid"))
        f.TextBoxPassword.Text = "321" : f.ButtonPSW.PerformClick()
        Assert.Equal("321", Dev("password"))
    End Sub

    <Fact(Skip:=Pending)>
    Public Sub ChangeDvbStandard()
        Open()
        f.ComboBoxStandardOUT.SelectedItem = "DVB-C"
        f.ButtonStandardOUT.PerformClick()
        Assert.Equal(2, CInt(Dev("image").Split(" "c)(2)))
    End Sub

    <Fact(Skip:=Pending)>
    Public Sub SaveLoadAndHeaderCheck()
        Open()
        f.ButtonREADin.PerformClick()
        FileName = Path.Combine(dir, "a.DM4")
        f.ButtonSAVE.PerformClick()
        Assert.StartsWith("#DM204V1#", File.ReadAllText(FileName))
        f.ComboBoxCH.SelectedItem = "E50"
        f.ButtonLOAD.PerformClick()
        Assert.Equal("E33", f.ComboBoxCH.SelectedItem)
        File.WriteAllText(FileName, File.ReadAllText(FileName).Replace("#DM204V1#", "#AT40#"))
        f.ComboBoxCH.SelectedItem = "E50"
        f.ButtonLOAD.PerformClick()
        Assert.Equal("E50", f.ComboBoxCH.SelectedItem)
        Assert.Contains(Seen, Function(s) s.Contains(TestoLingua.T_FILE))
    End Sub

    <Fact(Skip:=Pending)>
    Public Sub FirmwareUpdate()
        Open()
        FileName = Path.Combine(dir, "fw.upg")
        File.WriteAllText(FileName, "DM204UPG" & vbCrLf & ":x" & String.Concat(Enumerable.Repeat(":10000000" & New String("A"c, 32) & "00", 4033)))
        ' As ButtonUpdateFW opens it; the person's power off/on is the plug file the stand-in watches
        Dim u = DORLANIX.My.MyProject.Forms.FormUpdate
        u.Show()
        u.Button1Selez.PerformClick()
        File.Create(mem & ".unplugged").Close()
        u.Button2Poweroff.PerformClick()
        Using t As New Threading.Timer(Sub(x) File.Delete(mem & ".unplugged"), Nothing, 500, -1)
            u.Button3Poweron.PerformClick()
        End Using
        Assert.Equal("4", Dev("update"))
    End Sub

    <Fact(Skip:=Pending)>
    Public Sub VideoAdjust()
        Open()
        f.ButtonV2.PerformClick()
        Dim v = DORLANIX.My.MyProject.Forms.FormDM204_VideoReg
        Pump(Function() v.Visible)
        Assert.Equal(128, v.TrackBarContrast.Value)
        v.TrackBarContrast.Value = 140
        CallByName(v, "TrackBarContrast_MouseUp", CallType.Method, v.TrackBarContrast, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        Assert.Equal("140", Dev("video").Split(" "c)(7))
        v.ButtonOK.PerformClick()
    End Sub

    <Fact(Skip:=Pending)>
    Public Sub ChannelPlan()
        Open()
        f.RadioButtonAU.Checked = True
        Assert.Equal(63, f.ComboBoxCH.Items.Count)
        Assert.Equal("10", f.TextBoxONID.Text)
    End Sub

    <Fact(Skip:=Pending)>
    Public Sub TestPanel()
        Open(debugPanel:=True)
        f.TextBoxNS.Text = "70000" : f.ButtonNS.PerformClick()
        Assert.Equal("70000", Dev("serial"))
        Assert.Equal("70001", f.TextBoxNS.Text)
        f.TextBoxDACstart.Text = "258" : f.TextBoxCorrez.Text = "3" : f.ButtonDAC.PerformClick()
        Assert.StartsWith("2 1 ", Dev("dac"))
        CallByName(f, "ButtonSingle21_MouseClick", CallType.Method, f.ButtonSingle21, Nothing)
        Assert.Equal("2 1 1", Dev("dacsingle"))
        f.TextBoxSend.Text = "getfwversion" : f.ButtonSend.PerformClick()
        Assert.Contains("FPGA v1.0", f.TextBoxRx.Text)
        f.TextBoxIP.Text = "127.0.0.1" : CallByName(f, "AzzeraMaschera", CallType.Method)
        f.ButtonETLOK.PerformClick()
        Assert.Contains("INST SAN", Ivi.Visa.Interop.Instrument.Commands)
    End Sub
End Class
