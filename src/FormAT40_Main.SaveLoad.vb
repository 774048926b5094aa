' Button handlers for the main form: loading and saving the configuration as a '#'-separated text
' file, and opening the print, firmware-update and info forms, going back to product selection and
' exiting. ButtonSAVE calls Imposta_toWrite and then writes a header plus 64 values. ButtonLOAD
' reads such a file and checks its header and fields with CampiValidi. Only then does it copy the
' values into CONFIGU and dCSS.CELLE and call ScriviGrafica and ControllaOverlap. The print,
' update and info buttons hide this form and pump messages until the child form hides again. The
' hover handlers show hints in the language held by language.
Imports System.IO

Partial Class FormAT40_Main
    Inherits System.Windows.Forms.Form

#Region "BOTTONI FUNZIONALI"
    ''' <summary>
    ''' Loads a configuration file chosen by the user into the shared CONFIGU and dCSS.CELLE state,
    ''' then redraws the form from it.
    ''' </summary>
    Private Sub ButtonLOAD_Click(sender As Object, e As EventArgs) Handles ButtonLOAD.Click

        Dim Loader As StreamReader
        Dim temp() As String 'attributo leggendo il file.
        Dim ii As Byte

        ' The extension filter follows My.Settings.PRODOTTO, so the dialog lists only files saved
        ' under the same product: for "FT310V01" only *.F310 files appear. A product not listed
        ' here leaves the filter as it was.
        Select Case My.Settings.PRODOTTO
            Case "AF40610V01"
                OpenFileDialog1.Filter = "Config *.A46D|*.A46D"
            Case "AF40510V01"
                OpenFileDialog1.Filter = "Config *.A45D|*.A45D"
            Case "AF40510V02"
                OpenFileDialog1.Filter = "Config *.A4D|*.A4D"
            Case "FT410V01"
                OpenFileDialog1.Filter = "Config *.F410|*.F410"
            Case "FT310V01"
                OpenFileDialog1.Filter = "Config *.F310|*.F310"
            Case "FT310V02"
                OpenFileDialog1.Filter = "Config *.FT310|*.FT310"
            Case "FT207V01"
                OpenFileDialog1.Filter = "Config *.F207|*.F207"
            Case "AF40410V01"
                OpenFileDialog1.Filter = "Config *.A410|*.A410"
            Case "AF40406V01"
                OpenFileDialog1.Filter = "Config *.A406|*.A406"
            Case "FT210V01"
                OpenFileDialog1.Filter = "Config *.F210|*.F210"
            Case "FT206V01"
                OpenFileDialog1.Filter = "Config *.F206|*.F206"
            Case "AF35510LV01"
                OpenFileDialog1.Filter = "Config *.F35D|*.F35D"
            Case "AF35510SAWV01"
                OpenFileDialog1.Filter = "Config *.AFS1|*.AFS1"
            Case "AS35510SAWV01"
                OpenFileDialog1.Filter = "Config *.AFS2|*.AFS2"
            Case "FT410SAWV01"
                OpenFileDialog1.Filter = "Config *.AFS3|*.AFS3"
            Case "AP406SAWV01"
                OpenFileDialog1.Filter = "Config *.AP46|*.AP46"
            Case "ATV40SAW"
                OpenFileDialog1.Filter = "Config *.ATVW|*.ATVW"
            Case "AT450SAW"
                OpenFileDialog1.Filter = "Config *.AT45|*.AT45"
            Case "ATV450SAW"
                OpenFileDialog1.Filter = "Config *.ATV45|*.ATV45"

        End Select

        ' Cancelling the dialog returns before the file is read or any setting changes.
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        Loader = New StreamReader(OpenFileDialog1.FileName)
        ' The whole file is read into one string and the reader is closed before parsing, so the
        ' file is not held open during the checks below.
        Dim fileReader As String = Loader.ReadToEnd
        Loader.Close()
        Loader = Nothing

        '   SI DEVE SMISTARE SE IL FILE E' PER AF40610 OPPURE 40510 ECC ECC

        temp = Split(fileReader, "#")
        ' ButtonSAVE writes "CONFIG AT40v1.0" before the first '#', so temp(0) carries the header.
        ' Because Contains is used, other text around the tag is accepted. OrElse means
        ' CampiValidi runs only after the header test passes.
        If Not temp(0).Contains("AT40v1.0") OrElse Not CampiValidi(temp) Then
            ' FILE NON RICONOSCIUTO
            Select Case language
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
            Exit Sub
        End If

        ' The flag is raised before the first field is copied and lowered only after ScriviGrafica
        ' and ControllaOverlap have run, so it covers the whole update of the shared state and of
        ' the display.
        modifica_in_corso = True    ' prima di CONFIGURARE

        ' Field n of the split holds toWrite(n - 1) as ButtonSAVE wrote it, because the header
        ' takes temp(0). For example, temp(3) is toWrite(2). Each field read must parse as a whole
        ' number from 0 to 255, and the file must have at least 54 fields; CampiValidi checks this
        ' above, so a file that fails it is rejected before anything changes.
        CONFIGU.TA1 = Convert.ToByte(temp(3))
        CONFIGU.TA2 = Convert.ToByte(temp(4))
        CONFIGU.TA3 = Convert.ToByte(temp(5))
        CONFIGU.TA4 = Convert.ToByte(temp(6))
        ' For these three products, fields 7 and 8 are read in swapped order. Field 7 goes to TAB3
        ' and field 8 to TAB1, while every other product reads TAB1 from field 7.
        If My.Settings.PRODOTTO = "AF40510V01" Or My.Settings.PRODOTTO = "FT310V01" Or My.Settings.PRODOTTO = "FT410V01" Then
            CONFIGU.TAB3 = Convert.ToByte(temp(7))
            CONFIGU.TAB1 = Convert.ToByte(temp(8))
        Else
            CONFIGU.TAB1 = Convert.ToByte(temp(7))
            CONFIGU.TAB3 = Convert.ToByte(temp(8))
        End If

        CONFIGU.CFG = Convert.ToByte(temp(9))
        CONFIGU.SUPPLY24 = Convert.ToByte(temp(10))

        CONFIGU.ATTU1 = Convert.ToByte(temp(11))
        CONFIGU.ATTU2 = Convert.ToByte(temp(12))
        CONFIGU.ATTU3 = Convert.ToByte(temp(13))
        CONFIGU.ATTU4 = Convert.ToByte(temp(14))
        CONFIGU.ATTB1 = Convert.ToByte(temp(15))

        CONFIGU.ATTB3 = Convert.ToByte(temp(16))

        CONFIGU.ATTINTERST = Convert.ToByte(temp(17))
        CONFIGU.ATTSAT = Convert.ToByte(temp(18))

        ' The ten cells use three consecutive blocks of ten fields: StartCH from 19 to 28, StopCH
        ' from 29 to 38, Atten from 39 to 48. For ii = 4 this reads temp(23), temp(33) and
        ' temp(43).
        For ii = 0 To 9
            dCSS.CELLE(ii).StartCH = Convert.ToByte(temp(19 + ii))
            dCSS.CELLE(ii).StopCH = Convert.ToByte(temp(19 + 10 + ii))
            dCSS.CELLE(ii).Atten = Convert.ToByte(temp(19 + 20 + ii))
        Next

        ' These fields are read out of order: 52 and 53, then 49. Fields 50 and 51 are not read
        ' here, which matches CampiValidi skipping them.
        CONFIGU.SUPPSAT = Convert.ToByte(temp(52))
        CONFIGU.CFGSAT = Convert.ToByte(temp(53))
        CONFIGU.AUTOLEVELING = Convert.ToByte(temp(49))


        ' Runs after every field is copied, so the display and the overlap check both see the
        ' complete loaded configuration.
        ScriviGrafica()
        ControllaOverlap()

        modifica_in_corso = False

    End Sub

    ''' <summary>
    ''' Returns True only when the split file has at least 54 fields and every field from 3 to 53
    ''' parses as a Byte. Fields 50 and 51 are exempt. "256", "-1", "abc" and an empty field all
    ''' fail, so Convert.ToByte in ButtonLOAD cannot throw on any field it reads.
    ''' </summary>
    Private Function CampiValidi(campi() As String) As Boolean
        Dim valore As Byte
        ' 54 elements give indices 0 to 53, the highest index ButtonLOAD reads. A file written by
        ' ButtonSAVE splits into 66 elements, counting the empty text after the last '#'.
        If campi.Length < 54 Then Return False
        For n As Integer = 3 To 53
            ' Fields 50 and 51 may hold anything, because ButtonLOAD never reads them. Fields 0 to
            ' 2 are not tested either.
            If (n < 50 OrElse n > 51) AndAlso Not Byte.TryParse(campi(n), valore) Then Return False
        Next
        Return True
    End Function

    ''' <summary>
    ''' Hover feedback: a hand cursor, a popup button style, and the same localized hint in both
    ''' TextBoxFOOT and TextBoxRepeat. Any value of language other than the four listed falls back
    ''' to English.
    ''' </summary>
    Private Sub ButtonLOAD_MouseEnter(sender As Object, e As EventArgs) Handles ButtonLOAD.MouseEnter
        Cursor = Cursors.Hand
        ButtonLOAD.FlatStyle = FlatStyle.Popup
        Select Case language
            Case "ITA"
                TextBoxFOOT.Text = "APRI CONFIGURAZIONE DA FILE"
                TextBoxRepeat.Text = "APRI CONFIGURAZIONE DA FILE"
            Case "FRA"
                TextBoxFOOT.Text = "CHARGER UNE CONFIGURATION"
                TextBoxRepeat.Text = "CHARGER UNE CONFIGURATION"
            Case "SPA"
                TextBoxFOOT.Text = "Abrir Configuración"
                TextBoxRepeat.Text = "Abrir Configuración"
            Case "SUOMI"
                TextBoxFOOT.Text = "LATAA ASETUKSET"
                TextBoxRepeat.Text = "LATAA ASETUKSET"
            Case Else
                TextBoxFOOT.Text = "OPEN CONFIGURATION FILE"
                TextBoxRepeat.Text = "OPEN CONFIGURATION FILE"
        End Select
    End Sub

    ''' <summary>
    ''' Undoes the hover state by restoring the default cursor and the flat style and clearing both
    ''' hint boxes.
    ''' </summary>
    Private Sub ButtonLOAD_MouseLeave(sender As Object, e As EventArgs) Handles ButtonLOAD.MouseLeave
        Cursor = Cursors.Default
        ButtonLOAD.FlatStyle = FlatStyle.Flat
        TextBoxFOOT.Text = ""
        TextBoxRepeat.Text = ""
    End Sub

    ''' <summary>
    ''' Saves the current configuration, taken from toWrite after Imposta_toWrite, to a file whose
    ''' extension depends on the product.
    ''' </summary>
    Private Sub ButtonSAVE_Click(sender As Object, e As EventArgs) Handles ButtonSAVE.Click
        Dim Saver As StreamWriter
        Dim ii As Byte

        Select Case My.Settings.PRODOTTO
            Case "AF40610V01"
                SaveFileDialog1.Filter = "Config *.A46D|*.A46D"
                ' Pre-fills the file name box with the wildcard pattern, so the box shows the
                ' extension the user is expected to keep.
                SaveFileDialog1.FileName = "*.A46D"
            Case "AF40510V01"
                SaveFileDialog1.Filter = "Config *.A45D|*.A45D"
                SaveFileDialog1.FileName = "*.A45D"
            Case "AF40510V02"
                SaveFileDialog1.Filter = "Config *.A4D|*.A4D"
                SaveFileDialog1.FileName = "*.A4D"
            Case "FT410V01"
                SaveFileDialog1.Filter = "Config *.F410|*.F410"
                SaveFileDialog1.FileName = "*.F410"
            Case "FT310V01"
                SaveFileDialog1.Filter = "Config *.F310|*.F310"
                SaveFileDialog1.FileName = "*.F310"
            Case "FT310V02"
                SaveFileDialog1.Filter = "Config *.FT310|*.FT310"
                SaveFileDialog1.FileName = "*.FT310"
            Case "FT207V01"
                SaveFileDialog1.Filter = "Config *.F207|*.F207"
                SaveFileDialog1.FileName = "*.F207"
            Case "AF40410V01"
                SaveFileDialog1.Filter = "Config *.A410|*.A410"
                SaveFileDialog1.FileName = "*.A410"
            Case "AF40406V01"
                SaveFileDialog1.Filter = "Config *.A406|*.A406"
                SaveFileDialog1.FileName = "*.A406"
            Case "FT210V01"
                SaveFileDialog1.Filter = "Config *.F210|*.F210"
                SaveFileDialog1.FileName = "*.F210"
            Case "FT206V01"
                SaveFileDialog1.Filter = "Config *.F206|*.F206"
                SaveFileDialog1.FileName = "*.F206"
            Case "AF35510LV01"
                SaveFileDialog1.Filter = "Config *.F35D|*.F35D"
                SaveFileDialog1.FileName = "*.F35D"
            Case "AF35510SAWV01"
                SaveFileDialog1.Filter = "Config *.AFS1|*.AFS1"
                SaveFileDialog1.FileName = "*.AFS1"
            Case "AS35510SAWV01"
                SaveFileDialog1.Filter = "Config *.AFS2|*.AFS2"
                SaveFileDialog1.FileName = "*.AFS2"
            Case "FT410SAWV01"
                SaveFileDialog1.Filter = "Config *.AFS3|*.AFS3"
                SaveFileDialog1.FileName = "*.AFS3"
            Case "AP406SAWV01"
                SaveFileDialog1.Filter = "Config *.AP46|*.AP46"
                SaveFileDialog1.FileName = "*.AP46"
            Case "ATV40SAW"
                SaveFileDialog1.Filter = "Config *.ATVW|*.ATVW"
                SaveFileDialog1.FileName = "*.ATVW"
            Case "AT450SAW"
                SaveFileDialog1.Filter = "Config *.AT45|*.AT45"
                SaveFileDialog1.FileName = "*.AT45"
            Case "ATV450SAW"
                SaveFileDialog1.Filter = "Config *.ATV45|*.ATV45"
                SaveFileDialog1.FileName = "*.ATV45"
        End Select
        If SaveFileDialog1.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' The orange image marks the save as in progress. DoEvents lets it repaint before
        ' Imposta_toWrite and the file write occupy the UI thread.
        PictureBoxBusy.Image = My.Resources.Resource1._1_ledorange

        Application.DoEvents()
        ' Must run before the write loop, because the loop writes toWrite(0) to toWrite(63)
        ' exactly as they stand after this call.
        Imposta_toWrite()

        Try
            Saver = New StreamWriter(SaveFileDialog1.FileName)
            ' The line break after the header's '#' becomes the start of field 1 when ButtonLOAD
            ' splits the file. ButtonLOAD reads neither field 1 nor field 2.
            Saver.Write("CONFIG AT40v1.0#" & vbCrLf)
            ' Each of the 64 values is followed by '#', including the last. That trailing '#'
            ' makes the split in ButtonLOAD produce one extra empty element at the end.
            For ii = 0 To 63
                Saver.Write(toWrite(ii) & "#")
            Next
            Saver.Close()
            Saver = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR")
            PictureBoxBusy.Image = My.Resources.Resource1._1_ledgrey
            Exit Sub
        End Try

        ' The footer confirms the save with the full path, ordered as each language reads
        ' naturally.
        Select Case language
            Case "ITA"
                TextBoxFOOT.Text = "SALVATA IN '" & SaveFileDialog1.FileName & "'"
            Case "FRA"
                TextBoxFOOT.Text = "SAUVEE DANS '" & SaveFileDialog1.FileName & "'"
            Case "SPA"
                TextBoxFOOT.Text = "Guardado en '" & SaveFileDialog1.FileName & "'"
            Case "SUOMI"
                TextBoxFOOT.Text = "'" & SaveFileDialog1.FileName & "' Tallennettu"
            Case Else
                TextBoxFOOT.Text = "'" & SaveFileDialog1.FileName & "' SAVED"
        End Select

        ' The grey image ends the busy state. DoEvents repaints it before the handler returns.
        PictureBoxBusy.Image = My.Resources.Resource1._1_ledgrey
        Application.DoEvents()
    End Sub

    Private Sub ButtonSAVE_MouseEnter(sender As Object, e As EventArgs) Handles ButtonSAVE.MouseEnter
        Cursor = Cursors.Hand
        ButtonSAVE.FlatStyle = FlatStyle.Popup
        Select Case language
            Case "ITA"
                TextBoxFOOT.Text = "SALVA CONFIGURAZIONE SU FILE"
                TextBoxRepeat.Text = "SALVA CONFIGURAZIONE SU FILE"
            Case "FRA"
                TextBoxFOOT.Text = "SAUVER LA CONFIGURATION"
                TextBoxRepeat.Text = "SAUVER LA CONFIGURATION"
            Case "SPA"
                TextBoxFOOT.Text = "Guardar Configuración"
                TextBoxRepeat.Text = "Guardar Configuración"
            Case "SUOMI"
                TextBoxFOOT.Text = "TALLENNA ASETUKSET"
                TextBoxRepeat.Text = "TALLENNA ASETUKSET"
            Case Else
                TextBoxFOOT.Text = "SAVE CONFIGURATION"
                TextBoxRepeat.Text = "SAVE CONFIGURATION"
        End Select
    End Sub

    Private Sub ButtonSAVE_MouseLeave(sender As Object, e As EventArgs) Handles ButtonSAVE.MouseLeave
        Cursor = Cursors.Default
        ButtonSAVE.FlatStyle = FlatStyle.Flat
        TextBoxFOOT.Text = ""
        TextBoxRepeat.Text = ""
    End Sub

    ''' <summary>
    ''' Opens the print form and hides this one until the print form is no longer visible.
    ''' </summary>
    Private Sub ButtonPRINT_Click(sender As Object, e As EventArgs) Handles ButtonPRINT.Click

        FormPrint.Show()


        Me.Visible = False
        ' This loop keeps the handler running while DoEvents lets both forms process input. This
        ' form reappears only when FormPrint becomes invisible, whether it was hidden or closed.
        While FormPrint.Visible
            Application.DoEvents()
        End While
        Me.Visible = True


    End Sub

    Private Sub ButtonPRINT_MouseEnter(sender As Object, e As EventArgs) Handles ButtonPRINT.MouseEnter
        Cursor = Cursors.Hand
        ButtonPRINT.FlatStyle = FlatStyle.Popup
        Select Case language
            Case "ITA"
                TextBoxFOOT.Text = "STAMPA CONFIGURAZIONE"
                TextBoxRepeat.Text = "STAMPA CONFIGURAZIONE"
            Case "FRA"
                TextBoxFOOT.Text = "IMPRIMER LA CONFIGURATION"
                TextBoxRepeat.Text = "IMPRIMER LA CONFIGURATION"
            Case "SPA"
                TextBoxFOOT.Text = "Imprimir Configuración"
                TextBoxRepeat.Text = "Imprimir Configuración"
            Case "SUOMI"
                TextBoxFOOT.Text = "TULOSTA ASETUKSET"
                TextBoxRepeat.Text = "TULOSTA ASETUKSET"
            Case Else
                TextBoxFOOT.Text = "PRINT CONFIGURATION"
                TextBoxRepeat.Text = "PRINT CONFIGURATION"
        End Select
    End Sub

    Private Sub ButtonPRINT_MouseLeave(sender As Object, e As EventArgs) Handles ButtonPRINT.MouseLeave
        Cursor = Cursors.Default
        ButtonPRINT.FlatStyle = FlatStyle.Flat
        TextBoxFOOT.Text = ""
        TextBoxRepeat.Text = ""
    End Sub

    Private Sub ButtonUpdateFW_Click(sender As Object, e As EventArgs) Handles ButtonUpdateFW.Click
        ' The firmware update form opens only if at least one product connection flag is set.
        ' Otherwise the user is told that no device is connected, and nothing else happens.
        If ConnectedAF40610V01 Or ConnectedAF40510V01 Or ConnectedFT410V01 Or ConnectedFT310V01 Or ConnectedAF40510V02 Or ConnectedFT310V02 Or ConnectedFT207V01 Or ConnectedAF40406V01 Or ConnectedAF40410V01 Or ConnectedFT210V01 Or ConnectedFT206V01 Or ConnectedAF35510LV01 Or ConnectedAF35510SAWV01 Or ConnectedFT410SAWV01 Or ConnectedAS35510SAWV01 Or ConnectedAP406 Or ConnectedATV40SAW Or ConnectedAT450SAW Or ConnectedATV450SAW Then

            ' Uses the same hide-and-wait pattern as ButtonPRINT: this form stays hidden while
            ' FormAT40_UpdateUC is visible.
            FormAT40_UpdateUC.Show()
            Me.Visible = False
            While FormAT40_UpdateUC.Visible
                Application.DoEvents()
            End While
            Me.Visible = True
        Else

            Select Case language
                Case "ITA"
                    MsgBox("NON CONNESSO", MsgBoxStyle.Exclamation, "ATTENZIONE")
                Case "FRA"
                    MsgBox("NON CONNECTE", MsgBoxStyle.Exclamation, "ATTENTION")
                Case "SPA"
                    ' Unlike the other languages, the Spanish branch uses the Information style
                    ' and an "INFO" title.
                    MsgBox("Dispositivo no conectado", MsgBoxStyle.Information, "INFO")
                Case "SUOMI"
                    MsgBox("EI YHDISTETTY", MsgBoxStyle.Exclamation, "EI YHDISTETTY")
                Case Else
                    MsgBox("NOT CONNECTED", MsgBoxStyle.Exclamation, "ATTENTION")
            End Select
            Exit Sub
        End If
    End Sub

    Private Sub ButtonUpdateFW_MouseEnter(sender As Object, e As EventArgs) Handles ButtonUpdateFW.MouseEnter
        Cursor = Cursors.Hand
        ButtonUpdateFW.FlatStyle = FlatStyle.Popup
        Select Case language
            Case "ITA"
                TextBoxFOOT.Text = "AGGIORNA FIRMWARE"
                TextBoxRepeat.Text = "AGGIORNA FIRMWARE"
            Case "FRA"
                TextBoxFOOT.Text = "ACTUALISER LE FIRMWARE"
                TextBoxRepeat.Text = "ACTUALISER LE FIRMWARE"
            Case "SPA"
                TextBoxFOOT.Text = "Actualización"
                TextBoxRepeat.Text = "Actualización"
            Case "SUOMI"
                TextBoxFOOT.Text = "FW PÄIVITYS"
                TextBoxRepeat.Text = "FW PÄIVITYS"
            Case Else
                TextBoxFOOT.Text = "UPDATE FIRMWARE"
                TextBoxRepeat.Text = "UPDATE FIRMWARE"
        End Select
    End Sub

    Private Sub ButtonUpdateFW_MouseLeave(sender As Object, e As EventArgs) Handles ButtonUpdateFW.MouseLeave
        Cursor = Cursors.Default
        ButtonUpdateFW.FlatStyle = FlatStyle.Flat
        TextBoxFOOT.Text = ""
        TextBoxRepeat.Text = ""
    End Sub

    ''' <summary>
    ''' Shows FormINFO and keeps this form hidden, pumping messages with DoEvents, until FormINFO is
    ''' no longer visible.
    ''' </summary>
    Private Sub ButtonINFO_Click(sender As Object, e As EventArgs) Handles ButtonINFO.Click

        FormINFO.Show()
        Me.Visible = False
        While FormINFO.Visible
            Application.DoEvents()
        End While
        Me.Visible = True
    End Sub


    Private Sub ButtonINFO_MouseEnter(sender As Object, e As EventArgs) Handles ButtonINFO.MouseEnter
        Cursor = Cursors.Hand
        ButtonINFO.FlatStyle = FlatStyle.Popup
        Select Case language
            Case "ITA"
                TextBoxFOOT.Text = "INFORMAZIONI"
                TextBoxRepeat.Text = "INFORMAZIONI"
            Case "FRA"
                TextBoxFOOT.Text = "INFO"
                TextBoxRepeat.Text = "INFO"
            Case "SPA"
                TextBoxFOOT.Text = "Información"
                TextBoxRepeat.Text = "Información"
            Case "SUOMI"
                TextBoxFOOT.Text = "INFO"
                TextBoxRepeat.Text = "INFO"
            Case Else
                TextBoxFOOT.Text = "INFOS"
                TextBoxRepeat.Text = "INFOS"
        End Select
    End Sub

    Private Sub ButtonINFO_MouseLeave(sender As Object, e As EventArgs) Handles ButtonINFO.MouseLeave
        Cursor = Cursors.Default
        ButtonINFO.FlatStyle = FlatStyle.Flat
        TextBoxFOOT.Text = ""
        TextBoxRepeat.Text = ""
    End Sub

    ''' <summary>
    ''' Returns to product selection. The device link is shut down first, then the product form is
    ''' shown on its tab, and this form closes last.
    ''' </summary>
    Private Sub ButtonBACK_Click(sender As Object, e As EventArgs) Handles ButtonBACK.Click

        '   GO BACK TO PRODUCT CONFIG
        Try
            ' Autolevel is cleared before DisconnectFromHID. Any exception from either call is
            ' swallowed, so going back still happens when the disconnect fails.
            dCSS.SemaforoAutolev = False
            DisconnectFromHID()
        Catch ex As Exception
        End Try

        FormProdottiV5.Show()

        ' Opens the product form on the tab page stored for the selected product in
        ' dCSS.selectedPRODUCT.graphic.page.
        FormProdottiV5.TabControlProdotti.SelectTab(dCSS.selectedPRODUCT.graphic.page)

        ' This form closes only after the product form is shown and its tab chosen.
        Me.Close()

    End Sub

    ''' <summary>
    ''' The BACK and EXIT hints go to TextBoxMSG, not to the footer and repeat boxes that the other
    ''' buttons use.
    ''' </summary>
    Private Sub ButtonBACK_MouseEnter(sender As Object, e As EventArgs) Handles ButtonBACK.MouseEnter
        Cursor = Cursors.Hand
        ButtonBACK.FlatStyle = FlatStyle.Popup
        Select Case language
            Case "ITA"
                TextBoxMSG.Text = "INDIETRO"
            Case "FRA"
                TextBoxMSG.Text = "RETOUR"
            Case "SPA"
                TextBoxMSG.Text = "Atrás"
            Case "SUOMI"
                TextBoxMSG.Text = "TAKAISIN"
            Case Else
                TextBoxMSG.Text = "BACK"
        End Select
    End Sub

    Private Sub ButtonBACK_MouseLeave(sender As Object, e As EventArgs) Handles ButtonBACK.MouseLeave
        Cursor = Cursors.Default
        ButtonBACK.FlatStyle = FlatStyle.Flat
        ' Clears TextBoxFOOT along with TextBoxMSG, although the mouse-enter handler for this
        ' button writes only TextBoxMSG.
        TextBoxFOOT.Text = ""
        TextBoxMSG.Text = ""
    End Sub

    ''' <summary>
    ''' All closing work is handed to CHIUDITUTTO. Nothing else in this handler runs first.
    ''' </summary>
    Private Sub ButtonEXIT_Click(sender As Object, e As EventArgs) Handles ButtonEXIT.Click
        ' CHIUDE TUTTO L'APPLICATIVO
        CHIUDITUTTO()
    End Sub


    ''' <summary>
    ''' Shows the localized exit hint in TextBoxMSG, like BACK, with the same cursor and style
    ''' change as the other buttons.
    ''' </summary>
    Private Sub ButtonEXIT_MouseEnter(sender As Object, e As EventArgs) Handles ButtonEXIT.MouseEnter
        Cursor = Cursors.Hand
        ButtonEXIT.FlatStyle = FlatStyle.Popup
        Select Case language
            Case "ITA"
                TextBoxMSG.Text = "ESCI"
            Case "FRA"
                TextBoxMSG.Text = "SORTIE"
            Case "SPA"
                TextBoxMSG.Text = "Salir"
            Case "SUOMI"
                TextBoxMSG.Text = "POISTU"
            Case Else
                TextBoxMSG.Text = "EXIT"
        End Select
    End Sub
#End Region

End Class
