Imports System.Drawing
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports DORLANIX
Imports mcHID

' The AT50SAW window (FormAT50SAW_Main) opened from the start, on the simulated AT50SAW.
<Collection("USB")>
Public Class AT50SAWTests
    Implements IDisposable

    ''' <summary>
    ''' GetTempFileName creates an empty file. The constructor deletes it so that Open writes the
    ''' seed from scratch, and its name also names the test folder.
    ''' </summary>
    Private ReadOnly mem As String = Path.GetTempFileName()
    Private ReadOnly dir As String = Directory.CreateDirectory(mem & ".d").FullName
    Private f As FormAT50SAW_Main
    ''' <summary>
    ''' Ticks every 100 ms from construction and answers windows in Answerer_Tick.
    ''' </summary>
    Private WithEvents Answerer As New Timer With {.Interval = 100}
    ''' <summary>
    ''' What the person types. Unlike a queue, these values stay set and answer every prompt until
    ''' changed.
    ''' </summary>
    Private FileName, Psw, NewPsw As String
    Private ReadOnly Seen As New List(Of String)
    ' What the person does in a window the next time it shows (once)
    Private ReadOnly Su As New Dictionary(Of String, Action(Of Form))

    Public Sub New()
        File.Delete(mem) : Answerer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' DEBUG is reset because Open(dbg:=True) sets the shared global that later tests read.
        DisconnectFromHID() : Answerer.Dispose() : DEBUG = False
        If f IsNot Nothing Then f.Dispose()
        DORLANIX.My.MyProject.Forms.FormProdottiV5.Dispose()
        ' Deleting recursively removes the folder together with any saved or firmware files.
        File.Delete(mem) : Directory.Delete(dir, True)
    End Sub

    ' Seeds the device (F1 21-24 -5dB, F3 55, U1 -3dB, B1 -5dB, AUX -10dB, U1 on, layout 2, 24 V, 112
    ' dBuV), then the start: splash, English flag, the product's icon.
    Private Sub Open(Optional prodotto As String = "AT50SAWV01", Optional password As Integer = 0, Optional dbg As Boolean = False, Optional marca As String = Nothing)
        ' Bytes 18–27 and 28–37 start at 62 and bytes 38–47 at 31 before the listed values are
        ' set. Filter n's start, end and attenuation are bytes 17+n, 27+n and 37+n, so F1 uses 18,
        ' 28 and 38.
        Dim img(63) As Byte
        For i = 0 To 9 : img(18 + i) = 62 : img(28 + i) = 62 : img(38 + i) = 31 : Next
        img(2) = 1 : img(8) = 2 : img(9) = 1 : img(10) = 3 : img(14) = 5 : img(48) = 112 : img(55) = 10 : img(63) = 1
        img(18) = 21 : img(28) = 24 : img(38) = 5 : img(20) = 55 : img(30) = 55 : img(40) = 0
        ' The image, password, serial and firmware are saved to the file that Plug then reads.
        Call New DeviceMemory(mem) With {.Image = img, .Password = password, .Serial = 12345, .Firmware = "2.3"}.Save()
        DeviceConnesso = False : loaded = False ' as the program starts (and as BACK leaves it)
        Dim splash = DORLANIX.My.MyProject.Forms.FormSplash : splash.Show()
        ' The product's entry gives its USB product ID and where its icon sits in the product
        ' list.
        Dim p = myElencoProdotti.PRODUCTS.First(Function(x) x.core.PRODOTTO = prodotto)
        ' The device is plugged before the start, so the window finds it when it opens.
        SimulatedHid.Plug(&H4D8, p.core.usb, mem)
        ' Clicking the English flag moves from the splash to the product list.
        Raise(splash, "PictureBox_Click", splash.PictureBoxENG, EventArgs.Empty) : Pump(ms:=100)
        DEBUG = dbg
        If marca IsNot Nothing Then VERSIONE = marca
        Dim l = DORLANIX.My.MyProject.Forms.FormProdottiV5
        ' The icon's tab page is selected first. Then the icon named by row and column plus one
        ' (row 0, column 2 gives "PictureBox_13") is passed as sender to PictureBox_11_MouseClick.
        l.TabControlProdotti.SelectedIndex = p.graphic.page
        Application.DoEvents()
        Raise(l, "PictureBox_11_MouseClick", l.Controls.Find("PictureBox_" & (p.graphic.row + 1) & (p.graphic.column + 1), True)(0), New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
        ' f is the default FormAT50SAW_Main instance, which the icon click opened.
        f = DORLANIX.My.MyProject.Forms.FormAT50SAW_Main
        Pump(Function() DeviceConnesso, 3000) : Pump(ms:=200)
    End Sub

    Private Const NP = BindingFlags.NonPublic Or BindingFlags.Instance

    ' Answers Mono's message boxes (Yes, else OK), file dialogs and the password prompt as a person
    ' would; runs the Su step of a window that shows (from the message loop, not in this tick).
    Private Sub Answerer_Tick(sender As Object, e As EventArgs) Handles Answerer.Tick
        For Each w As Form In Application.OpenForms.Cast(Of Form).ToList()
            If w.GetType().Name = "MessageBoxForm" Then
                Seen.Add(MessageText(w))
                ' Buttons come from the private msgbox_buttons field. Yes is answered when the
                ' set's name starts with Yes, otherwise OK, and setting DialogResult closes the
                ' modal box.
                w.DialogResult = If(CType(Campo(w, "msgbox_buttons"), MessageBoxButtons).ToString().StartsWith("Yes"), DialogResult.Yes, DialogResult.OK)
            ElseIf w.GetType().Name = "DialogForm" Then ' Mono's file dialog
                w.Controls.OfType(Of ComboBox).First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = FileName
                w.Controls.OfType(Of Button).First(Function(b) b.Text = "Save" OrElse b.Text = "Open").PerformClick()
            ElseIf TypeOf w Is FormDM200_Password AndAlso w.Visible Then
                Dim p = CType(w, FormDM200_Password)
                p.MaskedTextBox1.Text = If(p.TextBoxB.Visible, NewPsw, Psw)
                Raise(p, "MaskedTextBox1_KeyDown", p.MaskedTextBox1, New KeyEventArgs(Keys.Enter))
            ElseIf w.Visible AndAlso Su.ContainsKey(w.GetType().Name) Then
                ' The step is removed before it is queued, so the next tick does not run it again
                ' while the window is still visible. BeginInvoke lets the step open further modal
                ' windows.
                Dim a = Su(w.GetType().Name) : Su.Remove(w.GetType().Name)
                w.BeginInvoke(Sub() a(w))
            End If
        Next
    End Sub

    Private Shared Function Campo(o As Object, nome As String) As Object
        ' If the field is missing, GetField returns Nothing and this line throws.
        Return o.GetType().GetField(nome, NP).GetValue(o)
    End Function

    Private Function Dev(name As String) As String
        Return New DeviceMemory(mem).Item(name)
    End Function

    Private Function Img(i As Integer) As Integer
        ' The image key holds space-separated hex bytes; for example, "1E" gives 30.
        Return Convert.ToInt32(Dev("image").Split(" "c)(i), 16)
    End Function

    ' Clicks b; what it opens (a T) gets azione
    Private Sub Con(Of T As Form)(b As Button, azione As Action(Of T))
        ' The key is the class name, which Answerer_Tick matches against each visible window, so
        ' the action runs once on the next T shown.
        Su(GetType(T).Name) = Sub(w) azione(CType(w, T))
        b.PerformClick()
    End Sub

    ' The filter dialog: start, stop, attenuation (20, 20, -1: off)
    Private Sub Filtro(b As Button, start As Integer, fine As Integer, att As Integer)
        Con(Of FormAT50SAW_CHsel)(b, Sub(c)
            c.TrackBarStart.Value = start : c.TrackBarStop.Value = fine : c.TrackBarAtten.Value = att
            c.ButtonOK.PerformClick()
        End Sub)
    End Sub

    <Fact>
    Public Sub ConnectAndRead()
        Open()
        Assert.True(DeviceConnesso)
        Assert.Equal("OFF", f.LabelCH1.Text)
        ' The device is connected but unread: the labels show OFF until READ.
        f.ButtonREAD.PerformClick()
        Assert.Equal({"21-24", "-5dB", "55-55", "9001", "24V", "-3dB", "-5dB", "-10dB", "1", "FW v2.3", "112"},
                     {f.LabelCH1.Text, f.LabelATT1.Text, f.LabelCH3.Text, f.ComboBoxCONFIG.Text, f.ComboBoxTeleAlim.Text, f.DomainUpDownU1.Text,
                      f.LabelB1ATT.Text, f.LabelAUXatt.Text, f.Labelx1.Text, f.TextBoxFW.Text, f.NumericUpDownAUTOLEV.Value.ToString()})
    End Sub

    <Fact>
    Public Sub FiltersBandAttenuatorsSupplyAndLayoutAreWritten()
        Open()
        ' F4's 30, 32 and 7 land in image bytes 21, 31 and 41.
        Filtro(f.ButtonF4, 30, 32, 7)
        Assert.Equal({"30-32", "-7dB"}, {f.LabelCH4.Text, f.LabelATT4.Text})
        Con(Of FormAT50SAW_ATTSel)(f.ButtonB3, Sub(a)
            a.TrackBarAtten.Value = 9 : a.ButtonOK.PerformClick()
        End Sub)
        Assert.Equal("-9dB", f.LabelB3ATT.Text)
        f.ButtonTA2.PerformClick() : f.ComboBoxCONFIG.SelectedIndex = 3 : f.ButtonWRITE.PerformClick()
        ' Byte 15 holds B3's 9, and byte 8 holds layout index 3 plus one. The seed had byte 2 = 1
        ' and byte 3 = 0; after TA2 they read 0 and 1.
        Assert.Equal({30, 32, 7, 9, 0, 1, 4, 0}, {Img(21), Img(31), Img(41), Img(15), Img(2), Img(3), Img(8), Img(9)})
    End Sub

    <Fact>
    Public Sub BandLimitTurnsOffTheFiltersAboveItAndIsWritten()
        Open("CAP510SAWV01")
        f.ButtonREAD.PerformClick()
        Assert.True(f.GroupBox3G4G.Visible)
        ' Index 2 turns off F3 at 55 but keeps F1 at 21–24. The write stores the limit 2 in byte
        ' 63.
        f.ComboBox3G4G.SelectedIndex = 2
        Assert.Equal({"21-24", "OFF"}, {f.LabelCH1.Text, f.LabelCH3.Text})
        f.ButtonWRITE.PerformClick()
        Assert.Equal({2, 50, 21}, {Img(63), Img(20), Img(18)})
        ' A device on 21..69 with all ten filters on: a read shows its band and filters
        Dim m As New DeviceMemory(mem), i = m.Image
        ' All ten filters get one-channel cells 21, 23, …, 39. The tenth shows as CH0 "39-39", and
        ' byte 63 = 0 reads as "21... 69".
        For k = 0 To 9 : i(18 + k) = CByte(21 + 2 * k) : i(28 + k) = i(18 + k) : Next
        i(63) = 0 : m.Image = i : m.Save()
        ' Plug with a path makes the memory anew from the file just saved, so the read sees the
        ' edited image.
        SimulatedHid.Plug(&H4D8, &HFB50, mem) : Pump(ms:=300) : f.ButtonREAD.PerformClick()
        Assert.Equal({"39-39", "21... 69"}, {f.LabelCH0.Text, f.ComboBox3G4G.Text})
    End Sub

    <Fact>
    Public Sub PasswordGateOnReadAndWrite()
        Open(password:=123)
        Psw = "99" : f.ButtonREAD.PerformClick()
        Assert.Equal("OFF", f.LabelCH1.Text)
        Assert.Contains(Seen, Function(s) s.Contains(T_WRONGPSW))
        Psw = "123" : f.ButtonREAD.PerformClick()
        Assert.Equal("21-24", f.LabelCH1.Text)
        f.ButtonTA3.PerformClick()
        Psw = "99" : f.ButtonWRITE.PerformClick()
        ' A refused write leaves byte 4 at 0; TA3's change reaches the device only after a
        ' password is accepted.
        Assert.Equal(0, Img(4))
        Psw = "994" : f.ButtonWRITE.PerformClick() ' the global password, from the serial number
        Assert.Equal(1, Img(4))
        ' The global password lets the write through without replacing the device's own password.
        Assert.Equal("123", Dev("password"))
    End Sub

    <Fact>
    Public Sub SetPassword()
        Open(password:=123)
        ' Psw answers the old-password prompt and NewPsw the new one.
        Psw = "123" : NewPsw = "456"
        f.ButtonPSW.PerformClick()
        Assert.Equal("456", Dev("password"))
    End Sub

    <Fact>
    Public Sub AutoLevelIsDoneByTheDevice()
        Open()
        f.ButtonLVL.PerformClick()
        Assert.Contains(Seen, Function(s) s.Contains(T_ALEVSTART))
        f.ButtonREAD.PerformClick()
        Assert.Equal({"-13dB", "-13dB", "OFF"}, {f.LabelATT1.Text, f.LabelATT3.Text, f.LabelATT2.Text}) ' 125 dBuV in, 112 out
    End Sub

    <Fact>
    Public Sub ResetSaveLoadAndHeaderCheck()
        Open() : f.ButtonREAD.PerformClick()
        FileName = Path.Combine(dir, "a.A50S")
        f.ButtonSAVE.PerformClick()
        Assert.StartsWith("#AT50SAWV1#", File.ReadAllText(FileName))
        f.ButtonResetMask.PerformClick()
        ' After reset, the labels and combos show their cleared values.
        Assert.Equal({"OFF", "10U1", "0", "-0dB"}, {f.LabelCH1.Text, f.ComboBoxCONFIG.Text, f.Labelx1.Text, f.LabelAUXatt.Text})
        f.ButtonLOAD.PerformClick()
        Assert.Equal({"21-24", "9001", "-10dB"}, {f.LabelCH1.Text, f.ComboBoxCONFIG.Text, f.LabelAUXatt.Text})
        ' With the AT40 header in place, load refuses the file: F1 stays OFF and the T_FILE
        ' message is seen.
        File.WriteAllText(FileName, File.ReadAllText(FileName).Replace("#AT50SAWV1#", "CONFIG AT40v1.0#"))
        f.ButtonResetMask.PerformClick()
        f.ButtonLOAD.PerformClick()
        Assert.Equal("OFF", f.LabelCH1.Text)
        Assert.Contains(Seen, Function(s) s.Contains(T_FILE))
    End Sub

    <Fact>
    Public Sub Print()
        Open() : f.ButtonREAD.PerformClick()
        Con(Of FormPrint)(f.ButtonPRINT, Sub(w)
            ' Records whether the main window is visible while the print window shows; "False"
            ' means it was hidden.
            Seen.Add(f.Visible & " " & w.TextBox1C.Text & " " & w.TextBoxAUX.Text)
            w.ButtonBACK.PerformClick()
        End Sub)
        Assert.Contains("False 21-24 -10dB", Seen)
        Assert.True(f.Visible)
    End Sub

    <Fact>
    Public Sub FirmwareUpdate()
        Open()
        FileName = Path.Combine(dir, "fw.upg")
        ' One header line is followed by ":x" and 4033 records run together without line breaks.
        ' The device memory's update key must then read 1008.
        File.WriteAllText(FileName, "AT50SAWV01" & vbCrLf & ":x" & String.Concat(Enumerable.Repeat(":10000000" & New String("A"c, 32) & "00", 4033)))
        Con(Of FormUpdate)(f.ButtonUpdateFW, Sub(u) ' file, power off, power on
            u.Button1Selez.PerformClick()
            SimulatedHid.Unplug()
            u.Button2Poweroff.PerformClick()
            ' The one-shot timer plugs the device back after 500 ms on a pool thread while the
            ' power-on click waits. SimulatedHid's lock guards that Plug, and Using disposes the
            ' timer once the click returns.
            Using t As New Threading.Timer(Sub(x) SimulatedHid.Plug(), Nothing, 500, -1)
                u.Button3Poweron.PerformClick()
            End Using
        End Sub)
        Assert.Equal("1008", Dev("update"))
        ' Clearing TextBoxFW shows that the read right after the update fills it again.
        f.TextBoxFW.Text = "" : f.ButtonREAD.PerformClick() ' the new firmware answers at once
        Assert.Equal({"1008", "FW v2.3"}, {Dev("update"), f.TextBoxFW.Text})
    End Sub

    <Fact>
    Public Sub FirmwareFileWithABadRecordIsRefused()
        Open()
        FileName = Path.Combine(dir, "fw.upg")
        Dim record = ":10000000" & New String("A"c, 32) & "00"
        ' Replace changes only the first data byte, the "AA" after the address zeros, to ZZ, which
        ' is not hex. The other 4032 records stay valid.
        File.WriteAllText(FileName, "AT50SAWV01" & vbCrLf & ":x" & record.Replace("0AA", "0ZZ") & String.Concat(Enumerable.Repeat(record, 4032)))
        Con(Of FormUpdate)(f.ButtonUpdateFW, Sub(u) ' the file, then leave: the power-off step must not be offered
            u.Button1Selez.PerformClick()
            Seen.Add("power off " & u.Button2Poweroff.Visible)
            u.XButtonBACK.PerformClick()
        End Sub)
        ' Seen must hold exactly these two entries, in this order.
        Assert.Equal({"CONVERSION ERROR", "power off False"}, Seen)
    End Sub

    <Fact>
    Public Sub Info()
        Open(marca:="LEM")
        Con(Of FormINFO)(f.ButtonINFO, Sub(i)
            ' Records whether the main window stays visible while FormINFO shows.
            Seen.Add("info " & f.Visible)
            i.ButtonBACK.PerformClick()
        End Sub)
        Assert.Contains("info False", Seen)
        Assert.True(f.Visible)
    End Sub

    <Fact>
    Public Sub OverlappingFiltersBlink()
        Open() : f.ButtonREAD.PerformClick()
        ' F2 at 23–25 overlaps F1 at 21–24 but not F3 at 55.
        Filtro(f.ButtonF2, 23, 25, 0)
        Assert.True(f.TimerBlink.Enabled)
        ' Waits for a blink phase in which F1 is red; then both overlapping labels must be red.
        Pump(Function() f.LabelCH1.BackColor = Color.Red, 3000)
        Assert.Equal({Color.Red, Color.Red}, {f.LabelCH1.BackColor, f.LabelCH2.BackColor})
        Assert.NotEqual(Color.Red, f.LabelCH3.BackColor)
        Filtro(f.ButtonF2, 20, 20, -1) ' F2 off
        Assert.False(f.TimerBlink.Enabled)
        Assert.NotEqual(Color.Red, f.LabelCH1.BackColor)
    End Sub

    <Fact>
    Public Sub SecondFilterButtonWhileTheDialogIsOpenLeavesItsFilter()
        Open()
        ' The step runs while F1's dialog is open and clicks F2 through Filtro. The expected
        ' labels put 30–32 on F1 and leave F2 OFF.
        Su("FormAT50SAW_CHsel") = Sub(w) Filtro(f.ButtonF2, 30, 32, 0) ' F2 clicked while F1's dialog is open
        f.ButtonF1.PerformClick()
        Assert.Equal({"30-32", "OFF"}, {f.LabelCH1.Text, f.LabelCH2.Text})
    End Sub

    <Fact>
    Public Sub BackAndExit()
        Open()
        ' BACK disposes the window, drops the connection and shows the product list; Open then
        ' works again from the start.
        f.ButtonBACK.PerformClick()
        Assert.True(f.IsDisposed)
        Assert.False(DeviceConnesso)
        Assert.True(DORLANIX.My.MyProject.Forms.FormProdottiV5.Visible)
        Open()
        f.ButtonEXIT.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub DebugDacDivider()
        Open(dbg:=True)
        f.NumericUpDown1.Value = 110
        f.TextBoxDIV.Text = "420"
        ' The divider 420 is stored with channel 110. After both fields are changed, reading back
        ' must restore them.
        f.ButtonSetDIV.PerformClick()
        Assert.Equal({"110", "420"}, {Dev("dacch"), Dev("divider")})
        f.TextBoxDIV.Text = "1" : f.NumericUpDown1.Value = 100
        f.ButtonRDdiv.PerformClick()
        Assert.Equal({"420", "110"}, {f.TextBoxDIV.Text, f.NumericUpDown1.Value.ToString()})
    End Sub
End Class
