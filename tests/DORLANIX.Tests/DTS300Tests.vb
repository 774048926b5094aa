Imports System.IO
Imports System.Windows.Forms
Imports DORLANIX
Imports mcHID
Imports DTS = DORLANIX.FormDTS300_Main

''' <summary>The DTS300 window (FormDTS300_Main) on the simulated DTS300 (PID FB08).</summary>
<Collection("USB")>
Public Class DTS300Tests
    Implements IDisposable

    Private ReadOnly mem As String = Path.GetTempFileName()
    Private ReadOnly f As DTS
    Private WithEvents Answerer As New Timer With {.Interval = 200}
    ''' <summary>Answer given to the next message boxes / file dialogs (name typed in a file dialog).</summary>
    Private Reply As DialogResult = DialogResult.Yes, FileName As String, Seen As New List(Of String)

    Public Sub New()
        File.Delete(mem)
        DORLANIX.My.MySettings.Default.PRODOTTO = "DTS300V01"
        language = "ENG" : DEBUG = False : VERSIONE = "LEM"
        SimulatedHid.Plug(&H4D8, &HFB08, mem)
        f = DORLANIX.My.MyProject.Forms.FormDTS300_Main
        f.Show()
        Answerer.Start()
        Pump(Function() f.ConnectedDTS300V01 AndAlso f.Label2.Text <> "0")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.TimerBuffer.Stop()
        DisconnectFromHID()
        f.Dispose()
        Answerer.Dispose()
        File.Delete(mem)
    End Sub

    Private Shared Sub Pump(Optional until As Func(Of Boolean) = Nothing, Optional ms As Integer = 5000)
        Dim t = Environment.TickCount
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop Until (until IsNot Nothing AndAlso until()) OrElse Environment.TickCount - t > ms
    End Sub

    ' Closes message boxes and fills file dialogs as a user would.
    Private Sub Answerer_Tick(sender As Object, e As EventArgs) Handles Answerer.Tick
        For Each w As Form In Application.OpenForms.Cast(Of Form).ToList()
            If w.GetType().Name = "MessageBoxForm" Then
                Seen.Add(w.Controls.OfType(Of Control).Select(Function(c) c.Text).FirstOrDefault(Function(s) s <> ""))
                w.DialogResult = If(w.Controls.OfType(Of Button).Any(Function(b) b.DialogResult = Reply), Reply, DialogResult.OK)
            ElseIf w.GetType().Name = "FileDialogForm" Then
                Dim box = Descendants(w).OfType(Of ComboBox).First(Function(c) c.Name.Contains("fileName") OrElse c.GetType().Name.Contains("FileName"))
                box.Text = FileName
                Descendants(w).OfType(Of Button).First(Function(b) b.DialogResult = DialogResult.OK OrElse b.Text.Contains("Save") OrElse b.Text.Contains("Open")).PerformClick()
            End If
        Next
    End Sub

    Private Shared Function Descendants(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(Descendants(x)))
    End Function

    Private Function Dev(name As String) As String
        Return File.ReadAllLines(mem).Where(Function(l) l.StartsWith(name & "=")).Select(Function(l) l.Substring(name.Length + 1)).FirstOrDefault()
    End Function

    <Fact>
    Public Sub ConnectAndPollStatus()
        Assert.Equal("CONNECTED", f.TextBoxCONN.Text)
        Pump(Function() f.TextBoxFPGA.Text <> "", 8000)
        Assert.Equal("3.10", f.TextBoxFPGA.Text)
        Assert.Equal("2.1", f.TextBoxFW.Text)
        Assert.Equal(0.5, CDbl(f.TextBoxOVFL.Text))
        Assert.Equal(2, CInt(efficienza_banda)) ' 0.5 of 24.124 Mbit/s (64QAM 2/3 1/32)
        If Environment.GetEnvironmentVariable("DTS300_SHOT") <> "" Then Process.Start("import", "-window root " & Environment.GetEnvironmentVariable("DTS300_SHOT")).WaitForExit()
    End Sub
End Class
