Partial Public Class FormDM204_Main
    Inherits System.Windows.Forms.Form

    ' Bit k set: encoder k disabled (source OFF)
    Dim Disattiva As Byte

    ''' <summary>
    ''' Releases the designer's component container only on an explicit dispose, and the Finally
    ''' lets the base form run its own cleanup even if that release throws.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

#Region "USB"
    ''' <summary>Sends command Tipo with the characters of Testo to the microcontroller and waits for its reply in BufferIn.</summary>
    Public Sub InviaNotPassthrough(ByVal Testo As String, ByVal Tipo As String)
        ' Callers such as ButtonNS_Click read BufferIn right after this returns, so when the
        ' device is disconnected or the send throws they read whatever BufferIn already held.
        Try
            If DeviceConnesso Then
                ' DVB_CHANGE waits for the "E" reply itself
                Send2uC(dCSS.selectedPRODUCT.core.usb, AscW(Tipo), Testo, Tipo <> "E")
            Else
                MsgBox(TestoLingua.T_DISCONNECTED, MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            MsgBox("ERROR (8)")
        End Try
    End Sub

    ''' <summary>
    ''' Sends a text command to the modulator ("P", text, LF CR) and gathers its reply in risposta, one
    ''' report after the other (an empty "P" asks for the next) until the prompt ">". A report that does
    ''' not come within TimerTimeout's interval ends it with Semaforo_ErroreUSB set.
    ''' </summary>
    Public Sub InviaPassthrough(ByVal Comando As String)
        ' risposta is shared state: cleared here, filled below and read by the caller after
        ' return.
        risposta = ""
        ' Example: "STATUS" becomes eight characters, the six letters then LF and CR.
        Dim testo As String = Comando & vbLf & vbCr
        Do
            ' Clearing toWrite matters on later rounds: once testo is empty, only toWrite(1) = "P"
            ' is set, which sends the empty request for the next report.
            Array.Clear(toWrite, 0, toWrite.Length)
            toWrite(1) = AscW("P")
            ' At most 63 characters fit, in toWrite(2) to toWrite(64), so a 70-character command
            ' loses its last 7.
            For i As Integer = 0 To Math.Min(testo.Length, 63) - 1 ' not the global k the callers loop on
                toWrite(2 + i) = AscW(testo(i))
            Next
            ' The wait below ends only once AttendiPassthrough becomes False, and DoEvents keeps
            ' the window and its timers running in the meantime.
            AttendiPassthrough = True
            TimerTimeout.Start()
            Write2USB(dCSS.selectedPRODUCT.core.usb)
            Do While AttendiPassthrough
                Application.DoEvents()
            Loop
            TimerTimeout.Stop()
            ' On this early exit risposta keeps only the reports gathered in earlier rounds.
            If Semaforo_ErroreUSB Or DeviceConnesso = False Then Exit Sub
            ' The reply text starts at BufferIn(2) and runs to the first zero byte or to index 64.
            For i As Integer = 2 To 64
                If BufferIn(i) = 0 Then Exit For
                risposta &= ChrW(BufferIn(i))
            Next
            ' Every round after the first sends an empty "P", and the loop stops as soon as the
            ' gathered text contains the ">" prompt in any report.
            testo = ""
        Loop Until risposta.Contains(">")
    End Sub
#End Region

#Region "Aggiorna Maschera"
    ''' <summary>Shows MODULATORE and ENCODER(0..3) on the window (the reverse of LeggiMaschera).</summary>
    Sub UpdateMaschera()
        ' Canalizz 0 to 4 picks the country radio button, and any other value leaves the buttons
        ' as they were.
        Select Case MODULATORE.Canalizz
            Case 0 : RadioButtonIT.Checked = True
            Case 1 : RadioButtonEN.Checked = True
            Case 2 : RadioButtonFR.Checked = True
            Case 3 : RadioButtonAU.Checked = True
            Case 4 : RadioButtonFIN.Checked = True
        End Select
        ' Modulazione is 1-based, so the default 1 selects the first item.
        ComboBoxStandardOUT.SelectedIndex = MODULATORE.Modulazione - 1
        ' With Canalizz 3, channels below 13 are chosen by index, CH 5 giving index 0 and CH 12
        ' index 7; all other channels are chosen by text, e.g. CH 21 gives "E21".
        If MODULATORE.Canalizz = 3 And MODULATORE.CH < 13 Then
            ComboBoxCH.SelectedIndex = MODULATORE.CH - 5
        Else
            ComboBoxCH.SelectedItem = "E" & MODULATORE.CH.ToString("00")
        End If
        ' Costellaz stores QPSK as 4 and 128QAM/256QAM as 28/56; other values, such as the default
        ' 64, become "64QAM".
        Select Case MODULATORE.Costellaz
            Case 4 : ComboBoxConst.SelectedItem = "QPSK"
            Case 28 : ComboBoxConst.SelectedItem = "128QAM"
            Case 56 : ComboBoxConst.SelectedItem = "256QAM"
            Case Else : ComboBoxConst.SelectedItem = MODULATORE.Costellaz & "QAM"
        End Select
        ComboBoxCarr.SelectedItem = MODULATORE.Carrier & "K"
        ' fec is stored as digits without the slash and a slash goes after the first digit, so 78
        ' becomes "7/8".
        ComboBoxFECout.SelectedItem = MODULATORE.fec.ToString.Insert(1, "/")
        ' Tg holds the guard interval denominator: the default 32 gives "1/32".
        ComboBoxTg.SelectedItem = "1/" & MODULATORE.Tg
        ' The BW list starts at 7, so the default 8 selects index 1.
        ComboBoxBW.SelectedIndex = MODULATORE.BW - 7
        ComboBoxPower.SelectedIndex = MODULATORE.Power
        ' The password is always shown as three digits, so 0 becomes "000".
        TextBoxPassword.Text = MODULATORE.Password.ToString("000")
        ' Selects the item whose second character is the EncResolution digit; if several match,
        ' the last one wins.
        For Each r In ComboBoxResolution.Items
            If r.ToString()(1) = MODULATORE.EncResolution.ToString Then ComboBoxResolution.SelectedItem = r
        Next
        ComboBoxVBR.SelectedIndex = MODULATORE.EncBitrate
        TextBoxPDSD.Text = MODULATORE.PDSD
        TextBoxONID.Text = MODULATORE.ONID
        TextBoxNID.Text = MODULATORE.NID
        TextBoxNameN.Text = MODULATORE.Name
        TextBoxHW.Text = MODULATORE.RelHW
        TextBoxFW.Text = MODULATORE.RelFW
        TextBoxFPGA.Text = MODULATORE.RelFPGA

        ' Object arrays make the member calls below late-bound, so lowercase names such as .text
        ' and .selectedindex are resolved at run time.
        Dim TextBoxLCN As Object() = {TextBoxLCN1, TextBoxLCN2, TextBoxLCN3, TextBoxLCN4}
        Dim ComboFramerate As Object() = {ComboBoxFrameRate1, ComboBoxFrameRate2, ComboBoxFrameRate3, ComboBoxFrameRate4}
        Dim ComboAspect As Object() = {ComboBoxAspect1, ComboBoxAspect2, ComboBoxAspect3, ComboBoxAspect4}
        Dim ComboAudBR As Object() = {ComboBoxAudioBR1, ComboBoxAudioBR2, ComboBoxAudioBR3, ComboBoxAudioBR4}
        Dim ComboModo As Object() = {ComboBoxMode1, ComboBoxMode2, ComboBoxMode3, ComboBoxMode4}
        Dim ComboSource As Object() = {ComboBoxSource1, ComboBoxSource2, ComboBoxSource3, ComboBoxSource4}
        Dim TextBoxSID As Object() = {TextBoxSID1, TextBoxSID2, TextBoxSID3, TextBoxSID4}
        Dim TextBoxName As Object() = {TextBoxName1, TextBoxName2, TextBoxName3, TextBoxName4}
        For k = 0 To 3
            TextBoxLCN(k).text = ENCODER(k).LCN
            ComboFramerate(k).selectedindex = ENCODER(k).Vstd
            ' Vaspect is 1-based: the default 3 gives index 2.
            ComboAspect(k).selectedindex = ENCODER(k).Vaspect - 1
            ComboModo(k).selectedindex = ENCODER(k).Astd
            For Each b In ComboAudBR(k).items
                ' Audio items are matched on their second and third characters against Abitrate
                ' written as two digits, so the default 9 matches "09".
                If b.ToString.Substring(1, 2) = ENCODER(k).Abitrate.ToString("00") Then ComboAudBR(k).selecteditem = b
            Next
            ComboSource(k).selectedindex = ENCODER(k).Source
            TextBoxSID(k).text = ENCODER(k).SID
            TextBoxName(k).text = ENCODER(k).Name
        Next
        ' After the LCNs: TextBoxLCN1 changing copies itself into TextBoxTSID
        TextBoxTSID.Text = MODULATORE.TSID
    End Sub
#End Region

#Region "COLLAUDO (DEBUG)"
    Private Sub ButtonNS_Click(sender As Object, e As EventArgs) Handles ButtonNS.Click
        Dim MyNumber As Integer
        Try
            MyNumber = CInt(TextBoxNS.Text)
            ' The range 0 to 999999 fits in the three serial bytes sent below.
            If MyNumber < 0 Or MyNumber > 999999 Then
                MsgBox("NON VALIDO")
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox("NON VALIDO")
            Exit Sub
        End Try
        ' Serial low byte first, then the unlock (global) password high byte first
        Dim Sblocco As Integer = Math.Abs(Math.Round(Math.Sin(MyNumber) * 1000, 0))
        ' The unlock code is |sin(serial)| × 1000 rounded, which lies in 0 to 1000, and 0 or 1000
        ' falls back to 555; e.g. serial 1 gives sin ≈ 0.841, so 841.
        If Sblocco > 999 Or Sblocco < 1 Then Sblocco = 555
        InviaNotPassthrough(ChrW(MyNumber And &HFF) & ChrW((MyNumber >> 8) And &HFF) & ChrW(MyNumber >> 16) _
                            & ChrW(Sblocco >> 8) & ChrW(Sblocco And &HFF), "N")
        ' The device returns the serial, low byte first, in BufferIn(2) to (4); only when it
        ' equals the sent one is the next serial proposed and saved for the product family.
        Dim Letto As Integer = BufferIn(2) + BufferIn(3) * 256 + BufferIn(4) * 65536
        TextBoxNSR.Text = Letto
        TextBoxGP.Text = Sblocco
        If Letto = MyNumber Then
            TextBoxNS.Text = MyNumber + 1
            If My.Settings.PRODOTTO.Contains("DM204") Then
                My.Settings.NSERIE_DM4 = TextBoxNS.Text
            Else
                My.Settings.NSERIE_DM2 = TextBoxNS.Text
            End If
            My.Settings.Save()
        End If
    End Sub

    Private Sub ButtonDAC_Click(sender As Object, e As EventArgs) Handles ButtonDAC.Click
        Try
            Dim DAC As Object() = {TextBoxDACstart, TextBoxDACmiddle, TextBoxDACend}
            Dim Comando As String = ""
            For Each t In DAC
                ' Each DAC value goes out as two bytes, low byte first; e.g. 300 gives 44 then 1.
                Comando &= ChrW(Convert.ToInt16(t.Text) And &HFF) & ChrW(Convert.ToInt16(t.Text) >> 8 And &HFF)
            Next
            ' Next comes one correction byte, where a value outside 0 to 255 makes Convert throw
            ' and shows ERROR (5), then 1 if RadioButtonM is checked, else 0.
            Comando &= ChrW(Convert.ToByte(TextBoxCorrez.Text)) & ChrW(If(RadioButtonM.Checked, 1, 0))
            InviaNotPassthrough(Comando, "Y")
        Catch ex As Exception
            MsgBox("ERROR (5)")
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves three buttons: ButtonSingle69, or any sender other than the first two,
    ''' sends the end value, and conversion errors end the click silently.
    ''' </summary>
    Private Sub ButtonSingle21_MouseClick(sender As Object, e As MouseEventArgs) Handles ButtonSingle21.MouseClick, ButtonSingle45.MouseClick, ButtonSingle69.MouseClick
        Try
            Dim numero As String
            If sender Is ButtonSingle21 Then
                numero = TextBoxDACstart.Text
            ElseIf sender Is ButtonSingle45 Then
                numero = TextBoxDACmiddle.Text
            Else
                numero = TextBoxDACend.Text
            End If
            ' The trailing byte is 0 when CheckBox2052 is checked and 1 otherwise.
            InviaNotPassthrough(ChrW(Convert.ToInt16(numero) And &HFF) & ChrW(Convert.ToInt16(numero) >> 8 And &HFF) _
                                & ChrW(If(CheckBox2052.Checked, 0, 1)), "C")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ButtonSend_Click(sender As Object, e As EventArgs) Handles ButtonSend.Click
        FormRX.Show()
        ' The flag is cleared first so that an earlier timeout does not end this exchange at once.
        Semaforo_ErroreUSB = False
        InviaPassthrough(TextBoxSend.Text)
        TextBoxRx.Text = risposta
        FormRX.TextBoxRX.AppendText(risposta)
        ' Label1 counts the sends; += on its text works because VB converts the text to a number
        ' before adding.
        FormRX.Label1.Text += 1
    End Sub

    Private Sub ButtonFILE_Click(sender As Object, e As EventArgs) Handles ButtonFILE.Click
        OpenFileDialog1.Filter = "Elenco comandi *.txt|*.txt"
        OpenFileDialog1.FileName = "*.txt"
        If (OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            TextBoxFile.Text = OpenFileDialog1.FileName
            ' The path is saved in the settings so ButtonSendFile_Click reads it, in this session
            ' and later ones.
            My.Settings.DM204_FILE = TextBoxFile.Text
            My.Settings.Save()
        End If
    End Sub

    ''' <summary>
    ''' Sends the picked file's commands, row by row until "#END", each after a Yes. The DM204 reaches its
    ''' modulator through the USB passthrough, so the port rows ("#baud#port") are passed over.
    ''' </summary>
    Private Sub ButtonSendFile_Click(sender As Object, e As EventArgs) Handles ButtonSendFile.Click
        If TextBoxFile.Text = "" Or My.Settings.DM204_FILE = "" Then Exit Sub
        ' Rows are split on CR only, so each row after the first may start with the LF of a CRLF
        ' pair, which TrimStart removes below.
        Dim Rows() As String = Split(IO.File.ReadAllText(My.Settings.DM204_FILE), vbCr)
        Dim errors As Boolean = False
        ' n is a shared counter, not a local.
        n = 0
        While Rows(n).Contains("#END") = False And errors = False
            ' A row containing "#" still appears in the prompt but is never sent, whatever the
            ' answer.
            If MsgBox(Rows(n) & "?", vbYesNo, "") = MsgBoxResult.Yes And Rows(n).Contains("#") = False Then
                Semaforo_ErroreUSB = False
                TimerTimeout.Start()
                InviaPassthrough(Rows(n).TrimStart(vbLf))
                TimerTimeout.Stop()
                TextBoxRx.Text = risposta
                ' A timeout stops the loop after this row, while answering No only skips the row.
                If Semaforo_ErroreUSB Then
                    MsgBox("NESSUNA RISPOSTA")
                    errors = True
                End If
            End If
            n += 1
        End While
    End Sub
#End Region

End Class
