' Handles one configuration tab of a form that configures a device over USB. Control events fill
' in dependent fields: resolution text, channel frequency, bandwidth, and default ONID/NID per
' region. The write button first sends a binary "W" packet built by ScriviCFGsuUSB. It then
' snapshots that packet into toWriteCopy and reuses toWrite as a buffer for text commands built by
' IMPOSTA_VALORI_FLEX, so ScriviCFGsuUSB must run first. Each send sets SemaforoADV before
' Write_to_USB and pumps messages until the flag is cleared outside these methods.
Imports Newtonsoft
Imports System.IO.Ports
Partial Public Class FormDM200_Main
    Inherits System.Windows.Forms.Form

#Region "TAB 1"

#Region "TAB-1, PARAMETRI SCHEDA 1 "

    ''' <summary>
    ''' Runs only when connected. It builds an "N" packet holding a correction byte, a polarity
    ''' byte, the six-character serial and a two-byte value derived from the serial, then sends it.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If ConnectedDM200V01 = True Then
            nSerieValido = False
            FormDM200_NSERIE.Show()
            ' Pumps messages until the serial form is hidden; nSerieValido is cleared just before,
            ' so only a value set while that form is open lets the send go ahead.
            While FormDM200_NSERIE.Visible = True
                Application.DoEvents()
            End While
            If nSerieValido = True Then
                Dim w As String = My.Settings.NSERIE_DM

                toWrite(0) = 0 'protocollo seriale
                toWrite(1) = &H4E 'comando "N"

                Try
                    ' Convert.ToByte throws for non-numeric text or values outside 0..255; the
                    ' catch shows a message and leaves before anything is sent.
                    toWrite(54) = Convert.ToByte(TextBoxCorrez.Text)
                    If RadioButtonP.Checked Then
                        toWrite(55) = 0
                    Else
                        toWrite(55) = 1
                    End If
                Catch ex As Exception
                    MsgBox("Correzione non valida")
                    Exit Sub
                End Try

                'INSERIMENTO N. SERIE
                For k = 0 To 5
                    ' Each character is stored as its character code, e.g. "123" pads to "000123"
                    ' and gives 48,48,48,49,50,51; a serial longer than six characters contributes
                    ' only its first six.
                    toWrite(58 + k) = Convert.ToByte(My.Settings.NSERIE_DM.PadLeft(6, "0")(k))
                Next

                '.........................
                'PASSWORD
                '.........................

                PasswordSblocco = Math.Sin(w)
                PasswordSblocco = PasswordSblocco * 1000
                PasswordSblocco = Math.Round(Convert.ToDecimal(PasswordSblocco), 0)

                'Grezzo:
                PasswordSblocco = Math.Abs(Math.Round(Math.Sin(w) * 1000, 0))

                'Raffinato: posso avere valori < 0 e > 999 e devo correggere

                If PasswordSblocco > 999 Or PasswordSblocco < 1 Then PasswordSblocco = 555
                ' After the range check the value is 1..999, so the high byte is 0..3; e.g. 841
                ' gives 841>>8 = 3 and low byte 841 - 768 = 73.
                toWrite(52) = Convert.ToByte(PasswordSblocco >> 8)
                toWrite(53) = Convert.ToByte(PasswordSblocco - (toWrite(52) * 256))

                ' The flag is raised before the write so the loop below waits for the send to be
                ' acknowledged by whatever clears it.
                SemaforoADV = True
                Write_to_USB()
                While SemaforoADV = True
                    Application.DoEvents()
                End While
            End If
        End If

    End Sub

    ''' <summary>
    ''' Shared by both combos so the text updates when either changes; frame index 0 selects the
    ''' 576-line set, any other index the 480-line set, and an index outside 0..5 leaves the text as
    ''' it was.
    ''' </summary>
    Private Sub ComboBoxVR_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxVR.SelectedIndexChanged, ComboBoxFrame1.SelectedIndexChanged

        If ComboBoxFrame1.SelectedIndex = 0 Then
            Select Case ComboBoxVR.SelectedIndex
                Case 0 : TextBoxRES.Text = "720x576"
                Case 1 : TextBoxRES.Text = "360x576"
                Case 2 : TextBoxRES.Text = "352x288"
                Case 3 : TextBoxRES.Text = "176x144"
                Case 4 : TextBoxRES.Text = "480x576"
                Case 5 : TextBoxRES.Text = "544x576"
            End Select
        Else
            Select Case ComboBoxVR.SelectedIndex
                Case 0 : TextBoxRES.Text = "720x480"
                Case 1 : TextBoxRES.Text = "360x480"
                Case 2 : TextBoxRES.Text = "352x240"
                Case 3 : TextBoxRES.Text = "176x120"
                Case 4 : TextBoxRES.Text = "480x480"
                Case 5 : TextBoxRES.Text = "544x480"
            End Select
        End If

    End Sub

    Private Sub NumericUpDown1_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDownLCN.ValueChanged
        TextBoxTSID.Text = NumericUpDownLCN.Value
    End Sub

    Private Sub RadioButtonIT_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonIT.CheckedChanged, RadioButtonEN.CheckedChanged, RadioButtonAU.CheckedChanged, RadioButtonFR.CheckedChanged
        ' In both lists the first eight entries are the VHF channels and UHF starts at index 8,
        ' which is the split ComboBoxCHout_SelectedIndexChanged and ScriviCFGsuUSB rely on.
        Dim itemList8 = New Object(56) {"E05", "E06", "E07", "E08", "E09", "E10", "E11", "E12", "E21", "E22", "E23", "E24", "E25", "E26", "E27", "E28", "E29", "E30", "E31", "E32", "E33", "E34", "E35", "E36", "E37", "E38", "E39", "E40", "E41", "E42", "E43", "E44", "E45", "E46", "E47", "E48", "E49", "E50", "E51", "E52", "E53", "E54", "E55", "E56", "E57", "E58", "E59", "E60", "E61", "E62", "E63", "E64", "E65", "E66", "E67", "E68", "E69"}
        Dim itemList7 = New Object(62) {"CH6(E05)", "CH7(E06)", "CH8(E07)", "CH9(E08)", "CH9a(E09)", "CH10d(E10)", "CH11d(E11)", "CH12(E12)", "CH21", "CH22", "CH23", "CH24", "CH25", "CH26", "CH27", "CH28", "CH29", "CH30", "CH31", "CH32", "CH33", "CH34", "CH35", "CH36", "CH37", "CH38", "CH39", "CH40", "CH41", "CH42", "CH43", "CH44", "CH45", "CH46", "CH47", "CH48", "CH49", "CH50", "CH51", "CH52", "CH53", "CH54", "CH55", "CH56", "CH57", "CH58", "CH59", "CH60", "CH61", "CH62", "CH63", "CH64", "CH65", "CH66", "CH67", "CH68", "CH69", "CH70", "CH71", "CH72", "CH73", "CH74", "CH75"}
        ' The selection is saved before Clear so it can be restored on the new list.
        Dim index As Byte = ComboBoxCHout.SelectedIndex
        ComboBoxCHout.Items.Clear()
        ' AU switches to the 7 MHz list and bandwidth; every other region uses the 8 MHz list, and
        ' FR sets ONID and NID to the same value.
        If RadioButtonAU.Checked = True Then
            TextBoxONID.Text = "10"
            TextBoxNID.Text = "100"
            ComboBoxCHout.Items.AddRange(itemList7)
            ComboBoxBW.SelectedItem = "7 MHz"
        Else
            ComboBoxCHout.Items.AddRange(itemList8)
            ComboBoxBW.SelectedItem = "8 MHz"
            If RadioButtonIT.Checked = True Then
                TextBoxONID.Text = "8572"
                TextBoxNID.Text = "12289"
            End If
            If RadioButtonEN.Checked = True Then
                TextBoxONID.Text = "9018"
                TextBoxNID.Text = "12290"
            End If
            If RadioButtonFR.Checked = True Then
                TextBoxONID.Text = "8442"
                TextBoxNID.Text = "8442"
            End If

        End If
        Try
            ' If the old index is past the end of the new list (e.g. 60 when switching from 63 to
            ' 57 items), the setter throws and the fallback selects index 8, the first UHF entry.
            ComboBoxCHout.SelectedIndex = index
        Catch Err As Exception
            ComboBoxCHout.SelectedIndex = 8
        End Try
    End Sub

    ''' <summary>
    ''' Maps the index to a channel number: 0..7 give 5..12, 8 and up give 21 onward. Index 3 gives
    ''' channel 8 and 177.5 + 3*7 = 198.5 MHz; index 20 gives channel 33 and, outside AU, 474 + 12*8
    ''' = 570 MHz.
    ''' </summary>
    Private Sub ComboBoxCHout_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxCHout.SelectedIndexChanged
        Dim canaleMHz As String
        If ComboBoxCHout.SelectedIndex < 8 Then
            canaleMHz = 5 + ComboBoxCHout.SelectedIndex
        Else
            canaleMHz = 21 + ComboBoxCHout.SelectedIndex - 8
        End If
        If canaleMHz < 21 Then
            TextBoxFREQ.Text = CStr(177.5 + ((canaleMHz - 5) * 7)) + "MHz"
            ComboBoxBW.SelectedItem = "7 MHz"
        Else
            If RadioButtonAU.Checked = True Then
                TextBoxFREQ.Text = CStr(480.5 + ((canaleMHz - 21) * 7)) + "MHz"
                ComboBoxBW.SelectedItem = "7 MHz"
            Else
                TextBoxFREQ.Text = CStr(474 + ((canaleMHz - 21) * 8)) + "MHz"
                ComboBoxBW.SelectedItem = "8 MHz"
            End If
        End If
    End Sub

    Private Sub TextBoxPassword_TextChanged(sender As Object, e As EventArgs) Handles TextBoxPassword.TextChanged
        ' Checks only after DMloaded and lets an empty box through; non-numeric text or values
        ' outside 0..999 get a message in the current language and the text is reset to "000",
        ' which passes this check when the event fires again.
        If (DMloaded = True) And (sender.text <> "") AndAlso (Not IsNumeric(sender.text) OrElse (sender.text > 999 Or sender.text < 0)) Then
            Dim msg As String
            Select Case language
                Case "ITA"
                    msg = "VALORE COMPRESO TRA 0 e 999!"
                Case "FRA"
                    msg = "DONNEE ENTRE 0 ET 999!"
                Case Else
                    msg = "VALUE BETWEEN 0 AND 999!"
            End Select
            MsgBox(msg, MsgBoxStyle.Exclamation, "ERROR")
            sender.text = "000"
        End If
    End Sub

    ''' <summary>
    ''' The sequence reads parameters, sends the binary "W" packet, then sends the text commands
    ''' under header &amp;H50 while advancing the wait form's progress bar.
    ''' </summary>
    Private Sub ButtonWRITE_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonWRITE.MouseClick
        Try
            If ConnectedDM200V01 = True Then
                GroupBoxStatus.Enabled = False
                FormDM200_Wait.Show()
                FormDM200_Wait.ProgressBarWait.Minimum = 0
                FormDM200_Wait.ProgressBarWait.Maximum = 20
                FormDM200_Wait.ProgressBarWait.Value = 1
                Me.Cursor = Cursors.WaitCursor

                LeggiParamDaUSB(False)
                ' Continues only when the read just performed left PasswordOk True.
                If PasswordOk = False Then Exit Sub

                ScriviCFGsuUSB()

                ' Snapshot of the "W" packet; IMPOSTA_VALORI_FLEX reads bytes 3..9 from this copy
                ' because toWrite is overwritten by each text command.
                For n = 0 To toWrite.Length - 1
                    toWriteCopy(n) = toWrite(n)
                Next

                For n = 0 To toWrite.Length - 1
                    toWrite(n) = 0
                Next
                toWrite(0) = 0
                toWrite(1) = &H50

                IMPOSTA_VALORI_FLEX()
                IMPOSTA_VALORI_ENC()
                IMPOSTA_VALORI_ADV()

                FormDM200_Wait.ProgressBarWait.Value = FormDM200_Wait.ProgressBarWait.Maximum
                FormDM200_Wait.Close()
                GroupBoxStatus.Enabled = True
                Me.Cursor = Cursors.Default
            End If
        Catch Err As Exception
            MsgBox("ERRORE TX")
            FormDM200_Wait.Close()
            GroupBoxStatus.Enabled = True
            Me.Cursor = Cursors.Default
        End Try
    End Sub


    Sub ScriviCFGsuUSB()
        ' Zeroing first means any field not set below, such as an unmatched constellation or
        ' bitrate, is sent as 0.
        For n = 0 To (toWrite.Length - 1)
            toWrite(n) = 0
        Next

        toWrite(0) = 0
        toWrite(1) = &H57
        If ComboBoxCHout.SelectedIndex < 8 Then
            toWrite(2) = Convert.ToByte(ComboBoxCHout.SelectedIndex + 5)
        Else
            toWrite(2) = Convert.ToByte(ComboBoxCHout.SelectedIndex + 21 - 8)
        End If

        Select Case ComboBoxConst.SelectedItem
            ' The codes are the constellation orders 4, 16 and 64.
            Case "QPSK" : toWrite(3) = &H4
            Case "16QAM" : toWrite(3) = &H10
            Case "64QAM" : toWrite(3) = &H40
        End Select

        ' The item text is reduced to its number: "2K" gives 2, "2/3" gives 23, "1/4" loses its
        ' first two characters to give 4, and "8 MHz" loses " MHz" to give 8.
        toWrite(4) = Convert.ToByte(ComboBoxCarr.SelectedItem.ToString.Trim("K"c))
        toWrite(5) = Convert.ToByte(ComboBoxFEC.SelectedItem.ToString.Replace("/", ""))
        toWrite(6) = Convert.ToByte(ComboBoxTg.SelectedItem.ToString.Remove(0, 2))
        toWrite(7) = Convert.ToByte(ComboBoxBW.SelectedItem.ToString.Remove(1, 4))

        'modifica 11-02-2021
        'se l'indice è minore di quattro, per tutte e tre le risoluzioni a 25 frame
        'scrive il valore indice altrimenti somma 1
        'ad indice e scrive lo stesso valore sul DM
        If ComboBoxVR.SelectedIndex < 4 Then
            ' Indices 0..3 pass unchanged and 4, 5 become 5, 6, so device code 4 is never sent.
            toWrite(8) = ComboBoxVR.SelectedIndex
        Else
            toWrite(8) = ComboBoxVR.SelectedIndex + 1
        End If

        toWrite(9) = ComboBoxPower.SelectedIndex
        ' Offset by one so the first source is sent as 1.
        toWrite(10) = ComboBoxSource.SelectedIndex + 1

        ' Password split into low and high byte, e.g. 999 = &H3E7 gives 231 in byte 11 and 3 in
        ' byte 12.
        toWrite(11) = Convert.ToByte(Convert.ToInt16(TextBoxPassword.Text And &HFFL))
        toWrite(12) = Convert.ToByte(Convert.ToInt16(TextBoxPassword.Text And &HFF00L) / &H100)

        If RadioButtonIT.Checked = True Then
            toWrite(13) = 0
        ElseIf RadioButtonEN.Checked = True Then
            toWrite(13) = 1
        ElseIf RadioButtonFR.Checked = True Then
            toWrite(13) = 2
        ElseIf RadioButtonAU.Checked = True Then
            toWrite(13) = 3
        End If

        'TSID
        toWrite(17) = Convert.ToByte(Convert.ToInt16(Convert.ToInt64(NumericUpDownLCN.Value) And &HFFL))
        ' The LCN value goes little-endian into bytes 17 and 18, the same way the password is
        ' split.
        toWrite(18) = Convert.ToByte(Convert.ToInt16(Convert.ToInt64(NumericUpDownLCN.Value) And &HFF00L) / &H100)
        toWrite(27) = ComboBoxVBR.SelectedIndex
        toWrite(29) = ComboBoxFrame1.SelectedIndex


        toWrite(30) = ComboBoxVAR1.SelectedIndex


        'qui ricerco l'indice che stabilisce il bit rate settato
        For n = 0 To ABitrate.Length - 1
            If ComboBoxABR1.SelectedItem = ABitrate(n) Then
                toWrite(31) = n
                Exit For
            End If
        Next

        toWrite(33) = ComboBoxAM1.SelectedIndex

        ' Same handshake as Button1_Click: raise the flag, send, then pump messages until it
        ' drops.
        SemaforoADV = True
        Write_to_USB()
        While SemaforoADV = True
            Application.DoEvents()
        End While

    End Sub

    ''' <summary>
    ''' Each block writes an ASCII command after the two header bytes the caller set, for example
    ''' "const 64" followed by LF and CR. Values come from toWriteCopy, and the buffer is sent and
    ''' the progress bar advanced after each command. Bytes past the terminator are not cleared, so
    ''' a shorter command leaves the end of a longer earlier one in the buffer.
    ''' </summary>
    Sub IMPOSTA_VALORI_FLEX()

        Dim ss As String
        Dim v As String

        '*******FLEX*********
        ss = "const "
        ' Values are right-aligned to two characters, so 4 becomes " 4"; only the first two
        ' characters of the padded text are written.
        v = Convert.ToString(toWriteCopy(3)).PadLeft(2, " ")
        For n = 0 To ss.Length - 1
            toWrite(2 + n) = Convert.ToByte(ss(n))
        Next
        toWrite(2 + ss.Length) = Convert.ToByte(v(0))
        toWrite(2 + ss.Length + 1) = Convert.ToByte(v(1))
        toWrite(2 + ss.Length + 2) = &HA
        toWrite(2 + ss.Length + 3) = &HD
        SCRIVI_ADV()
        FormDM200_Wait.ProgressBarWait.Value += 1

        '*******FLEX*********
        ss = "carr "
        v = Convert.ToString(toWriteCopy(4)).PadLeft(2, " ")
        For n = 0 To ss.Length - 1
            toWrite(2 + n) = Convert.ToByte(ss(n))
        Next
        toWrite(2 + ss.Length) = Convert.ToByte(v(0))
        toWrite(2 + ss.Length + 1) = Convert.ToByte(v(1))
        toWrite(2 + ss.Length + 2) = &HA
        toWrite(2 + ss.Length + 3) = &HD
        SCRIVI_ADV()
        FormDM200_Wait.ProgressBarWait.Value += 1
        '*******FLEX*********
        ss = "fec "
        v = Convert.ToString(toWriteCopy(5)).PadLeft(2, " ")
        For n = 0 To ss.Length - 1
            toWrite(2 + n) = Convert.ToByte(ss(n))
        Next
        toWrite(2 + ss.Length) = Convert.ToByte(v(0))
        toWrite(2 + ss.Length + 1) = Convert.ToByte(v(1))
        toWrite(2 + ss.Length + 2) = &HA
        toWrite(2 + ss.Length + 3) = &HD


        SCRIVI_ADV()
        FormDM200_Wait.ProgressBarWait.Value += 1
        '*******FLEX*********
        ss = "guard "
        v = Convert.ToString(toWriteCopy(6)).PadLeft(2, " ")
        For n = 0 To ss.Length - 1
            toWrite(2 + n) = Convert.ToByte(ss(n))
        Next
        toWrite(2 + ss.Length) = Convert.ToByte(v(0))
        toWrite(2 + ss.Length + 1) = Convert.ToByte(v(1))
        toWrite(2 + ss.Length + 2) = &HA
        toWrite(2 + ss.Length + 3) = &HD

        SCRIVI_ADV()
        FormDM200_Wait.ProgressBarWait.Value += 1
        '*******FLEX*********
        ss = "channelbw "
        v = Convert.ToString(toWriteCopy(7)).PadLeft(2, " ")
        For n = 0 To ss.Length - 1
            toWrite(2 + n) = Convert.ToByte(ss(n))
        Next
        toWrite(2 + ss.Length) = Convert.ToByte(v(0))
        toWrite(2 + ss.Length + 1) = Convert.ToByte(v(1))
        toWrite(2 + ss.Length + 2) = &HA
        toWrite(2 + ss.Length + 3) = &HD


        SCRIVI_ADV()
        FormDM200_Wait.ProgressBarWait.Value += 1
        '*******FLEX*********


        Dim carattere8() As String = {"125", "110", "100", " 88", " 78", " 70", " 63", " 56", " 50", " 45", " 40", " 35", " 32", " 28", " 25", " 22"}
        ss = "power "
        v = Convert.ToString(toWriteCopy(9)).PadLeft(2, " ")
        For n = 0 To ss.Length - 1
            toWrite(2 + n) = Convert.ToByte(ss(n))
        Next
        ' Replaces the padded number with the table entry, e.g. power index 2 sends "power 100".
        v = carattere8(toWriteCopy(9))

        toWrite(2 + ss.Length) = Convert.ToByte(v(0))
        toWrite(2 + ss.Length + 1) = Convert.ToByte(v(1))
        toWrite(2 + ss.Length + 2) = Convert.ToByte(v(2))
        toWrite(2 + ss.Length + 3) = &HA
        toWrite(2 + ss.Length + 4) = &HD
        ' The power command is one character longer, so its LF and CR sit one byte later than in
        ' the other commands.
        SCRIVI_ADV()
        FormDM200_Wait.ProgressBarWait.Value += 1
    End Sub

#End Region

#End Region


End Class
