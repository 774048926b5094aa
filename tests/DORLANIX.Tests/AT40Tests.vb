Imports System.Windows.Forms
Imports DORLANIX
Imports mcHID

' Windows Forms under Mono crashes when two test threads drive forms at once.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>FormAT40_Main's jobs as a user runs them, with the simulated AT40-family device plugged.</summary>
<Collection("USB")>
Public Class AT40Tests
    Implements IDisposable

    ' The test's files in a small folder that stays: the dialogs open there (in the temporary folder's thousands of
    ' entries Mono's dialog can fail; Mono's next dialog opens in the last folder used, which must exist).
    Private ReadOnly dir As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "dorlanix-at40")).FullName
    ''' <summary>
    ''' The simulated device keeps its memory in this file. Apri writes or deletes it before
    ''' plugging, so each test starts from the image it chose, and Dispose removes it with the
    ''' folder's other files.
    ''' </summary>
    Private ReadOnly mem As String = IO.Path.Combine(dir, "device.mem")
    Private ReadOnly boxes As New List(Of String) ' message boxes seen (answered OK or Yes)
    Private ReadOnly typed As New Queue(Of String) ' what the user types in the next prompt or file dialog
    ''' <summary>
    ''' Ticks every 100 ms on the UI thread and plays the user in User_Tick. Apri starts it and
    ''' Dispose stops it.
    ''' </summary>
    Private WithEvents user As New Timer With {.Interval = 100}
    Private f As FormAT40_Main
    ''' <summary>
    ''' Binding flags for reading the private String fields of the message-box form, whose texts are
    ''' recorded in boxes.
    ''' </summary>
    Private Const NP = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance


    ' Globals as FormProdottiV5 sets them, the device plugged, the window shown and joined to it.
    Private Sub Apri(prodotto As String, pid As Integer, Optional seme As String = "", Optional debug As Boolean = False)
        ' Sets the globals the window reads when shown. The product name decides whether the
        ' plugged product ID is accepted: DeviceIsAcceptedOnlyForTheChosenProduct uses one ID with
        ' two names.
        DORLANIX.My.Settings.PRODOTTO = prodotto
        VarGlobali.product = prodotto
        VarGlobali.language = "ENG"
        VarGlobali.VERSIONE = "RENNEREX"
        VarGlobali.DEBUG = debug
        VarGlobali.loaded = False ' as the start leaves it (the AT50SAW window's BACK clears it)
        ' An empty seed deletes the memory file. Otherwise the text becomes the file's key=value
        ' lines, as Immagine builds them.
        If seme = "" Then IO.File.Delete(mem) Else IO.File.WriteAllText(mem, seme)
        ' Plug first drops a device still plugged, then makes its memory from the file just
        ' written, so the family answers from this seed.
        SimulatedHid.Plug(&H4D8, pid, mem)
        ' The user timer runs before Show, so a box or dialog the window opens while loading is
        ' answered.
        user.Start()
        ' SemaforoMaschera is true only while the default FormAT40_Main instance is taken and
        ' shown, and is cleared afterwards.
        VarGlobali.SemaforoMaschera = True
        f = Forms.FormAT40_Main
        ' Both file dialogs start in the test folder, where Upg and the save test put their files.
        f.OpenFileDialog1.InitialDirectory = dir
        f.SaveFileDialog1.InitialDirectory = dir
        f.Show()
        VarGlobali.SemaforoMaschera = False
        ' Runs the message loop so that whatever the window posted while showing is handled before
        ' the test clicks anything.
        Pump()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The user timer stops first, so no tick answers windows of a form that is being closed.
        user.Stop()
        If f IsNot Nothing AndAlso Not f.IsDisposed Then f.Close()
        ' Leaves the shared simulated device unplugged for the next test; Apri plugs it again.
        SimulatedHid.Unplug()
        For Each file As String In IO.Directory.GetFiles(dir)
            IO.File.Delete(file)
        Next
    End Sub

    Private Shared Sub Pump()
        ' Thirty passes of DoEvents with a 5 ms sleep give about 150 ms of message handling. That
        ' is enough for the 100 ms user timer to tick at least once.
        For i = 1 To 30
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Next
    End Sub

    ' The user: answers message boxes, file dialogs, password prompts, the auto-level dialog and the chart.
    Private Sub User_Tick(sender As Object, e As EventArgs) Handles user.Tick
        ' A click here can open a modal window whose own message loop keeps firing timer ticks.
        ' Stopping the timer keeps a second tick from running inside this one, and Finally
        ' restarts it even if a lookup throws.
        user.Stop()
        Try
            ' ToList copies OpenForms first, because clicking closes windows and would change the
            ' collection during the loop.
            For Each w As Form In Application.OpenForms.Cast(Of Form).ToList()
                Dim b = w.Controls.OfType(Of Button)()
                If w.GetType().DeclaringType Is GetType(MessageBox) Then
                    ' The message-box form is a type nested in MessageBox. Its private String
                    ' fields hold the texts, which are joined with spaces into one entry of boxes.
                    boxes.Add(String.Join(" ", w.GetType().GetFields(NP).Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) x.GetValue(w))))
                    ' The mnemonic ampersand is removed before comparing, so "&Yes" matches Yes.
                    b.First(Function(x) x.Text.Replace("&", "") = "OK" Or x.Text.Replace("&", "") = "Yes").PerformClick()
                ElseIf w.GetType().DeclaringType Is GetType(CommonDialog) AndAlso typed.Count > 0 Then
                    ' The file-dialog form is a type nested in CommonDialog. The path goes into
                    ' its editable ComboBox of exactly that type, skipping drop-down lists, and is
                    ' taken from typed only when one is queued.
                    w.Controls.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle <> ComboBoxStyle.DropDownList).Text = typed.Dequeue()
                    b.First(Function(x) x.Text = "Open" Or x.Text = "Save").PerformClick()
                ElseIf TypeOf w Is FormDM200_Password AndAlso w.Visible AndAlso typed.Count > 0 Then
                    Dim t = CType(w, FormDM200_Password).MaskedTextBox1
                    t.Text = typed.Dequeue()
                    ' Enter submits the prompt, passed as a KeyEventArgs to the masked box's
                    ' OnKeyDown as a real key press would be.
                    Raise(t, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                ElseIf TypeOf w Is DialogAutoLev Then
                    CType(w, DialogAutoLev).OK_Button.PerformClick()
                ElseIf TypeOf w Is FormGrafico AndAlso CType(w, FormGrafico).ButtonOK.Visible Then
                    ' Records the total number of points across all series. The suffix " window
                    ' shown" is added only while the main window is visible, and the auto-level
                    ' test expects "chart 80" without it.
                    boxes.Add("chart " & CType(w, FormGrafico).Chart1.Series.Sum(Function(s) s.Points.Count) & If(f.Visible, " window shown", ""))
                    CType(w, FormGrafico).ButtonOK.PerformClick()
                End If
            Next
        Finally
            user.Start()
        End Try
    End Sub

    ' An image whose cell F01 is E30-E34 at -5dB, configuration 2, U1 supply on.
    Private Shared Function Immagine(Optional password As Integer = 0, Optional serial As Integer = 1234) As String
        ' Sixty-four bytes are written as two hex digits each, separated by spaces. Bytes 18, 28
        ' and 38 are cell F01's start, end and attenuation, so 30, 34 and 5 read as "30-34" and
        ' "-5dB". Byte 8 = 2 is the configuration and byte 2 = 1 is the U1 supply.
        Dim b(63) As Byte
        b(2) = 1 : b(8) = 2
        ' Bytes 18–27 and 28–37 are filled with 71 before cell F01's own values overwrite bytes
        ' 18, 28 and 38.
        For i = 0 To 9
            b(18 + i) = 71 : b(28 + i) = 71
        Next
        b(18) = 30 : b(28) = 34 : b(38) = 5
        Return "configured=1" & vbLf & "firmware=3.7" & vbLf & "password=" & password & vbLf & "serial=" & serial & vbLf &
               "image=" & String.Join(" ", b.Select(Function(x) x.ToString("X2")))
    End Function

    Private Function Saw() As String
        ' The SAW image has password 321, and every byte written as " 47" (71) becomes " 3E" (62).
        ' The first byte has no leading space, but it is 0.
        Return Immagine(321).Replace(" 47", " 3E")
    End Function

    Private Function Device() As DeviceMemory
        ' Reads the memory file afresh, so assertions see what the device saved after the last
        ' frame.
        Return New DeviceMemory(mem)
    End Function

    <Fact>
    Public Sub DeviceIsAcceptedOnlyForTheChosenProduct()
        ' Both calls use the same product ID, &HFAB5; only the product name set before Show
        ' decides whether the window accepts the device.
        Apri("FT410V01", &HFAB5)
        Assert.False(f.ConnectedDevice)
        ' Closing disposes this instance, so Forms.FormAT40_Main gives a new one for the second
        ' Apri.
        f.Close()
        Apri("AF40610V01", &HFAB5)
        Assert.True(f.ConnectedDevice)
        Assert.Equal("CONNECTED", f.TextBoxLED.Text)
    End Sub

    <Fact>
    Public Sub ReadShowsTheDeviceConfiguration()
        Apri("AF40610V01", &HFAB5, Immagine())
        ' Read fills the panels from the seeded image, and Pump handles what the read posts before
        ' the asserts.
        f.ButtonREAD.PerformClick() : Pump()
        Assert.Equal("30-34", f.ControlloPanelCH1.TBCH)
        Assert.Equal("-5dB", f.ControlloPanelCH1.GBAT)
        Assert.Equal("OFF", f.ControlloPanelCH2.TBCH)
        ' Image byte 8 is 2 and the combo shows index 1; in the write test, index 3 is stored as
        ' 4.
        Assert.Equal(1, f.ComboBoxCONFIG.SelectedIndex)
        Assert.Equal("v3.7", f.TextBoxFW.Text)
    End Sub

    <Fact>
    Public Sub ChangedCellAndSettingsAreWrittenAndTheChecksumHolds()
        Apri("AF40610V01", &HFAB5, Immagine())
        f.ButtonREAD.PerformClick() : Pump()
        Dim sel = Forms.FormCHSEL
        AddHandler sel.Shown, Sub()
                                  ' Shown fires on the channel-selection form that the cell click
                                  ' opens. The track bar is set, OnScroll is raised so the form
                                  ' takes the new value, and OK closes the form.
                                  sel.TrackBarStart.Value = 20 ' E40
                                  Raise(sel.TrackBarStart, "OnScroll", EventArgs.Empty)
                                  sel.ButtonOK.PerformClick()
                              End Sub
        ' Cella_Click is raised with the panel as sender, as a click on cell 2 would do.
        Raise(f.ControlloPanelCH2, "Cella_Click", f.ControlloPanelCH2, EventArgs.Empty)
        Pump()
        Assert.Equal("40-40", f.ControlloPanelCH2.TBCH)
        f.ControlloPanelCH2.GBAT = "-7dB"
        f.ButtonTA2.PerformClick()
        f.ComboBoxTeleAlim.SelectedIndex = 1
        f.ComboBoxCONFIG.SelectedIndex = 3
        f.DomainUpDownU1.SelectedIndex = 4
        f.ButtonWRITE.PerformClick()
        ' Byte 64 of toWrite must equal the XOR of bytes 0–63. For example, with only byte 2 = 1
        ' and byte 8 = 4 nonzero, it would be 1 Xor 4 = 5.
        Dim x As Byte = 0
        For i = 0 To 63
            x = x Xor VarGlobali.toWrite(i)
        Next
        Assert.Equal(x, VarGlobali.toWrite(64))
        Dim img = Device().Image
        ' These are the bytes as the device stored them. Configuration index 3 is stored in byte 8
        ' as 4, supply index 1 in byte 9, and U1 index 4 in byte 10. Byte 19 takes cell 2's new
        ' start 40, byte 39 takes -7dB as 7, and byte 29 keeps 71.
        Assert.Equal({1, 1, 0, 0}, img.Skip(2).Take(4).Select(Function(b) CInt(b)))
        Assert.Equal({4, 1, 4}, {CInt(img(8)), img(9), img(10)})
        Assert.Equal({40, 71, 7}, {CInt(img(19)), img(29), img(39)})
    End Sub

    <Fact>
    Public Sub Ap406SawLayoutByteIsInTheChecksum()
        ' The AP406SAW under its own product ID gets the AT40 image, and only the configuration
        ' changes before the write.
        Apri("AP406SAWV01", &HFB47, Immagine())
        f.ButtonREAD.PerformClick() : Pump()
        f.ComboBoxCONFIG.SelectedIndex = 3
        f.ButtonWRITE.PerformClick()
        ' Byte 63 lies inside the checksummed 0–63 range and carries 1 for this product.
        Assert.Equal(1, CInt(VarGlobali.toWrite(63)))
        Assert.Equal(4, CInt(Device().Image(8))) ' the first write is taken
    End Sub

    <Fact>
    Public Sub OverlappingCellsBlinkAndResetClearsTheMask()
        ' Replacing "1E 47" changes byte 19, which follows cell F01's start 30 (hex 1E), from 71
        ' to 32 (hex 20). Cell 2 then lies inside F01's 30–34, so the two cells overlap.
        Apri("AF40610V01", &HFAB5, Immagine().Replace("1E 47", "1E 20"))
        f.ButtonREAD.PerformClick() : Pump()
        Assert.Equal("32-32", f.ControlloPanelCH2.TBCH)
        ' Only the two overlapping cells blink; the third does not.
        Assert.True(VarGlobali.blinkCella(0) And VarGlobali.blinkCella(1) And Not VarGlobali.blinkCella(2))
        Assert.True(f.TimerBlink.Enabled)
        ' Reset turns every cell off, and with no overlap left the blink timer stops.
        f.ButtonResetMask.PerformClick()
        Assert.Equal("OFF", f.ControlloPanelCH1.TBCH)
        Assert.False(f.TimerBlink.Enabled)
    End Sub

    <Fact>
    Public Sub SavedFileLoadsBackAndAForeignFileIsRefused()
        Apri("AF40610V01", &HFAB5, Immagine())
        f.ButtonREAD.PerformClick() : Pump()
        Dim file = IO.Path.Combine(dir, "site.A46D")
        typed.Enqueue(file)
        f.ButtonSAVE.PerformClick()
        ' Saved files begin with this header, which load checks.
        Assert.StartsWith("CONFIG AT40v1.0#", IO.File.ReadAllText(file))
        f.ButtonResetMask.PerformClick()
        typed.Enqueue(file)
        f.ButtonLOAD.PerformClick()
        Assert.Equal("30-34", f.ControlloPanelCH1.TBCH)
        f.ButtonResetMask.PerformClick()
        ' With "AT50" as the header, load refuses the file: the cells stay OFF, and the refusal is
        ' the only message box seen so far.
        IO.File.WriteAllText(file, IO.File.ReadAllText(file).Replace("AT40v1.0", "AT50"))
        typed.Enqueue(file)
        f.ButtonLOAD.PerformClick()
        Assert.Equal("OFF", f.ControlloPanelCH1.TBCH)
        Assert.Contains("File not readable", boxes.Single())
        ' the right header, but the file ends after the cells: refused before anything changes
        IO.File.WriteAllText(file, String.Join("#", IO.File.ReadAllText(file).Replace("AT50", "AT40v1.0").Split("#"c).Take(50)))
        typed.Enqueue(file)
        f.ButtonLOAD.PerformClick()
        Assert.Equal("OFF", f.ControlloPanelCH1.TBCH)
        ' The second refusal is the most recent box.
        Assert.Contains("File not readable", boxes.Last())
    End Sub

    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub SawReadAsksThePasswordAndTakesTheGlobalOne(right As Boolean)
        ' serial 1234: global password |round(sin(1234)*1000)|
        Dim globale = Math.Abs(Math.Round(Math.Sin(1234) * 1000, 0))
        Apri("AF35510SAWV01", &HFB43, Saw())
        ' typed answers the password prompt that the SAW read shows; "999" is refused.
        typed.Enqueue(If(right, CStr(globale), "999"))
        f.ButtonREAD.PerformClick() : Pump()
        ' A refused password leaves the cells unread and shows WRONG PASSWORD; the right one reads
        ' cell F01.
        Assert.Equal(If(right, "30-34", "OFF"), f.ControlloPanelCH1.TBCH)
        Assert.Equal(Not right, boxes.Any(Function(b) b.Contains("WRONG PASSWORD")))
    End Sub

    <Fact>
    Public Sub SawPasswordChange()
        Apri("AF35510SAWV01", &HFB43, Saw())
        typed.Enqueue("321") : typed.Enqueue("777") ' the old password, then the new one
        f.ButtonPSW.PerformClick()
        ' The new password is stored in the device memory, and the cells are read as part of the
        ' change.
        Assert.Equal(777, Device().Password)
        Assert.Equal("30-34", f.ControlloPanelCH1.TBCH)
    End Sub

    ' A firmware file for the header's model: 4034 records of 16 bytes after the header.
    Private Function Upg(header As String) As String
        Dim file = IO.Path.Combine(dir, "fw.upg")
        ' Each line is ":10", a four-digit address r*16, "00", sixteen data bytes (r+b) And 255 in
        ' hex, and "FF". r stops at 4033, so the last address is 64528 (hex FC10) and And &HFFFF
        ' never alters it.
        IO.File.WriteAllText(file, header & " TEST" & vbCrLf & String.Concat(Enumerable.Range(0, 4034).Select(Function(r) ":10" & (r * 16 And &HFFFF).ToString("X4") & "00" & String.Concat(Enumerable.Range(0, 16).Select(Function(b) ((r + b) And 255).ToString("X2"))) & "FF" & vbCrLf)))
        Return file
    End Function

    ' Select the file, power the device off and on: every block reaches the device's flash.
    Friend Shared Sub Aggiorna(u As FormAT40_UpdateUC)
        ' Select takes the path queued in typed through the file dialog. The device is unplugged
        ' before OFF and plugged back with the same memory before ON, as a power cycle would do.
        AddHandler u.Shown, Sub()
                                u.ButtonSelect.PerformClick()
                                SimulatedHid.Unplug()
                                u.ButtonOFF.PerformClick()
                                SimulatedHid.Plug()
                                u.ButtonON.PerformClick()
                                If u.Visible Then u.Close() ' a step failed: the window waits no longer
                            End Sub
    End Sub

    <Fact>
    Public Sub FirmwareUpdateSendsEveryBlock()
        Apri("AF40610V01", &HFAB5, Immagine())
        typed.Enqueue(Upg("AT40610"))
        Aggiorna(Forms.FormAT40_UpdateUC)
        f.ButtonUpdateFW.PerformClick()
        ' The device memory's flash_blocks key must read 416. No box means no step reported an
        ' error, and the main window is shown again.
        Assert.Equal("416", Device()("flash_blocks"))
        Assert.Empty(boxes)
        Assert.True(f.Visible)
    End Sub

    <Fact>
    Public Sub PrintShowsTheConfigurationAndDrawsThePage()
        Apri("AF40610V01", &HFAB5, Immagine())
        f.ButtonREAD.PerformClick() : Pump()
        Dim seen = "", page As Drawing.Bitmap = Nothing
        Dim p = Forms.FormPrint
        AddHandler p.Shown, Sub()
                                Pump()
                                seen = p.TextBox1C.Text
                                ' The page as PrintDocument1 draws it (the print dialog and the printer need CUPS: see README).
                                page = New Drawing.Bitmap(1100, 850)
                                Using g = Drawing.Graphics.FromImage(page)
                                    Raise(p.PrintDocument1, "OnPrintPage", New Drawing.Printing.PrintPageEventArgs(g, New Drawing.Rectangle(50, 50, 1000, 750), New Drawing.Rectangle(0, 0, 1100, 850), New Drawing.Printing.PageSettings()))
                                End Using
                                p.ButtonBACK.PerformClick()
                            End Sub
        f.ButtonPRINT.PerformClick()
        Assert.Equal("30-34", seen)
        Assert.True(f.Visible)
        ' the cells' yellow is on the page, not only the form's white
        Assert.Contains(Enumerable.Range(0, 100).SelectMany(Function(y) Enumerable.Range(0, 100).Select(Function(x) page.GetPixel(x * page.Width \ 100, y * page.Height \ 100).ToArgb())), Function(c) c = Drawing.Color.FromArgb(255, 255, 128).ToArgb())
    End Sub

    <Fact>
    Public Sub InfoBackAndExit()
        Apri("AF40610V01", &HFAB5)
        Dim info = False
        ' The flag is set only if FormINFO was actually shown; BACK then closes it.
        AddHandler Forms.FormINFO.Shown, Sub()
                                          info = True
                                          Forms.FormINFO.ButtonBACK.PerformClick()
                                      End Sub
        f.ButtonINFO.PerformClick()
        Assert.True(info And f.Visible)
        ' BACK runs with a selected product whose graphic page is 0.
        dCSS.selectedPRODUCT = New Module_JSON_DSP.jPRODUCT With {.graphic = New Module_JSON_DSP.Graphic With {.page = 0}}
        f.ButtonBACK.PerformClick() : Pump()
        Assert.True(f.IsDisposed)
        ' False means BACK had already let the device go.
        Assert.False(DisconnectFromHID()) ' the device was let go
        ' The product list that BACK showed is disposed before the window is opened again.
        Forms.FormProdottiV5.Dispose()
        Apri("AF40610V01", &HFAB5)
        f.ButtonEXIT.PerformClick() : Pump()
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub AutoLevelMeasuresEveryChannelOnTheChart()
        ' ATV40SAW's product list entry allows the auto-selection: its two UHF inputs are measured.
        dCSS.ListaProdotti.Add(New Prodotto(1, 0, 4, "ATV40SAW", "ATV40SAW", True, Nothing, "AT40", "FormAT40_Main", True, 0, 80, 110, 100, True, 0, False, False))
        Apri("ATV40SAW", &HFB10, debug:=True)
        f.ButtonLVL.PerformClick()
        dCSS.ListaProdotti.RemoveAt(dCSS.ListaProdotti.Count - 1)
        ' Each box is cut at its first carriage return. The chart entry has no " window shown", so
        ' the main window was hidden while the chart showed.
        Assert.Equal({"OK TO START THE AUTOLEVELING PROCEDURE.", "chart 80"}, boxes.Select(Function(b) b.Split(ChrW(13))(0)).ToArray())
        Assert.True(f.Visible)
        Assert.Equal("OFF", f.ControlloPanelCH1.TBCH) ' the cells as they were
    End Sub

    <Fact>
    Public Sub DebugAdcLevelReferenceAndMeasure()
        ' input_level=110 is appended as one more memory line, and debug True brings up the debug
        ' controls.
        Apri("AF40610V01", &HFAB5, Immagine() & vbLf & "input_level=110", True)
        f.TextBoxLVLREF.Text = "" ' no number: nothing is sent
        f.ButtonLVLREF.PerformClick()
        ' An absent key reads as "", so nothing was stored.
        Assert.Equal("", Device()("lvlref_value"))
        Assert.Contains("Valore non valido", boxes.Last())
        f.NumericUpDownLVLREF.Value = 110 : f.TextBoxLVLREF.Text = "300"
        f.ButtonLVLREF.PerformClick()
        Assert.Equal({"110", "300"}, {Device()("lvlref_level"), Device()("lvlref_value")})
        f.ButtonADC.PerformClick()
        Assert.Equal("260", f.TextBoxADC.Text) ' 110 dBuV in, 5 dB cell: 300 + 8 * (105 - 110)
        f.NumericUpDown1.Value = 30
        f.ButtonMeas.PerformClick()
        ' The measure box quotes both the stored reference and the channel-30 reading.
        Assert.Contains("300 div @ 110dBuV", boxes.Last())
        Assert.Contains("Misura ch30: 260 div", boxes.Last())
    End Sub

End Class
