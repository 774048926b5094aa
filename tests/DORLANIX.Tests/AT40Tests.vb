Imports System.Windows.Forms
Imports DORLANIX
Imports mcHID

' Windows Forms under Mono crashes when two test threads drive forms at once.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>FormAT40_Main's jobs as a user runs them, with the simulated AT40-family device plugged.</summary>
<Collection("USB")>
Public Class AT40Tests

    Private ReadOnly mem As String = IO.Path.GetTempFileName()

    ' Globals as FormProdottiV5 sets them, the device plugged, the window shown and joined to it.
    Private Function Apri(prodotto As String, pid As Integer, Optional seme As String = "") As FormAT40_Main
        DORLANIX.My.Settings.PRODOTTO = prodotto
        VarGlobali.product = prodotto
        VarGlobali.language = "ENG"
        VarGlobali.VERSIONE = "RENNEREX"
        VarGlobali.DEBUG = False
        IO.File.WriteAllText(mem, seme)
        If seme = "" Then IO.File.Delete(mem)
        SimulatedHid.Plug(&H4D8, pid, mem)
        Dim f = DORLANIX.My.MyProject.Forms.FormAT40_Main
        f.Show()
        Pump()
        Return f
    End Function

    Private Shared Sub Pump()
        For i = 1 To 30
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Next
    End Sub

    ' Answers the next modal dialog (file, print or message box): types nome in its file box, clicks bottone.
    Private Shared Sub Rispondi(bottone As String, Optional nome As String = Nothing)
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   Dim b = f.Controls.OfType(Of Button)().FirstOrDefault(Function(x) x.Text.Replace("&", "") = bottone)
                                   If b IsNot Nothing AndAlso (f.GetType().DeclaringType Is GetType(CommonDialog) OrElse f.GetType().DeclaringType Is GetType(MessageBox)) Then
                                       t.Stop()
                                       If nome IsNot Nothing Then f.Controls.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle <> ComboBoxStyle.DropDownList).Text = nome
                                       b.PerformClick()
                                       Return
                                   End If
                               Next
                           End Sub
        t.Start()
    End Sub

    ' Types the password into FormDM200_Password when it shows, and presses Enter.
    Private Shared Sub Password(valore As String)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim p = Application.OpenForms.OfType(Of FormDM200_Password)().FirstOrDefault(Function(x) x.Visible)
                               If p Is Nothing Then Return
                               t.Stop()
                               p.MaskedTextBox1.Text = valore
                               GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(p.MaskedTextBox1, {New KeyEventArgs(Keys.Enter)})
                           End Sub
        t.Start()
    End Sub

    Private Shared Sub Chiudi(f As FormAT40_Main)
        f.Close()
        SimulatedHid.Unplug()
    End Sub

    ' An image whose cell F01 is E30-E34 at -5dB, configuration 2, U1 supply on.
    Private Shared Function Immagine(Optional password As Integer = 0, Optional serial As Integer = 1234) As String
        Dim b(63) As Byte
        b(2) = 1 : b(8) = 2
        For i = 0 To 9
            b(18 + i) = 71 : b(28 + i) = 71
        Next
        b(18) = 30 : b(28) = 34 : b(38) = 5
        Return "configured=1" & vbLf & "firmware=3.7" & vbLf & "password=" & password & vbLf & "serial=" & serial & vbLf &
               "image=" & String.Join(" ", b.Select(Function(x) x.ToString("X2")))
    End Function

    <Fact>
    Public Sub DeviceIsAcceptedOnlyForTheChosenProduct()
        Dim f = Apri("FT410V01", &HFAB5)
        Assert.False(f.ConnectedDevice)
        Chiudi(f)
        f = Apri("AF40610V01", &HFAB5)
        Assert.True(f.ConnectedDevice)
        Assert.Equal("CONNECTED", f.TextBoxLED.Text)
        Chiudi(f)
    End Sub

    <Fact>
    Public Sub ReadShowsTheDeviceConfiguration()
        Dim f = Apri("AF40610V01", &HFAB5, Immagine())
        f.ButtonREAD.PerformClick()
        Pump()
        Assert.Equal("30-34", f.ControlloPanelCH1.TBCH)
        Assert.Equal("-5dB", f.ControlloPanelCH1.GBAT)
        Assert.Equal("OFF", f.ControlloPanelCH2.TBCH)
        Assert.Equal(1, f.ComboBoxCONFIG.SelectedIndex)
        Assert.Equal("v3.7", f.TextBoxFW.Text)
        Chiudi(f)
    End Sub

    <Fact>
    Public Sub ChangedCellAndSettingsAreWrittenAndTheChecksumHolds()
        Dim f = Apri("AF40610V01", &HFAB5, Immagine())
        f.ButtonREAD.PerformClick()
        Pump()
        Dim sel = DORLANIX.My.MyProject.Forms.FormCHSEL
        AddHandler sel.Shown, Sub()
                                  sel.TrackBarStart.Value = 20 ' E40
                                  GetType(TrackBar).GetMethod("OnScroll", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(sel.TrackBarStart, {EventArgs.Empty})
                                  sel.ButtonOK.PerformClick()
                              End Sub
        GetType(LEM_Controls.ControlloPanelCH).GetMethod("Cella_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.ControlloPanelCH2, {Nothing, EventArgs.Empty})
        Pump()
        Assert.Equal("40-40", f.ControlloPanelCH2.TBCH)
        f.ControlloPanelCH2.GBAT = "-7dB"
        f.ButtonTA2.PerformClick()
        f.ComboBoxTeleAlim.SelectedIndex = 1
        f.ComboBoxCONFIG.SelectedIndex = 3
        f.DomainUpDownU1.SelectedIndex = 4
        f.ButtonWRITE.PerformClick()
        Pump()
        Dim x As Byte = 0
        For i = 0 To 63
            x = x Xor VarGlobali.toWrite(i)
        Next
        Assert.Equal(x, VarGlobali.toWrite(64))
        Dim img = New DeviceMemory(mem).Image
        Assert.Equal({1, 1, 0, 0}, img.Skip(2).Take(4).Select(Function(b) CInt(b)))
        Assert.Equal({4, 1, 4}, {CInt(img(8)), img(9), img(10)})
        Assert.Equal({40, 71, 7}, {CInt(img(19)), img(29), img(39)})
        Chiudi(f)
    End Sub

    <Fact>
    Public Sub OverlappingCellsBlinkAndResetClearsTheMask()
        Dim f = Apri("AF40610V01", &HFAB5, Immagine().Replace("image=00 00 01 00 00 00 00 00 02 00 00 00 00 00 00 00 00 00 1E 47", "image=00 00 01 00 00 00 00 00 02 00 00 00 00 00 00 00 00 00 1E 20"))
        f.ButtonREAD.PerformClick()
        Pump()
        Assert.Equal("32-32", f.ControlloPanelCH2.TBCH)
        Assert.True(VarGlobali.blinkCella(0) And VarGlobali.blinkCella(1) And Not VarGlobali.blinkCella(2))
        Assert.True(f.TimerBlink.Enabled)
        f.ButtonResetMask.PerformClick()
        Assert.Equal("OFF", f.ControlloPanelCH1.TBCH)
        Assert.False(f.TimerBlink.Enabled)
        Chiudi(f)
    End Sub

    <Fact>
    Public Sub SavedFileLoadsBackAndAForeignFileIsRefused()
        Dim f = Apri("AF40610V01", &HFAB5, Immagine())
        f.ButtonREAD.PerformClick()
        Pump()
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "at40test" & Guid.NewGuid().ToString("N") & ".A46D")
        Rispondi("Save", file)
        f.ButtonSAVE.PerformClick()
        Assert.StartsWith("CONFIG AT40v1.0#", IO.File.ReadAllText(file))
        f.ButtonResetMask.PerformClick()
        Rispondi("Open", file)
        f.ButtonLOAD.PerformClick()
        Assert.Equal("30-34", f.ControlloPanelCH1.TBCH)
        f.ButtonResetMask.PerformClick()
        IO.File.WriteAllText(file, IO.File.ReadAllText(file).Replace("AT40v1.0", "AT50"))
        Rispondi("Open", file)
        Rispondi("OK")
        f.ButtonLOAD.PerformClick()
        Assert.Equal("OFF", f.ControlloPanelCH1.TBCH)
        Chiudi(f)
    End Sub

    <Fact>
    Public Sub SawReadAsksThePasswordAndTakesTheGlobalOne()
        ' serial 1234: global password |round(sin(1234)*1000)|
        Dim globale = Math.Abs(Math.Round(Math.Sin(1234) * 1000, 0))
        Dim f = Apri("AF35510SAWV01", &HFB43, Immagine(321).Replace(" 47", " 3E"))
        Password(CStr(globale))
        f.ButtonREAD.PerformClick()
        Pump()
        Assert.Equal("30-34", f.ControlloPanelCH1.TBCH)
        Assert.Equal(CInt(globale), f.PasswordGlobale)
        Chiudi(f)
    End Sub

    <Fact>
    Public Sub SawWrongPasswordKeepsTheScreen()
        Dim f = Apri("AF35510SAWV01", &HFB43, Immagine(321).Replace(" 47", " 3E"))
        Password("999")
        Rispondi("OK")
        f.ButtonREAD.PerformClick()
        Pump()
        Assert.Equal("OFF", f.ControlloPanelCH1.TBCH)
        Assert.False(f.SemaforoPSWok)
        Chiudi(f)
    End Sub

End Class
