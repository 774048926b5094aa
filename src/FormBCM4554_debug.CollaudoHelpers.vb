' Parses instrument readings, rebuilds attenuator tables by linear interpolation, loads a binary
' configuration and sends it through FormBCM4554_Main, and exchanges PWM data with the
' microcontroller over USB. It also steps PWM or attenuation values from buttons, builds and
' prints barcode strings, and stores file paths picked in dialogs in My.Settings. Both USB
' requests follow the same pattern: fill toWrite, set AttendiRiposta_uC, call Write2USB, then pump
' DoEvents until the flag drops or DeviceConnesso turns false. buffer_ATTENUATORI is shared state:
' RICALIBRA_VALORI rewrites whole blocks of it, and the PWM step buttons write single entries.
' Each settings change made here is saved at once.
Imports System.IO
Imports System.IO.Ports
Imports LEM_Controls.LEM_Instruments
Imports System.Math

Partial Public Class FormBCM4554_debug
    Inherits Form

    ''' <summary>
    ''' Turns an instrument reply in mantissa-E-exponent form into a number rounded to one decimal,
    ''' choosing the parse by instrument kind and by the identity string held in idSpectrum or
    ''' idNetwork. For example, "1.5E+01" gives mantissa 1.5 and exponent 1, so the result is 15.0.
    ''' A kind that is neither "SPECTRUM" nor "NETWORK", or an unhandled network identity, falls off
    ''' the end and returns 0.
    ''' </summary>
    Function CalcolaMisura(stringa As String, strumento As String) As Decimal
        If strumento = "SPECTRUM" Then
            If idSpectrum.Contains("Agilent") Or idSpectrum.Contains("Keysight") Then
                Try
                    Dim mantissa, Esponente As Decimal
                    ' The point is swapped for a comma before the implicit String-to-Decimal
                    ' conversion, which follows the current culture.
                    mantissa = stringa.Substring(0, stringa.IndexOf("E")).Replace(".", ",")
                    ' The exponent is everything after the first "E", sign included, such as "+01"
                    ' or "-03".
                    Esponente = stringa.Substring(stringa.IndexOf("E") + 1, stringa.Length - stringa.IndexOf("E") - 1)
                    Return Round(mantissa * (10 ^ Esponente), 1)
                Catch ex As Exception
                    MsgBox(stringa)
                    ' Nothing for a Decimal return is 0, so callers cannot tell a failed parse
                    ' from a reading of zero.
                    Return Nothing
                End Try
            ElseIf idSpectrum.Contains("Siglent") Then
                Try
                    Dim mantissa, Esponente As Decimal
                    mantissa = stringa.Substring(0, stringa.IndexOf("E")).Replace(".", ",")
                    Esponente = stringa.Substring(stringa.IndexOf("E") + 1, stringa.Length - stringa.IndexOf("E") - 1)
                    ' Same parse as the first identity branch, with a constant 109 added after
                    ' rounding.
                    Return Round(mantissa * (10 ^ Esponente), 1) + 109
                Catch ex As Exception
                    MsgBox(stringa)
                    Return Nothing
                End Try
            Else
                MsgBox("NON GESTITO" & vbCrLf & stringa)
                Return Nothing
            End If
        ElseIf strumento = "NETWORK" Then
            If idNetwork.Contains("Agilent") Or idNetwork.Contains("Keysight") Then
                ' This branch has no Try, so a malformed reply raises to the caller instead of
                ' showing a message box.
                Dim mantissa, Esponente As Decimal
                Dim idx_e, idx_punto As UInt16
                idx_e = stringa.IndexOf("E")
                ' The position of the first comma bounds the exponent, because the reply holds
                ' more than one value separated by commas.
                idx_punto = stringa.IndexOf(",")
                mantissa = stringa.Substring(0, idx_e).Replace(".", ",")
                Esponente = stringa.Substring(idx_e + 1, (idx_punto - idx_e))
                Return Round(mantissa * (10 ^ Esponente), 1)
            Else
                MsgBox("NON GESTITO" & vbCrLf & stringa)
            End If
        End If
    End Function
    ''' <summary>
    ''' For each block flagged true (u1 through slope map to blocks 0 through 8, each 31 entries
    ''' long), keeps the anchor entries at offsets 2, 6, 11, 16, 21, 26 and 31 and refills the
    ''' entries between them on a straight line. Returns True on success. On any exception it
    ''' restores the whole buffer from the snapshot and returns False, so a partial rewrite is never
    ''' left behind.
    ''' </summary>
    Function RICALIBRA_VALORI(u1 As Boolean, u2 As Boolean, u3 As Boolean, u4 As Boolean, bi As Boolean, biii As Boolean, aux As Boolean, out As Boolean, slope As Boolean)
        ' The snapshot is taken before any change so the Catch block can undo every block already
        ' rewritten.
        Dim buffer_old(0 To buffer_ATTENUATORI.Length) As UInt16
        Dim x, y, delta As UInt16
        Dim ii, kk, jj As Byte
        For x = 0 To buffer_ATTENUATORI.Length - 1
            buffer_old(x) = buffer_ATTENUATORI(x)
        Next
        ' abc has ten slots, but only indices 0 to 8 are read by the loop.
        Dim abc(0 To 9) As Boolean
        abc(0) = u1 : abc(1) = u2 : abc(2) = u3 : abc(3) = u4
        abc(4) = bi : abc(5) = biii : abc(6) = aux : abc(7) = out : abc(8) = slope
        Try
            For kk = 0 To 8
                If abc(kk) Then
                    x = buffer_ATTENUATORI(31 * kk + 2)
                    y = buffer_ATTENUATORI(31 * kk + 6)
                    ' x and y are UInt16, so x - y throws an overflow when an anchor rises (y >
                    ' x), and the Catch then rolls back. Round uses banker's rounding: with x=100
                    ' and y=90, 10/4 = 2.5 rounds to 2, giving 98, 96, 94.
                    delta = Round((x - y) / 4)
                    For jj = 0 To 2
                        ' This fills offsets 3, 4 and 5, the three entries between anchors 2 and
                        ' 6, in quarter steps.
                        buffer_ATTENUATORI(31 * kk + 3 + jj) = x - (jj + 1) * delta
                    Next
                    ' Five segments of five entries each. Segment ii runs from anchor 6+5*ii to
                    ' anchor 11+5*ii, so the last one ends at offset 31, the first entry of the
                    ' next block.
                    For ii = 0 To 4
                        x = buffer_ATTENUATORI(31 * kk + 6 + ii * 5)
                        y = buffer_ATTENUATORI(31 * kk + 11 + ii * 5)
                        ' For example, with x=200 and y=150, delta = 10 and the four entries
                        ' between become 190, 180, 170 and 160.
                        delta = Round((x - y) / 5)
                        For jj = 0 To 3
                            buffer_ATTENUATORI(31 * kk + ii * 5 + 7 + jj) = x - (jj + 1) * delta
                        Next
                    Next
                End If
            Next
        Catch ex As Exception
            For x = 0 To buffer_ATTENUATORI.Length - 1
                buffer_ATTENUATORI(x) = buffer_old(x)
            Next
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Loads a binary config from CFG_COLLAUDO under the startup folder and writes it to the
    ''' device. Any failure, including a failed write, shows the error message.
    ''' </summary>
    Sub LOAD_DSP_CONFIG(nomefile As String)
        Try
            Dim filename1, filename2 As String
            Dim idx As UInt16
            ' The file is expected in the CFG_COLLAUDO folder under the application folder, and
            ' the full path is echoed to TextBoxTesto.
            filename1 = Application.StartupPath.ToString
            filename1 = filename1 & "\CFG_COLLAUDO\"
            filename1 = filename1 & nomefile
            TextBoxTesto.AppendText((vbCrLf & filename1))
            With FormBCM4554_Main
                ' The file is parsed into BCM_CONFIG, then serialised back to bytes. The write
                ' uses that byte buffer and the structure length, so the order of these three
                ' calls matters.
                .FROM_FILEBIN_TO_STRUCT(filename1, False, .BCM_CONFIG)
                .bBuffer_BCM4554 = .BCM_CONFIG.FromStruct2Bytes
                .Write_CFG_To_BCM4554(.bBuffer_BCM4554, .BCM_CONFIG.GetLenght, True)
                If CheckBoxXML.Checked Then
                    filename2 = filename1
                    ' The XML copy uses the same path with its extension replaced: "cfg.bin"
                    ' becomes "cfg.XML". A name with no dot makes LastIndexOf return -1, which
                    ' cannot be stored in a UInt16, so the Catch reports it.
                    idx = filename2.LastIndexOf(".")
                    filename2 = filename2.Substring(0, idx) & ".XML"
                    ' An existing XML file is never overwritten.
                    If Not File.Exists(filename2) Then
                        .FROM_STRUCT_TO_FILEXML(.BCM_CONFIG, filename2)
                    End If
                End If
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "")
        End Try
    End Sub
    ''' <summary>
    ''' Ends a test run: closes the instrument connections if instruments are in use, plays the end
    ''' sound if one is set, resets the test mask, and shows the elapsed time since DataInizio.
    ''' </summary>
    Sub FINE_COLLAUDO()
        If CheckBoxStrumento.Checked Then
            ' Each connection is closed in its own Try so that one failing or unopened connection
            ' does not stop the others from closing.
            Try
                ConnessioneNetwork.IO.Close()
            Catch ex As Exception
            End Try
            Try
                ConnessioneField.IO.Close()
            Catch ex As Exception
            End Try
            Try
                ConnessioneSpectrum.IO.Close()
            Catch ex As Exception
            End Try
        End If

        ' "NULL" is treated like an empty setting, meaning no end sound.
        If CheckBoxAudio.Checked And (My.Settings.COLL_AUDIO_END <> "") And (My.Settings.COLL_AUDIO_END <> "NULL") Then
            My.Computer.Audio.Play(My.Settings.COLL_AUDIO_END, AudioPlayMode.Background)
        End If
        AzzeraMascheraCollaudo()
        DataFine = DateTime.Now
        TempoTrascorso = (DataFine - DataInizio)
        ' Only the Hours, Minutes and Seconds components are shown, so whole days of a run longer
        ' than 24 hours are not displayed.
        TextBoxTesto.Text = "TEMPO COLLAUDO: " & CStr(TempoTrascorso.Hours) & "h " & CStr(TempoTrascorso.Minutes) & "m " & CStr(TempoTrascorso.Seconds) & "s"

    End Sub
    Private Sub ButtonStop_Click(sender As System.Object, e As System.EventArgs) Handles ButtonStop.Click
        AzzeraMascheraCollaudo()
    End Sub
    Private Sub ButtonAudioStep_Click(sender As Object, e As EventArgs) Handles ButtonAudioStep.Click
        Dim filename As String
        filename = Application.StartupPath.ToString
        OpenFileDialog1.InitialDirectory = filename
        OpenFileDialog1.Filter = "AUDIO *.*|*.*"
        OpenFileDialog1.FileName = "*.*"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            filename = OpenFileDialog1.FileName
            TextBoxAudioStep.Text = filename
            My.Settings.COLL_AUDIO_STEP = filename
            My.Settings.Save()
        End If
    End Sub
    Private Sub ButtonAudioEnd_Click(sender As Object, e As EventArgs) Handles ButtonAudioEnd.Click
        Dim filename As String
        filename = Application.StartupPath.ToString
        OpenFileDialog1.InitialDirectory = filename
        OpenFileDialog1.Filter = "AUDIO *.*|*.*"
        OpenFileDialog1.FileName = "*.*"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            filename = OpenFileDialog1.FileName
            TextBoxAudioEnd.Text = filename
            My.Settings.COLL_AUDIO_END = filename
            My.Settings.Save()
        End If
    End Sub
    Private Sub ButtonRiTX_Click(sender As Object, e As EventArgs) Handles ButtonRiTX.Click
        ' Repeats the step last saved in passo_salvato.
        COLLAUDA(passo_salvato)
    End Sub
    Private Sub TrackBarColl_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TrackBarColl.MouseUp
        ' The step runs on MouseUp, not on ValueChanged, so dragging the slider only updates the
        ' label until the mouse is released.
        COLLAUDA(TrackBarColl.Value)
    End Sub
    Private Sub TrackBarColl_ValueChanged(sender As Object, e As System.EventArgs) Handles TrackBarColl.ValueChanged
        TextBoxStep.Text = TrackBarColl.Value & "/" & TrackBarColl.Maximum
    End Sub
    Private Sub ButtonIndietro_Click(sender As Object, e As EventArgs) Handles ButtonIndietro.Click
        ' The guard checks the slider position, while the step executed is passo_salvato minus
        ' one.
        If TrackBarColl.Value > TrackBarColl.Minimum Then
            passo_salvato -= 1
            COLLAUDA(passo_salvato)
        End If
    End Sub
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles ButtonFLASH.Click, ButtonFLASH2.Click
        If (My.Settings.BATCH_FLASHCAT <> "") Then
            ' Wait=True blocks this form until the batch process exits.
            Shell(My.Settings.BATCH_FLASHCAT, AppWinStyle.NormalFocus, True)
        Else
            MsgBox("FILE NON PRESENTE")
        End If
    End Sub
    Private Sub ButtonPIC_Click(sender As Object, e As EventArgs) Handles ButtonPIC.Click, ButtonPIC2.Click
        If (My.Settings.BATCH_PICKIT <> "") Then
            Shell(My.Settings.BATCH_PICKIT, AppWinStyle.NormalFocus, True)
        Else
            MsgBox("FILE NON PRESENTE")
        End If
    End Sub
    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles ButtonFILEflash.Click
        Dim filename As String
        filename = Application.StartupPath.ToString
        OpenFileDialog1.InitialDirectory = filename
        OpenFileDialog1.Filter = "BATCH FLASHCAT *.*|*.*"
        OpenFileDialog1.FileName = "*.*"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            filename = OpenFileDialog1.FileName
            TextBoxFileFlash.Text = filename
            My.Settings.BATCH_FLASHCAT = filename
            My.Settings.Save()
        End If
    End Sub
    Private Sub ButtonFILEpic_Click(sender As Object, e As EventArgs) Handles ButtonFILEpic.Click
        Dim filename As String
        filename = Application.StartupPath.ToString
        OpenFileDialog1.InitialDirectory = filename
        OpenFileDialog1.Filter = "BATCH PICKIT *.*|*.*"
        OpenFileDialog1.FileName = "*.*"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            filename = OpenFileDialog1.FileName
            TextBoxFilePic.Text = filename
            My.Settings.BATCH_PICKIT = filename
            My.Settings.Save()
        End If
    End Sub
    ''' <summary>
    ''' Steps either the PWM divider (TextBoxDIV) or the preattenuator (TextBoxATTEN) by 1, 2 or 5,
    ''' depending on semaforoPWMorATTEN. The new value is accepted only if it lies strictly above
    ''' inizio and at or below fine: 1 to 1000 for PWM, -24 to 0 dB for attenuation.
    ''' </summary>
    Private Sub ButtonP_Click(sender As Object, e As EventArgs) Handles ButtonP.Click, ButtonP5.Click, ButtonP3.Click, ButtonM.Click, ButtonM5.Click, ButtonM3.Click
        Dim segno, num, val, inizio, fine As Int16
        Dim val_atten As Int16
        Dim char_atten() As Char = {"B", "d"}
        If Not semaforoPWMorATTEN Then
            inizio = 0 : fine = 1000
            val = TextBoxDIV.Text
        Else
            inizio = -25 : fine = 0
            ' Trim removes the 'B' and 'd' characters from both ends, so "-10dB" becomes "-10".
            val = (TextBoxATTEN.Text.Trim(char_atten))
        End If

        If sender Is ButtonP Or sender Is ButtonM Then
            num = 1
        ElseIf sender Is ButtonP3 Or sender Is ButtonM3 Then
            ' The "3" buttons step by 2, not 3.
            num = 2
        ElseIf sender Is ButtonP5 Or sender Is ButtonM5 Then
            num = 5
        End If
        If sender Is ButtonP Or sender Is ButtonP5 Or sender Is ButtonP3 Then
            segno = 1
        ElseIf sender Is ButtonM Or sender Is ButtonM5 Or sender Is ButtonM3 Then
            segno = -1
        End If
        ' For example, PWM at 998 with +5 gives 1003, which is above 1000, so only the
        ' out-of-range message is shown.
        If (val + segno * num > inizio) And (val + segno * num <= fine) Then
            If Not semaforoPWMorATTEN Then
                ' With a numeric operand, "+" converts the text to a number and adds, rather than
                ' concatenating.
                TextBoxDIV.Text = TextBoxDIV.Text + segno * num
                SET_PWM(testo_collaudo_split2(3), Convert.ToUInt16(TextBoxDIV.Text), "FALSE")
                ' The new divider is stored at the offset of the block named in
                ' testo_collaudo_split2(3), plus the index in testo_collaudo_split2(4), so the
                ' table keeps the value just sent.
                buffer_ATTENUATORI(ElencoOffset(testo_collaudo_split2(3)) + testo_collaudo_split2(4)) = TextBoxDIV.Text
            Else
                val_atten = Convert.ToInt16(TextBoxATTEN.Text.Trim(char_atten))
                val_atten = val_atten + segno * num
                TextBoxATTEN.Text = CStr(val_atten) & "dB"
                ' The box shows a negative dB value, but SET_PREATTEN receives its magnitude:
                ' -15dB is sent as 15.
                val_atten = Abs(val_atten)
                SET_PREATTEN(val_atten)
            End If
        Else
            MsgBox("VALORE FUORI RANGE")
        End If
    End Sub
    Private Sub ButtonFilePWM_Click(sender As Object, e As EventArgs) Handles ButtonFilePWM.Click
        Dim filename As String
        filename = Application.StartupPath.ToString
        OpenFileDialog1.InitialDirectory = filename
        OpenFileDialog1.Filter = "PWM *.*|*.*"
        OpenFileDialog1.FileName = "*.*"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            filename = OpenFileDialog1.FileName
            TextBoxFilePWM.Text = filename
            My.Settings.FILE_COLL_PWM = filename
            My.Settings.Save()
        End If
    End Sub
    Private Sub ButtonReadPWM_Click(sender As Object, e As EventArgs) Handles ButtonReadPWM.Click
        Dim TOTAL_BYTES As UInt16
        Dim INDIRIZZO As UInt32
        Try

            ' Reads 320 bytes starting at address &H7E000 from the device. Reply packets are
            ' counted into FormBCM4554_Main through n64_BCM4554, cont_BCM4554 and
            ' SemaforoRD_BCM4554.
            INDIRIZZO = &H7E000
            TOTAL_BYTES = 320

            If DeviceConnesso Then
                toWrite(0) = 0 : toWrite(1) = &H40 : toWrite(2) = &H4
                toWrite(3) = 6 : toWrite(4) = 0 'ENDPOINT6 su EZUSB      
                ' The address goes into bytes 5 to 8, least significant byte first: &H7E000
                ' becomes &H00, &HE0, &H07, &H00.
                toWrite(5) = INDIRIZZO And &HFF
                toWrite(6) = (INDIRIZZO And &HFF00&) >> 8
                toWrite(7) = (INDIRIZZO And &HFF0000&) >> 16
                toWrite(8) = (INDIRIZZO And &HFF000000) >> 24
                ' The length sent is the byte count plus 4, least significant byte first: 324 =
                ' &H144 gives &H44 then &H01.
                toWrite(9) = (TOTAL_BYTES + 4) And &HFF
                toWrite(10) = ((TOTAL_BYTES + 4) And &HFF00) >> 8

                With FormBCM4554_Main
                    ' Ceiling(320 / 64) = 5 packets of 64 bytes are expected.
                    .n64_BCM4554 = Math.Ceiling(TOTAL_BYTES / 64)
                    .cont_BCM4554 = 0
                    .SemaforoRD_BCM4554 = True
                End With
                AttendiRiposta_uC = True
                Write2USB(FormBCM4554_Main.local_PID_USB)
                ' The loop keeps the UI responsive while waiting. It ends when AttendiRiposta_uC
                ' is cleared or the device disconnects.
                While AttendiRiposta_uC = True AndAlso DeviceConnesso
                    Application.DoEvents()
                End While
                FormBCM4554_Main.bBuffer_BCM4554 = FormBCM4554_Main.bBuffer_BCM4554
            Else
                MsgBox(TestoLingua.T_DISCONNECTED, MsgBoxStyle.Exclamation, "")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "")
        End Try

    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles ButtonStorico.Click
        Dim filename As String
        filename = Application.StartupPath.ToString
        OpenFileDialog1.InitialDirectory = filename
        OpenFileDialog1.Filter = "Storico *.*|*.*"
        OpenFileDialog1.FileName = "*.*"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            filename = OpenFileDialog1.FileName
            TextBoxStorico.Text = filename
            My.Settings.FILE_COLL_STORICO = filename
            My.Settings.Save()
        End If
    End Sub
    Private Sub FormBCM4554_debug_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Dim streamwrite As StreamWriter
        Dim vecchioD As DateTime
        ' On close, appends StringaStorico to the history file, but only when a history path is
        ' set and semaforoStorico is true.
        If My.Settings.FILE_COLL_STORICO <> "" And semaforoStorico = True Then
            streamwrite = My.Computer.FileSystem.OpenTextFileWriter(My.Settings.FILE_COLL_STORICO, True)
            streamwrite.WriteLine(StringaStorico)
            streamwrite.Close()
            vecchioD = IO.File.GetCreationTime(My.Settings.FILE_COLL_STORICO)
            DataFine = DateTime.Now
            ' Age is measured from the file's creation time, so appending does not reset it. Past
            ' 60 days the user is warned to start a new file.
            TempoTrascorso = (DataFine - vecchioD)
            If (TempoTrascorso.Days > 60) Then
                MsgBox("ATTENZIONE. IL FILE DELLO STORICO SAREBBE DA CAMBIARE PERCHE' HA PIU' DI DUE MESI.")
            End If
        End If
    End Sub
    Private Sub ButtonStampaBarcode_Click(sender As Object, e As EventArgs) Handles ButtonStampaBarcode.Click
        If CheckBoxBarcode.Checked Then
            CONCATENA_BARCODE_E_STAMPA()
        Else
            MsgBox("STAMPA NON ABILITATA")
        End If
    End Sub
    Sub CONCATENA_BARCODE_E_STAMPA()
        ' BARCODE1 is model, bench, serial and date joined with no separator. BARCODE2 is
        ' BARCODE1, a dash, then tester, hardware, firmware and dummy fields.
        Dim BARCODE1 As String = TextBoxBC_modello.Text & TextBoxBC_banco.Text & TextBoxBC_serial.Text & TextBoxBC_data.Text
        Dim BARCODE2 As String = BARCODE1 & "-" & TextBoxBC_collaudatore.Text & TextBoxBC_hw.Text & TextBoxBC_fw.Text & TextBoxBC_dummy.Text

        ' The three trailing Convert.ToInt16 calls throw on non-numeric text. There is no Try
        ' here, so the exception goes to the caller.
        STAMPA_BARCODE(TextBoxPrinterAddress.Text, NumericUpDownNstampe.Value, TextBoxPrinterOffsetY.Text, TextBoxPrinterOffsetX.Text, BARCODE1,
                    TextBoxOffsetBCx.Text, TextBoxTick.Text, TextBoxNarrow.Text, TextBoxHeight.Text, TextBoxX.Text, TextBoxY.Text, BARCODE2, TextBoxFont.Text, TextBoxOffsetTextx.Text, TextBoxTestoHeight.Text, TextBoxTestoX.Text, TextBoxTestoY.Text,
                    True, CheckBoxCode.Checked, CheckBoxText.Checked, Convert.ToInt16(TextBoxAdditionalX.Text), Convert.ToInt16(TextBoxAdditionalY.Text), Convert.ToInt16(TextBoxAdditionalH.Text))
    End Sub
    Private Sub Button4_Click_1(sender As Object, e As EventArgs) Handles ButtonLoadPrinter.Click
        Dim filename As String
        filename = Application.StartupPath.ToString
        OpenFileDialog1.InitialDirectory = filename
        OpenFileDialog1.Filter = "Config Printer *.*|*.*"
        OpenFileDialog1.FileName = "*.*"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            filename = OpenFileDialog1.FileName
            TextBoxPrinter.Text = filename
            My.Settings.FILE_COLL_PRINTER = filename
            My.Settings.Save()
        End If
    End Sub
    Private Sub TextBoxDATA_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxDATA.TextChanged
        TextBoxBC_data.Text = TextBoxDATA.Text
    End Sub
    Private Sub TextBoxNserie_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxNserie.TextChanged
        ' The serial is padded to five digits: "42" becomes "00042".
        TextBoxBC_serial.Text = TextBoxNserie.Text.PadLeft(5, "0")
    End Sub
    Private Sub TextBoxHW_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxHW.TextChanged
        ' Dots are removed for the barcode: "1.2" becomes "12".
        TextBoxBC_hw.Text = TextBoxHW.Text.Replace(".", "")
    End Sub
    Private Sub TextBoxFW_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxFW.TextChanged
        TextBoxBC_fw.Text = TextBoxFW.Text.Replace(".", "")
    End Sub
    Private Sub TextBox34_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxDummy.TextChanged
        TextBoxBC_dummy.Text = TextBoxDummy.Text
    End Sub
    Private Sub ComboBoxMODELLO_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxMODELLO.SelectedIndexChanged
        Dim idx As UInt16
        ' The code is the two characters after the first "[" in the item text: "NAME [AB]" gives
        ' "AB". An item with no "[" makes IndexOf return -1, which cannot be stored in a UInt16,
        ' so the assignment throws.
        idx = ComboBoxMODELLO.SelectedItem.ToString.IndexOf("[")
        TextBoxBC_modello.Text = ComboBoxMODELLO.SelectedItem.ToString.Substring(idx + 1, 2)
    End Sub
    Private Sub ComboBoxCOLLAUDATORE_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxCOLLAUDATORE.SelectedIndexChanged
        Dim idx As UInt16
        idx = ComboBoxCOLLAUDATORE.SelectedItem.ToString.IndexOf("[")
        ' The tester code and the bench code below take only one character after "[".
        TextBoxBC_collaudatore.Text = ComboBoxCOLLAUDATORE.SelectedItem.ToString.Substring(idx + 1, 1)
    End Sub
    Private Sub ComboBoxBANCO_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxBANCO.SelectedIndexChanged
        Dim idx As UInt16
        idx = ComboBoxBANCO.SelectedItem.ToString.IndexOf("[")
        TextBoxBC_banco.Text = ComboBoxBANCO.SelectedItem.ToString.Substring(idx + 1, 1)
    End Sub
    Private Sub TimerCAL_Tick(sender As Object, e As EventArgs) Handles TimerCAL.Tick
        ' The handler only clears the flag and does not stop TimerCAL.
        semaforoCAL = False 'NEGLI STEP DI CALIBRAZIONE
    End Sub
    Private Sub ButtonAudioStepStop_Click(sender As Object, e As EventArgs) Handles ButtonAudioStepStop.Click
        Dim filename As String
        filename = Application.StartupPath.ToString
        OpenFileDialog1.InitialDirectory = filename
        OpenFileDialog1.Filter = "AUDIO *.*|*.*"
        OpenFileDialog1.FileName = "*.*"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            filename = OpenFileDialog1.FileName
            TextBoxAudioStepStop.Text = filename
            My.Settings.COLL_AUDIO_STEPSTOP = filename
            My.Settings.Save()
        End If
    End Sub
    Private Sub Button3_Click_1(sender As Object, e As EventArgs) Handles ButtonPWMuc.Click
        PWM_to_uC()
    End Sub
    ''' <summary>
    ''' Sends a PWM setting to the microcontroller: byte 3 is the NumericUpDownPWM value, byte 4 is
    ''' 1 when ComboBoxPWM contains "TRUE", and byte 5 is the PWM value. After the reply arrives,
    ''' BytesUSB is called.
    ''' </summary>
    Public Sub PWM_to_uC()
        Try
            ' When the device is not connected, nothing is sent and no message is shown, unlike
            ' ButtonReadPWM_Click.
            If DeviceConnesso Then
                toWrite(0) = 0 : toWrite(1) = &H40
                toWrite(2) = &H21 : toWrite(3) = NumericUpDownPWM.Value

                If ComboBoxPWM.Text.Contains("TRUE") Then
                    toWrite(4) = 1
                Else
                    toWrite(4) = 0
                End If

                ' TextBoxPWM must hold a value from 0 to 255. Otherwise Convert throws before
                ' Write2USB, the Catch shows the error, and nothing is sent.
                toWrite(5) = Convert.ToByte(TextBoxPWM.Text)

                AttendiRiposta_uC = True
                Write2USB(FormBCM4554_Main.local_PID_USB)
                ' BytesUSB runs only after this wait ends. If the device disconnects, the wait
                ' also ends and BytesUSB still runs.
                While AttendiRiposta_uC AndAlso DeviceConnesso
                    Application.DoEvents()
                End While
                BytesUSB()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "")
        End Try
    End Sub

End Class
