Imports System.IO
Imports System.Windows.Forms
Imports DORLANIX

''' <summary>FormAT50_Main's jobs with the AT50 stand-in on a pty pair (socat), answered as a user would.</summary>
<Collection("AT50")>
Public Class AT50Tests
    Implements IDisposable

    ' Names of this run only: other test runs on the machine may have their own pair.
    Shared ReadOnly PORTA As String = "/dev/ttyUSBAT50T" & Process.GetCurrentProcess().Id, SIM As String = "/tmp/ttyAT50TSIM-" & Process.GetCurrentProcess().Id
    ''' <summary>
    ''' Path that carries the device record to AT50Sim.exe and back. GetTempFileName creates it
    ''' empty. Device overwrites or deletes it, and Kept reads what is left after a write.
    ''' </summary>
    ReadOnly Stato As String = Path.GetTempFileName()
    ''' <summary>
    ''' Holds every process started here, socat first, so Dispose can stop each of them.
    ''' </summary>
    ReadOnly Processi As New List(Of Process)
    Dim f As FormAT50_Main, FileName As String
    ''' <summary>
    ''' Seen keeps the text of each window Answerer_Tick answers, in order. Celle holds one
    ''' start/stop pair for each FormCHSEL a test expects, used first in, first out.
    ''' </summary>
    ReadOnly Seen As New List(Of String), Celle As New Queue(Of Integer())
    ''' <summary>
    ''' A Windows Forms timer ticks only while messages are pumped: inside Attendi's DoEvents, or
    ''' inside a modal dialog's own loop while a click is blocked in ShowDialog.
    ''' </summary>
    WithEvents Answerer As New Timer With {.Interval = 100}

    ' Configuration 3, 24V, supplies U1 U4 B1, F01 21-24 -3dB, F02 30 alone (att off), the rest off; U4/INT/B3/B1 0/5/2/10 dB
    ReadOnly Dispositivo As Byte() = New Integer() {80, 3, 1, 1, 0, 0, 1, 0, 1, 21, 24, 30}.Concat(Enumerable.Repeat(71, 17)).
        Concat({3, 31, 0, 0, 0, 0, 0, 0, 0, 0, 0, 5, 2, 10}).Select(Function(x) CByte(x)).ToArray()

    ''' <summary>
    ''' xUnit builds a new instance for each Fact and disposes it afterwards, so each test gets its
    ''' own pair and timer.
    ''' </summary>
    Sub New()
        ' socat links two raw pseudo-terminals with echo off. Bytes written on PORTA, which the
        ' program opens, are read on SIM, which the simulator or a test thread opens, and the
        ' other way round.
        Processi.Add(Process.Start("socat", $"pty,raw,echo=0,link={PORTA} pty,raw,echo=0,link={SIM}"))
        ' The links appear asynchronously, so later opens wait for both paths. After 5 s the wait
        ' gives up without an error.
        Attendi(Function() File.Exists(PORTA) AndAlso File.Exists(SIM))
        DORLANIX.My.MySettings.Default.PORTACOM = PORTA
        Answerer.Start()
    End Sub

    ''' <summary>
    ''' A record is stored as decimal numbers separated by spaces, the same form Kept parses.
    ''' Without a record the state file is removed before the simulator starts.
    ''' </summary>
    Sub Device(Optional record As Byte() = Nothing)
        If record IsNot Nothing Then File.WriteAllText(Stato, String.Join(" ", record)) Else File.Delete(Stato)
        ' The stand-in is ready once it has opened its end and said so.
        Dim pronto = False, p = New Process With {.StartInfo = New ProcessStartInfo("mono", $"""{Path.Combine(AppContext.BaseDirectory, "AT50Sim.exe")}"" {SIM} {Stato}") With {.UseShellExecute = False, .RedirectStandardOutput = True}}
        ' Any output event ends the wait, including the end-of-stream event that comes if the
        ' process exits early.
        AddHandler p.OutputDataReceived, Sub(o, e) pronto = True
        p.Start() : p.BeginOutputReadLine()
        Processi.Add(p)
        ' Allows 10 s, twice the default, for mono to start.
        Attendi(Function() pronto, 10000)
    End Sub

    ' As a user starts: the splash, the English flag, the AT50 icon in the product list
    Sub Apri()
        ' A disposed My.Forms default instance is created again on its next access, so each call
        ' opens a fresh splash and product list.
        Dim splash = DORLANIX.My.MyProject.Forms.FormSplash
        splash.Show()
        Evento(splash.PictureBoxENG, "OnMouseEnter", EventArgs.Empty)
        Evento(splash.PictureBoxENG, "OnClick", EventArgs.Empty)
        ' The icon is matched by reference to the AT50 entry's image, not by its position in the
        ' list.
        Dim icona = ListaProdotti.First(Function(p) p.Testo = "AT50").Immagine
        Evento(Descendants(DORLANIX.My.MyProject.Forms.FormProdottiV5).OfType(Of PictureBox).First(Function(b) b.BackgroundImage Is icona), "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        f = DORLANIX.My.MyProject.Forms.FormAT50_Main
        Attendi(Function() f.Visible)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Stopped first so that no tick answers a dialog while forms and processes are torn down.
        Answerer.Dispose()
        If f IsNot Nothing Then f.Dispose()
        For Each p In Processi
            Try
                ' Kill throws for a process that has already exited. The empty catch lets the loop
                ' go on to stop the rest.
                p.Kill()
            Catch ex As Exception ' already gone
            End Try
            p.WaitForExit(3000)
        Next
        ' File.Delete does not throw when the file is already gone, as after Device with no
        ' record.
        File.Delete(Stato)
    End Sub

    ''' <summary>
    ''' Polls every 10 ms while DoEvents runs pending messages, including Answerer ticks. It returns
    ''' on success or after ms milliseconds without saying which, so callers assert afterwards.
    ''' </summary>
    Shared Sub Attendi(finche As Func(Of Boolean), Optional ms As Integer = 5000)
        Dim t = Environment.TickCount
        Do Until finche() OrElse Environment.TickCount - t > ms
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    Shared Sub Evento(c As Control, metodo As String, e As EventArgs)
        Raise(c, metodo, e)
    End Sub

    Shared Sub Clic(c As Control)
        Evento(c, "OnClick", EventArgs.Empty)
    End Sub

    Shared Function Descendants(c As Control) As IEnumerable(Of Control)
        ' Lazy and depth-first: each control comes before its own children, and the tree is walked
        ' again at every enumeration.
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(Descendants(x)))
    End Function

    ' Message boxes (OK), file dialogs, FormCHSEL (trackbar steps from Celle), INFO, help, print
    Private Sub Answerer_Tick(sender As Object, e As EventArgs) Handles Answerer.Tick
        ' ToList takes a snapshot because answering a window closes it and changes OpenForms
        ' during the loop.
        For Each w As Form In Application.OpenForms.Cast(Of Form).ToList()
            ' A form owned by another thread cannot be touched from here, and a hidden form is not
            ' waiting for input.
            If w.InvokeRequired OrElse Not w.Visible Then Continue For
            If w.GetType().Name = "MessageBoxForm" Then
                Seen.Add(MessageText(w))
                ' Setting DialogResult on a modal form closes it and makes its ShowDialog return
                ' OK.
                w.DialogResult = DialogResult.OK
            ElseIf w.GetType().Name = "DialogForm" Then ' Mono's file dialog: type the name, press Open/Save
                ' The exact type check skips combo boxes of derived types. The test must set
                ' FileName before the dialog opens.
                Descendants(w).OfType(Of ComboBox).First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = FileName
                Descendants(w).OfType(Of Button).First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
            ElseIf TypeOf w Is FormCHSEL Then
                ' Dequeue throws on an empty queue, so a test that opens a channel selector must
                ' queue a pair first.
                Dim s = CType(w, FormCHSEL), c = Celle.Dequeue()
                For Each t In {s.TrackBarStart, s.TrackBarStop}
                    ' Start takes the pair's first value and Stop its second. OnScroll follows
                    ' each assignment so the form's scroll handling runs as well.
                    t.Value = c(If(t Is s.TrackBarStart, 0, 1))
                    Evento(t, "OnScroll", EventArgs.Empty)
                Next
                s.ButtonOK.PerformClick()
            ElseIf TypeOf w Is FormAT50_HELPcom Then
                Seen.Add(CType(w, FormAT50_HELPcom).LabelHelp.Text)
                CType(w, FormAT50_HELPcom).ButtonOK.PerformClick()
            ElseIf TypeOf w Is FormINFO OrElse TypeOf w Is FormPrint Then
                ' FormINFO is recorded by its name alone, and FormPrint by its name followed by
                ' its text, as in "FormPrint21-24". Both are hidden, not closed.
                Seen.Add(w.Name & If(TypeOf w Is FormPrint, CType(w, FormPrint).TextBox1C.Text, ""))
                w.Hide()
            End If
        Next
    End Sub

    Function Kept() As Byte()
        ' Dispositivo has 12 + 17 + 14 = 43 values. Waiting for that count keeps Kept from parsing
        ' a file that is only partly written.
        Attendi(Function() File.Exists(Stato) AndAlso File.ReadAllText(Stato).Split(" "c).Length = 43) ' kept after the last echo
        Return File.ReadAllText(Stato).Split(" "c).Select(Function(x) CByte(x)).ToArray()
    End Function

    <Fact>
    Sub ChosenComPortIsKeptForTheNextStart()
        ' Starts with no saved port, so the port Load chooses can be told apart from one the user
        ' chooses.
        DORLANIX.My.MySettings.Default.PORTACOM = ""
        Apri()
        Assert.Equal("", DORLANIX.My.MySettings.Default.PORTACOM) ' Load's own choice is not saved
        f.ComboBoxCOM.SelectedIndex = -1 ' whatever Load picked, the user picks the AT50's port
        f.ComboBoxCOM.SelectedItem = PORTA
        ' Reload drops in-memory values and reads the stored ones again, so the next assertion
        ' shows the choice was saved.
        DORLANIX.My.MySettings.Default.Reload()
        Assert.Equal(PORTA, DORLANIX.My.MySettings.Default.PORTACOM)
        f.Dispose()
        ' Apri builds a new default instance, which must come up on the saved port.
        Apri()
        Assert.Equal(PORTA, f.ComboBoxCOM.SelectedItem)
    End Sub

    <Fact>
    Sub ReadShowsTheDeviceConfiguration()
        Device(Dispositivo)
        Apri()
        Clic(f.PulsanteREAD)
        ' Single requires that exactly one message box appeared during the read.
        Assert.Contains("PC-P", Seen.Single())
        Assert.Equal("253U", f.ComboBoxCONFIG.SelectedItem)
        Assert.Equal("24V", f.ComboBoxTeleAlim.SelectedItem)
        Assert.Equal({"21-24", "-3dB", "30-30", "OFF", "OFF", "0dB"}, {f.ControlloPanelCH1.TBCH, f.ControlloPanelCH1.GBAT, f.ControlloPanelCH2.TBCH, f.ControlloPanelCH2.GBAT, f.ControlloPanelCH3.TBCH, f.ControlloPanelCH3.GBAT})
        Assert.Equal({True, False, False, True, False, True}, {f.ControlloIN1, f.ControlloIN2, f.ControlloIN3, f.ControlloIN4, f.ControlloINB3, f.ControlloINB1}.Select(Function(c) c.SUPPLYON))
        Assert.Equal({"0dB", "-5dB", "-2dB", "-10dB"}, {f.DomainUpDownU4, f.DomainUpDownINTERS, f.DomainUpDownB3, f.DomainUpDownB1}.Select(Function(d) d.SelectedItem))
        Assert.False(f.TimerBlink.Enabled) ' filters that are off do not overlap
    End Sub

    <Fact>
    Sub EditedScreenIsWrittenByteByByte()
        ' With no record, the state file Kept reads holds only what the write below leaves there.
        Device()
        Apri()
        ' Answers the FormCHSEL that clicking CH3 opens.
        Celle.Enqueue({25, 27})
        Clic(f.ControlloPanelCH3)
        Assert.Equal("45-47", f.ControlloPanelCH3.TBCH)
        f.ControlloPanelCH3.GBAT = "-4dB"
        f.ComboBoxCONFIG.SelectedIndex = 1
        f.ComboBoxTeleAlim.SelectedItem = "24V"
        Clic(f.ControlloIN3.Controls.OfType(Of PictureBox).Single())
        f.DomainUpDownINTERS.SelectedItem = "-6dB"
        Clic(f.PulsanteWRITE)
        ' Take(15) and Skip(29) split the 43 kept values into the first 15 and the last 14. The
        ' values in between are not checked.
        Assert.Equal(New Byte() {80, 2, 1, 0, 0, 1, 0, 0, 0, 71, 71, 71, 71, 45, 47}, Kept().Take(15))
        Assert.Equal(New Byte() {0, 0, 4, 0, 0, 0, 0, 0, 0, 0, 0, 6, 0, 0}, Kept().Skip(29))
        Assert.Contains("PC-P", Seen.Single())
    End Sub

    <Fact>
    Sub WrongEchoStopsTheWrite()
        Apri()
        Dim ricevuti As New List(Of Byte)
        Dim finto As New Threading.Thread(
            Sub()
                Try
                    ' With a buffer of one byte, each Read and Write goes straight to the pty, one
                    ' byte at a time and in order.
                    Using i As New FileStream(SIM, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1), o As New FileStream(SIM, FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 1)
                        Dim b(0) As Byte
                        Do While i.Read(b, 0, 1) = 1
                            ricevuti.Add(b(0))
                            ' Once two bytes have arrived, the whole 43-value record is sent back
                            ' with its first value replaced.
                            If ricevuti.Count = 2 Then o.Write(Dispositivo.Select(Function(x, k) If(k = 0, CByte(112), x)).ToArray(), 0, 43)
                            ' Echoing starts at the fourth byte received, so the eighth byte
                            ' received is the fifth one echoed. The XOR makes it differ from what
                            ' was sent.
                            If ricevuti.Count > 3 Then o.Write({CByte(If(ricevuti.Count = 8, b(0) Xor 85, b(0)))}, 0, 1) ' the 5th byte comes back wrong
                            o.Flush()
                        Loop
                    End Using
                Catch ex As IOException ' the link goes when the test ends
                End Try
            End Sub) With {.IsBackground = True}
        ' As a background thread blocked in Read, it does not keep the process alive after the
        ' test.
        finto.Start()
        Clic(f.PulsanteWRITE)
        Assert.Contains("COMUNICATION ERROR", Seen.Last())
        Assert.Equal(8, ricevuti.Count) ' "Zp", "Z", then nothing after the wrong echo
    End Sub

    <Fact>
    Sub PortThatDoesNotOpenIsReported()
        Apri()
        ' This path does not exist, so opening the port fails for both buttons.
        f.ComboBoxCOM.Items.Add("/dev/ttyNONE") : f.ComboBoxCOM.SelectedItem = "/dev/ttyNONE"
        Clic(f.PulsanteREAD)
        Clic(f.PulsanteWRITE)
        Assert.False(DORLANIX.My.MyProject.Forms.FormAT50_WaitCOM.Visible)
        Assert.Equal(4, Seen.Count) ' each button: the PC-P prompt, then the error
    End Sub

    <Fact>
    Sub SaveResetLoad()
        Apri()
        f.ComboBoxCONFIG.SelectedIndex = 2
        f.ControlloPanelCH1.TBCH = "21-24" : f.ControlloPanelCH1.GBAT = "-3dB"
        Clic(f.ControlloIN2.Controls.OfType(Of PictureBox).Single())
        f.DomainUpDownB3.SelectedItem = "-7dB"
        ' FileName is what Answerer_Tick types into both the save and the open dialogs, so the
        ' load reads the file the save wrote.
        FileName = Path.ChangeExtension(Stato, ".AT50")
        Clic(f.PulsanteSAVE)
        Assert.Equal("AT50", File.ReadLines(FileName).First())
        ' Joins five screen values into one string, so a single assertion compares the screen
        ' after reset and after load.
        Dim schermo = Function() String.Join(" ", f.ComboBoxCONFIG.SelectedItem, f.ControlloPanelCH1.TBCH, f.ControlloPanelCH1.GBAT, f.ControlloIN2.SUPPLYON, f.DomainUpDownB3.SelectedItem)
        Clic(f.PulsanteResetMask)
        Assert.Equal("280U OFF 0dB False 0dB", schermo())
        Clic(f.PulsanteLOAD)
        Assert.Equal("253U 21-24 -3dB True -7dB", schermo())
        File.Delete(FileName)
    End Sub

    <Fact>
    Sub LoadChecksTheFileHeader()
        Apri()
        ' VERSIONE is shared. With this value, a file headed "AT50" is refused and one headed
        ' "EAP" is accepted.
        VERSIONE = "VALDANEX"
        FileName = Path.ChangeExtension(Stato, ".EAP")
        ' 14 values plus 30 "OFF" give 44 lines. Indexes 14 to 16 are then set to 40, 42 and 2.
        Dim righe = {"AT50", "0000", "262U", "0", "0", "0", "0", "OFF", "OFF", "OFF", "OFF", "OFF", "OFF", "12"}.Concat(Enumerable.Repeat("OFF", 30)).ToArray()
        righe(14) = "40" : righe(15) = "42" : righe(16) = "2"
        File.WriteAllText(FileName, String.Join(vbCrLf, righe))
        Clic(f.PulsanteLOAD)
        Assert.Equal("OFF", f.ControlloPanelCH1.TBCH)
        Assert.Contains("File not valid", Seen.Single())
        righe(0) = "EAP"
        File.WriteAllText(FileName, String.Join(vbCrLf, righe))
        Clic(f.PulsanteLOAD)
        ' The 40 and 42 at indexes 14 and 15 come back as "40-42".
        Assert.Equal("40-42", f.ControlloPanelCH1.TBCH)
        File.Delete(FileName)
    End Sub

    <Fact>
    Sub OverlappingFiltersBlink()
        Apri()
        ' Two pairs, in click order: 1-4 for CH1 and 3-5 for CH2. They share channels 3 and 4, and
        ' CH3 stays off.
        Celle.Enqueue({1, 4}) : Celle.Enqueue({3, 5})
        Clic(f.ControlloPanelCH1)
        Clic(f.ControlloPanelCH2)
        Assert.True(f.TimerBlink.Enabled)
        ' The Overlap flag can come later than the timer's start, so the test waits up to 2 s for
        ' it.
        Attendi(Function() f.ControlloPanelCH1.Overlap, 2000)
        Assert.Equal({True, True, False}, {f.ControlloPanelCH1.Overlap, f.ControlloPanelCH2.Overlap, f.ControlloPanelCH3.Overlap})
    End Sub

    <Fact>
    Sub InfoHelpAndFirmwareUpdate()
        Apri()
        Clic(f.PulsanteINFO)
        Clic(f.PulsanteHELP)
        Clic(f.PulsanteUpdateFW)
        ' Seen follows click order: the INFO form, the help text, then the firmware message.
        Assert.Equal("FormINFO", Seen(0))
        Assert.Contains("'PC-P'", Seen(1))
        Assert.Contains("NOT SUPPORTED", Seen(2))
        Assert.True(f.Visible)
    End Sub

    <Fact>
    Sub PrintShowsTheScreen()
        Apri()
        f.ControlloPanelCH1.TBCH = "21-24"
        Clic(f.PulsantePRINT)
        Assert.Equal("FormPrint21-24", Seen.Single())
        Assert.True(f.Visible)
    End Sub

    <Fact>
    Sub BackAndExit()
        Apri()
        Clic(f.PulsanteBACK)
        ' The form may be disposed after the click returns, so the test waits up to 1 s for it.
        Attendi(Function() f.IsDisposed, 1000)
        Assert.True(f.IsDisposed)
        Dim prodotti = DORLANIX.My.MyProject.Forms.FormProdottiV5
        Assert.True(prodotti.Visible)
        ' Disposing the product list makes Apri's next access build a new one.
        prodotti.Dispose()
        Apri()
        Clic(f.PulsanteEXIT)
        ' Only pumps messages for 300 ms, which gives EXIT time to close everything.
        Attendi(Function() False, 300)
        Assert.True(f.IsDisposed)
        Assert.Empty(Seen)
    End Sub

End Class
