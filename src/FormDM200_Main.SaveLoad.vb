' Builds the main DM200 configuration screen's behaviour: resetting every field to defaults,
' saving and loading a configuration as '#'-separated text, hover captions in Italian, French or
' English, key filtering, and opening the info, print and firmware forms. Saving and loading walk
' the same fixed field order: header, country, fourteen combos, LCN and then seven text boxes. The
' two must change together. The shared DMloaded flag decides whether the audio-mode and ID
' handlers react while values are set by code. CalcolaBitRate is the single place where the
' maximum bitrate shown is worked out, and both the reset and the modulation combos call it.
Imports System.IO

Partial Public Class FormDM200_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Puts the form back to factory defaults, with the logo, button visibility and network IDs
    ''' chosen by VERSIONE. Callers clear DMloaded first so that the handlers gated on it stay quiet
    ''' while fields are assigned.
    ''' </summary>
    Private Sub resettaMaschera()
        PictureBoxLogo.Image = FRONTLOGO
        If VERSIONE = "NEL" Then
            PictureBoxLogo.SizeMode = PictureBoxSizeMode.Zoom
            PictureBoxLogo.Image = My.Resources.logoNEL
            ButtonINFO.Visible = False
            ButtonHelp.Visible = False
        End If
        If VERSIONE = "VALDANEX" Then
            PictureBoxLogo.Image = My.Resources.valdanex
            ButtonINFO.Visible = False
            ButtonHelp.Visible = False
        End If
        ' NEUTRO keeps the FRONTLOGO image assigned above and only hides the info and help
        ' buttons.
        If VERSIONE = "NEUTRO" Then

            ButtonINFO.Visible = False
            ButtonHelp.Visible = False
        End If
        TextBoxSW.Text = DM200_SW
        TextBoxFW.Text = "1.0"
        TextBoxHW.Text = "1.0"
        TextBoxFPGA.Text = "1.0"

        TextBoxPassword.Text = "000"
        ComboBoxAM1.SelectedItem = "Stereo (0)"
        ComboBoxVBR.SelectedIndex = 0
        ComboBoxVR.SelectedIndex = 0
        ComboBoxVAR1.SelectedItem = "(0) Auto"
        ComboBoxABR1.SelectedItem = "192Kbps (9)"


        NumericUpDownLCN.Value = 0

        PictureBoxENC1.Image = My.Resources._1_ledgrey
        PictureBoxENC2.Image = My.Resources._1_ledgrey

        TextBoxName1.Text = "DiGMoD1"
        TextBoxSID1.Text = "11"
        ComboBoxFrame1.SelectedIndex = 0
        ' The LCN is assigned twice in this method, and this later value of 100 is the one that
        ' remains.
        NumericUpDownLCN.Value = 100
        ComboBoxCHout.SelectedItem = "E21"

        ComboBoxConst.SelectedItem = "64QAM"
        ComboBoxCarr.SelectedItem = "8K"

        ComboBoxFEC.SelectedItem = "7/8"

        ComboBoxTg.SelectedItem = "1/32"
        ComboBoxBW.SelectedItem = "8 MHz"
        ComboBoxPower.SelectedItem = "0dB"

        ' VALDANEX defaults to the French country setting with equal ONID and NID, and every other
        ' version gets the Italian setting and values.
        If VERSIONE = "VALDANEX" Then
            RadioButtonFR.Checked = True
            TextBoxONID.Text = "8442"
            TextBoxNID.Text = "8442"
        Else
            RadioButtonIT.Checked = True
            TextBoxNID.Text = "12289"
            TextBoxONID.Text = "8572"
        End If
        TextBoxTSID.Text = "100"

        TextBoxName.Text = "DiGMuX1"
        ' Assigning a combo the item it already holds raises no SelectedIndexChanged, so the
        ' bitrate text is refreshed explicitly here to match the defaults.
        CalcolaBitRate()
    End Sub

    ''' <summary>
    ''' A failing disconnect is ignored so that going back to the product list still works, and that
    ''' form reopens on the tab page of the selected product.
    ''' </summary>
    Private Sub ButtonBACK_Click(sender As Object, e As EventArgs) Handles ButtonBACK.Click

        Try
            DisconnectFromHID()
        Catch ex As Exception

        End Try
        My.Forms.FormProdottiV5.Show()
        My.Forms.FormProdottiV5.TabControlProdotti.SelectTab(selectedPRODUCT.graphic.page)
        Me.Close()
    End Sub

    Private Sub ButtonEXIT_Click(sender As Object, e As EventArgs) Handles ButtonEXIT.Click

        CHIUDITUTTO()
    End Sub
    ''' <summary>
    ''' Only an error from closing the wait form is swallowed inside. Any other failure shows the
    ''' message box and skips Application.Exit, so the program stays open.
    ''' </summary>
    Public Sub CHIUDITUTTO()
        Try
            DisconnectFromHID()
            Try
                My.Forms.FormDM200_Wait.Close()
            Catch ex As Exception

            End Try
            Me.Close()
            Application.Exit()
        Catch exc As Exception
            MsgBox("ERRORE")
        End Try

    End Sub
    ''' <summary>
    ''' One hover handler serves every toolbar button; sender is used late-bound to set FlatStyle.
    ''' The caption is picked by button and language, with English for any language other than ITA
    ''' or FRA. It always goes to the footer and repeat boxes, while only BACK and EXIT also fill
    ''' TextBoxMSG and only RADV and WADV fill TextBoxUFF.
    ''' </summary>
    Private Sub Buttons_MouseEnter(sender As Object, e As EventArgs) Handles ButtonBACK.MouseEnter, _
        ButtonEXIT.MouseEnter, _
        ButtonINFO.MouseEnter, _
        ButtonLOAD.MouseEnter, _
        ButtonREAD.MouseEnter, _
        ButtonSAVE.MouseEnter, _
        ButtonWRITE.MouseEnter, _
        ButtonResetMask.MouseEnter, _
        ButtonRADV.MouseEnter, _
        ButtonWADV.MouseEnter, _
        ButtonUpdateFW.MouseEnter, _
        ButtonHelp.MouseEnter, _
        ButtonPRINT.MouseEnter

        Dim tt As String = ""
        Me.Cursor = Cursors.Hand
        sender.FlatStyle = FlatStyle.Popup
        If sender Is ButtonINFO Then
            Select Case language
                Case "ITA"
                    tt = "INFORMAZIONI"
                Case "FRA"
                    tt = "INFORMATIONS"
                Case Else
                    tt = "INFORMATION"
            End Select
        ElseIf sender Is ButtonBACK Then
            Select Case language
                Case "ITA"
                    tt = "INDIETRO"
                Case "FRA"
                    tt = "RETOUR"
                Case Else
                    tt = "BACK"
            End Select
            TextBoxMSG.Text = tt
        ElseIf sender Is ButtonEXIT Then
            Select Case language
                Case "ITA"
                    tt = "ESCI"
                Case "FRA"
                    tt = "SORTIE"
                Case Else
                    tt = "EXIT"
            End Select
            TextBoxMSG.Text = tt
        ElseIf sender Is ButtonLOAD Then
            Select Case language
                Case "ITA"
                    tt = "APRI CONFIGURAZIONE DA FILE"
                Case "FRA"
                    tt = "CHARGER UNE CONFIGURATION"
                Case Else
                    tt = "OPEN CONFIGURATION FILE"
            End Select
        ElseIf sender Is ButtonREAD Then
            Select Case language
                Case "ITA"
                    tt = "LEGGI CONFIGURAZIONE"
                Case "FRA"
                    tt = "LIRE LA CONFIGURATION"
                Case Else
                    tt = "READ DEVICE CONFIGURATION"
            End Select
        ElseIf sender Is ButtonSAVE Then
            Select Case language
                Case "ITA"
                    tt = "SALVA CONFIGURAZIONE SU FILE"
                Case "FRA"
                    tt = "SAUVEGARDER LA CONFIGURATION"
                Case Else
                    tt = "SAVE CONFIGURATION"
            End Select
        ElseIf sender Is ButtonWRITE Then
            Select Case language
                Case "ITA"
                    tt = "SCRIVI CONFIGURAZIONE"
                Case "FRA"
                    tt = "ECRIRE LA CONFIGURATION"
                Case Else
                    tt = "WRITE DEVICE CONFIGURATION"
            End Select
        ElseIf sender Is ButtonResetMask Then
            Select Case language
                Case "ITA"
                    tt = "RESET MASCHERA"
                Case "FRA"
                    tt = "RESET DE LA CONFIGURATION"
                Case Else
                    tt = "MASK RESET"
            End Select
        ElseIf sender Is ButtonRADV Then
            Select Case language
                Case "ITA"
                    tt = "LEGGI IMPOSTAZIONI AVANZATE"
                Case "FRA"
                    tt = "LIRE LA CONFIGURATION"
                Case Else
                    tt = "READ ADVANCED SETTINGS"
            End Select
            TextBoxUFF.Text = tt
        ElseIf sender Is ButtonWADV Then
            Select Case language
                Case "ITA"
                    tt = "SCRIVI IMPOSTAZIONI AVANZATE"
                Case "FRA"
                    tt = "ECRIRE LA CONFIGURATION"
                Case Else
                    tt = "WRITE ADVANCED SETTINGS"
            End Select
            TextBoxUFF.Text = tt
        ElseIf sender Is ButtonUpdateFW Then
            Select Case language
                Case "ITA"
                    tt = "AGGIORNA FIRMWARE"
                Case "FRA"
                    tt = "ACTUALISER LE FIRMWARE"
                Case Else
                    tt = "UPDATE FIRMWARE"
            End Select
        ElseIf sender Is ButtonPRINT Then
            Select Case language
                Case "ITA"
                    tt = "STAMPA CONFIGURAZIONE"
                Case "FRA"
                    tt = "IMPRIMER LA CONFIGURATION"
                Case Else
                    tt = "PRINT CONFIGURATION"
            End Select
        ElseIf sender Is ButtonHelp Then
            Select Case language
                Case "ITA"
                    tt = "SCHEMA DI CONNESSIONE"
                Case "FRA"
                    tt = "CONNEXION"
                Case Else
                    tt = "CONNECTION SCHEME"
            End Select

        End If
        TextBoxFOOT.Text = tt
        TextBoxRepeat.Text = tt
        ' DoEvents lets the new caption and style paint at once, even if the UI thread is busy.
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Undoes the hover state for the same buttons by clearing all three caption boxes, whichever
    ''' of them the enter handler filled.
    ''' </summary>
    Private Sub ButtonINFO_MouseLeave(sender As Object, e As EventArgs) Handles ButtonBACK.MouseLeave, _
        ButtonEXIT.MouseLeave, _
        ButtonINFO.MouseLeave, _
        ButtonLOAD.MouseLeave, _
        ButtonREAD.MouseLeave, _
        ButtonSAVE.MouseLeave, _
        ButtonWRITE.MouseLeave, _
        ButtonResetMask.MouseLeave, _
        ButtonRADV.MouseLeave, _
        ButtonWADV.MouseLeave, _
        ButtonUpdateFW.MouseLeave, _
        ButtonHelp.MouseLeave, _
        ButtonPRINT.MouseLeave
        Me.Cursor = Cursors.Default
        sender.FlatStyle = FlatStyle.Flat
        TextBoxFOOT.Text = ""
        TextBoxRepeat.Text = ""
        TextBoxUFF.Text = ""
    End Sub

    ''' <summary>
    ''' Rebuilds the audio bitrate list for the chosen mode, where index 3 gets the lower mono range
    ''' of 32 to 192 kbps and every other index the 64 to 384 kbps range. The old choice is kept
    ''' when the new list holds it. Otherwise 192Kbps (9), found in both lists, is taken; for
    ''' example, 320Kbps in stereo becomes 192Kbps after a switch to index 3.
    ''' </summary>
    Private Sub ComboBoxAM1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxAM1.SelectedIndexChanged

        Dim ComboAudioBitrateL1() As String = {"64Kbps (3)", "96Kbps (5)", "112Kbps (6)", "128Kbps (7)", "160Kbps (8)", "192Kbps (9)", "224Kbps (10)", "256Kbps (11)", "320Kbps (12)", "384Kbps (13)"}
        Dim ComboAudioBitrateLMono() As String = {"32Kbps (0)", "48Kbps (1)", "56Kbps (2)", "64Kbps (3)", "80Kbps (4)", "96Kbps (5)", "112Kbps (6)", "128Kbps (7)", "160Kbps (8)", "192Kbps (9)"}

        If DMloaded Then
            Dim temp As String = ComboBoxABR1.SelectedItem

            ComboBoxABR1.Items.Clear()
            If sender.SelectedIndex = 3 Then
                For Each it As String In ComboAudioBitrateLMono
                    ComboBoxABR1.Items.Add(it)
                Next
            Else
                For Each it As String In ComboAudioBitrateL1
                    ComboBoxABR1.Items.Add(it)
                Next
            End If
            If ComboBoxABR1.Items.Contains(temp) Then
                ComboBoxABR1.SelectedItem = temp
            Else
                ComboBoxABR1.SelectedItem = "192Kbps (9)"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reset runs with DMloaded off, so the audio-mode handler is invoked by hand afterwards to
    ''' build the bitrate list for the default mode and reselect the default 192Kbps.
    ''' </summary>
    Private Sub ButtonResetMask_MouseClick(sender As Object, e As MouseEventArgs) Handles ButtonResetMask.MouseClick
        DMloaded = False
        resettaMaschera()
        DMloaded = True
        ComboBoxAM1_SelectedIndexChanged(ComboBoxAM1, EventArgs.Empty)
    End Sub
    Private Sub TextBoxNID_KeyPress(sender As Object, e As KeyPressEventArgs) Handles _
       TextBoxNID.KeyPress, _
       TextBoxTSID.KeyPress, TextBoxONID.KeyPress, TextBoxPassword.KeyPress, TextBoxSID1.KeyPress
        ' Only digits 0 to 9 and control codes 8 and 24 pass. Any other key is replaced by
        ' character 0, which the text box drops, so typing cannot put non-digits in the ID and
        ' password fields.
        Dim K As Int16 = Asc(e.KeyChar)
        If (K < 48 Or K > 57) And Not K = 8 And Not K = 24 Then K = 0
        e.KeyChar = Chr(K)
    End Sub

    Private Sub TextBoxName_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBoxName.KeyPress, TextBoxName1.KeyPress
        Dim K As Int16 = Asc(e.KeyChar)
        ' The check runs before the key is added, so a name reaches 17 characters before further
        ' typing is blocked. A '#' is refused at any length because it is the field separator of
        ' the saved file.
        If (sender.TextLength > 16 And K <> 8 And K <> 24) Or e.KeyChar = "#"c Then e.KeyChar = ChrW(0)
    End Sub

    ''' <summary>
    ''' Hides this form and pumps messages until the info form is no longer visible, so the code
    ''' after the loop runs only when that form is closed.
    ''' </summary>
    Private Sub ButtonINFO_MouseClick(sender As Object, e As MouseEventArgs) Handles ButtonINFO.MouseClick
        My.Forms.FormINFO.Show()
        Me.Visible = False
        While (My.Forms.FormINFO.Visible)
            Application.DoEvents()
        End While
        Me.Visible = True
    End Sub

    ''' <summary>
    ''' The value order in arr has to mirror the combo and text arrays in ButtonLOAD_MouseClick.
    ''' Every value is written followed by '#', after a header line and a country tag.
    ''' </summary>
    Private Sub ButtonSAVE_MouseClick(sender As Object, e As MouseEventArgs) Handles ButtonSAVE.MouseClick
        Dim Writer As StreamWriter = Nothing
        ' SelectedItem is Nothing for a combo with no selection, and calling ToString on it then
        ' throws, which ends in the ERROR message without the footer update.
        Dim arr() As Object = {ComboBoxSource.SelectedItem, ComboBoxVR.SelectedItem, ComboBoxVAR1.SelectedItem, ComboBoxFrame1.SelectedItem, ComboBoxAM1.SelectedItem, ComboBoxABR1.SelectedItem, ComboBoxVBR.SelectedItem, ComboBoxCHout.SelectedItem, ComboBoxConst.SelectedItem, ComboBoxCarr.SelectedItem, ComboBoxFEC.SelectedItem, ComboBoxTg.SelectedItem, ComboBoxBW.SelectedItem, ComboBoxPower.SelectedItem, NumericUpDownLCN.Value, TextBoxName1.Text, TextBoxSID1.Text, TextBoxTSID.Text, TextBoxONID.Text, TextBoxNID.Text, TextBoxName.Text, TextBoxPassword.Text}
        SaveFileDialog1.Filter = "Config *.DM2|*.DM2"
        SaveFileDialog1.FileName = "*.DM2"
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Application.DoEvents()
            Try
                Writer = New StreamWriter(SaveFileDialog1.FileName)
                Writer.Write("CONFIG DM200v1.0#" & vbCrLf)
                If RadioButtonIT.Checked = True Then
                    Writer.Write("IT#")
                ElseIf RadioButtonFR.Checked = True Then
                    Writer.Write("FR#")
                ElseIf RadioButtonEN.Checked = True Then
                    Writer.Write("EN#")
                ElseIf RadioButtonAU.Checked = True Then
                    Writer.Write("AU#")
                End If
                ' A Byte counter is enough for the 22 values in arr.
                For n As Byte = 0 To arr.Length - 1
                    Writer.Write(arr(n).ToString & "#")
                Next
                Writer.Close()
                ' Clearing the reference stops the Finally block from closing the writer a second
                ' time after a successful save.
                Writer = Nothing
            Catch ex As Exception
                MsgBox("ERROR")
                Exit Sub
            Finally
                If Writer IsNot Nothing Then Writer.Close()
            End Try

            Select Case language
                Case "ITA"
                    TextBoxFOOT.Text = "SALVATA IN '" & SaveFileDialog1.FileName & "'"
                Case "FRA"
                    TextBoxFOOT.Text = "SAUVEE DANS '" & SaveFileDialog1.FileName & "'"
                Case Else
                    TextBoxFOOT.Text = "'" & SaveFileDialog1.FileName & "' SAVED"
            End Select
            PictureBoxBusy.Image = My.Resources.Resource1._1_ledgrey
            Application.DoEvents()
        End If

    End Sub

    ''' <summary>
    ''' Reads a file written by the save handler and pushes each field back into its control, in the
    ''' same order it was written.
    ''' </summary>
    Private Sub ButtonLOAD_MouseClick(sender As Object, e As MouseEventArgs) Handles ButtonLOAD.MouseClick

        OpenFileDialog1.Filter = "Config *.DM2|*.DM2"
        OpenFileDialog1.FileName = "*.DM2"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim Combo() As ComboBox = {ComboBoxSource, ComboBoxVR, ComboBoxVAR1, ComboBoxFrame1, ComboBoxAM1, ComboBoxABR1, ComboBoxVBR, ComboBoxCHout, ComboBoxConst, ComboBoxCarr, ComboBoxFEC, ComboBoxTg, ComboBoxBW, ComboBoxPower}
            Dim Text() As TextBox = {TextBoxName1, TextBoxSID1, TextBoxTSID, TextBoxONID, TextBoxNID, TextBoxName, TextBoxPassword}

            ' The reader is closed as soon as the whole text is in memory, before any parsing
            ' starts.
            Dim Reader As New StreamReader(OpenFileDialog1.FileName)
            Dim contenuto As String = Reader.ReadToEnd
            Reader.Close()
            Reader = Nothing
            Dim arr() As String
            ' Field layout after the split: 0 is the header, 1 is the country, 2 to 15 are the
            ' combos, 16 is the LCN and 17 to 23 are the texts. A '#' pasted into a name shifts every
            ' later field. A file with fewer fields makes the indexing throw, and the load then
            ' stops with a message.
            arr = Split(contenuto, "#")
            ' The header line ends with '#' followed by CRLF, so arr(1) begins with CRLF, and that
            ' is why both the header and country tests use Contains and not equality.
            If arr(0).Contains("DM200v1.0") Then
                Try
                    If arr(1).Contains("IT") Then
                        RadioButtonIT.Checked = True
                    ElseIf arr(1).Contains("FR") Then
                        RadioButtonFR.Checked = True
                    ElseIf arr(1).Contains("EN") Then
                        RadioButtonEN.Checked = True
                    ElseIf arr(1).Contains("AU") Then
                        RadioButtonAU.Checked = True
                    End If
                    ' ComboBoxAM1 comes before ComboBoxABR1 in the array, so when DMloaded is set
                    ' the audio-mode handler rebuilds the bitrate list before the saved bitrate is
                    ' selected from it.
                    For n = 0 To Combo.Length - 1
                        LOAD_COMBO(Combo(n), arr(2 + n))
                    Next
                    ' The string is converted implicitly to Decimal. Text that is not numeric or
                    ' lies outside the control's range throws, and the Catch reports the file as
                    ' invalid.
                    NumericUpDownLCN.Value = arr(2 + Combo.Length)

                    For n = 0 To Text.Length - 1
                        ' With 14 combos the LCN sits at index 16, so the texts are read from
                        ' index 17 onward.
                        LOAD_TEXT(Text(n), arr(2 + Combo.Length + 1 + n))
                    Next
                Catch ex As Exception
                    Select Case language
                        Case "ITA" : MsgBox("File non conforme", vbExclamation, "ERRORE")
                        Case "FRA" : MsgBox("Données non valides", vbExclamation, "ERREUR")
                        Case Else : MsgBox("File not readable", vbExclamation, "ERROR")
                    End Select
                End Try

            Else
                Select Case language
                    Case "ITA" : MsgBox("File non conforme", vbExclamation, "ERRORE")
                    Case "FRA" : MsgBox("Données non valides", vbExclamation, "ERREUR")
                    Case Else : MsgBox("File not readable", vbExclamation, "ERROR")
                End Select
            End If
        End If

    End Sub
    ''' <summary>
    ''' A stored string selects the combo item that compares equal to it.
    ''' </summary>
    Private Sub LOAD_COMBO(ByRef Contenitore As ComboBox, ByVal Valore As Object)
        Contenitore.SelectedItem = Valore
    End Sub
    ''' <summary>
    ''' Valore is converted implicitly to the String that Text expects.
    ''' </summary>
    Private Sub LOAD_TEXT(ByRef Contenitore As TextBox, ByVal Valore As Object)
        Contenitore.Text = Valore
    End Sub
    ''' <summary>
    ''' Hides this form and waits, pumping messages, until the print form is closed, in the same way
    ''' as the info button.
    ''' </summary>
    Private Sub ButtonPRINT_MouseClick(sender As Object, e As MouseEventArgs) Handles ButtonPRINT.MouseClick
        My.Forms.FormDM200_Print.Show()
        Me.Visible = False
        While (My.Forms.FormDM200_Print.Visible)
            Application.DoEvents()
        End While
        Me.Visible = True

    End Sub

    Private Sub ButtonUpdateFW_Click(sender As Object, e As EventArgs) Handles ButtonUpdateFW.Click
        ' Firmware update is offered only when the product setting names a DM200 and the device is
        ' connected. The form is disabled, not hidden, while the update window stays visible.
        If My.Settings.PRODOTTO.Contains("DM200") And ConnectedDM200V01 Then
            Me.Enabled = False
            My.Forms.FormAT40_UpdateUC.Show()
            While My.Forms.FormAT40_UpdateUC.Visible
                Application.DoEvents()
            End While
            Me.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Constellation, bandwidth, code rate and guard interval are the only inputs to the bitrate,
    ''' so any change in them recomputes it.
    ''' </summary>
    Private Sub ComboBoxConst_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxConst.SelectedIndexChanged, _
        ComboBoxBW.SelectedIndexChanged, _
        ComboBoxFEC.SelectedIndexChanged, _
         ComboBoxTg.SelectedIndexChanged
        CalcolaBitRate()


    End Sub
    ''' <summary>
    ''' Works out the maximum bitrate from the selected indices of four combos. An index outside the
    ''' listed cases leaves that factor at 0: a zero in bits or code rate gives 0, and a zero guard
    ''' interval just divides by 1.
    ''' </summary>
    Public Sub CalcolaBitRate()

        Dim Bandwidth As Decimal
        Dim bitxsimb As Decimal
        Dim code1 As Decimal
        Dim tg As Decimal
        Dim result As Decimal
        Select Case ComboBoxConst.SelectedIndex
            Case 0 : bitxsimb = 2
            Case 1 : bitxsimb = 4
            Case 2 : bitxsimb = 6
        End Select
        Select Case ComboBoxTg.SelectedIndex
            Case 0 : tg = 1 / 4 '1/4
            Case 1 : tg = 1 / 8 '1/8
            Case 2 : tg = 1 / 16 '1/16
            Case 3 : tg = 1 / 32 '1/32
        End Select
        Select Case ComboBoxFEC.SelectedIndex
            Case 0 : code1 = 1 / 2 ' 1/2
            Case 1 : code1 = 2 / 3 '2/3
            Case 2 : code1 = 3 / 4 '3/4
            Case 3 : code1 = 5 / 6 '5/6
            Case 4 : code1 = 7 / 8 '7/8
        End Select
        Select Case ComboBoxBW.SelectedIndex
            Case 0 : Bandwidth = 0.75
            Case 1 : Bandwidth = 0.875
            Case 2 : Bandwidth = 1
        End Select
        ' For example, indices 2, 4, 3 and 2 give 6 × 6.75 × 0.875 × 188/204 / 1.03125 × 1 ≈
        ' 31.67, shown as 31.7 Mbit/s.
        result = bitxsimb * 6.75 * code1 * (188 / 204) / (1 + tg) * Bandwidth
        ' Math.Round on a Decimal with no mode rounds halves to even, so 31.65 shows as 31.6.
        TextBoxBitrate.Text = "Bitrate Max = " & Math.Round(result, 1) & " Mbit/s"
    End Sub

    Private Sub TextBoxNID_TextChanged(sender As Object, e As EventArgs) Handles TextBoxNID.TextChanged, TextBoxSID1.TextChanged, TextBoxTSID.TextChanged, TextBoxONID.TextChanged
        ' Empty text is skipped so the field can be cleared while typing. Val reads the leading
        ' digits, so text that is not a number counts as 0.
        If DMloaded And sender.text <> "" Then
            ' A value over 65535 is put back to 65535 after the warning. Setting that text fires
            ' this handler again, but 65535 passes the check, so there is no loop.
            If Val(sender.text) > 65535 Then
                Dim tt As String
                Select Case language
                    Case "ITA" : tt = "VALORE COMPRESO TRA 0 e 65535!"
                    Case "FRA" : tt = "DONNEE ENTRE 0 ET 65535!"
                    Case Else : tt = "VALUE BETWEEN 0 AND 65535!"
                End Select
                MsgBox(tt, MsgBoxStyle.Exclamation, "ERROR")
                If Val(sender.text) <> 0 Then
                    sender.text = "65535"
                Else
                    sender.text = "1"
                End If
            End If
        End If
    End Sub
End Class
