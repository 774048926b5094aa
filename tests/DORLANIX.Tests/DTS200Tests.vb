Imports System.Reflection
Imports System.Windows.Forms
Imports DORLANIX

''' <summary>FormDTS200_Main's jobs as the program joins them, with the DTS200 stand-in on a pty (socat).</summary>
<Collection("USB")>
Public Class DTS200Tests
    Implements IDisposable

    ' Names of this run only: other test runs on the machine may have their own pair.
    Shared ReadOnly PORTA As String = "/dev/ttyUSBDTS200T" & Process.GetCurrentProcess().Id
    Shared ReadOnly SIM As String = "/tmp/ttyDTS200SIM-" & Process.GetCurrentProcess().Id
    ReadOnly Stato As String = IO.Path.GetTempFileName()
    ReadOnly Processi As New List(Of Process)
    ''' <summary>
    ''' Text of each message box Pilota_Tick has answered, in the order seen; tests look for a given
    ''' text with Assert.Contains.
    ''' </summary>
    ReadOnly Messaggi As New List(Of String)
    ''' <summary>
    ''' Steps run strictly in queue order: Item1 returns the window the step needs, or Nothing while
    ''' it is not ready, and Item2 is posted to that window once it is.
    ''' </summary>
    ReadOnly Passi As New Queue(Of Tuple(Of Func(Of Form), Action))
    ''' <summary>
    ''' Set when the instance is built, so each test gets 60 seconds counted from its own start.
    ''' </summary>
    ReadOnly Scadenza As Date = Date.Now.AddSeconds(60)
    ''' <summary>
    ''' Scaduto records that the deadline passed and windows were let go; Finestra is the main
    ''' window last opened by Apri, whose serial port Dispose closes.
    ''' </summary>
    Dim Scaduto As Boolean, Finestra As FormDTS200_Main
    ''' <summary>
    ''' A Windows Forms timer ticks only while messages are pumped, so Pilota acts during Attendi's
    ''' DoEvents and while a modal window runs its own loop.
    ''' </summary>
    WithEvents Pilota As New Timer With {.Interval = 50}

    Sub New()
        ' The tests expect this frequency back as "1250 MHz", both after a read and in the saved
        ' .dts header.
        IO.File.WriteAllText(Stato, "freq=1250" & vbLf)
        ' Message texts such as "NOT A VALID NUMBER." are compared in English.
        VarGlobali.language = "ENG"
        DORLANIX.My.MySettings.Default.PRODOTTO = "DTS200V01" ' as the product list sets it
        Forms.FormDTS200_Main = Nothing ' a window left by another test is not this one's
        ' Started before any window opens, so the first dialog or message box is already answered.
        Pilota.Start()
    End Sub

    Sub Avvia(Optional stand_in As Boolean = True)
        ' Stale links from an earlier run are removed, so the wait below only succeeds once this
        ' run's socat has made both.
        IO.File.Delete(PORTA) : IO.File.Delete(SIM)
        Processi.Add(Process.Start("socat", $"pty,raw,echo=0,link={PORTA} pty,raw,echo=0,link={SIM}"))
        ' Both links must exist before anything opens them; Attendi fails the test after 10
        ' seconds.
        Attendi(Function() IO.File.Exists(PORTA) AndAlso IO.File.Exists(SIM))
        ' A fixed pause after the links appear and before either end is opened.
        Threading.Thread.Sleep(300)
        If Not stand_in Then Return
        ' The stand-in is ready once it has opened its end and said so.
        Dim pronto = False
        Dim p = New Process With {.StartInfo = New ProcessStartInfo("mono", $"""{IO.Path.Combine(AppContext.BaseDirectory, "DTS200Sim.exe")}"" {SIM} {Stato}") With {.UseShellExecute = False, .RedirectStandardOutput = True}}
        AddHandler p.OutputDataReceived, Sub(o, e) pronto = True
        ' OutputDataReceived is raised only after BeginOutputReadLine, which needs the process
        ' already started.
        p.Start() : p.BeginOutputReadLine()
        Processi.Add(p)
        Attendi(Function() pronto)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Stopped first so no queued step or answer runs while windows are being closed.
        Pilota.Stop()
        ' The list is copied because closing a form changes Application.OpenForms during the loop.
        For Each w In Application.OpenForms.Cast(Of Form).Where(Function(x) Not x.IsDisposed).ToList() : w.Close() : Next
        ' The program's end of the pty is released before the socat link behind it is killed.
        If Finestra IsNot Nothing Then Finestra.SerialPortDTS.Close()
        ' The next test then gets a fresh main window instead of this disposed one.
        Forms.FormDTS200_Main = Nothing
        For Each p In Processi.AsEnumerable().Reverse() ' the stand-ins before their links
            Try
                p.Kill()
            Catch ex As InvalidOperationException ' already gone
            End Try
            ' Up to 3 seconds, so the links are gone before their files are deleted.
            p.WaitForExit(3000)
        Next
        IO.File.Delete(PORTA) : IO.File.Delete(SIM) : IO.File.Delete(Stato)
        ' Asserted last, so a test that ran out of time still fails, but only after every process
        ' and file is cleaned up.
        Assert.False(Scaduto, "out of time: the waiting windows were let go")
    End Sub

    ' Answers message boxes (Yes) and runs the next step once its window is there; past the test's time it
    ' lets go of every window the program waits on, so no test waits for ever.
    Private Sub Pilota_Tick(sender As Object, e As EventArgs) Handles Pilota.Tick
        ' Message boxes are matched by their type name; setting DialogResult on a modal form ends
        ' its ShowDialog with Yes.
        For Each w In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Visible AndAlso x.GetType.Name = "MessageBoxForm").ToList()
            ' MessageText reads the box's text before the box closes.
            Messaggi.Add(MessageText(w))
            w.DialogResult = DialogResult.Yes
        Next
        ' The step runs after this tick, so a message box it opens is still answered.
        Dim pronta = If(Passi.Count > 0, Passi.Peek().Item1.Invoke(), Nothing)
        ' Only the queue's head is tested, so a later step never runs before an earlier one;
        ' BeginInvoke posts the action to the window's thread, to run once this tick returns.
        If pronta IsNot Nothing Then pronta.BeginInvoke(Passi.Dequeue().Item2)
        ' Before the deadline the tick only answers and steps; after it, every tick frees waiting
        ' windows.
        If Date.Now < Scadenza Then Return
        Scaduto = True
        ' The main window is left open so Dispose can still reach its serial port.
        For Each w In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Visible AndAlso Not TypeOf x Is FormDTS200_Main).ToList()
            ' A modal window returns Cancel to whoever showed it; a modeless one is hidden, ending
            ' any wait on its visibility.
            If w.Modal Then w.DialogResult = DialogResult.Cancel Else w.Hide()
        Next
    End Sub

    ''' <summary>
    ''' Queues a step that waits for a visible window of type nome with its handle created, which
    ''' BeginInvoke needs, plus the optional pronto, e.g. until FormDTS200_Advanced has filled
    ''' TextBoxNID.
    ''' </summary>
    Sub Quando(nome As String, azione As Action, Optional pronto As Func(Of Boolean) = Nothing)
        Passi.Enqueue(Tuple.Create(Of Func(Of Form), Action)(Function() Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.GetType.Name = nome AndAlso x.Visible AndAlso x.IsHandleCreated AndAlso (pronto Is Nothing OrElse pronto())), azione))
    End Sub

    ' Answers a file dialog with the given file.
    Sub File(dlg As FileDialog, nome As String)
        ' Reads the dialog's non-public instance fields by name through reflection, fresh on every
        ' call.
        Dim campo = Function(n As String) GetType(FileDialog).GetField(n, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dlg)
        ' Ready once the dialog's own form is visible, so the step must be queued before the
        ' button that opens the dialog is pressed.
        Passi.Enqueue(Tuple.Create(Of Func(Of Form), Action)(Function() If(CType(campo("form"), Form).Visible, CType(campo("form"), Form), Nothing),
            Sub()
                ' The name is typed into the file box and the Open/Save button clicked, the way a
                ' user would close the dialog.
                CType(campo("fileNameComboBox"), ComboBox).Text = nome
                CType(campo("openSaveButton"), Button).PerformClick()
            End Sub))
    End Sub

    Shared Sub Attendi(cond As Func(Of Boolean))
        Dim t = Date.Now.AddSeconds(10)
        While Not cond() AndAlso Date.Now < t : Application.DoEvents() : Threading.Thread.Sleep(10) : End While
        ' Checked once more, so a condition still false at the deadline fails the test.
        Assert.True(cond())
    End Sub

    Shared Sub Premi(c As Control)
        ' Sends Click through Raise with OnClick, which also reaches controls such as
        ' TreeViewInput.
        Raise(c, "OnClick", EventArgs.Empty)
    End Sub

    Shared Sub Digita(c As Control, testo As String)
        ' One KeyPress per character, so "1250" & vbCr arrives as four digits followed by Enter.
        For Each ch In testo
            Raise(c, "OnKeyPress", New KeyPressEventArgs(ch))
        Next
    End Sub

    ' Opens the window: its Load waits on FormDTS200_COM, where the stand-in's port is chosen.
    Function Connetti() As FormDTS200_Main
        Avvia()
        ' Queued before Apri because Show blocks in Load until this window has chosen a port.
        Quando("FormDTS200_COM", Sub()
                                  Forms.FormDTS200_COM.ComboBoxCOM.SelectedItem = PORTA
                                  Forms.FormDTS200_COM.ButtonOK.PerformClick()
                              End Sub)
        ' Returns only after Load has finished with the COM window.
        Return Apri()
    End Function

    Function Apri() As FormDTS200_Main
        ' The default instance from Forms; Show runs its Load.
        Finestra = Forms.FormDTS200_Main
        Finestra.Show()
        Return Finestra
    End Function

    Function Scansiona() As FormDTS200_Main
        Dim m = Connetti()
        ' The frequency window opened by ButtonFreqIN is answered with 1250 and Enter.
        Quando("FormDTS200_FreqIN", Sub() Digita(Forms.FormDTS200_FreqIN.TextBoxFreq, "1250" & vbCr))
        m.ButtonFreqIN.PerformClick()
        ' Tests then expect four groups holding 3, 1, 1 and 1 services.
        Premi(m.PulsanteScan)
        Return m
    End Function

    <Fact> Sub ConnectReadsTheFirmware()
        Connetti()
        Assert.True(VarGlobali.DTSconnected)
        Assert.Equal("1.60", VarGlobali.SwBolla)
    End Sub

    <Fact> Sub ScanListsTheTransponderServices()
        Dim m = Scansiona()
        Assert.Equal({3, 1, 1, 1}, m.TreeViewInput.Nodes.Cast(Of TreeNode).Select(Function(n) n.Nodes.Count))
        Assert.Contains("[PID=01003] [LCN=---] GAMMAHD", m.TreeViewInput.Nodes(1).Nodes(0).Text)
    End Sub

    <Fact> Sub InputParametersGoToTheTunerOnScan()
        Dim m = Connetti()
        Quando("FormDTS200_FreqIN", Sub() Digita(Forms.FormDTS200_FreqIN.TextBoxFreq, "1400" & vbCr))
        m.ButtonFreqIN.PerformClick()
        ' The symbol-rate window is opened by choosing "MAN" in ComboBoxSRIN below, and is
        ' answered with 22000.
        Quando("FormDTS200_SR", Sub() Digita(Forms.FormDTS200_SR.TextBoxSR, "22000" & vbCr))
        m.ComboBoxSRIN.SelectedItem = "MAN"
        m.ComboBoxPolIN.SelectedIndex = 1
        Premi(m.PulsanteScan)
        ' Groups 0 and 2 together hold two services after a scan with these settings.
        Assert.Equal(2, m.TreeViewInput.Nodes(0).Nodes.Count + m.TreeViewInput.Nodes(2).Nodes.Count)
        ' Refresh reads back the tuner's frequency and symbol rate, showing the scan sent them.
        Premi(m.PulsanteRefreshIN)
        Assert.Equal("1400 MHz", m.TextBox1IF.Text)
        Assert.Equal("22000", m.ComboBoxSRIN.SelectedItem)
    End Sub

    <Fact> Sub ReadInputAndOutputAndRefreshMeters()
        Dim m = Connetti()
        Premi(m.PulsanteReadIN)
        Assert.Equal("1250 MHz", m.TextBox1IF.Text)
        Assert.Equal("E45 - 666 MHz", m.TextBoxCHOUT.Text)
        Assert.Equal(4, m.TreeViewInput.Nodes.Count)
        Premi(m.PulsanteReadOUT)
        Assert.Equal({"8K", "64QAM", "2/3", "1/4"}, {m.ComboBoxCarrierOUT.Text, m.ComboBoxConstOUT.Text, m.ComboBoxFECOUT.Text, m.ComboBoxTgOUT.Text})
        Premi(m.PulsanteRefreshOUT)
        Assert.StartsWith("0.000 M", m.TextBoxBitrateOUT.Text.Trim)
    End Sub

    <Fact> Sub EnableServiceWithLcnThenDisable()
        Dim m = Scansiona()
        ' LCN mode goes on before a service is chosen, so the choice asks for an LCN, answered
        ' with 7.
        Premi(m.PulsanteLCN)
        Quando("FormDTS200_LCN", Sub() Digita(Forms.FormDTS200_LCN.TextBoxLCN, "7" & vbCr))
        Dim nodo = m.TreeViewInput.Nodes(0).Nodes(0)
        ' The tree is clicked before its node is selected, as a user's click would do; image 5
        ' marks an enabled service.
        Premi(m.TreeViewInput) : m.TreeViewInput.SelectedNode = nodo
        Assert.Equal("[PID=01001] [LCN=007] ALPHAONE", nodo.Text)
        Assert.Equal(5, nodo.ImageIndex)
        Premi(m.PulsanteRefreshOUT)
        ' One enabled service gives an output bitrate starting "3.500".
        Assert.StartsWith("3.500", m.TextBoxBitrateOUT.Text.Trim)
        ' A second press turns LCN off; choosing the same node again disables it (image 4).
        Premi(m.PulsanteLCN)
        Premi(m.TreeViewInput) : m.TreeViewInput.SelectedNode = nodo
        Assert.Equal(4, nodo.ImageIndex)
        ' Re-reads the device's slot list; the first slot then shows "-----".
        m.LEGGI_SERVIZI_FLEX()
        Assert.Equal("-----", VarGlobali.SERVIZI_FLEX(0).PID)
    End Sub

    <Fact> Sub AddingAServiceWithEverySlotInUseEnablesNothing()
        ' 32 slots with PIDs 9000 to 9031, e.g. i = 0 gives "slot=0,9000,0", so no slot is free.
        IO.File.AppendAllLines(Stato, Enumerable.Range(0, 32).Select(Function(i) $"slot={i},{9000 + i},0"))
        Dim m = Connetti()
        Premi(m.PulsanteReadIN) ' lists the services and leaves the slots (a scan would clear them)
        Dim nodo = m.TreeViewInput.Nodes(0).Nodes(0)
        Premi(m.TreeViewInput) : m.TreeViewInput.SelectedNode = nodo
        ' The service stays disabled: image 4.
        Assert.Equal(4, nodo.ImageIndex)
    End Sub

    <Fact> Sub OutputParametersAndWizardReachTheDevice()
        Dim m = Connetti()
        ' Choosing 16QAM alone reaches the device, as the read that follows shows.
        m.ComboBoxConstOUT.SelectedItem = "16QAM"
        Premi(m.PulsanteReadOUT)
        Assert.Equal("16QAM", m.ComboBoxConstOUT.Text)
        ' The wizard shows GroupBoxEasy and writes its own output settings, read back as 64QAM,
        ' 7/8 and 1/32.
        Premi(m.PulsanteWizard)
        Assert.True(m.GroupBoxEasy.Visible)
        Premi(m.PulsanteReadOUT)
        Assert.Equal({"64QAM", "7/8", "1/32"}, {m.ComboBoxConstOUT.Text, m.ComboBoxFECOUT.Text, m.ComboBoxTgOUT.Text})
    End Sub

    <Fact> Sub OutputChangesReachTheDeviceAfterAFailedRead()
        IO.File.AppendAllText(Stato, "carr=9" & vbLf) ' a carrier reply the window cannot read
        Dim m = Connetti()
        Premi(m.PulsanteReadOUT)
        ' Set after the failed read; the next read shows the device answering again with FEC 2/3.
        m.ComboBoxCarrierOUT.SelectedItem = "8K"
        Premi(m.PulsanteReadOUT)
        Assert.Equal("2/3", m.ComboBoxFECOUT.Text)
    End Sub

    <Fact> Sub EnterInAnEmptySymbolRateBoxIsRefused()
        ' No connection is needed: the symbol-rate window checks its box on its own.
        Dim f = Forms.FormDTS200_SR
        f.Show()
        Raise(f.TextBoxSR, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
        Assert.Contains("NOT A VALID NUMBER.", Messaggi)
    End Sub

    <Fact> Sub AdvancedNetworkWritesAndReadsBack()
        Dim m = Connetti()
        ' The first window sets ONID to 777 and confirms, once it has filled NID from the device.
        Quando("FormDTS200_Advanced", Sub()
                                          Forms.FormDTS200_Advanced.TextBoxONID.Text = "777"
                                          Premi(Forms.FormDTS200_Advanced.PulsanteOK)
                                      End Sub, Function() Forms.FormDTS200_Advanced.TextBoxNID.Text <> "")
        Premi(m.PulsanteAdvanced)
        Dim onid = ""
        ' Queued only after the first window has closed and Premi has returned, so it meets the
        ' second window, which shows the ONID read back.
        Quando("FormDTS200_Advanced", Sub()
                                          onid = Forms.FormDTS200_Advanced.TextBoxONID.Text
                                          Premi(Forms.FormDTS200_Advanced.PulsanteBack)
                                      End Sub, Function() Forms.FormDTS200_Advanced.TextBoxNID.Text <> "")
        Premi(m.PulsanteAdvanced)
        Assert.Equal("777", onid)
    End Sub

    <Fact> Sub ClearRemuxAndSaveOnDevice()
        Dim m = Scansiona()
        ' The second service of group 0 is selected before Remux.
        Premi(m.TreeViewInput) : m.TreeViewInput.SelectedNode = m.TreeViewInput.Nodes(0).Nodes(1)
        Premi(m.PulsanteRemux)
        Assert.StartsWith("3.500", m.TextBoxBitrateOUT.Text.Trim)
        ' Saving on the device writes the remuxed PID 1002 into slot 0 of the state file.
        Premi(m.PulsanteSaveFLEX)
        Assert.Contains("slot=0,1002,0", IO.File.ReadAllText(Stato))
        Premi(m.PulsanteClear)
        ' After Clear every one of the six listed services shows image 4: 6 - 2 = 4.
        Assert.Equal(4, m.TreeViewInput.Nodes.Cast(Of TreeNode).Sum(Function(n) n.Nodes.Cast(Of TreeNode).Count(Function(s) s.ImageIndex = 4)) - 2)
    End Sub

    <Fact> Sub SaveDtsFileAndLoadItBackOntoTheDevice()
        Dim m = Scansiona()
        ' The service of group 2 is enabled, so the saved file holds one active service.
        Premi(m.TreeViewInput) : m.TreeViewInput.SelectedNode = m.TreeViewInput.Nodes(2).Nodes(0)
        Dim dts = IO.Path.GetTempFileName() & ".dts"
        ' The answer is queued before PulsanteSAVE opens the dialog, since Pilota only sees the
        ' dialog once it is shown.
        File(m.SaveFileDialog1, dts)
        Premi(m.PulsanteSAVE)
        ' The file starts with a header line, then frequency, polarity, channel and symbol rate.
        Assert.StartsWith("TMCONFIG#" & vbCrLf & "#1250#VL#F46#27500#S1#", IO.File.ReadAllText(dts))
        Premi(m.PulsanteClear)
        File(m.OpenFileDialog1, dts)
        ' Loading after Clear enables that service again: image 5.
        Premi(m.PulsanteLOAD)
        Assert.Equal(5, m.TreeViewInput.Nodes(2).Nodes(0).ImageIndex)
    End Sub

    <Fact> Sub LoadRefusesAFileWithoutTheHeader()
        Dim m = Connetti()
        Dim dts = IO.Path.GetTempFileName() & ".dts"
        ' Only the header differs from a valid file; the data line is left intact.
        IO.File.WriteAllText(dts, "XXCONFIG#" & vbCrLf & "#1400#HL#F46#22000#S1#")
        File(m.OpenFileDialog1, dts)
        Premi(m.PulsanteLOAD)
        Assert.Contains("NOT A VALID FILE", Messaggi)
        ' Nothing of the refused file reaches the window.
        Assert.Equal("", m.TextBox1IF.Text)
    End Sub

    <Fact> Sub ManualServiceListIsSavedToFile()
        Dim m = Scansiona()
        Dim dts = IO.Path.GetTempFileName() & ".dts"
        ' Starts True, so the final assert proves BeginEdit refused the edit.
        Dim editabile = True
        Quando("FormDTS200_MANCFG", Sub()
                                        With Forms.FormDTS200_MANCFG
                                            .TextBoxSID.Text = "4321" : .TextBoxLCN.Text = "12"
                                            Premi(.PulsanteADD)
                                            ' A click on the SID header leaves the rows in place; the cells take no typing.
                                            Dim r = .DataGridViewSID.GetCellDisplayRectangle(1, -1, False)
                                            ' The middle of the header cell of column 1; row index
                                            ' -1 is the header row.
                                            Dim clic = New MouseEventArgs(MouseButtons.Left, 1, r.X + r.Width \ 2, r.Y + r.Height \ 2, 0)
                                            Raise(.DataGridViewSID, "OnMouseDown", clic) : Raise(.DataGridViewSID, "OnMouseUp", clic) : Raise(.DataGridViewSID, "OnMouseClick", clic)
                                            ' Selects column 1 of row 1 and tries to edit it.
                                            .DataGridViewSID.CurrentCell = .DataGridViewSID(1, 1)
                                            editabile = .DataGridViewSID.BeginEdit(True)
                                            Premi(.PulsanteSAVE)
                                        End With
                                    End Sub)
        ' Queued after the MANCFG step, so it answers the save dialog that follows that window's
        ' save.
        File(m.SaveFileDialog1, dts)
        Premi(m.PulsanteMANCFG)
        ' The added SID 4321 with LCN 12 is in the saved file.
        Assert.Contains("# 4321, 12#", IO.File.ReadAllText(dts))
        Assert.False(editabile)
    End Sub

    <Fact> Sub DipTablePrintAboutShowTheirWindows()
        Dim m = Scansiona()
        Premi(m.PulsanteTabCH)
        ' Row 9, column 0 of the channel table holds "E21".
        Assert.Equal("E21", Forms.FormDTS200_Tabella.DataGridViewCH(0, 9).Value)
        Dim ifPrint = ""
        Quando("FormDTS200_Print", Sub()
                                       ifPrint = Forms.FormDTS200_Print.TextBoxIF.Text
                                       Premi(Forms.FormDTS200_Print.PulsanteClear)
                                   End Sub)
        Premi(m.PulsantePrint)
        ' The print window shows the input frequency from the scan.
        Assert.Equal("1250 MHz", ifPrint)
        Quando("FormINFO", Sub() Forms.FormINFO.Close())
        Premi(m.PulsanteAbout)
        Assert.True(m.Visible)
    End Sub

    <Fact> Sub FirmwareUpdateSendsTheImage()
        Dim m = Connetti()
        Dim upg = IO.Path.GetTempFileName() & ".upg"
        Dim dati = Enumerable.Range(0, 80).Select(Function(i) CByte(i)).ToArray()
        ' Header text, then five lines each made of ":10000000", 16 of the bytes in hex and "00";
        ' line r holds bytes 16r to 16r+15.
        IO.File.WriteAllText(upg, "DTS200 v2.4" & String.Concat(Enumerable.Range(0, 5).Select(Function(r) ":10000000" & String.Concat(dati.Skip(16 * r).Take(16).Select(Function(b) b.ToString("X2"))) & "00" & vbCrLf)))
        Quando("FormDTS200_UpdateUC", Sub() Forms.FormDTS200_UpdateUC.ButtonSelect.PerformClick())
        File(m.OpenFileDialog1, upg)
        ' ON is pressed once the update window shows it, after the image has been chosen.
        Quando("FormDTS200_UpdateUC", Sub() Forms.FormDTS200_UpdateUC.ButtonON.PerformClick(), Function() Forms.FormDTS200_UpdateUC.ButtonON.Visible)
        Premi(m.PulsanteUpdateFW)
        ' The 80 bytes sent, then 48 bytes of &HFF, 128 bytes in all.
        Assert.Equal(dati.Concat(Enumerable.Repeat(CByte(&HFF), 48)), IO.File.ReadAllBytes(Stato & ".fw"))
    End Sub

    <Fact> Sub BackClosesThePortAndExitClosesTheWindow()
        Dim m = Connetti()
        dCSS.selectedPRODUCT = New Module_JSON_DSP.jPRODUCT With {.graphic = New Module_JSON_DSP.Graphic}
        Premi(m.PulsanteBack)
        ' Back closes the serial port and disposes the window.
        Assert.False(m.SerialPortDTS.IsOpen)
        Assert.True(m.IsDisposed)
        ' A new window and link for the second run, since the first was disposed.
        m = Connetti()
        Premi(m.PulsanteExit)
        Assert.True(m.IsDisposed)
    End Sub

    <Fact> Sub AReplyWithoutThePromptTimesOut()
        Avvia(False)
        Dim dev = New IO.FileStream(SIM, IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.ReadWrite, 1)
        ' A version line without the prompt the program waits for.
        Dim r = Text.Encoding.ASCII.GetBytes(vbCrLf & "FLEX sw 1.60" & vbLf)
        Quando("FormDTS200_COM", Sub()
                                  Forms.FormDTS200_COM.ComboBoxCOM.SelectedItem = PORTA
                                  ' Written just before OK, so the connection's first read finds
                                  ' this reply.
                                  dev.Write(r, 0, r.Length) : dev.Flush()
                                  Forms.FormDTS200_COM.ButtonOK.PerformClick()
                              End Sub)
        Apri()
        dev.Dispose()
        Assert.True(VarGlobali.timeout)
        Assert.False(VarGlobali.DTSconnected)
        Assert.Contains("NO REPLY." & vbNewLine & "TRY TO CHANGE COM.", Messaggi)
    End Sub

End Class
