Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports DORLANIX
Imports mcHID

''' <summary>The IFIF window (FormIFIF_Main) and its test page on the simulated SAT32 (PID FB20).</summary>
<Collection("USB")>
Public Class IFIFTests
    Implements IDisposable

    Private ReadOnly mem As String = Path.GetTempFileName()
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "ifif" & Guid.NewGuid().ToString("N"))
    Private ReadOnly f As FormIFIF_Main
    Private WithEvents Answerer As New Timer With {.Interval = 100}
    ' Reply to message boxes, name for file dialogs, password typed at the prompt; texts of the boxes seen.
    Private Reply As DialogResult = DialogResult.Yes, FileName As String, Psw As String = "", Seen As New List(Of String)

    Public Sub New()
        File.Delete(mem)
        Directory.CreateDirectory(dir)
        DORLANIX.My.MySettings.Default.PRODOTTO = "SAT32V01"
        language = "ENG" : DEBUG = False : VERSIONE = "LEM"
        myElencoProdotti = ToClass(Of ElencoPRODOTTIjson)(CStr(DORLANIX.My.Resources.ResourceManager.GetObject("Prodotti_NORNEMEX")))
        selectedPRODUCT = myElencoProdotti.PRODUCTS.First(Function(p) p.graphic.form2open = "FormIFIF_Main")
        SimulatedHid.Plug(&H4D8, &HFB20, mem)
        f = DORLANIX.My.MyProject.Forms.FormIFIF_Main
        f.Show()
        Answerer.Start()
        Pump(Function() DeviceConnesso)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        DisconnectFromHID()
        For Each w In Application.OpenForms.Cast(Of Form).ToList() : w.Dispose() : Next
        Answerer.Dispose()
        File.Delete(mem)
        Directory.Delete(dir, True)
    End Sub

    Private Shared ReadOnly Property Frm As DORLANIX.My.MyProject.MyForms
        Get
            Return DORLANIX.My.MyProject.Forms
        End Get
    End Property

    Private Shared Sub Pump(Optional until As Func(Of Boolean) = Nothing, Optional ms As Integer = 5000)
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
                Seen.Add(w.Controls.OfType(Of Control).Select(Function(c) c.Text).FirstOrDefault(Function(s) s <> ""))
                w.DialogResult = If(w.Controls.OfType(Of Button).Any(Function(b) b.DialogResult = Reply), Reply, DialogResult.OK)
            ElseIf w.GetType().Name = "FileDialogForm" Then
                Descendants(w).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = FileName
                Descendants(w).OfType(Of Button).First(Function(b) b.DialogResult = DialogResult.OK OrElse b.Text.Contains("Save") OrElse b.Text.Contains("Open")).PerformClick()
            ElseIf TypeOf w Is FormDM200_Password AndAlso w.Visible Then
                Dim p = CType(w, FormDM200_Password)
                p.MaskedTextBox1.Text = Psw
                Raise(p.MaskedTextBox1, "OnKeyDown", New KeyEventArgs(Keys.Enter))
            End If
        Next
    End Sub

    Private Shared Function Descendants(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(Descendants(x)))
    End Function

    ' Raises a control's event as a click of the user would (OnMouseDown, OnMouseClick, OnKeyDown).
    Private Shared Sub Raise(c As Control, method As String, e As EventArgs)
        GetType(Control).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
    End Sub

    Private Shared Function Mouse(b As MouseButtons) As MouseEventArgs
        Return New MouseEventArgs(b, 1, 5, 5, 0)
    End Function

    Private Function Dev(name As String) As String
        Return File.ReadAllLines(mem).Where(Function(l) l.StartsWith(name & "=")).Select(Function(l) l.Substring(name.Length + 1)).FirstOrDefault()
    End Function

    Private Function Row(i As Integer) As String
        Return String.Join("|", f.DataGridViewDCSS.Rows(i).Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value)))
    End Function

    <Fact>
    Public Sub ConnectShowsTheResetTable()
        Assert.True(DeviceConnesso)
        Assert.Equal(32, f.DataGridViewDCSS.RowCount)
        Assert.Equal("01|01|IN1|10700|950|36|974|OUT1|False", Row(0))
        If Environment.GetEnvironmentVariable("IFIF_SHOT") <> "" Then Process.Start("import", "-window root " & Environment.GetEnvironmentVariable("IFIF_SHOT")).WaitForExit()
    End Sub

    <Fact>
    Public Sub ReadAsksTheDevicePasswordAndShowsTheDevice()
        File.AppendAllText(mem, "password=123" & vbLf)
        SimulatedHid.Plug(&H4D8, &HFB20, mem)
        Pump(Function() DeviceConnesso, 300)
        Psw = "123"
        f.ButtonRead.PerformClick()
        Assert.Equal("03|03|IN1|11060|1310|36|1054|OUT1|True", Row(2))
        Assert.Equal("[HW = v1.0] [FW = v1.0]", f.TextBoxHWSW.Text)
        Assert.Empty(Seen)
    End Sub

    <Fact>
    Public Sub PasswordGateRefusesAWrongPassword()
        File.AppendAllText(mem, "password=123" & vbLf)
        SimulatedHid.Plug(&H4D8, &HFB20, mem)
        Pump(Function() DeviceConnesso, 300)
        Psw = "124"
        f.ButtonRead.PerformClick()
        Assert.Single(Seen) ' T_WRONGPSW
        Assert.Equal("03|03|IN3|11800|1200|36|1046|OUT1|False", Row(2))
    End Sub

    <Fact>
    Public Sub WriteLongAndShortSendTheTable()
        f.CheckBoxLong.Checked = True
        f.ButtonWrite.PerformClick()
        Assert.Equal("2 900 846 36 2", Dev("slot03")) ' user band 3, IF 1200 MHz, OUT 1046 MHz, 36 MHz, IN3, OUT1, off
        Assert.Equal("17", Dev("in2"))                  ' QUATTRO, VH
        f.CheckBoxLong.Checked = False
        f.CheckBoxON1.Checked = True
        f.ButtonWrite.PerformClick()
        Assert.Equal("144", Dev("in0"))                 ' QUATTRO with supply
        Assert.Equal("1", Dev("boots"))
        Assert.StartsWith("00 01 03 CE 24 03 B6 00 01 02 03 F2", Dev("en5520table"))
    End Sub

    <Fact>
    Public Sub SingleSlotInputAndOutputAreReadAndWritten()
        Dim s5 = f.GroupBoxBarre.Controls.OfType(Of Button).First(Function(b) b.Text = "05")
        Raise(s5, "OnMouseDown", Mouse(MouseButtons.Left))
        Assert.Equal("4 750 918 36 0", Dev("slot05"))
        Raise(s5, "OnMouseDown", Mouse(MouseButtons.Right))
        Assert.Equal("05|05|IN1|10800|1050|36|1118|OUT1|False", Row(4))
        f.RadioButtonWB2.Checked = True
        Raise(f.ButtonIN2, "OnMouseDown", Mouse(MouseButtons.Left))
        Assert.Equal("34", Dev("in1"))
        f.NumericUpDownLevel1.Value = 7
        Raise(f.ButtonOUT1, "OnMouseDown", Mouse(MouseButtons.Left))
        Assert.Equal("128 7", Dev("out0"))
    End Sub

    <Fact>
    Public Sub SetPasswordWritesTheNewOne()
        Psw = "456"
        f.ButtonPsw.PerformClick()
        Assert.Equal("456", Dev("password"))
    End Sub

    <Fact>
    Public Sub EditingTheTableAndAutoFrequencies()
        f.DataGridViewDCSS.CurrentCell = f.DataGridViewDCSS(COL_FreqOUT, 0)
        f.DataGridViewDCSS.CurrentCell.Value = 1000
        Assert.Equal(1000000UI, f.ElencoSlots(0).FreqOUT)
        Reply = DialogResult.OK
        f.CheckBoxAutoFreq.Checked = True
        Assert.Equal(1036000UI, f.ElencoSlots(1).FreqOUT)
        Assert.True(f.DataGridViewDCSS(COL_FreqOUT, 1).ReadOnly)
    End Sub

    <Fact>
    Public Sub InputTypePolarityAndSupply()
        f.RadioButtonQuad2.Checked = True
        f.ComboBoxPOL2.SelectedItem = "HH"
        f.CheckBoxON2.Checked = True
        Assert.Equal("UNIV", f.INPUTs(1).Tipo)
        Assert.Equal("HH", f.INPUTs(1).Banda)
        Assert.True(f.INPUTs(1).Telealim)
    End Sub

    <Fact>
    Public Sub OutputLevelAndSlope()
        f.NumericUpDownLevel1.Value = 12
        Raise(f.ButtonS1P, "OnMouseClick", Mouse(MouseButtons.Left))
        Assert.Equal("12", f.OUTPUTs(0).Level)
        Assert.Equal("+2", f.OUTPUTs(0).Slope)
        Assert.Equal("SLOPE +2dB", f.GroupBoxSlope1.Text)
    End Sub

    <Fact>
    Public Sub PrintAndInfo()
        Dim rows = 0
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               If Frm.FormIFIF_Print.Visible Then
                                   rows = Frm.FormIFIF_Print.DataGridViewCopy.RowCount
                                   Frm.FormIFIF_Print.ButtonBack.PerformClick()
                               ElseIf Frm.FormINFO.Visible Then
                                   Frm.FormINFO.Close()
                               End If
                           End Sub
        t.Start()
        f.ButtonPrint.PerformClick()
        f.ButtonInfo.PerformClick()
        t.Dispose()
        Assert.Equal(32, rows)
        Assert.True(f.Visible)
    End Sub

End Class
