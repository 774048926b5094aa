Imports System.Drawing
Imports System.Reflection
Imports System.Windows.Forms
Imports DORLANIX
Imports mcHID

''' <summary>FormPRG_Main on the mcHID stand-in playing the P-SCD01 programmer (or a jig) with a device on it.</summary>
<Collection("USB")>
Public Class PRGTests

    ''' <summary>
    ''' Drives FormPRG_Main against a simulated HID device whose memory is kept in a temporary file.
    ''' Device builds that memory, patches its 663-byte configuration if asked, saves it and plugs
    ''' the device in under a product id. Apri resets the program's globals and opens the window
    ''' with the answering timer running. Each test then clicks buttons or edits the grid, and
    ''' checks the window's structures, the captured message texts or the device memory file. Chiudi
    ''' stops the timer, disconnects and disposes the window. xUnit makes a new instance for each
    ''' test, so each test gets its own file.
    ''' </summary>
    Private ReadOnly memFile As String = IO.Path.GetTempFileName()
    ' Message boxes seen (each answered Yes by the timer)
    Private Shared ReadOnly messaggi As New List(Of String)
    ''' <summary>
    ''' A Windows Forms timer only ticks while a message loop runs, such as the loop of a modal box
    ''' opened inside a click handler or the DoEvents calls. That lets it answer boxes that would
    ''' otherwise block the test thread.
    ''' </summary>
    Private Shared WithEvents risponditore As New Timer With {.Interval = 50}

    Private Shared Sub risponditore_Tick(sender As Object, e As EventArgs) Handles risponditore.Tick
        ' The list is a snapshot because closing a form changes Application.OpenForms during the
        ' loop.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            ' The type is matched by name because the message box form type cannot be named in
            ' code here.
            If f.GetType().Name = "MessageBoxForm" Then
                messaggi.Add(MessageText(f))
                ' Setting DialogResult on the modal box closes it and returns Yes to the code that
                ' showed it, so every confirmation is accepted.
                f.DialogResult = DialogResult.Yes
            ElseIf (TypeOf f Is FormINFO OrElse TypeOf f Is FormUpdate) AndAlso f.Visible Then
                f.Close()
            End If
        Next
    End Sub

    ' The device's configuration as kept at &H6000 (663 bytes), changed by modifica
    Private Sub Device(pid As Integer, Optional modifica As Action(Of Byte()) = Nothing)
        ' Removes the previous content of the file before the memory is opened and filled again.
        IO.File.Delete(memFile)
        Dim m As New DeviceMemory(memFile)
        ' The Call keyword is required by VB to invoke a method on a New expression as a
        ' statement.
        Call New PRGFamily().Answer(Nothing, m)
        Dim cfg = Pagina6(m)
        If modifica IsNot Nothing Then modifica(cfg)
        ' Each byte becomes two hex characters and the hyphens are dropped, so {&H0A, &HFF} gives
        ' "0AFF". Only the first 1326 characters of page6 are replaced, and the rest of the page
        ' is kept.
        m("page6") = BitConverter.ToString(cfg).Replace("-", "") & m("page6").Substring(663 * 2)
        m.Save()
        SimulatedHid.Plug(&H4D8, pid, memFile)
    End Sub

    Private Function Pagina6(Optional m As DeviceMemory = Nothing) As Byte()
        If m Is Nothing Then m = New DeviceMemory(memFile)
        ' Parses the first 663 hex pairs of page6. Without an argument it reopens the file, so it
        ' sees what the window wrote.
        Return Enumerable.Range(0, 663).Select(Function(i) Convert.ToByte(m("page6").Substring(2 * i, 2), 16)).ToArray()
    End Function

    Private Function Apri() As FormPRG_Main
        ' These module-level flags outlive a window, and tests such as the key and debug ones set
        ' them, so they are cleared for each window.
        DEBUG = False : KEY_Programmazione = False : DeviceConnesso = False
        messaggi.Clear()
        ' Started before Show so that any box raised while the window loads is answered too.
        risponditore.Start()
        Dim w As New FormPRG_Main()
        w.Show()
        ' The pumping lets the load and connection handlers finish, and the first test expects
        ' DeviceConnesso to be True afterwards.
        For i = 1 To 50
            Application.DoEvents()
        Next
        Return w
    End Function

    Private Sub Chiudi(w As FormPRG_Main)
        risponditore.Stop()
        DisconnectFromHID()
        w.Dispose()
    End Sub

    Private Shared Sub Clic(c As Control)
        ' Raises OnClick through reflection, as a user click would, without moving the mouse.
        Raise(c, "OnClick", EventArgs.Empty)
    End Sub

    Private Shared Function UB(cfg As Byte(), i As Integer) As Integer
        ' Reads four bytes big-endian from offset 54 + 4*i. For i = 3 it reads cfg(66..69): bytes
        ' 00 16 E3 60 give &H16E360 = 1500000.
        Return (CInt(cfg(54 + 4 * i)) << 16 Or CInt(cfg(55 + 4 * i)) << 8 Or cfg(56 + 4 * i)) << 8 Or cfg(57 + 4 * i)
    End Function

    <Fact>
    Public Sub ConnectAndReadTheDevice()
        ' GetBytes is little-endian on this platform, and Reverse makes the bytes big-endian to
        ' match UB.
        Device(&HFB21, Sub(c) BitConverter.GetBytes(1500000).Reverse().ToArray().CopyTo(c, 54 + 4 * 3)) ' UB 4 at 1500 MHz
        Dim w = Apri()
        Assert.True(DeviceConnesso)
        Clic(w.ButtonRead)
        Assert.Contains("P-SCD01", w.TextBoxHWSW.Text)
        Assert.Contains("SCD516/2", w.TextBoxHWSW.Text)
        Assert.Equal(UB(Pagina6(), 3), CInt(w.CFG_GLOBAL.CSS(3).ub))
        Assert.Empty(messaggi)
        Chiudi(w)
    End Sub

    <Fact>
    Public Sub WriteKeepsTheEditedTable()
        Device(&HFB21)
        Dim w = Apri()
        ' Row 2 is user band index 2. The cell holds 1500 and the device stores 1500000, as the
        ' check below traces.
        w.DataGridViewDCSS.Rows(2).Cells(3).Value = 1500
        Clic(w.ButtonWrite)
        Assert.Contains("ARE YOU SURE YOU WANT TO WRITE?", messaggi)
        Assert.Equal(1500000, UB(Pagina6(), 2))
        Chiudi(w)
    End Sub

    <Fact>
    Public Sub SaveToFileAndLoadBack()
        Device(&HFB21)
        Dim w = Apri()
        Dim file = IO.Path.GetTempFileName()
        w.DataGridViewDCSS.Rows(5).Cells(3).Value = 1777
        ' Grid to structure to file. The grid is then overwritten with 1100, and loading the file
        ' must bring 1777 back through the structure.
        w.FROM_GRAPHICS_TO_STRUCT()
        w.FROM_STRUCT_TO_FILE(file)
        w.DataGridViewDCSS.Rows(5).Cells(3).Value = 1100
        w.FROM_FILE_TO_STRUCT(file, False)
        w.FROM_STRUCT_TO_GRAPHICS()
        Assert.Equal(1777, CInt(w.DataGridViewDCSS.Rows(5).Cells(3).Value))
        Assert.Contains("<LEM_GLOBAL", IO.File.ReadAllText(file))
        Chiudi(w)
    End Sub

    <Fact>
    Public Sub ResetRestoresTheDefaultConfiguration()
        Device(&HFB21)
        Dim w = Apri()
        Dim prima = w.DataGridViewDCSS.Rows(7).Cells(3).Value
        w.DataGridViewDCSS.Rows(7).Cells(3).Value = 2000
        ' The edit is pushed into the structure first, so RESET must overwrite both the structure
        ' and the grid.
        w.FROM_GRAPHICS_TO_STRUCT()
        Clic(w.ButtonRESET)
        Assert.Equal(prima, w.DataGridViewDCSS.Rows(7).Cells(3).Value)
        Chiudi(w)
    End Sub

    <Fact>
    Public Sub TapMovesTheUserBandsBetweenOutputs()
        Device(&HFB21)
        Dim w = Apri()
        ' Setting SelectedIndex runs the combo's change handler at once, which reassigns row 12's
        ' output and user band.
        w.ComboBoxUBtap1.SelectedIndex = 10
        Assert.Equal(2, CInt(w.CFG_GLOBAL.CSS(12).out_ass))
        Assert.Equal("2", w.DataGridViewDCSS.Rows(12).Cells(8).Value)
        Assert.Equal("UB2", w.DataGridViewDCSS.Rows(12).Cells(4).Value)
        Chiudi(w)
    End Sub

    <Fact>
    Public Sub SwitchingSequenceAndDefaultConfigurationUpload()
        Device(&HFB21)
        Dim w = Apri()
        w.byteArraySequence = Enumerable.Range(1, 70).Select(Function(i) CByte(i)).ToArray()
        ' Set by hand to the state that loading a configuration would leave.
        w.ButtonUpgradeCFG.Enabled = True ' a configuration is loaded
        Clic(w.ButtonUpgradeSEQ)
        Assert.True(w.ButtonUpgradeCFG.Enabled) ' the sequence upgrade leaves it usable
        w.byteArrayCopy = {1, 2, 3}
        Clic(w.ButtonUpgradeCFG)
        Dim m As New DeviceMemory(memFile)
        Assert.StartsWith(BitConverter.ToString(w.byteArraySequence).Replace("-", ""), m("upload84"))
        ' The three copied bytes reach the device followed by one more byte.
        Assert.StartsWith("010203BB", m("upload88"))
        ' One "OPERATION EXECUTED" for each of the two uploads.
        Assert.Equal(2, messaggi.Where(Function(t) t = "OPERATION EXECUTED").Count)
        Chiudi(w)
    End Sub

    <Fact>
    Public Sub DeviceFirmwareUpdate()
        Device(&HFB21)
        Dim w = Apri()
        Dim fw = Enumerable.Range(0, 40).Select(Function(i) CByte(i * 3)).ToArray()
        ' BINbytes and lunghFW are private, so they are reached through reflection. The firmware
        ' (0, 3, … 117) is copied into the existing buffer, and its length is set to 40.
        Dim campo = Function(n As String) GetType(FormPRG_Main).GetField(n, BindingFlags.NonPublic Or BindingFlags.Instance)
        fw.CopyTo(CType(campo("BINbytes").GetValue(w), Byte()), 0)
        campo("lunghFW").SetValue(w, CULng(fw.Length))
        Clic(w.ButtonUpgradeFW)
        Assert.Contains(messaggi, Function(t) t.StartsWith("OPERATION FINISHED"))
        Dim m As New DeviceMemory(memFile)
        Assert.StartsWith(BitConverter.ToString(fw).Replace("-", ""), m("page32"))
        Chiudi(w)
    End Sub

    <Fact>
    Public Sub ProgrammerUpdateOpensFormUpdate()
        Device(&HFB21)
        Dim w = Apri()
        Clic(w.ButtonUpdate)
        ' The timer closes the visible FormUpdate, and the main window must come back enabled.
        Assert.True(w.Enabled)
        Assert.False(Application.OpenForms.OfType(Of FormUpdate).Any(Function(f) f.Visible))
        Chiudi(w)
    End Sub

    <Fact>
    Public Sub SingleTestCommandGoesToTheDevice()
        Device(&HFB21)
        Dim w = Apri()
        w.ComboBox494_POub.SelectedIndex = 3
        ' Each click sends one command, and the diseqc entry holds the last one sent, so the
        ' memory is reopened for each check.
        Clic(w.Button494_PO)
        Dim m As New DeviceMemory(memFile)
        Assert.Equal("E0105A6000", m("diseqc"))
        w.ComboBoxBSKYB_CCub.SelectedIndex = 1 : w.ComboBoxBSKYB_CCbank.SelectedIndex = 0
        w.TextBoxBSKYB_CCf.Text = "11000" ' the BSKYB page's own frequency box
        Clic(w.ButtonBSKYB_CC)
        Assert.Equal("C10896", New DeviceMemory(memFile).Item("diseqc"))
        w.ComboBox607_7Dub.SelectedIndex = 2
        Clic(w.Button607_7D)
        Assert.Equal("7D10", New DeviceMemory(memFile).Item("diseqc")) ' UB2 << 3
        Chiudi(w)
    End Sub

    <Fact>
    Public Sub SingleTestCommandsWithoutUserBandOrOutOfRangeSendNothing()
        Device(&HFB21)
        Dim w = Apri()
        ' With no user band selected, the command sends nothing and shows no box. The exact
        ' single-message check below proves this.
        w.ComboBox494_POub.SelectedIndex = -1
        Clic(w.Button494_PO)
        w.ComboBox494_CCbank.SelectedIndex = 1 ' A-VH
        w.TextBox494_CCf.Text = "20000"
        Clic(w.Button494_CC)
        Assert.Equal({"FREQUENCY NOT VALID, MUST BE BETWEEN 11700 AND 12750."}, messaggi)
        Assert.Equal("", New DeviceMemory(memFile).Item("diseqc")) ' nothing sent
        Chiudi(w)
    End Sub

    <Fact>
    Public Sub DebugLogGathersTheQueryReply()
        Device(&HFB21)
        Dim w = Apri()
        DEBUG = True
        Clic(w.Button607_7A)
        ' Cleared at once so the following steps do not log.
        DEBUG = False
        Assert.StartsWith("65: ", w.RichTextBoxRX.Text) ' the answer to TX_WR (101)
        Chiudi(w)
    End Sub

    <Fact>
    Public Sub JigSelectTalksToTheJig()
        Device(&HFB13)
        Dim w = Apri()
        ' Selects the jig before reading; the device was plugged in with product id &HFB13.
        w.RadioButtonJIG1.Checked = True
        Clic(w.ButtonRead)
        Assert.Contains("SCD516/2", w.TextBoxHWSW.Text)
        Chiudi(w)
    End Sub

    <Fact>
    Public Sub DragMinimiseInfoAndExit()
        Device(&HFB21)
        Dim w = Apri()
        Dim da = w.Location
        ' The drag moves the cursor from (100,100) to (130,120), and the window must follow by the
        ' same (+30,+20).
        Cursor.Position = New Point(100, 100)
        Raise(w.ButtonMove, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Cursor.Position = New Point(130, 120)
        Raise(w.ButtonMove, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 35, 25, 0))
        Assert.Equal(New Point(da.X + 30, da.Y + 20), w.Location)
        Clic(w.ButtonInfo)
        ' The timer closes FormINFO, and the main window stays shown.
        Assert.True(w.Visible)
        Clic(w.ButtonDown)
        Clic(w.ButtonExit)
        Assert.True(w.IsDisposed)
        ' Exit already disconnected, so a second disconnect returns False. Chiudi is skipped
        ' because the window is disposed, and the timer is stopped here instead.
        Assert.False(DisconnectFromHID())
        risponditore.Stop()
    End Sub

    <Fact>
    Public Sub UnknownModelIsProgrammableOnlyWithTheKey()
        ' Gives the first configuration byte a model value that the window treats as not
        ' programmable.
        Device(&HFB21, Sub(c) c(0) = 45)
        Dim w = Apri()
        Dim prima = w.CFG_GLOBAL.CSS(0).ub
        Clic(w.ButtonRead)
        Assert.Single(messaggi, Function(t) t.Contains("[45][12]"))
        KEY_Programmazione = True
        Assert.True(w.READ_CFG_DEVICE(w.CFG_GLOBAL.GetLenght, "00006000", True))
        ' Three messages: the one from the first Read, then with the key the "not programmable"
        ' box and the offer to program it.
        Assert.Equal(3, messaggi.Count) ' not programmable, then the offer to program it
        Chiudi(w)
    End Sub

    <Fact>
    Public Sub LoadingAFileThatIsNotTheWindowsXmlKeepsTheConfiguration()
        Device(&HFB21)
        Dim w = Apri()
        Dim file = IO.Path.GetTempFileName()
        ' Plain text, not the XML the window saves, so the load fails with one error box and
        ' leaves the structure as it was.
        IO.File.WriteAllText(file, "UB1=1210")
        Dim prima = w.CFG_GLOBAL
        w.FROM_FILE_TO_STRUCT(file, False)
        Assert.Equal(prima, w.CFG_GLOBAL)
        Assert.Single(messaggi, Function(t) t.StartsWith("FILE RD ERROR"))
        Chiudi(w)
    End Sub
End Class
