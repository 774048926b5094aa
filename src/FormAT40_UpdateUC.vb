' Guides a three-step firmware upgrade: choose an upgrade file, wait until the device is no longer
' reported connected, then send the image to it once it answers again. CLICK_SELECT splits the
' file text on ':' and checks the header against whichever connected-device flag is set. It then
' decodes the hex payload into FWONLYBYTE. ButtonOFF_Click waits until no device is reported
' connected. ButtonON_Click runs two reply waits, then sends the bytes in 64-byte blocks through
' the Write_to_USB of the form chosen by My.Settings.PRODOTTO. Every wait polls shared VarGlobali
' flags that other code and the two timers set.
Imports LEM_Controls.Pulsante

Public Class FormAT40_UpdateUC

    Private FileHEX As String
    ''' <summary>
    ''' Holds the file text split on ':'. Element 0 is the header checked for model names, and
    ''' records from element 2 onward carry the payload.
    ''' </summary>
    Private FWUPDATE() As String
    Private FWONLYDATA As String
    ''' <summary>
    ''' Decoded firmware bytes. CLICK_SELECT re-sizes the array, and ButtonON_Click reads it in
    ''' 64-byte blocks.
    ''' </summary>
    Public FWONLYBYTE(100) As Byte
    Private DimRecord As Byte
    Private ReleaseFW As Byte
    Private FW_Dato As Short
    ''' <summary>
    ''' Form-level counters shared by the decode loops; yy is also reused in ButtonON_Click as the
    ''' offset of the current block. zz stays at the failing record index when decoding throws, and
    ''' the Italian error message shows it.
    ''' </summary>
    Private xx, yy, zz As Integer

    ''' <summary>
    ''' Shows the hand cursor over all four buttons; only PulsanteClear also gets a raised border,
    ''' which MouseLeave removes again.
    ''' </summary>
    Private Sub PulsanteClear_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PulsanteClear.MouseEnter, ButtonSelect.MouseEnter, ButtonOFF.MouseEnter, ButtonON.MouseEnter
        Me.Cursor = Cursors.Hand
        If sender Is Me.PulsanteClear Then
            Me.PulsanteClear.BorderStyle = BorderStyle.Fixed3D
        End If
    End Sub

    Private Sub PulsanteClear_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PulsanteClear.MouseLeave, ButtonSelect.MouseLeave, ButtonOFF.MouseLeave, ButtonON.MouseLeave
        Me.Cursor = Cursors.Default
        If sender Is Me.PulsanteClear Then
            Me.PulsanteClear.BorderStyle = BorderStyle.None
        End If
    End Sub

    Private Sub PulsanteClear_EventoPulsantePremuto(ByVal sender As System.Object) Handles PulsanteClear.EventoPulsantePremuto
        Me.Close()
    End Sub

    Private Sub ButtonSelect_Click(sender As System.Object, e As System.EventArgs) Handles ButtonSelect.Click
        CLICK_SELECT()
    End Sub

    Private Sub CLICK_SELECT()
        Try
            With FormAT40_Main.OpenFileDialog1
                .Filter = "Upgrade File (*.upg)|*.upg"
                ' When the flag is set, the embedded upgrade resource is used instead of asking
                ' for a file. The flag is cleared first, so the next call shows the dialog.
                If VarGlobali.semaforoValdanexJump = True Then
                    VarGlobali.semaforoValdanexJump = False
                    'Leggi_HEX_da_Resources
                    FileHEX = ""
                    FileHEX = My.Resources.EALB_1v3_upgrade
                Else
                    If .ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
                    'Leggi_HEX_da_File_SCELTO
                    Dim objReader As New System.IO.StreamReader(.FileName)
                    FileHEX = ""
                    FileHEX = objReader.ReadToEnd()
                    objReader.Close()
                    objReader = Nothing
                End If
            End With
            Dim Offset As UInt32 = 0
            ' Any text before the first ':' becomes FWUPDATE(0), which is the only part searched
            ' for model names below.
            FWUPDATE = FileHEX.Split(":"c)

            ' Uses Or rather than OrElse, so every term is evaluated; the file is accepted only if
            ' some connected-device flag is paired with its model string in the header. Two flags
            ' share the "AF40510" string.
            If (FormAT40_Main.ConnectedAF40610V01 And FWUPDATE(0).Contains("AT40610")) Or (FormAT40_Main.ConnectedAF40510V01 And FWUPDATE(0).Contains("AF40510")) Or (FormAT40_Main.ConnectedFT410V01 And FWUPDATE(0).Contains("FT410")) Or (FormAT40_Main.ConnectedFT310V01 And FWUPDATE(0).Contains("FT310")) Or (FormAT40_Main.ConnectedAF40510V02 And FWUPDATE(0).Contains("AF40510")) Or (FormAT40_Main.ConnectedFT310V02 And FWUPDATE(0).Contains("FT310")) Or (FormAT40_Main.ConnectedFT207V01 And FWUPDATE(0).Contains("FT207")) Or (FormAT40_Main.ConnectedAF40410V01 And FWUPDATE(0).Contains("AF40410")) Or (FormAT40_Main.ConnectedAF40406V01 And FWUPDATE(0).Contains("AF40406")) Or (FormAT40_Main.ConnectedFT210V01 And FWUPDATE(0).Contains("FT210")) Or (FormAT40_Main.ConnectedAF35510LV01 And FWUPDATE(0).Contains("AF35510")) Or (FormAT40_Main.ConnectedFT206V01 And FWUPDATE(0).Contains("FT206")) Or (FormDM200_Main.ConnectedDM200V01 And FWUPDATE(0).Contains("DM200")) Or (FormDTS300_Main.ConnectedDTS300V01 And FWUPDATE(0).Contains("DTS300")) Or (FormAT40_Main.ConnectedAS35510SAWV01 And FWUPDATE(0).Contains("ATS40SAW")) Or (FormAT40_Main.ConnectedAF35510SAWV01 And FWUPDATE(0).Contains("AT40SAW")) Or (FormAT40_Main.ConnectedFT410SAWV01 And FWUPDATE(0).Contains("FTA310SAW")) Or (FormAT40_Main.ConnectedAP406 And FWUPDATE(0).Contains("AP406SAW")) Or (FormAT40_Main.ConnectedATV40SAW And FWUPDATE(0).Contains("ATV40SAW")) Or (FormAT40_Main.ConnectedAT450SAW And FWUPDATE(0).Contains("AT450SAW")) Or (FormAT40_Main.ConnectedATV450SAW And FWUPDATE(0).Contains("ATV450SAW")) Then
                ' Records whether the header marks the second DM200 variant; ButtonON_Click later
                ' uses this to pick 848 blocks instead of 512.
                If FWUPDATE(0).Contains("DM200V02") Then
                    VarGlobali.DM_200_V2 = True
                Else
                    VarGlobali.DM_200_V2 = False
                End If
                If FWUPDATE(0).Contains("DTS300") Then
                    Offset = 6145
                Else
                    Offset = 4034
                End If


                FWONLYDATA = ""
                ' Records 0 and 1 are skipped. Each kept record gives 32 hex digits after its
                ' first 8 characters, i.e. 16 bytes. With Offset 4034 that is 4033 records, or
                ' 64528 bytes. With 6145, index 4098 is dropped, leaving 6143 records, or 98288
                ' bytes. Index 4098 is only in range when Offset is 6145.
                For zz = 2 To Offset
                    If zz <> 4098 Then
                        ' A record shorter than 40 characters, or too few records, throws here and
                        ' falls into the Catch below.
                        FWONLYDATA = FWONLYDATA + FWUPDATE(zz).Substring(8, 32)
                    End If
                Next
                yy = 0
                ' Each record adds an even number of characters, so the division is exact. The
                ' upper bound equals the byte count, leaving one extra element after the last
                ' decoded byte.
                ReDim FWONLYBYTE(CInt(FWONLYDATA.Length / 2))
                For xx = 0 To FWONLYDATA.Length - 1 Step 2
                    ' Converts each pair of hex digits to one byte; a non-hex character throws and
                    ' reaches the Catch.
                    FWONLYBYTE(yy) = Convert.ToByte(FWONLYDATA.Substring(xx, 2), 16)
                    yy += 1
                Next

                ' Unlocks step 2 and locks file selection, so a valid image is loaded before the
                ' device-off step can begin.
                ButtonOFF.Visible = True
                ButtonSelect.Enabled = False
            Else
                Select Case VarGlobali.language
                    Case "ITA"
                        MsgBox("File non conforme", MsgBoxStyle.Exclamation, "ERRORE")
                    Case "FRA"
                        MsgBox("Données non valides", MsgBoxStyle.Exclamation, "ERREUR")
                    Case "SPA"
                        MsgBox("Archivo Incorrecto", MsgBoxStyle.Exclamation, "ERROR")
                    Case "SUOMI"
                        MsgBox("VÄÄRÄ TIEDOSTO", MsgBoxStyle.Exclamation, "VIRHE")
                    Case Else
                        MsgBox("File not readable", MsgBoxStyle.Exclamation, "ERROR")
                End Select
            End If

        Catch ex As Exception
            Select Case VarGlobali.language
                Case "ITA"
                    MsgBox("File non conforme" & zz, MsgBoxStyle.Exclamation, "ERRORE")
                Case "FRA"
                    MsgBox("Données non valides", MsgBoxStyle.Exclamation, "ERREUR")
                Case "SPA"
                    MsgBox("Archivo Incorrecto", MsgBoxStyle.Exclamation, "ERROR")
                Case "SUOMI"
                    MsgBox("VÄÄRÄ TIEDOSTO", MsgBoxStyle.Exclamation, "VIRHE")
                Case Else
                    MsgBox("File not readable", MsgBoxStyle.Exclamation, "ERROR")
            End Select
        End Try

    End Sub

    ''' <summary>
    ''' Sets the step labels for the current language. When the jump flag is set, it loads the
    ''' embedded image right away instead of waiting for a click.
    ''' </summary>
    Private Sub FormAT40_UpdateUC_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        PulsanteClear.SFONDO = Immagini.IMG_RESET
        Select Case VarGlobali.language
            Case "ITA"
                ButtonSelect.Text = "1.SELEZIONE FILE"
                ButtonOFF.Text = "2.SPEGNI DISPOSITIVO E CLICCA"
                ButtonON.Text = "3.CLICCA E ACCENDI DISPOSITIVO"
            Case "FRA"
                ButtonSelect.Text = "1.SELECTIONNER LE FICHIER"
                ButtonOFF.Text = "2.DEBRANCHER L'APPAREIL ET CLIQUER"
                ButtonON.Text = "3.CLIQUER ET BRANCHER L'APPAREIL"
            Case "SPA"
                ButtonSelect.Text = "1.Seleccione Archivo"
                ButtonOFF.Text = "2.Apague el equipo y haga Click"
                ButtonON.Text = "3.Haga Click y conecte la alimentación"
            Case "SUOMI"
                ButtonSelect.Text = "1.VALITSE TIEDOSTO"
                ButtonOFF.Text = "2.SAMMUTA LAITE JA PAINA"
                ButtonON.Text = "3.PAINA JA KÄYNNISTÄ LAITE"
            Case Else
                ButtonSelect.Text = "1.SELECT FILE"
                ButtonOFF.Text = "2.POWER OFF DEVICE AND CLICK"
                ButtonON.Text = "3.CLICK AND POWER ON DEVICE"
        End Select
        ' DOUBLE JUMP
        If VarGlobali.semaforoValdanexJump = True Then CLICK_SELECT()
    End Sub

    Private Sub ButtonOFF_Click(sender As System.Object, e As System.EventArgs) Handles ButtonOFF.Click

        ' Loops on the UI thread, with DoEvents keeping the form responsive, until all three
        ' connection flags turn false. It never returns while a device stays reported as
        ' connected.
        While FormAT40_Main.ConnectedDevice Or FormDM200_Main.ConnectedDM200V01 Or FormDTS300_Main.ConnectedDTS300V01
            TextBoxPasso.Text = "WAITING"
            ButtonOFF.Enabled = False
            Application.DoEvents()
        End While
        TextBoxPasso.Text = "0/0"
        ButtonOFF.Enabled = False
        ButtonON.Visible = True
    End Sub

    ''' <summary>
    ''' Runs the upload in three phases: wait for a first reply, send a product signature and wait
    ''' for a second reply, then stream the blocks. Any Exit Sub inside the Try still runs the
    ''' Finally, which hides the step buttons and re-enables closing.
    ''' </summary>
    Private Sub ButtonON_Click(sender As System.Object, e As System.EventArgs) Handles ButtonON.Click
        Try
            PulsanteClear.Enabled = False
            ButtonON.Enabled = False

            ' Both flags are reset before Timer1 starts. The loop ends when other code sets
            ' Semaforo_UPDATE_AT40, or when Timer1_Tick sets it together with the error flag.
            VarGlobali.Semaforo_UPDATE_AT40 = False
            VarGlobali.Semaforo_UPDATE_Errore = False
            Timer1.Start()
            While VarGlobali.Semaforo_UPDATE_AT40 = False
                Application.DoEvents()
            End While
            Timer1.Stop()
            If VarGlobali.Semaforo_UPDATE_Errore = False Then
                ' Byte 0 of toWrite is always 0, and bytes 1-4 hold a four-byte signature chosen
                ' by the PRODOTTO setting, with DM200 tested before DTS300.
                VarGlobali.toWrite(0) = 0
                ' faccio switch del commando di check prodotto
                If My.Settings.PRODOTTO.Contains("DM200") Then 'invio firma su cmd
                    VarGlobali.toWrite(1) = &H44
                    VarGlobali.toWrite(2) = &H4D
                    VarGlobali.toWrite(3) = &H32
                    VarGlobali.toWrite(4) = &H30
                ElseIf My.Settings.PRODOTTO.Contains("DTS300") Then 'invio firma su cmd
                    VarGlobali.toWrite(1) = &H44
                    VarGlobali.toWrite(2) = &H54
                    VarGlobali.toWrite(3) = &H53
                    VarGlobali.toWrite(4) = &H33
                Else
                    VarGlobali.toWrite(1) = &H41
                    VarGlobali.toWrite(2) = &H54
                    VarGlobali.toWrite(3) = &H34
                    VarGlobali.toWrite(4) = &H30
                End If
                If My.Settings.PRODOTTO.Contains("DM200") Then
                    FormDM200_Main.Write_to_USB()
                ElseIf My.Settings.PRODOTTO.Contains("DTS300") Then
                    FormDTS300_Main.Write_to_USB()
                Else
                    FormAT40_Main.Write_to_USB()
                End If
            Else
                Exit Sub
            End If

            ' Second handshake, with the same flag reset and Timer1 timeout as the first, to wait
            ' for the reply to the signature.
            VarGlobali.Semaforo_UPDATE_AT40 = False
            VarGlobali.Semaforo_UPDATE_Errore = False
            Timer1.Start()
            While VarGlobali.Semaforo_UPDATE_AT40 = False
                Application.DoEvents()
            End While
            Timer1.Stop()
            If VarGlobali.Semaforo_UPDATE_Errore = True Then Exit Sub


            ProgressBarUpdate.Value = 0

            ' FileDimension is the last block index, so FileDimension + 1 blocks are sent. For the
            ' default case that is 416 blocks × 64 = 26624 bytes. The progress maximum is set a
            ' little above the block count, so Value never overflows it.
            Dim FileDimension As Short
            If My.Settings.PRODOTTO.Contains("DM200") Then
                If VarGlobali.DM_200_V2 = True Then
                    FileDimension = 847
                    ProgressBarUpdate.Maximum = 850
                Else
                    FileDimension = 511
                    ProgressBarUpdate.Maximum = 515
                End If

            ElseIf My.Settings.PRODOTTO.Contains("DTS300") Then
                FileDimension = 1343
                ProgressBarUpdate.Maximum = 1355
            ElseIf My.Settings.PRODOTTO.Contains("SAW") Then
                FileDimension = 527
                ProgressBarUpdate.Maximum = 530
            Else
                FileDimension = 415
                ProgressBarUpdate.Maximum = 420
            End If

            ' The loop variable is a shared VarGlobali field, so the Catch can report the block
            ' that failed.
            For VarGlobali.lx = 0 To CUInt(FileDimension)
                VarGlobali.toWrite(0) = 0
                VarGlobali.x = 1
                Do
                    ' Block lx starts at byte 64 × lx. For example, lx = 2 and x = 1 read
                    ' FWONLYBYTE(128), and x = 64 reads FWONLYBYTE(191).
                    yy = 64 * VarGlobali.lx
                    VarGlobali.toWrite(VarGlobali.x) = FWONLYBYTE(yy + (VarGlobali.x - 1))
                    VarGlobali.x += 1
                Loop Until VarGlobali.x > 64
                ProgressBarUpdate.Value += 1
                ' For lx = 0 in the default case, this shows "64 bytes(1/416)".
                TextBoxPasso.Text = ((VarGlobali.lx + 1) * 64) & " bytes(" & VarGlobali.lx + 1 & "/" & FileDimension + 1 & ")"


                ' Set before the write, so a reply that clears it cannot be missed by the wait
                ' below.
                VarGlobali.Semaforo_Passthrough = True
                If My.Settings.PRODOTTO.Contains("DM200") Then
                    FormDM200_Main.Write_to_USB()
                ElseIf My.Settings.PRODOTTO.Contains("DTS300") Then
                    FormDTS300_Main.Write_to_USB()
                Else
                    FormAT40_Main.Write_to_USB()
                End If
                Timer2.Enabled = True
                Timer2.Start()
                ' Waits until the receive side clears Semaforo_Passthrough for this block. Timer2
                ' clears it and raises the error flag when no acknowledgement arrives.
                While VarGlobali.Semaforo_Passthrough
                    Application.DoEvents()
                End While
                Timer2.Stop()
                ' A Timer2 timeout is turned into an exception, which stops the loop and shows the
                ' failing step in the Catch.
                If VarGlobali.Semaforo_UPDATE_Errore = True Then Throw New TimeoutException()
            Next
            ' Clears the flag after the last block and closes the form only when every block was
            ' acknowledged.
            VarGlobali.Semaforo_Passthrough = False
            Me.Close()
        Catch ex As Exception
            Select Case VarGlobali.language
                Case "ITA"
                    MsgBox("ERRORE AL PASSO " & VarGlobali.lx, MsgBoxStyle.Critical, "ERRORE")
                Case "FRA"
                    MsgBox("ERREUR AU POINT " & VarGlobali.lx, MsgBoxStyle.Critical, "ERREUR")
                Case "SPA"
                    MsgBox("ERROR encontrado en: " & VarGlobali.lx, MsgBoxStyle.Critical, "ERROR")
                Case "SUOMI"
                    MsgBox("VIRHE VAIHEESSA", MsgBoxStyle.Critical, "VIRHE")
                Case Else
                    MsgBox("ERROR AT STEP " & VarGlobali.lx, MsgBoxStyle.Critical, "ERROR")
            End Select
        Finally
            Timer1.Stop()
            ButtonON.Visible = False
            ButtonOFF.Visible = False
            PulsanteClear.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Fires once per start, because it stops itself. The waiting loop in ButtonON_Click resumes
    ''' only after this handler returns, and by then both the error flag and the exit flag are set.
    ''' It also resets the buttons so a file can be selected again.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        VarGlobali.Semaforo_UPDATE_Errore = True
        Select Case VarGlobali.language
            Case "ITA"
                MsgBox("NESSUNA RISPOSTA", MsgBoxStyle.Exclamation, "ERRORE")
            Case "FRA"
                MsgBox("PAS DE REPONSE", MsgBoxStyle.Exclamation, "ERREUR")
            Case "SPA"
                MsgBox("Sin Comunicación", MsgBoxStyle.Exclamation, "ERROR")
            Case "SUOMI"
                MsgBox("EI VASTAUSTA", MsgBoxStyle.Exclamation, "VIRHE")
            Case Else
                MsgBox("NO REPLY", MsgBoxStyle.Exclamation, "ERRORE")
        End Select
        VarGlobali.Semaforo_UPDATE_AT40 = True
        ButtonON.Visible = False
        ButtonOFF.Visible = False
        ButtonSelect.Enabled = True
        PulsanteClear.Enabled = True
    End Sub

    ''' <summary>
    ''' Ends a block wait: the error flag is set before Semaforo_Passthrough is cleared, so the loop
    ''' that exits sees the error and throws.
    ''' </summary>
    Private Sub Timer2_Tick(sender As System.Object, e As System.EventArgs) Handles Timer2.Tick
        Timer2.Stop()
        Timer2.Enabled = False
        VarGlobali.Semaforo_UPDATE_Errore = True
        VarGlobali.Semaforo_Passthrough = False
    End Sub
End Class
