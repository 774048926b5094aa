' Handles the main form's input validation, indicator toggles, bar painting, FEC and symbol-rate
' list refreshes, and the service scan run against the connected device. Every device command goes
' through SEND2FLEX. It fills the 64-byte VarGlobali.toWrite buffer, writes it over USB, then
' pumps messages until VarGlobali.SemaforoADV becomes False, with TimerTimeout running during the
' wait. A scan sends "netscan" and parses the reply lines in ORDINA_SERVIZI_TROVATI into
' SERVIZI_TROVATI, then sends "servlist" and calls LEGGI_SERVIZI_IN_FLEX and CREA_TABELLA2. The
' scan and priority handlers first set SemaforoBuffer, wait for any command in flight and stop
' TimerBuffer, and they restore both when done.
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Threading
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json
Imports System.Web
Imports System.Drawing.Drawing2D

Partial Public Class FormDTS300_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Swaps between two sets of controls. TextBoxKSS is only ever shown when the output standard
    ''' is DVB-C, and it is always hidden when switching back.
    ''' </summary>
    Private Sub ButtonWizard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonWizard.Click
        If TextBoxEasy1.Visible = True Then
            TextBoxEasy1.Visible = False
            TextBoxEasy2.Visible = False

            TextBoxPDSD.Visible = True
            ButtonPDSD.Visible = True
            If ComboBoxStandardOUT.SelectedItem = "DVB-C" Then
                TextBoxKSS.Visible = True
            End If
        Else
            TextBoxEasy1.Visible = True
            TextBoxEasy2.Visible = True
            TextBoxKSS.Visible = False

            TextBoxPDSD.Visible = False
            ButtonPDSD.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Enter (code 13) checks that the frequency is within 950–2150. Empty or unparsable text makes
    ''' CDbl throw, so the Catch shows the same message and clears the box. For example, "900"
    ''' followed by Enter shows the message and clears the text.
    ''' </summary>
    Private Sub TextBoxFreq_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxFreq.KeyPress
        Try
            If Asc(e.KeyChar) = 13 Then
                If CDbl(TextBoxFreq.Text) < 950 Or CDbl(TextBoxFreq.Text) > 2150 Then
                    MsgBox(TESTO_NOTVALID, MsgBoxStyle.Exclamation)
                    TextBoxFreq.Text = ""
                End If
            End If

            ' Only digits and backspace (8) reach the box. Enter is also marked handled here,
            ' after the range check above has already run.
            If Not ((IsNumeric(e.KeyChar) Or (Asc(e.KeyChar) = 8))) Then
                e.Handled = True
            End If
        Catch ex As Exception
            MsgBox(TESTO_NOTVALID, MsgBoxStyle.Exclamation)
            TextBoxFreq.Text = ""
        End Try
    End Sub

    Private Sub TextBoxFreq_Leave(sender As Object, e As System.EventArgs) Handles TextBoxFreq.Leave
        ' AndAlso skips the range check for an empty box, so leaving the box blank is allowed.
        If TextBoxFreq.Text <> "" AndAlso (CDbl(TextBoxFreq.Text) < 950 Or CDbl(TextBoxFreq.Text) > 2150) Then
            MsgBox(TESTO_NOTVALID, MsgBoxStyle.Exclamation)
            TextBoxFreq.Text = ""
        End If
    End Sub
    Private Sub XButtonLCN_Click(sender As Object, e As System.EventArgs) Handles ButtonLCN.Click

        ' The image shows the state that LEDLCN will have after the flip below: grey when it was
        ' on, green when it was off.
        If LEDLCN Then
            PictureBoxLCN.Image = My.Resources.Resource1._1_ledgrey
        Else
            PictureBoxLCN.Image = My.Resources.Resource1._1_Ledgreen
        End If
        LEDLCN = Not (LEDLCN)

    End Sub
    ''' <summary>
    ''' Shared by three ID boxes. The lower bound is 1 for the NID box and 0 otherwise, and the
    ''' upper bound is 65535 for all of them.
    ''' </summary>
    Private Sub TextBoxTSID_KeyPress_1(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxTSID.KeyPress, TextBoxONID.KeyPress, TextBoxNID.KeyPress
        Dim Min1 As Byte = 0
        If sender Is TextBoxNID Then Min1 = 1
        Try
            If Asc(e.KeyChar) = 13 Then
                ' sender is Object, so the comparison is late-bound and the text is converted to a
                ' number. Text that cannot be converted throws into the Catch. For example,
                ' "70000" followed by Enter resets the box to "0", or to "1" for the NID box.
                If sender.Text >= Min1 And sender.Text <= 65535 Then
                Else
                    MsgBox(TESTO_NOTVALID, MsgBoxStyle.Exclamation)
                    ' An invalid value is replaced by the minimum instead of being cleared.
                    sender.Text = Min1.ToString
                End If
            End If

            If Not ((IsNumeric(e.KeyChar) Or (Asc(e.KeyChar) = 8))) Then
                e.Handled = True
            End If
        Catch ex As Exception

            MsgBox(TESTO_NOTVALID, MsgBoxStyle.Exclamation)
            sender.Text = Min1.ToString
        End Try
    End Sub
    Private Sub TextBoxTSID_Leave_1(sender As Object, e As System.EventArgs) Handles TextBoxTSID.Leave, TextBoxONID.Leave, TextBoxNID.Leave
        Dim Min1 As Byte = 0
        If sender Is TextBoxNID Then Min1 = 1
        ' Applies the same bounds when focus leaves the box. An empty box is left alone.
        If sender.Text <> "" AndAlso (sender.Text < Min1 Or sender.Text > 65535) Then
            MsgBox(TESTO_NOTVALID, MsgBoxStyle.Exclamation)
            sender.Text = Min1.ToString
        End If
    End Sub
    Private Sub XButtonPRI_Click(sender As Object, e As System.EventArgs) Handles ButtonPRI.Click
        ' Blocks buffer polling and waits for any command still in flight, so that the priority
        ' commands below do not overlap another exchange.
        VarGlobali.SemaforoBuffer = True
        Do While VarGlobali.SemaforoADV = True
            Application.DoEvents()
        Loop
        TimerBuffer.Stop()
        ' LEDPRI set means a priority service is active, so this branch offers to remove it.
        If LEDPRI Then
            PictureBoxPRI.Image = My.Resources.Resource1._1_ledgrey
            If ConnectedDTS300V01 And VarGlobali.nServ <> 0 Then
                Dim testoALERT As String = ""
                Select Case VarGlobali.language
                    Case "ITA"
                        testoALERT = "RIMUOVERE LA PRIORITA'?"
                    Case "FRA"
                        testoALERT = "SUPPRIMER LA PRIORITE?"
                    Case "SPA"
                        testoALERT = "¿Retire la prioridad?"
                    Case Else
                        testoALERT = "REMOVE PRIORITY?"
                End Select
                If MsgBox(testoALERT, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                    ' Clears the stored priority PID and sends "lowpriserv 0,0" before rebuilding
                    ' the table.
                    LowPriServ = 0
                    SEND2FLEX("lowpriserv " + 0.ToString + "," + 0.ToString, 80)
                    CREA_TABELLA2()
                Else
                    ' Answering No keeps the priority: the LED stays green and the toggle below is cancelled out.
                    PictureBoxPRI.Image = My.Resources.Resource1._1_Ledgreen
                    LEDPRI = Not (LEDPRI)
                End If
            End If
        Else
            PictureBoxPRI.Image = My.Resources.Resource1._1_Ledgreen

            ' Turning priority on needs a fresh service list. The handler runs netscan and parsing
            ' first, then servlist with a 30 s timeout interval, then the selection dialog.
            If ConnectedDTS300V01 And VarGlobali.nServ <> 0 Then
                Me.Cursor = Cursors.WaitCursor


                FormDTS300_Wait.Show()
                Do While VarGlobali.SemaforoADV = True
                    Application.DoEvents()
                Loop
                SEND2FLEX("netscan", 80)
                ORDINA_SERVIZI_TROVATI()
                TimerTimeout.Interval = 30000
                SEND2FLEX("servlist", 80)
                LEGGI_SERVIZI_IN_FLEX()
                Me.Cursor = Cursors.Default
                FormDTS300_Wait.Close()

                FormDTS300_LowPri.Show()
                ' The loop waits by pumping messages until the dialog hides itself.
                Do While FormDTS300_LowPri.Visible = True
                    Application.DoEvents()
                Loop
                ' Checks SERVIZI_FLEX entries 0–32 and stops at the first name equal to
                ' LOWPRI_SERV. If no name matches, no command is sent, but the LED still ends up
                ' green and toggled.
                For i As Byte = 0 To 32
                    If VarGlobali.SERVIZI_FLEX(i).NAME = VarGlobali.LOWPRI_SERV Then
                        LowPriServ = VarGlobali.SERVIZI_FLEX(i).PID
                        SEND2FLEX("lowpriserv " + VarGlobali.SERVIZI_FLEX(i).PID + "," + 0.ToString, 80)
                        CREA_TABELLA2()
                        Exit For
                    End If
                Next
                PictureBoxPRI.Image = My.Resources.Resource1._1_Ledgreen
            End If

        End If
        ' This runs on every path. If the device is not connected or no services are known, only
        ' the indicator state flips.
        LEDPRI = Not (LEDPRI)
        VarGlobali.SemaforoBuffer = False
        TimerBuffer.Start()


    End Sub
    ''' <summary>
    ''' Draws a gradient bar and a centred label for three meters. width1 is a String that holds
    ''' pixel counts, which are converted when used.
    ''' </summary>
    Private Sub PictureBoxBandOUT_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBoxPowerIN.Paint, PictureBoxCNIN.Paint, PictureBoxBandOUT.Paint

        Dim width1 As String = 1
        Dim testo As String = ""
        Dim colore1 As Color = Color.OrangeRed
        Dim colore2 As Color = Color.Lime
        ' Before loading completes, each meter shows a 1-pixel bar and its label only.
        If VarGlobali.loaded = False Then
            If sender Is PictureBoxBandOUT Then
                testo = "0%"
                colore1 = Color.Lime
                colore2 = Color.OrangeRed
            ElseIf sender Is PictureBoxCNIN Then
                testo = "C/N"
            ElseIf sender Is PictureBoxPowerIN Then
                testo = "POWER"
            End If
        Else

            If sender Is PictureBoxPowerIN Then
                ' Each unit above 186 adds 2 px, so a power value of 236 gives a 100 px bar.
                width1 = ((CDbl(VarGlobali.DTS300_Power) - 186) * 2)
                testo = "POWER"

            ElseIf sender Is PictureBoxCNIN Then
                ' Quality is scaled by 3/10 and rounded, so 250 gives 75 px.
                width1 = Math.Round(CDbl(VarGlobali.DTS300_Quality) * 3 / 10, 0)
                testo = "C/N"
            ElseIf sender Is PictureBoxBandOUT Then


                colore1 = Color.Lime
                colore2 = Color.OrangeRed
                ' Bandwidth efficiency is a percentage of the control width. At 200 px and 42.6 %,
                ' the bar is 85 px and the label reads "43%". The colours are swapped so that this
                ' meter runs from lime to orange-red.
                width1 = Math.Round(sender.width * VarGlobali.efficienza_banda / 100, 0)
                testo = Math.Round(VarGlobali.efficienza_banda, 0) & "%"

            End If
        End If
        ' A zero width is raised to 1 so that a thin bar is still drawn.
        If width1 = 0 Then width1 = 1
        Dim size As New Rectangle(0, 0, sender.width, sender.height)
        ' The brush spans the whole control, not just the filled part, so the colour at the end of
        ' the bar shows how full the meter is.
        Using angleGradient As New LinearGradientBrush(size, colore1, colore2, LinearGradientMode.Horizontal), fontTesto As New Font("Verdana", 8)
        e.Graphics.FillRectangle(angleGradient, New Rectangle(0, 0, width1, sender.height))
        ' The label is centred by subtracting its measured size from the client size and halving
        ' the result.
        e.Graphics.DrawString(testo, fontTesto, Brushes.Black, New Point((sender.ClientRectangle.Size.Width - e.Graphics.MeasureString(testo, fontTesto).Width) / 2, (sender.ClientRectangle.Size.Height - e.Graphics.MeasureString(testo, fontTesto).Height) / 2))
        End Using


    End Sub


    Private Sub ComboBoxStandard_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxStandard.SelectedIndexChanged
        ' The loaded flag keeps this handler from acting while the lists are first being filled.
        If VarGlobali.loaded Then
            Dim eccota() As String = {"1/2", "2/3", "3/4", "5/6", "7/8"}
            Dim eccota2() As String = {"1/2", "3/5", "2/3", "3/4", "4/5", "5/6", "8/9", "9/10"}
            Dim eccotas2() As String = {"3/5", "2/3", "3/4", "5/6", "8/9", "9/10"}
            Dim temp_combo As String = ComboBoxFECin.SelectedItem
            ComboBoxFECin.Items.Clear()
            ' DVB-S offers 5 code rates, DVB-S2 QPSK offers 8 and DVB-S2 8PSK offers 6.
            Select Case ComboBoxStandard.SelectedItem
                Case "DVB-S"
                    For Each item As String In eccota
                        ComboBoxFECin.Items.Add(item)
                    Next
                Case "DVB-S2 (QPSK)"
                    For Each item As String In eccota2
                        ComboBoxFECin.Items.Add(item)
                    Next
                Case "DVB-S2 (8PSK)"
                    For Each item As String In eccotas2
                        ComboBoxFECin.Items.Add(item)
                    Next
            End Select
            ' The previous code rate is kept if the new standard still offers it. Otherwise the
            ' first entry is selected.
            If ComboBoxFECin.Items.Contains(temp_combo) Then
                ComboBoxFECin.SelectedItem = temp_combo
            Else
                ComboBoxFECin.SelectedIndex = 0
            End If
        End If
    End Sub
    Private Sub ComboBoxSR_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxSR.SelectedIndexChanged
        If VarGlobali.loaded Then
            ' "MAN" opens the symbol-rate dialog and waits until it is hidden. A result of 0 means
            ' nothing was entered, and the list is left as it is.
            If ComboBoxSR.SelectedItem = "MAN" Then
                FormDTS300_SR.Show()
                Do While FormDTS300_SR.Visible = True
                    Application.DoEvents()
                Loop
                If VarGlobali.SRimpostato = 0 Then

                Else
                    ' Clearing loaded makes the Clear, Add and select calls below, which raise
                    ' this same event again, pass through the guard at the top. The custom rate
                    ' goes first, followed by three presets and "MAN".
                    VarGlobali.loaded = False
                    ComboBoxSR.Items.Clear()
                    ComboBoxSR.Items.Add(Convert.ToString(VarGlobali.SRimpostato))
                    ComboBoxSR.Items.Add("27500")
                    ComboBoxSR.Items.Add("22000")
                    ComboBoxSR.Items.Add("29000")
                    ComboBoxSR.Items.Add("MAN")
                    ComboBoxSR.SelectedItem = VarGlobali.SRimpostato
                    VarGlobali.loaded = True
                End If
            End If
        End If
    End Sub
    Private Sub XButtonSCAN_Click(sender As Object, e As System.EventArgs) Handles ButtonSCAN.Click
        SCAN()
    End Sub
    ''' <summary>
    ''' Runs a full scan only when connected. The Catch restores the wait form, cursor, semaphore
    ''' and timer, so a failure does not leave polling stopped.
    ''' </summary>
    Public Sub SCAN()
        Try
            If ConnectedDTS300V01 Then
                VarGlobali.SemaforoBuffer = True
                Do While VarGlobali.SemaforoADV = True
                    Application.DoEvents()
                Loop
                TimerBuffer.Stop()
                Me.Cursor = Cursors.WaitCursor
                FormDTS300_Wait.Show()
                TimerTimeout.Interval = 15000
                ' Tries "netscan" up to four times (i = 0–3), sleeping 500 ms after each attempt
                ' while nServ is 0. A nonzero count clears the old services and stops the retries.
                For i As Byte = 0 To 3

                    SEND2FLEX("netscan", 80)
                    If VarGlobali.nServ = 0 Then
                        Thread.Sleep(500)
                    Else
                        AzzeraServizi()
                        Exit For
                    End If
                Next

                ' The reply is parsed again here, and nServ is reset from that parse. The service
                ' list is only fetched and tabulated if services were found.
                ORDINA_SERVIZI_TROVATI()
                If VarGlobali.nServ <> 0 Then
                    TimerTimeout.Interval = 30000
                    Label1.Text = 0
                    SEND2FLEX("servlist", 80)
                    LEGGI_SERVIZI_IN_FLEX()
                    CREA_TABELLA2()
                End If
                FormDTS300_Wait.Close()
                Me.Cursor = Cursors.Default
                VarGlobali.SemaforoBuffer = False
                TimerBuffer.Start()
            Else
                MsgBox(TESTO_unconnected, MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            FormDTS300_Wait.Close()
            Me.Cursor = Cursors.Default
            VarGlobali.SemaforoBuffer = False
            TimerBuffer.Start()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Frame layout: byte 0 is 0, byte 1 is Tipo, the command's characters start at byte 2, and CR
    ''' (13) follows them. For "netscan" (7 characters), the characters fill bytes 2–8 and the CR
    ''' goes in byte 9.
    ''' </summary>
    Public Sub SEND2FLEX(ByVal Comando As String, ByVal Tipo As Byte)
        If ConnectedDTS300V01 Then
            Try
                For n = 0 To 63
                    VarGlobali.toWrite(n) = 0
                Next
                VarGlobali.toWrite(0) = 0
                VarGlobali.toWrite(1) = Tipo
                ' Once this loop finishes, n equals Comando.Length, so 2 + n is the first byte
                ' after the text. A command longer than 61 characters, or a character above 255,
                ' throws, and the Catch reports it as a text conversion error.
                For n = 0 To Comando.Length - 1
                    VarGlobali.toWrite(2 + n) = Convert.ToByte(Comando(n))
                Next
                VarGlobali.toWrite(2 + n) = 13

                ' The previous reply is cleared before writing so that the wait below only sees
                ' the new one.
                VarGlobali.risposta = ""
                Write_to_USB()
                ' The flag is set after the write. The loop then pumps messages until SemaforoADV
                ' becomes False, and the timeout timer is stopped once it does.
                VarGlobali.SemaforoADV = True
                TimerTimeout.Start()
                Do While VarGlobali.SemaforoADV = True
                    Application.DoEvents()
                Loop
                TimerTimeout.Stop()

            Catch ex As Exception

                Select Case VarGlobali.language
                    Case "ITA"
                        MsgBox("ERRORE CONVERSIONE TESTO.", MsgBoxStyle.Information)
                    Case "FRA"
                        MsgBox("TEXT CONVERSION ERROR.", MsgBoxStyle.Information)
                    Case Else
                        MsgBox("TEXT CONVERSION ERROR.", MsgBoxStyle.Information)
                End Select

            End Try
        Else
            MsgBox(TESTO_unconnected, MsgBoxStyle.Information)

        End If
    End Sub
    ''' <summary>
    ''' Turns the latest reply lines into the SERVIZI_TROVATI entries.
    ''' </summary>
    Public Sub ORDINA_SERVIZI_TROVATI()
        Try
            VarGlobali.nServ = 0
            For Each item As String In VarGlobali.rispostaSplit


                ' The count is taken from the first four characters of the "Services Found" line,
                ' so "  12 Services Found" gives 12. If several lines match, the last one wins.
                If item.Contains("Services Found") Then

                    VarGlobali.nServ = item.Substring(0, 4)

                End If
            Next
            If VarGlobali.nServ > 0 Then


                ' Inserts six characters into the first service line (index 5) to shift its
                ' columns. The change is made to the shared array itself, so parsing the same
                ' reply twice would shift that line again.
                VarGlobali.rispostaSplit(5) = VarGlobali.rispostaSplit(5).Insert(1, "123456")

                For VarGlobali.n = 0 To VarGlobali.nServ - 1
                    VarGlobali.SERVIZI_TROVATI(VarGlobali.n).NUMBER = VarGlobali.n
                    VarGlobali.SERVIZI_TROVATI(VarGlobali.n).LCN = "---"
                    ' PID is taken from columns 12–19 with spaces removed and zero-padded to five
                    ' digits, so "  1234  " becomes "01234". TYPE comes from columns 27–29. NAME
                    ' is everything after column 30, with all spaces and the CR removed, including
                    ' spaces inside the name.
                    VarGlobali.SERVIZI_TROVATI(VarGlobali.n).PID = VarGlobali.rispostaSplit(5 + VarGlobali.n).Substring(12, 8).Replace(" ", "").PadLeft(5, "0"c)
                    VarGlobali.SERVIZI_TROVATI(VarGlobali.n).TYPE = VarGlobali.rispostaSplit(5 + VarGlobali.n).Substring(27, 3).Replace(" ", "")
                    VarGlobali.SERVIZI_TROVATI(VarGlobali.n).NAME = VarGlobali.rispostaSplit(5 + VarGlobali.n).Remove(0, 30).Replace(" ", "").Replace(vbCr, "")

                Next
                VarGlobali.rispostaSplit(5) = VarGlobali.rispostaSplit(5)
            Else

                Select Case VarGlobali.language
                    Case "ITA"
                        MsgBox("NESSUN SERVIZIO TROVATO.", MsgBoxStyle.Information)
                    Case "FRA"
                        MsgBox("AUCUN SERVICE TROUVE", MsgBoxStyle.Information)
                    Case "SPA"
                        MsgBox("No hay servicios encontrados", MsgBoxStyle.Information)
                    Case Else
                        MsgBox("NO SERVICES FOUND.", MsgBoxStyle.Information)
                End Select


            End If
        Catch ex As Exception
            Select Case VarGlobali.language
                Case "ITA"
                    MsgBox("ERRORE NELLA SCANSIONE.", MsgBoxStyle.Information)
                Case "FRA"
                    MsgBox("ERREUR PENDANT L'ANALYSE", MsgBoxStyle.Information)
                Case Else
                    MsgBox("SCAN ERROR.", MsgBoxStyle.Information)
            End Select

        End Try
    End Sub


End Class
