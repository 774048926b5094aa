Imports System.IO

Partial Public Class FormAT50SAW_Main
    Inherits System.Windows.Forms.Form

    ' Attenuation value meaning "filter attenuation off" (FormAT50SAW_CHsel stores 31 for OFF)
    Private ATTOFF As Byte
    ' The configuration record sent with the 'W' (SetupCONFIG) and 'k' frames
    Private Configurazione As String
    ' semaforoUpd: the DAC divider read-back (ButtonRDdiv) is in progress; SemaforoMODAL: TextBoxDIV and
    ' TextBoxV are converting into each other
    Private semaforoUpd, SemaforoMODAL, GraficoOK As Boolean
    ' AGGIORNA_GRAFICA is setting the band combo from AT50SAW.LTE
    Private SemaforoGrafica As Boolean

    ' DEBUG auto-selection: the chart takes Panel1's place while the levels of channels 21..VOFF-2 are
    ' measured; bars are MisureLVL / Divisore pixels high, PassoPxCh pixels apart.
    Private BoxGrafico As PictureBox
    Private OGr As Graphics
    Private anchorG, sizeG As Point
    Private PassoPxCh As Integer
    Private Divisore, puntCH, nF, nCH, contaAlti, passiAtt As Byte
    Private LimiteRosso, Limitegiallo, LimiteVerde, LimiteSetpoint As UInt16
    Private MisureLVL(50) As UInt16
    ' Level under which a filter spanning 1..7 channels counts as levelled (AUTOLEVELING)
    Private Soglie() As UInt16 = {810, 810, 810, 810, 810, 810, 810}
    Private Risultati(9) As String
    ' A level this high saturates the measure: the chart is measured again with 10 dB more in front
    Private Const LivelloSaturo As UInt16 = 1000

    ''' <summary>
    ''' Images, language, chart, configuration objects and a clean mask (as ButtonResetMask), then the
    ''' HID connection.
    ''' </summary>
    Private Sub FormAT50SAW_Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PictureBoxLogo.Image = FRONTLOGO
        ButtonBACK.Image = IMG_BACK
        ButtonEXIT.Image = IMG_EXIT
        ButtonINFO.Image = IMG_INFO
        ButtonLOAD.Image = IMG_LOAD
        ButtonPRINT.Image = IMG_PRINT
        ButtonREAD.Image = IMG_READ
        ButtonResetMask.Image = IMG_RESET
        ButtonSAVE.Image = IMG_SAVE
        ButtonUpdateFW.Image = IMG_UPDATE
        ButtonWRITE.Image = IMG_WRITE
        ButtonPSW.Image = IMG_LOCK
        ButtonLVL.Image = IMG_ATLV

        TestoLingua.SelezionaLingua(language)
        GroupBoxRel.Text = T_GBREL
        GroupBoxStatus.Text = T_STATO
        GroupBoxCommand.Text = T_COMMAND

        anchorG = Panel1.Location
        sizeG = New Point(Panel1.Width, Panel1.Height)
        BoxGrafico = New PictureBox With {.Visible = False, .Image = New Bitmap(sizeG.X, sizeG.Y)}
        Controls.Add(BoxGrafico)
        BoxGrafico.BringToFront()
        OGr = Graphics.FromImage(BoxGrafico.Image)

        ' Shown here and hidden again by AzzeraMaschera for every brand but LEM
        ButtonINFO.Visible = True
        ' The arrays of AT50SAW must exist before the change handlers run (loaded)
        AzzeraCelle()
        loaded = True
        AzzeraMaschera()
        AzzeraCelle()
        LEGGI_GRAFICA()

        Try
            ConnectToHID(Me.Handle.ToInt32)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Saves AT50SAW (read back from the mask) as text: the header ButtonLOAD checks, then one line per
    ''' group of fields, values separated by "#".
    ''' </summary>
    Private Sub ButtonSAVE_Click(sender As Object, e As EventArgs) Handles ButtonSAVE.Click
        SaveFileDialog1.Filter = "Config *.A50S|*.A50S"
        SaveFileDialog1.FileName = "*.A50S"
        If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        LEGGI_GRAFICA()
        Try
            Using Stream1 As New StreamWriter(SaveFileDialog1.FileName)
                Stream1.Write("#AT50SAWV1#" & vbCrLf)
                With AT50SAW
                    Stream1.Write(String.Join("#", .TELEALIM) & vbCrLf & .CFG & "#" & .SUPPLY24 & vbCrLf &
                                  String.Join("#", .ATTENUATORI) & vbCrLf & String.Join("#", .STARTCH) & vbCrLf &
                                  String.Join("#", .STOPCH) & vbCrLf & String.Join("#", .ATTENCH) & vbCrLf &
                                  .AUTOLEVELING & "#" & .SATtelealim & "#" & .SATcfg & "#" & .ATT20DB & "#" & .LTE & vbCrLf)
                End With
            End Using
            TextBoxFOOT.Text = "'" & SaveFileDialog1.FileName & "' " & T_SAVE
        Catch ex As Exception
            MsgBox("FILE ERROR")
        End Try
    End Sub

    ''' <summary>Loads a file written by ButtonSAVE into AT50SAW and the mask (the device is written by WRITE).</summary>
    Private Sub ButtonLOAD_Click(sender As Object, e As EventArgs) Handles ButtonLOAD.Click
        OpenFileDialog1.Filter = "Config *.A50S|*.A50S"
        OpenFileDialog1.FileName = "*.A50S"
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        Dim righe() As String = File.ReadAllText(OpenFileDialog1.FileName).Split(New String() {vbCrLf}, StringSplitOptions.None)
        If Not righe(0).Contains("AT50SAWV1") Then
            MsgBox(TestoLingua.T_FILE, MsgBoxStyle.Information, "")
            Exit Sub
        End If
        Try
            Dim riga = Function(r As Integer) righe(r).Split("#"c).Select(Function(v) CByte(v)).ToArray()
            With AT50SAW
                .TELEALIM = riga(1)
                .CFG = riga(2)(0) : .SUPPLY24 = riga(2)(1)
                .ATTENUATORI = riga(3)
                .STARTCH = riga(4)
                .STOPCH = riga(5)
                .ATTENCH = riga(6)
                .AUTOLEVELING = riga(7)(0) : .SATtelealim = riga(7)(1) : .SATcfg = riga(7)(2) : .ATT20DB = riga(7)(3) : .LTE = riga(7)(4)
            End With
            ' A file holds no versions: the boxes keep what READ (or the reset) showed
            Dim fw = TextBoxFW.Text, hw = TextBoxHW.Text
            AGGIORNA_GRAFICA()
            TextBoxFW.Text = fw : TextBoxHW.Text = hw
            LEGGI_GRAFICA()
        Catch ex As Exception
            MsgBox(TestoLingua.T_FILE, MsgBoxStyle.Information, "")
        End Try
    End Sub

    Private Sub ButtonINFO_Click(sender As Object, e As EventArgs) Handles ButtonINFO.Click
        FormINFO.Show()
        Me.Visible = False
        While FormINFO.Visible
            Application.DoEvents()
        End While
        Me.Visible = True
    End Sub

    ''' <summary>
    ''' Flags (blinkCella) the filters whose channels overlap another filter's and starts TimerBlink;
    ''' with no overlap the timer stops and the channel labels go back to normal.
    ''' </summary>
    Private Sub ControllaOverlap()
        Dim primo(9), ultimo(9) As Byte
        For i = 0 To 9
            blinkCella(i) = False
            primo(i) = AT50SAW.STARTCH(i)
            ' A stop channel of VOFF means a one-channel filter
            ultimo(i) = If(AT50SAW.STOPCH(i) = VOFF, primo(i), AT50SAW.STOPCH(i))
        Next
        For i = 0 To 9
            For j = 0 To 9
                If i <> j AndAlso primo(i) <> VOFF AndAlso primo(j) <> VOFF AndAlso primo(i) <= ultimo(j) AndAlso primo(j) <= ultimo(i) Then
                    blinkCella(i) = True
                End If
            Next
        Next
        If blinkCella.Contains(True) Then
            TimerBlink.Start()
        Else
            TimerBlink.Stop()
            blink = True
            TimerBlink_Tick(TimerBlink, EventArgs.Empty)
        End If
    End Sub

    ''' <summary>Flagged filters' channel labels turn red every other tick; all go back to normal between.</summary>
    Private Sub TimerBlink_Tick(sender As Object, e As EventArgs) Handles TimerBlink.Tick
        ' The order must match the blinkCella indices 0 to 9 (F1..F9, F0)
        Dim CH() As Label = {LabelCH1, LabelCH2, LabelCH3, LabelCH4, LabelCH5, LabelCH6, LabelCH7, LabelCH8, LabelCH9, LabelCH0}
        blink = Not blink
        For k As Byte = 0 To 9
            If blink AndAlso blinkCella(k) Then
                CH(k).BackColor = Color.Red
            Else
                CH(k).ResetBackColor()
            End If
        Next
    End Sub

    ''' <summary>
    ''' DEBUG auto-selection: measures the level of each channel 21..VOFF-2 with filter F1 alone on it
    ''' ('j', as AUTOLEVELING measures a filter) and draws its bar. primo: the first pass; a later pass
    ''' (the chart saturated) measures with 10 dB more on the band attenuators U1..U4.
    ''' </summary>
    Private Sub DISEGNA_MISURE(primo As Boolean)
        If primo Then passiAtt = 0 Else passiAtt += 1
        OGr.Clear(BackColor)
        For n As Byte = 0 To VOFF - 21 - 2
            Application.DoEvents()
            If AnnullaAutoSel Then Exit For
            SALVA_E_AGGIORNA(False, True)
            For u = 0 To 3
                AT50SAW.ATTENUATORI(u) = 10 * passiAtt
            Next
            AT50SAW.STARTCH(0) = 21 + n
            AT50SAW.STOPCH(0) = 21 + n
            AT50SAW.ATTENCH(0) = 0
            SCRIVI_CONFIG()
            Threading.Thread.Sleep(300)
            InviaNotPassthrough("dummy", "j")
            MisureLVL(n) = BufferIn(11) + BufferIn(12) * 256
            Dim h As Integer = Math.Min(MisureLVL(n) / Divisore, 380)
            Dim colore As Brush = If(MisureLVL(n) < LimiteRosso, Brushes.Red, If(MisureLVL(n) < Limitegiallo, Brushes.Gold, Brushes.Green))
            OGr.FillRectangle(colore, 2 + PassoPxCh * n, 385 - h, PassoPxCh - 2, h)
            BoxGrafico.Refresh()
        Next
    End Sub

    ''' <summary>
    ''' Counts the channels above LimiteVerde (contaAlti, outlined first by CONTORNA_FILTRI); the chart is
    ''' not usable while a channel saturates and up to two more attenuation steps remain.
    ''' </summary>
    Private Function ANALIZZA_VALORI_GRAFICO() As Boolean
        contaAlti = 0
        Dim saturo As Boolean = False
        For n = 0 To VOFF - 21 - 2
            If MisureLVL(n) > LimiteVerde Then contaAlti += 1
            If MisureLVL(n) >= LivelloSaturo Then saturo = True
        Next
        Return AnnullaAutoSel OrElse Not saturo OrElse passiAtt >= 2
    End Function

    ''' <summary>Shows the result of AUTOLEVELING for each filter that was levelled.</summary>
    Private Sub VISUALIZZA_AUTOLEVELING()
        Dim testo As String = ""
        For n = 0 To 9
            If Risultati(n) <> "" Then testo &= "F" & (n + 1) Mod 10 & ": " & Risultati(n) & " (-" & AT50COPY.ATTENCH(n) & "dB)" & vbCrLf
        Next
        MsgBox(testo)
    End Sub

End Class
