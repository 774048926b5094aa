Imports System.Windows.Forms
Imports DORLANIX
Imports mcHID

''' <summary>FormDM200_Main's jobs, clicked as a user does, on the simulated DM200 (PID FB05).</summary>
<Collection("USB")>
Public Class DM200Tests
    Implements IDisposable


    ''' <summary>
    ''' Backing file of the simulated device's memory, deleted before the first plug so no earlier
    ''' test's memory is reused.
    ''' </summary>
    Private ReadOnly memFile As String = IO.Path.GetTempFileName()
    ' The files the dialogs open, in a small folder that stays (a folder of thousands of entries, the temporary one, can
    ' make Mono's file dialog fail; a deleted one is where its next dialog would try to open).
    Private ReadOnly dir As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "dorlanix-dm200")).FullName
    ''' <summary>
    ''' The window under test; BackAndExitLeaveTheDevice replaces it with a new default instance
    ''' after the first is disposed.
    ''' </summary>
    Private w As FormDM200_Main
    Private typed As String ' what the user types in the next password / serial prompt
    Private ReadOnly boxes As New List(Of String) ' message boxes seen (and closed)
    ''' <summary>
    ''' Ticks every 50 ms on the UI thread, so it keeps acting while a job's modal box or prompt
    ''' holds the test's own call.
    ''' </summary>
    Private WithEvents user As New Timer With {.Interval = 50}

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this runs before every one: product, language
    ''' and DEBUG are set before the default window instance is first touched, and the device is
    ''' plugged before the window is shown.
    ''' </summary>
    Public Sub New()
        IO.File.Delete(memFile)
        DORLANIX.My.MySettings.Default.PRODOTTO = "DM200V01"
        language = "ENG"
        DEBUG = True
        SimulatedHid.Plug(&H4D8, &HFB05, memFile)
        user.Start()
        w = Forms.FormDM200_Main
        ' Both dialogs start in the kept folder, where SaveOrLoad puts the typed paths.
        w.OpenFileDialog1.InitialDirectory = dir : w.SaveFileDialog1.InitialDirectory = dir
        w.Show()
        Pump()
    End Sub

    ''' <summary>
    ''' The reverse of the constructor: the user timer stops first so it touches no disposed form,
    ''' then the window closes, the HID link is dropped and the simulated device unplugged.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        user.Stop()
        w.Dispose()
        DisconnectFromHID()
        SimulatedHid.Unplug()
    End Sub

    ''' <summary>
    ''' Thirty passes of DoEvents let posted messages and the handlers they trigger run; tests call
    ''' it after each simulated action instead of sleeping.
    ''' </summary>
    Private Shared Sub Pump()
        For i = 1 To 30
            Application.DoEvents()
        Next
    End Sub

    ' The user: answers the prompts and closes message boxes while a job waits.
    Private Sub User_Tick(sender As Object, e As EventArgs) Handles user.Tick
        ' ToList takes a snapshot, because closing a box changes OpenForms while it is being
        ' walked.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                ' the message is drawn by the box itself: read it from its text fields
                boxes.Add(String.Join(" ", f.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) x.GetValue(f))))
                f.Close()
            End If
        Next
        If typed Is Nothing Then Return
        ' typed is used once: it is cleared before Enter is pressed, so a prompt that opens again
        ' is not answered again with the same text.
        If Forms.FormDM200_Password.Visible Then
            Forms.FormDM200_Password.MaskedTextBox1.Text = typed : typed = Nothing
            PressEnter(Forms.FormDM200_Password.MaskedTextBox1)
        ElseIf Forms.FormDM200_NSERIE.Visible Then
            Forms.FormDM200_NSERIE.TextBoxNSERIE.Text = typed : typed = Nothing
            PressEnter(Forms.FormDM200_NSERIE.TextBoxNSERIE)
        End If
    End Sub

    Private Shared Sub PressEnter(c As Control)
        Raise(c, "OnKeyDown", New KeyEventArgs(Keys.Enter))
    End Sub

    ' A mouse click: Click then MouseClick, as the control raises them.
    Private Shared Sub Click(c As Control)
        Raise(c, "OnClick", EventArgs.Empty)
        ' A single left click at (2, 2) inside the control.
        Raise(c, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 2, 2, 0))
        Pump()
    End Sub

    ' The device as the test wants it before the job: its memory set, then plugged again.
    Private Sub Seed(setup As Action(Of DeviceMemory))
        ' The setup edits a DeviceMemory loaded from the file; Save comes before the new Plug, so
        ' the plugged device is given the seeded contents.
        Dim m = New DeviceMemory(memFile)
        setup(m) : m.Save()
        SimulatedHid.Plug(&H4D8, &HFB05, memFile) : Pump()
    End Sub

    ''' <summary>
    ''' Each call loads the file again, so asserts see what the window last wrote to the device.
    ''' </summary>
    Private Function Device() As DeviceMemory
        Return New DeviceMemory(memFile)
    End Function

    <Theory>
    <InlineData("DM200V01", "CONNECTED")>
    <InlineData("DM204", "DISCONNECTED")>
    Public Sub ConnectOnlyForTheDM200Product(product As String, led As String)
        ' The constructor's window is closed and a new default instance shown after PRODOTTO
        ' changes, so its load sees this product: DM200V01 must connect, DM204 must leave the LED
        ' at DISCONNECTED.
        w.Close() : Pump()
        DORLANIX.My.MySettings.Default.PRODOTTO = product
        Forms.FormDM200_Main.Show() : Pump()
        Assert.Equal(led, Forms.FormDM200_Main.TextBoxLED.Text)
        Forms.FormDM200_Main.Dispose()
    End Sub

    <Fact>
    Public Sub ReadFillsTheMask()
        Seed(Sub(m)
                 ' Byte 2 = 30, byte 5 = 23, byte 7 = 8, byte 10 = 1, every other byte 0; the
                 ' asserts below expect byte 2 to read back as channel E30 and byte 5 as FEC 2/3.
                 m.Image = Enumerable.Range(0, 64).Select(Function(i) CByte(If(i = 2, 30, If(i = 5, 23, If(i = 7, 8, If(i = 10, 1, 0)))))).ToArray()
                 m("configured") = "1" : m("sname") = "TG1" : m("fpga") = "2.3" : m("hardware") = "0.9"
             End Sub)
        Click(w.ButtonREAD)
        Assert.Equal("0.9", w.TextBoxHW.Text) ' a version byte below 10
        Assert.True(w.GroupBoxStatus.Enabled)
        Assert.Equal("E30", w.ComboBoxCHout.SelectedItem)
        Assert.Equal("2/3", w.ComboBoxFEC.SelectedItem)
        Assert.Equal("TG1", w.TextBoxName1.Text)
        Assert.Equal("2.3", w.TextBoxFPGA.Text)
    End Sub

    <Fact>
    Public Sub WriteSendsTheMask()
        ' Expected image after WRITE: E40 gives byte 2 = 40 and 16QAM byte 3 = 16; the device must
        ' also be marked saved and no box may appear.
        w.ComboBoxCHout.SelectedItem = "E40" : w.ComboBoxConst.SelectedItem = "16QAM" : w.TextBoxName1.Text = "TG2"
        Click(w.ButtonWRITE)
        Dim d = Device()
        Assert.Equal({40, 16}, {d.Image(2), d.Image(3)}.Select(Function(b) CInt(b)))
        Assert.Equal("16", d("const"))
        Assert.Equal("TG2", d("sname"))
        Assert.Equal("1", d("saved"))
        Assert.Empty(boxes)
    End Sub

    <Fact>
    Public Sub SetOnlyOneParameter()
        w.ComboBoxFEC.SelectedItem = "3/4" : w.ComboBoxCHout.SelectedItem = "E50" : w.TextBoxName.Text = "NET9"
        ' Each button sends only its own field: FEC 3/4 gives byte 5 = 34 and E50 byte 2 = 50,
        ' while byte 4 must keep the 8 it had.
        Click(w.ButtonFEC) : Click(w.ButtonCH) : Click(w.ButtonNameN)
        Dim d = Device()
        Assert.Equal({34, 50}, {d.Image(5), d.Image(2)}.Select(Function(b) CInt(b)))
        Assert.Equal("34", d("fec"))
        Assert.Equal("NET9", d("nitname"))
        Assert.Equal(8, CInt(d.Image(4))) ' the rest as read
    End Sub

    <Fact>
    Public Sub ChangePassword()
        ' Typed as text; the device is expected to hold the integer 123.
        w.TextBoxPassword.Text = "123"
        Click(w.ButtonPSW)
        Assert.Equal(123, Device().Password)
    End Sub

    <Fact>
    Public Sub TextInANumberBoxIsRefused()
        ' Text set directly, as a paste sets it, skips any key filtering; the password box is
        ' expected to fall back to 000.
        w.TextBoxSID1.Text = "abc" ' pasted
        w.TextBoxPassword.Text = "abc"
        Assert.Equal("000", w.TextBoxPassword.Text)
    End Sub

    <Fact>
    Public Sub SaveAndLoadBack()
        ' Deleted first, so the header check can only read what this save wrote.
        Dim file = IO.Path.Combine(dir, "dm200test.DM2")
        IO.File.Delete(file)
        w.ComboBoxCHout.SelectedItem = "E33" : w.TextBoxName1.Text = "SAVED"
        SaveOrLoad(w.ButtonSAVE, file)
        Assert.StartsWith("CONFIG DM200v1.0#", IO.File.ReadAllText(file))
        ' Reset between save and load, so E33 and SAVED can only come back from the file.
        Click(w.ButtonResetMask)
        SaveOrLoad(w.ButtonLOAD, file)
        Assert.Equal("E33", w.ComboBoxCHout.SelectedItem)
        Assert.Equal("SAVED", w.TextBoxName1.Text)
    End Sub

    <Fact>
    Public Sub LoadRefusesAnotherHeader()
        Dim file = IO.Path.Combine(dir, "dm204test.DM2")
        ' The same layout under a DM204 header: the load must refuse it, keep the default channel
        ' E21 and show File not readable.
        IO.File.WriteAllText(file, "CONFIG DM204v1.0#" & vbCrLf & "IT#E33#")
        SaveOrLoad(w.ButtonLOAD, file)
        Assert.Equal("E21", w.ComboBoxCHout.SelectedItem)
        Assert.Contains(boxes, Function(b) b.Contains("File not readable"))
    End Sub

    <Fact>
    Public Sub FailedSaveOrShortFileIsReported()
        Dim file = IO.Path.Combine(dir, "dm200fail.DM2")
        IO.File.Delete(file)
        Seed(Sub(m)
                 m.Image = Enumerable.Range(0, 64).Select(Function(i) CByte(If(i = 2, 30, If(i = 5, 23, If(i = 7, 8, 0))))).ToArray()
                 m("configured") = "1"
             End Sub) ' source 0: no source is selected, and the save stops there
        Click(w.ButtonREAD)
        Dim footer = ""
        ' Added after READ, so only the texts the footer shows during the save are collected, each
        ' followed by a bar.
        AddHandler w.TextBoxFOOT.TextChanged, Sub() footer &= w.TextBoxFOOT.Text & "|" ' all it showed (hover hints overwrite it)
        SaveOrLoad(w.ButtonSAVE, file)
        Assert.Contains(boxes, Function(b) b.Contains("ERROR"))
        Assert.DoesNotContain("SAVED", footer)
        file = IO.Path.Combine(dir, "dm200short.DM2")
        ' A correct header followed by a line cut after its first field.
        IO.File.WriteAllText(file, "CONFIG DM200v1.0#" & vbCrLf & "IT#")
        SaveOrLoad(w.ButtonLOAD, file)
        Assert.Contains(boxes, Function(b) b.Contains("File not readable"))
    End Sub

    ' The user types the path in the file dialog and confirms it.
    Private Sub SaveOrLoad(b As Control, file As String)
        ' Polls every 200 ms for a modal form other than the main window, the file dialog opened
        ' by Click(b); it stops itself on the first find, so it answers one dialog only.
        Dim answer As New Timer With {.Interval = 200}
        AddHandler answer.Tick, Sub()
                                    Dim f = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.Modal AndAlso x IsNot w)
                                    If f Is Nothing Then Return
                                    answer.Stop()
                                    ' Only the dialog's controls and their direct children are
                                    ' searched, two levels deep.
                                    Dim all = f.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(c.Controls.Cast(Of Control)))
                                    ' The exact ComboBox type with an editable drop-down is taken
                                    ' as the name box; derived combo boxes are passed over by the
                                    ' type check.
                                    all.OfType(Of ComboBox).First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = file ' the file name box
                                    CType(all.OfType(Of Button).First(Function(x) x.Text.Contains("Save") Or x.Text.Contains("Open")), Button).PerformClick()
                                End Sub
        answer.Start()
        Click(b)
        ' Click(b) returns only after the dialog has closed, so the timer is no longer needed.
        answer.Dispose()
    End Sub

    <Fact>
    Public Sub FirmwareUpdateSendsEveryBlock()
        Dim upg = IO.Path.Combine(dir, "dm200.upg") ' a file made for the DM200: header, then 4034 records of 16 bytes
        ' Each record is ":10", a four-digit hex address r*16 wrapped at 16 bits, "00", sixteen
        ' data bytes (r+b) mod 256 and "FF"; record 1 has address 0010 and data 01 to 10, and the
        ' last, r = 4033, has address FC10, so no address wraps.
        IO.File.WriteAllText(upg, "DM200 TEST" & vbCrLf & String.Concat(Enumerable.Range(0, 4034).Select(Function(r) ":10" & (r * 16 And &HFFFF).ToString("X4") & "00" & String.Concat(Enumerable.Range(0, 16).Select(Function(b) (r + b And 255).ToString("X2"))) & "FF" & vbCrLf)))
        Forms.FormAT40_Main.OpenFileDialog1.InitialDirectory = dir ' the update window's file dialog
        AT40Tests.Aggiorna(Forms.FormAT40_UpdateUC) ' select it, unplug and plug the device again
        SaveOrLoad(w.ButtonUpdateFW, upg)
        Assert.Equal("512", Device()("flash_blocks"))
        ' The window must be enabled again once the update ends.
        Assert.True(w.Enabled)
        Assert.Empty(boxes)
    End Sub

    <Fact>
    Public Sub ResetMask()
        w.ComboBoxFEC.SelectedItem = "1/2" : w.TextBoxSID1.Text = "77"
        Click(w.ButtonResetMask)
        Assert.Equal("7/8", w.ComboBoxFEC.SelectedItem)
        Assert.Equal("11", w.TextBoxSID1.Text)
    End Sub

    <Fact>
    Public Sub PrintShowsTheReportAndComesBack()
        w.TextBoxName1.Text = "PRN1"
        Dim seen = ""
        ' Fires while the print window holds ButtonPRINT's click: it records the texts of the
        ' controls two levels down in that window, then presses its BACK.
        Dim back As New Timer With {.Interval = 300}
        AddHandler back.Tick, Sub()
                                  back.Stop()
                                  seen = String.Join("|", Forms.FormDM200_Print.Controls.Cast(Of Control).SelectMany(Function(c) c.Controls.Cast(Of Control)).Select(Function(c) c.Text))
                                  Forms.FormDM200_Print.ButtonBACK.PerformClick()
                              End Sub
        back.Start()
        Click(w.ButtonPRINT)
        Assert.Contains("PRN1", seen)
        Assert.True(w.Visible)
    End Sub

    <Fact>
    Public Sub InfoAndConnectionScheme()
        ' The same pattern for INFO: the timer presses BACK while the INFO click is still inside.
        Dim back As New Timer With {.Interval = 300}
        AddHandler back.Tick, Sub()
                                  back.Stop()
                                  Forms.FormINFO.ButtonBACK.PerformClick()
                              End Sub
        back.Start()
        Click(w.ButtonINFO)
        Assert.False(Forms.FormINFO.Visible)
        ' Help is expected to show the connection scheme without holding the click, so the test
        ' closes it itself.
        Click(w.ButtonHelp)
        Assert.True(Forms.FormDM200_ConnSch.Visible)
        Forms.FormDM200_ConnSch.Close()
    End Sub

    <Fact>
    Public Sub ChannelPlanByCountry()
        ' Checking a country rebuilds the channel list and sets the network id, so both count and
        ' ONID change with the button.
        w.RadioButtonAU.Checked = True
        Assert.Equal(63, w.ComboBoxCHout.Items.Count)
        Assert.Equal("10", w.TextBoxONID.Text)
        w.RadioButtonEN.Checked = True
        Assert.Equal(57, w.ComboBoxCHout.Items.Count)
        Assert.Equal("9018", w.TextBoxONID.Text)
    End Sub

    <Fact>
    Public Sub AdvancedNetworkWriteAndRead()
        w.TextBoxONID.Text = "4321" : w.TextBoxName.Text = "ADVNET"
        Click(w.ButtonWADV) ' hidden: the routine beneath
        Assert.Equal("4321", Device()("onid"))
        w.TextBoxONID.Text = "1" : w.TextBoxName.Text = ""
        ' Both fields are overwritten first, so only RADV can bring back 4321 and ADVNET.
        Click(w.ButtonRADV)
        Assert.Equal("4321", w.TextBoxONID.Text)
        Assert.Equal("ADVNET", w.TextBoxName.Text)
    End Sub

    <Fact>
    Public Sub DebugSerialNumberAndOffset()
        ' An offset of 5 with M checked is expected on the device as -5.
        w.TextBoxCorrez.Text = "5" : w.RadioButtonM.Checked = True
        ' The answer to the serial prompt that Button1 opens; PerformClick sends only the Click
        ' event.
        typed = "4242"
        w.Button1.PerformClick() : Pump()
        Dim d = Device()
        Assert.Equal(4242, d.Serial)
        Assert.Equal("-5", d("offset"))
        ' The unlock value is |round(sin(serial) * 1000)|, the same value
        ' ReadAsksTheDevicePasswordOrTheGlobalOne uses as the global password.
        Assert.Equal(CStr(Math.Abs(Math.Round(Math.Sin(4242) * 1000))), d("unlock"))
    End Sub

    <Fact>
    Public Sub DebugTemperatureAndRawPassthrough()
        Seed(Sub(m) m("temperature") = "31")
        w.ButtonTemp.PerformClick()
        Assert.True(w.TimerTemp.Enabled)
        ' The poll's tick is raised by hand instead of waiting 5 s; the second ButtonTemp press
        ' must stop the poll.
        Raise(w.TimerTemp, "OnTick", EventArgs.Empty) ' one tick of the 5 s poll
        w.ButtonTemp.PerformClick()
        Assert.False(w.TimerTemp.Enabled)
        Assert.Equal("31", w.TextBoxTemp.Text)
        w.TextBoxSend.Text = "onid 77"
        Click(w.ButtonSend) ' hidden even in DEBUG: the routine beneath
        Assert.Contains("Ok", Forms.FormRX.TextBoxRX.Text)
        Assert.Equal("77", Device()("onid"))
    End Sub

    <Fact>
    Public Sub BackAndExitLeaveTheDevice()
        ' A minimal product with page 0 stands as the selected one for the product list that BACK
        ' opens.
        selectedPRODUCT = New Module_JSON_DSP.jPRODUCT With {.graphic = New Module_JSON_DSP.Graphic With {.page = 0}}
        w.ButtonBACK.PerformClick() : Pump() ' the product list opens (its own load belongs to the start)
        Assert.True(w.IsDisposed)
        ' False here means the window's BACK had already dropped the link.
        Assert.False(DisconnectFromHID())
        Forms.FormProdottiV5.Dispose()
        ' The first window is disposed, so Forms.FormDM200_Main gives a new instance for the EXIT
        ' case.
        w = Forms.FormDM200_Main : w.Show() : Pump()
        w.ButtonEXIT.PerformClick() : Pump()
        Assert.True(w.IsDisposed)
        Assert.False(DisconnectFromHID()) ' already left
    End Sub

    <Theory>
    <InlineData("321", True)>
    <InlineData("GLOBAL", True)>
    <InlineData("999", False)>
    Public Sub ReadAsksTheDevicePasswordOrTheGlobalOne(answer As String, opens As Boolean)
        Seed(Sub(m)
                 m.Password = 321 : m.Serial = 1234 : m("configured") = "1"
                 m.Image = Enumerable.Range(0, 64).Select(Function(i) CByte(If(i = 2, 30, If(i = 7, 8, If(i = 10, 1, 0))))).ToArray()
             End Sub)
        ' The global password is |round(sin(1234) * 1000)| for serial 1234; 999 is neither it nor
        ' the device's 321.
        typed = If(answer = "GLOBAL", CStr(Math.Abs(Math.Round(Math.Sin(1234) * 1000))), answer)
        Click(w.ButtonREAD)
        ' A refused read leaves the default E21, and the WRONG PASSWORD box must appear exactly
        ' when the read is refused.
        Assert.Equal(If(opens, "E30", "E21"), w.ComboBoxCHout.SelectedItem)
        Assert.Equal(Not opens, boxes.Any(Function(b) b.Contains("WRONG PASSWORD")))
    End Sub

    <Fact>
    Public Sub ReplyWithoutOkIsAnError()
        ' An empty TSID draws a reply without Ok, which must show as an ERROR box.
        w.TextBoxTSID.Text = ""
        Click(w.ButtonTSID)
        Assert.Contains(boxes, Function(b) b.Contains("ERROR"))
    End Sub
End Class
