Imports System.IO
Imports System.Windows.Forms
Imports DORLANIX
Imports mcHID
Imports Ivi.Visa.Interop
Imports S = DORLANIX.My.MySettings

''' <summary>The BCM4554 window and its production test on the simulated BCM4554 board (PID FB30).</summary>
<Collection("USB")>
Public Class BCM4554Tests
    Implements IDisposable

    ''' <summary>
    ''' A directory per instance, named from the clock ticks, holds the board memory, scripts and
    ''' output files. Dispose deletes it with everything the tests wrote there.
    ''' </summary>
    Private ReadOnly dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "bcm" & DateTime.Now.Ticks)).FullName
    ''' <summary>
    ''' Memory file given to SimulatedHid.Plug. Dev reads its name=value lines to see what reached
    ''' the board.
    ''' </summary>
    Private ReadOnly mem As String = Path.Combine(dir, "board.mem")
    ''' <summary>
    ''' Captured before the constructor switches the thread to it-IT, so Dispose can restore it.
    ''' </summary>
    Private ReadOnly culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
    Private WithEvents Answerer As New Timer With {.Interval = 100}
    ''' <summary>
    ''' FileName is what Answerer_Tick types into file dialogs, and Nuovo sets it. Seen keeps
    ''' message box texts in order.
    ''' </summary>
    Private FileName As String, Seen As New List(Of String)
    Private Const Cfg As String = "0102030405060708090A0B0C0D0E0F10", Key As String = "ENCRYPTION_KEY_PLACEHOLDER"
    ''' <summary>
    ''' Header of each script Collaudo writes. 0xFB30 and 64304 are the same number, the product ID
    ''' the board is plugged with.
    ''' </summary>
    Private Const Header As String = "DSP35S4G#0xFB30#64304#BCM4554#DSP35 [D3]#MARIO [M]#BANCO [1]#X#B1T1#" & vbCr & "N#COMANDO#TESTO#"

    Public Sub New()
        ' This is why expected values such as "-45,2" and "2,498V" use a decimal comma.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("it-IT") ' as the analyzers' parser
        SelezionaLingua("ENG")
        dCSS.selectedPRODUCT = ToClass(Of Module_JSON_DSP.ElencoPRODOTTIjson)(DORLANIX.My.Resources.Prodotti_NORNEMEX).GetPRODUCTbyLabel("DSP35S4G")
        ' Clears these settings so no path, address or sound from an earlier run is used. Each
        ' test sets only the ones it needs.
        For Each n As String In {"FILE_COLL_DSP", "FILE_COLL_PRINTER", "FILE_COLL_STORICO", "FILE_COLL_PWM", "COLL_IP_NETWORK", "COLL_AUDIO_STEP", "COLL_AUDIO_STEPSTOP", "COLL_AUDIO_END"}
            S.Default.Item(n) = ""
        Next
        ' The field address uses port 8097, the port FieldMeter.exe is started on in the scripted
        ' test.
        S.Default.COLL_IP_SPECTRUM = "127.0.0.1" : S.Default.COLL_IP_FIELD = "127.0.0.1:8097"
        S.Default.COLL_CB_STRUM = True : S.Default.COLL_CB_AVANTI = False : S.Default.COLL_CHECKPID = True
        ' A test that sets this to Nothing sees the instrument reported as not found.
        Instrument.Identity = "Keysight Technologies,Spectrum stand-in,0,1.0"
        ' Block 7F gets Cfg's 16 bytes and 7E gets them twice. Later assertions expect the rest of
        ' each block to read as FF.
        File.WriteAllText(mem, "flash_7F=" & Cfg & vbLf & "flash_7E=" & Cfg & Cfg & vbLf)
        ' Plugs a simulated board with vendor 4D8 and product FB30, backed by the memory file.
        SimulatedHid.Plug(&H4D8, &HFB30, mem)
        Answerer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' A snapshot, because closing a window changes OpenForms. Only windows whose Name starts
        ' with FormBCM4554 are closed.
        For Each w In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Name.StartsWith("FormBCM4554")).ToList()
            w.Close()
        Next
        DisconnectFromHID()
        Answerer.Dispose()
        ' Main sets the shared DEBUG flag, so it is cleared for the next test.
        DEBUG = False
        ' Only some tests set these, so they are cleared and later tests run without them.
        For Each v In {"DORLANIX_LABEL_DIR", "DORLANIX_FLASHER_LOG"}
            Environment.SetEnvironmentVariable(v, Nothing)
        Next
        Threading.Thread.CurrentThread.CurrentCulture = culture
        Directory.Delete(dir, True)
    End Sub

    ' Answers message boxes, file dialogs (FileName) and the print dialog as a user would.
    Private Sub Answerer_Tick(sender As Object, e As EventArgs) Handles Answerer.Tick
        For Each w As Form In Application.OpenForms.Cast(Of Form).ToList()
            Dim kind = w.GetType().Name
            If kind = "MessageBoxForm" Then
                Seen.Add(MessageText(w))
                ' Answers Yes when the box has a Yes button and OK otherwise, so questions let the
                ' flow go on.
                w.DialogResult = If(w.Controls.OfType(Of Button).Any(Function(b) b.DialogResult = DialogResult.Yes), DialogResult.Yes, DialogResult.OK)
            ElseIf kind = "DialogForm" AndAlso w.Text = "Print" Then
                ' The print dialog is recognised by its title and confirmed as it is.
                w.DialogResult = DialogResult.OK
            ElseIf kind = "DialogForm" Then
                ' Any other Mono DialogForm is treated as a file dialog and gets FileName.
                Descendants(w).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = FileName
                Descendants(w).OfType(Of Button).First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
            End If
        Next
    End Sub

    Private Shared Function Descendants(c As Control) As IEnumerable(Of Control)
        ' Lazy and depth-first: each control comes before its children.
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(Descendants(x)))
    End Function

    ''' <summary>
    ''' The event and its arguments default to a plain click.
    ''' </summary>
    Private Shared Sub Clic(c As Control, Optional evento As String = "OnClick", Optional args As EventArgs = Nothing)
        Raise(c, evento, If(args, EventArgs.Empty))
        Pump(ms:=50)
    End Sub

    Private Function Dev(name As String) As String
        ' Returns Nothing when no line starts with name=, that is, when the value was never
        ' written. Only the first match counts.
        Return File.ReadAllLines(mem).Where(Function(l) l.StartsWith(name & "=")).Select(Function(l) l.Substring(name.Length + 1)).FirstOrDefault()
    End Function

    ''' <summary>
    ''' Sets FileName so the next file dialog gets this path. With contenuto Nothing the file is not
    ''' created, which suits paths that a save or export will write.
    ''' </summary>
    Private Function Nuovo(nome As String, Optional contenuto As String = Nothing) As String
        FileName = Path.Combine(dir, nome)
        If contenuto IsNot Nothing Then File.WriteAllText(FileName, contenuto)
        Return FileName
    End Function

    Private Shared Function Hex(s As String) As Byte()
        ' Two hex digits make one byte, and an odd last digit is dropped by the integer division:
        ' "0A0B" gives {10, 11}.
        Return Enumerable.Range(0, s.Length \ 2).Select(Function(i) Convert.ToByte(s.Substring(2 * i, 2), 16)).ToArray()
    End Function

    Private Function Main(Optional debugPanel As Boolean = False) As FormBCM4554_Main
        ' Sets DEBUG before the form is shown. Collaudo passes True and then works on
        ' FormBCM4554_debug.
        DEBUG = debugPanel
        Forms.FormBCM4554_Main.Show()
        ' Waits up to 1 s for DeviceConnesso, with no error if it stays false.
        Pump(Function() DeviceConnesso, 1000)
        Return Forms.FormBCM4554_Main
    End Function

    Private Function Collaudo(Optional script As String = Nothing) As FormBCM4554_debug
        ' Script lines follow Header, joined by carriage returns. Without a script, FILE_COLL_DSP
        ' keeps the value the constructor or the test gave it.
        If script IsNot Nothing Then S.Default.FILE_COLL_DSP = Nuovo("coll.txt", Header & vbCr & script)
        Main(True)
        Return Forms.FormBCM4554_debug
    End Function

    <Fact>
    Public Sub OpenFromTheProductList()
        Forms.FormSplash.Show()
        language = "ENG"
        Clic(Forms.FormSplash.PictureBoxENG)
        ' Opens the tab page named in the selected product's graphic data, where PictureBox_21 is.
        Forms.FormProdottiV5.TabControlProdotti.SelectTab(dCSS.selectedPRODUCT.graphic.page)
        Clic(Forms.FormProdottiV5.PictureBox_21, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Pump(Function() DeviceConnesso, 1000)
        Assert.True(Forms.FormBCM4554_Main.Visible)
        Assert.Equal(&HFB30UI, Forms.FormBCM4554_Main.local_PID_USB)
    End Sub

    <Fact>
    Public Sub ExitEndsTheProgram()
        Dim splash = Forms.FormSplash
        splash.Show()
        Dim w = Main()
        Clic(w.ButtonEXIT)
        Assert.True(w.IsDisposed And splash.IsDisposed) ' every window closed, as the other windows' EXIT
    End Sub

    <Fact>
    Public Sub ReadShowsTheDeviceConfiguration()
        Dim w = Main()
        Clic(w.ButtonREAD)
        ' Padding Cfg's 32 hex digits with F up to 128 gives 64 bytes: the 16 stored bytes, then
        ' 48 bytes of FF.
        Assert.Equal(Hex(Cfg.PadRight(128, "F"c)), w.BCM_CONFIG.Dati)
        Assert.StartsWith("00:  01 02 03", w.TestoCFG)
        Assert.Equal("HW 12    FW 10", w.TestoHWFW)
    End Sub

    <Fact>
    Public Sub LoadPlainOrEncryptedFileAndWrite()
        Dim w = Main()
        ' 64 bytes with values 100 to 163.
        Dim dati = Enumerable.Range(100, 64).Select(Function(i) CByte(i)).ToArray()
        ' The .b45c file holds the data encrypted with Key, and loading it must give back the
        ' plain bytes.
        File.WriteAllBytes(Nuovo("a.b45c"), Encryption.Encrypt_FromBin2Bin(dati, Key))
        Clic(w.ButtonLOAD)
        Assert.Equal(dati, w.BCM_CONFIG.Dati)
        ' The .b45 file is taken as it is. Reversing the bytes makes this load distinguishable
        ' from the previous one.
        File.WriteAllBytes(Nuovo("b.b45"), dati.Reverse().ToArray())
        Clic(w.ButtonLOAD)
        Clic(w.ButtonWRITE)
        ' BitConverter.ToString gives "A3-A2-…" for the reversed data, and removing the dashes
        ' gives the form stored in the memory file.
        Assert.Equal(BitConverter.ToString(dati.Reverse().ToArray()).Replace("-", ""), Dev("flash_7F"))
    End Sub

    <Fact>
    Public Sub ExportXml()
        Dim w = Main()
        File.WriteAllBytes(Nuovo("short.b45"), Enumerable.Repeat(CByte(&HAB), 40).ToArray())
        Clic(w.ButtonLOAD)
        Nuovo("cfg.XML")
        Clic(w.ButtonXML)
        ' New String("B"c, 80).Replace("BB", "AB") gives "AB" 40 times, one for each loaded byte.
        ' The 48 zeros are 24 zero bytes that bring the 40 up to 64.
        Assert.Contains("<Dati>" & New String("B"c, 80).Replace("BB", "AB") & New String("0"c, 48) & "</Dati>", File.ReadAllText(FileName)) ' as shown: padded to 64
    End Sub

    <Fact>
    Public Sub PrintTakesTheShownConfiguration()
        Dim w = Main()
        Clic(w.ButtonREAD)
        Clic(w.ButtonPRINT)
        Dim p = Forms.FormBCM4554_Print
        Dim bm = CType(p.PictureBoxCFG.Image, Drawing.Bitmap)
        ' Counts pixels with red below 100 in rows 20 to 79 and columns 14 to 413. More than 500
        ' of them shows the bytes were drawn.
        Assert.True(Enumerable.Range(20, 60).Sum(Function(y) Enumerable.Range(14, 400).Count(Function(x) bm.GetPixel(x, y).R < 100)) > 500) ' the bytes drawn
        p.ButtonPRINT2.ButtonX.PerformClick()
        Pump(Function() Not p.Visible, 2000)
        Assert.False(p.Visible)
        ' Seen is checked only when no printer is installed, and then the only message must be
        ' T_NOPRINT.
        If Drawing.Printing.PrinterSettings.InstalledPrinters.Count = 0 Then Assert.Equal({T_NOPRINT}, Seen)
    End Sub

    <Fact>
    Public Sub ScriptedTestNextBackRepeatStop()
        Dim d = Collaudo("1#PILOT#PILOTA SPENTO#0#0#" & vbCr & "2#PREATTEN#PREATTENUATORE#7#0#" & vbCr & "3#SPECTRUM#RIFERIMENTO#DISP:TRAC:Y:RLEV -45.2#NO#0#" & vbCr &
                         "4#SPECTRUM#MISURA#DISP:TRAC:Y:RLEV?#RISP#0#" & vbCr & "5#SPECTRUMVAL#VALORE#0#" & vbCr & "6#FIELD#SINTONIA#WR#6#474#0#" & vbCr & "7#FIELD#MISURA#RD#>45#>25#>3#0#")
        ' The meter listens on 8097, the port in COLL_IP_FIELD.
        Dim meter As New ProcessStartInfo("mono", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "FieldMeter.exe") & " 8097 474:650:300:120") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using fm = Process.Start(meter)
            ' Waiting for this line keeps step 6 from connecting before the meter is ready.
            fm.StandardOutput.ReadLine() ' listening
            Clic(d.ButtonAvanti)
            Assert.Equal({"0", "AVANTI", "1/7"}, {Dev("pilot"), d.ButtonAvanti.Text, d.TextBoxStep.Text})
            Clic(d.ButtonAvanti)
            Assert.Equal("7", Dev("preatten"))
            Clic(d.ButtonIndietro)
            Assert.Equal("1/7", d.TextBoxStep.Text)
            ' Changes the pilot by hand. Repeating step 1 with RiTX must write 0 again.
            d.ComboBoxPilots.SelectedIndex = 1 : Clic(d.ButtonPilots)
            Clic(d.ButtonRiTX)
            Assert.Equal("0", Dev("pilot"))
            ' Runs steps 2 to 7.
            For i = 2 To 7
                Clic(d.ButtonAvanti)
            Next
            fm.Kill()
            Assert.Equal("tuned 474 qam 6", fm.StandardOutput.ReadLine()) ' the script's QAM reached the meter
        End Using
        ' "-45,2" is step 3's reference level read back by step 4 and formatted for it-IT. The
        ' other three values come from the meter in step 7.
        Assert.Equal({"-45,2", "65", "30", "12"}, {d.TextBoxVAL.Text, d.TextBoxLEV.Text, d.TextBoxMER.Text, d.TextBoxNM.Text})
        Clic(d.ButtonStop)
        Assert.Equal("START", d.ButtonAvanti.Text)
        Assert.Empty(Seen)
    End Sub

    <Fact>
    Public Sub OptionAndFilePickersAndTheFlasher()
        Dim d = Collaudo()
        Environment.SetEnvironmentVariable("DORLANIX_FLASHER_LOG", Path.Combine(dir, "flash.log"))
        ' The flasher script sits five parent levels above the build output. The dialog's answer
        ' is stored in BATCH_FLASHCAT.
        FileName = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../stubs/Flasher/flasher.sh"))
        Clic(d.ButtonFILEflash)
        Assert.Equal(FileName, S.Default.BATCH_FLASHCAT)
        Clic(d.ButtonFLASH)
        Assert.Contains("programmed", File.ReadAllText(Path.Combine(dir, "flash.log")))
        ' Nuovo also sets FileName, so the script picker returns this file.
        Nuovo("coll.txt", Header)
        Clic(d.ButtonFileColl)
        Assert.Equal(FileName, S.Default.FILE_COLL_DSP)
        ' A toggle in either direction must show up both in COLL_CB_DEBUG and in TextBoxFoot's
        ' visibility.
        d.CheckBoxDebug.Checked = Not d.CheckBoxDebug.Checked
        Assert.Equal({d.CheckBoxDebug.Checked, d.CheckBoxDebug.Checked}, {S.Default.COLL_CB_DEBUG, d.TextBoxFoot.Visible})
    End Sub

    <Fact>
    Public Sub SetSerialAndGlobalPassword()
        Dim d = Collaudo()
        d.TextBoxserial.Text = "1"
        ' sin(1) ≈ 0.8415, and 0.8415 × 1000 ≈ 841.5, which rounds to 841.
        Assert.Equal("841", d.TextBoxpswglobal.Text) ' |round(sin(1) * 1000)|
        Clic(d.Buttonsetpswserial)
        Assert.Equal({"1", "841"}, {Dev("serial"), Dev("globalpassword")})
    End Sub

    <Fact>
    Public Sub SetUserPasswordOfAtMost999()
        Dim d = Collaudo()
        d.TextBoxpswuser.Text = "1234"
        Clic(d.ButtonSetUserPsw)
        ' 1234 is above 999, so only the warning appears and no password is written.
        Assert.Equal({"ATTENZIONE. PASSWORD UTENTE NON VALIDA"}, Seen)
        d.TextBoxpswuser.Text = ""
        d.TextBoxpswuser.Text = "999"
        Clic(d.ButtonSetUserPsw)
        Assert.Equal("999", Dev("password"))
    End Sub

    <Fact>
    Public Sub ReadTempLevelAdcConfigPwmTable()
        Dim d = Collaudo()
        Clic(d.ButtonTemp) : Clic(d.ButtonLevel) : Clic(d.ButtonADC)
        ' The decimal commas come from the it-IT culture.
        Assert.Equal({"41 °C", "95 dBuV", "2,498V (775div)"}, {d.TextBoxT.Text, d.TextBoxLevel.Text, d.TextBoxMisura.Text})
        Clic(d.ButtonReadCFG)
        Assert.Equal({"00: 1 (0x01)", "63: 255 (0xFF)"}, {d.TextBoxFoot.Lines(0), d.TextBoxFoot.Lines(63)})
        Clic(d.ButtonReadPWM)
        ' 640 hex digits make 320 bytes: Cfg twice (32 bytes) from block 7E, then FF.
        Assert.Equal(Hex((Cfg & Cfg).PadRight(640, "F"c)), Forms.FormBCM4554_Main.bBuffer_BCM4554)
    End Sub

    <Fact>
    Public Sub SetPwmPreattPilotThresholds()
        Dim d = Collaudo()
        d.NumericUpDownPWM.Value = 3 : d.TextBoxPWM.Text = "500"
        Clic(d.ButtonPWM)
        d.NumericUpDownAtten.Value = 6 : Clic(d.ButtonPreATT)
        d.ComboBoxPilots.SelectedIndex = 0 : Clic(d.ButtonPilots)
        d.TextBoxThresDClo.Text = "100" : d.TextBoxThresDChi.Text = "200" : d.TextBoxThresI12.Text = "300" : d.TextBoxThresI24.Text = "400"
        Clic(d.Button2)
        ' The thresholds are stored as one comma-separated value, in the order of the four boxes.
        Assert.Equal({"500", "6", "0", "100,200,300,400"}, {Dev("pwm3"), Dev("preatten"), Dev("pilot"), Dev("thresholds")})
    End Sub

    <Fact>
    Public Sub PrintTheBarcodeLabel()
        ' Labels are written as PNG files here, and the directory must hold exactly one of them
        ' after printing.
        Environment.SetEnvironmentVariable("DORLANIX_LABEL_DIR", Directory.CreateDirectory(Path.Combine(dir, "labels")).FullName)
        ' The model, bench and tester entries match the ones in Header: "DSP35 [D3]", "BANCO [1]"
        ' and "MARIO [M]".
        S.Default.FILE_COLL_PRINTER = Nuovo("printer.txt", "#MODELLI#DSP35 [D3]#" & vbCr & "#BANCO#BANCO [1]#" & vbCr & "#COLLAUDATORI#MARIO [M]#" & vbCr & "#PRINTERSETTINGS#127.0.0.1#0#0#1#1#" & vbCr &
                                             "#BARCODESETTINGS#3#2#60#20#20#0#" & vbCr & "#BARCODETEXTSETTINGS#20#20#100#Arial#0#" & vbCr & "#NOBARCODEOFFSET#0#0#20#")
        Dim d = Collaudo()
        d.ComboBoxMODELLO.SelectedIndex = 0 : d.ComboBoxBANCO.SelectedIndex = 0 : d.ComboBoxCOLLAUDATORE.SelectedIndex = 0
        d.TextBoxNserie.Text = "123456"
        d.CheckBoxBarcode.Checked = True
        Clic(d.ButtonStampaBarcode)
        Assert.Empty(Seen)
        Using label As New Drawing.Bitmap(Directory.GetFiles(Path.Combine(dir, "labels"), "*.png").Single())
            ' "D3", "1", "123456", a 4-digit date: start, D, 3, to Code C, 5 digit pairs, to Code B, the 11th digit,
            ' check (11 modules each), stop (13); 2 dots a module
            Dim bars = Enumerable.Range(0, label.Width).Where(Function(x) label.GetPixel(x, 50).R < 128).ToList()
            ' Twelve symbols of 11 modules make 132, and the 13-module stop makes 145. At 2 dots
            ' per module, the span from the first to the last dark pixel is 290.
            Assert.Equal(145 * 2, bars.Last() - bars.First() + 1)
        End Using
    End Sub

    <Fact>
    Public Sub EncryptUpgAndB45Files()
        Dim d = Collaudo()
        Dim upg = Nuovo("fw.upg", ":HEADER:0011")
        Clic(d.Button3)
        ' Button3 writes the encrypted copy beside the source, adding "b" to the name.
        Assert.Equal(":HEADER:0011", Encryption.Decrypt_FromString2String(File.ReadAllText(upg & "b"), Key))
        ' An upper-case .UPG source gets a copy named with a lower-case ".upgb".
        Dim big = Nuovo("FW2.UPG", ":HEADER:0011")
        Clic(d.Button3)
        Assert.Equal(":HEADER:0011", File.ReadAllText(big)) ' the source is kept
        Assert.Equal(":HEADER:0011", Encryption.Decrypt_FromString2String(File.ReadAllText(Path.Combine(dir, "FW2.upgb")), Key))
        Dim b45 = Nuovo("dsp.b45", "BINARY")
        Clic(d.Button4)
        ' Button4 writes the encrypted bytes under the .b45 name with "c" added.
        Assert.Equal(Text.Encoding.ASCII.GetBytes("BINARY"), Encryption.Decrypt_FromBin2Bin(File.ReadAllBytes(b45 & "c"), Key))
    End Sub

    <Fact>
    Public Sub BinaryToXml()
        Dim d = Collaudo()
        File.WriteAllBytes(Nuovo("cfg.bin"), Hex(Cfg))
        Clic(d.ButtonXML)
        ' The XML is named after the .bin file, with the extension "XML".
        Assert.Contains("<Dati>" & Cfg & "</Dati>", File.ReadAllText(Path.Combine(dir, "cfg.XML")))
    End Sub

    <Fact>
    Public Sub SerialStepAndHistoryFileOnClose()
        S.Default.FILE_COLL_STORICO = Nuovo("storico.txt", "")
        Dim d = Collaudo("1#NSERIE#NUMERO DI SERIE#0#")
        d.CheckBoxSetNserie.Checked = True : d.CheckBoxBarcode.Checked = False
        d.TextBoxserial.Text = "25"
        Clic(d.ButtonAvanti)
        ' The step writes 25 to the board and moves the box on to 26.
        Assert.Equal({"25", "26", "12"}, {Dev("serial"), d.TextBoxserial.Text, d.TextBoxHW.Text})
        d.Close()
        ' Closing the window appends the history line, which ends with the serial used.
        Assert.EndsWith("#25", File.ReadAllText(S.Default.FILE_COLL_STORICO).Trim())
    End Sub

    <Fact>
    Public Sub ScriptWithABadHeaderStopsTheTest()
        ' This header lacks Header's fields. Running the script must send nothing to the board.
        S.Default.FILE_COLL_DSP = Nuovo("bad.txt", "DSP35S4G" & vbCr & "N#" & vbCr & "1#PILOT#PILOTA#0#0#")
        Dim d = Collaudo()
        Clic(d.ButtonAvanti)
        Assert.Equal({"QUALCOSA NON HA FUNZIONATO"}, Seen)
        Assert.Equal("START", d.ButtonAvanti.Text)
        ' Null, because the memory file never got a pilot line.
        Assert.Null(Dev("pilot"))
    End Sub

    <Fact>
    Public Sub MissingScriptAndBadPwmBoxesAreReported()
        S.Default.FILE_COLL_DSP = Path.Combine(dir, "none.txt")
        Dim d = Collaudo()
        Clic(d.ButtonAvanti)
        Assert.Equal({"Uno o più file di collaudo non trovati"}, Seen)
        Assert.Equal("START", d.ButtonAvanti.Text)
        d.TextBoxPWM.Text = "" : Clic(d.ButtonPWM)
        d.TextBoxU1.Text = "x" : Clic(d.ButtonSENDPWM)
        ' Three messages: the missing script, then one for each invalid PWM box.
        Assert.Equal(3, Seen.Count)
    End Sub

    <Fact>
    Public Sub UnplugDuringACommandEndsTheWait()
        Dim d = Collaudo("1#PILOT#PILOTA SPENTO#0#0#" & vbCr & "2#FASTAGC#AGC#1#0#")
        Clic(d.ButtonAvanti)
        SimulatedHid.Unplug() ' its notice comes while step 2 waits for the reply
        Dim t0 = Environment.TickCount
        ' Fallback: after 4 s this clears AttendiRiposta_uC from a thread-pool thread, so a missed
        ' notice cannot hang the run. Using disposes the timer once the click returns.
        Using watchdog As New Threading.Timer(Sub(x) AttendiRiposta_uC = False, Nothing, 4000, -1)
            ' Raised without Clic's pump, so the measured time covers only the click.
            Raise(d.ButtonAvanti, "OnClick", EventArgs.Empty)
        End Using
        ' Under 3 s shows the unplug notice ended the wait, not the 4 s fallback.
        Assert.InRange(Environment.TickCount - t0, 0, 3000)
    End Sub

    <Fact>
    Public Sub InstrumentWithoutIdnIsReported()
        Instrument.Identity = Nothing
        Dim d = Collaudo("1#PILOT#PILOTA SPENTO#0#0#")
        Clic(d.ButtonAvanti)
        Assert.Equal({"SPECTRUM NON TROVATO"}, Seen)
        ' Step 1's pilot still reaches the board, but the button stays AVANTI.
        Assert.Equal({"AVANTI", "0"}, {d.ButtonAvanti.Text, Dev("pilot")})
    End Sub
End Class
