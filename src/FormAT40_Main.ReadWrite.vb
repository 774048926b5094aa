' Reads and writes the device configuration over USB using the shared toWrite buffer, indices 0 to
' 64: byte 0 is 0, byte 1 is the command (&H52 to read, &H57 to write) and byte 64 is the XOR of
' the bytes before it. Imposta_toWrite builds the write packet from CONFIGU and from the ten
' channel panels via LeggiGraficaCelle, while ScriviGrafica pushes CONFIGU and CELLE back into the
' controls in the same text formats. The read and write handlers talk to the USB reply handling
' through shared flags such as SemaforoLEGGI, semaforoValdanex and SemaforoPSWok, and spin on
' Application.DoEvents until those flags change. AzzeraCONFIGU puts CONFIGU, CELLE and their
' copies back to defaults.
Imports System.Drawing.Imaging
Imports System.Math

Imports System.Security.Permissions
Imports Microsoft.Win32
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Web.Script.Serialization

Partial Class FormAT40_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets every configuration field to zero except CFG, which becomes 1 because ScriviGrafica
    ''' shows CFG - 1 as the combo index, so 1 maps to index 0 and 0 would give -1.
    ''' </summary>
    Public Sub AzzeraCONFIGU()
        CONFIGU.TA1 = 0
        CONFIGU.TA2 = 0
        CONFIGU.TA3 = 0
        CONFIGU.TA4 = 0
        CONFIGU.TAB1 = 0
        CONFIGU.TAB3 = 0

        CONFIGU.CFG = 1
        CONFIGU.SUPPLY24 = 0
        CONFIGU.ATTU1 = 0
        CONFIGU.ATTU2 = 0
        CONFIGU.ATTU3 = 0
        CONFIGU.ATTU4 = 0
        CONFIGU.ATTB1 = 0
        CONFIGU.ATTB3 = 0
        CONFIGU.ATTINTERST = 0
        CONFIGU.ATTSAT = 0
        ' Each of the ten cells gets start and stop set to that product's "off" channel VOFF: 62
        ' for SAW products, 71 otherwise, and 14 for cells 7 to 10 on ATV40SAW and ATV450SAW.
        For i As Byte = 0 To 9
            If My.Settings.PRODOTTO.Contains("SAW") Then
                VOFF = 62
            Else
                VOFF = 71
            End If
            ' This test must come after the SAW check so that 14 overrides the 62 just chosen for
            ' the upper cells.
            If (My.Settings.PRODOTTO = "ATV40SAW" Or My.Settings.PRODOTTO = "ATV450SAW") And i > 5 Then
                VOFF = 14 'consecutivo ma con canale offset 14
            End If

            CELLE(i).StartCH = VOFF
            CELLE(i).StopCH = VOFF
            CELLE(i).Atten = 0
            copyCELLE(i).StartCH = VOFF
            copyCELLE(i).StopCH = VOFF
            copyCELLE(i).Atten = 0
        Next
        CONFIGU.SUPPSAT = 0
        CONFIGU.CFGSAT = 0
        ' Assigns the reset CONFIGU to CONFIGUcopy so the copy starts from the same defaults.
        CONFIGUcopy = CONFIGU
    End Sub
    Private Sub ButtonREAD_Click(sender As System.Object, e As System.EventArgs) Handles ButtonREAD.Click
        Dim i As Boolean

        ' The Boolean result is unused; LEGGI reports its own failures through Errore(1) or a
        ' message box.
        i = LEGGI()

    End Sub

    ''' <summary>
    ''' Sends a read request and returns False only when an exception is caught; an unconnected
    ''' device shows a message but still returns True.
    ''' </summary>
    Public Function LEGGI() As Boolean
        Application.DoEvents()
        Dim checksumm As Byte

        toWrite(0) = &H0
        toWrite(1) = &H52
        For i As Byte = 2 To 64
            toWrite(i) = 0
        Next
        checksumm = 0
        ' Bytes 2 to 64 are zero at this point, so the XOR reduces to the command byte and
        ' toWrite(64) becomes &H52.
        For i As Byte = 0 To 64
            checksumm = checksumm Xor toWrite(i)
        Next
        toWrite(64) = checksumm

        Try
            If ConnectedDevice Then
                PictureBoxBusy.Image = My.Resources.Resource1._1_ledorange
                'INVIO RICHIESTA
                semaforoValdanex = True
                semaforoValdanexWrite = False
                SemaforoLEGGI = True
                ' The password check is requested only for SAW products.
                If My.Settings.PRODOTTO.Contains("SAW") Then
                    SemaforoChiediPSW = True
                Else
                    SemaforoChiediPSW = False
                End If
                Write_to_USB()
                ' SemaforoLEGGI was set True just before the send, so this wait only holds while
                ' some code outside this method has cleared it.
                Do While SemaforoLEGGI = False
                    Application.DoEvents()
                Loop
                If ConnectedAF35510LV01 And VERSIONE = "VALDANEX" Then
                    ' This waits, with no time limit, until semaforoValdanex is cleared outside
                    ' this method. DoEvents keeps the window responsive meanwhile.
                    Do While semaforoValdanex = True
                        Application.DoEvents()
                    Loop
                    ' When the reply asks for a firmware update, the main form hides and control
                    ' stays here until the update form is no longer visible.
                    If semaforoValdanexUpdate = True Then
                        semaforoValdanexJump = True
                        FormAT40_UpdateUC.Show()
                        Me.Visible = False
                        Do While FormAT40_UpdateUC.Visible = True
                            Application.DoEvents()
                        Loop
                        Me.Visible = True
                    End If
                End If
            Else
                Select Case language
                    Case Is = "ITA"
                        MsgBox("DISPOSITIVO NON CONNESSO", MsgBoxStyle.Information, "INFO")
                    Case Is = "FRA"
                        MsgBox("APPAREIL NON CONNECTE", MsgBoxStyle.Information, "INFO")
                    Case Is = "SPA"
                        MsgBox("Dispositivo no conectado", MsgBoxStyle.Information, "INFO")
                    Case Is = "SUOMI"
                        MsgBox("EI YHDISTETTY", MsgBoxStyle.Information, "INFO")
                    Case Else
                        MsgBox("DEVICE NOT CONNECTED", MsgBoxStyle.Information, "INFO")
                End Select

            End If

        Catch ex As Exception
            Errore(1)
            Return False
        End Try

        Return True
    End Function

    Private Sub ButtonREAD_MouseEnter(sender As System.Object, e As System.EventArgs) Handles ButtonREAD.MouseEnter
        Me.Cursor = Cursors.Hand
        ButtonREAD.FlatStyle = FlatStyle.Popup

        ' Shows the localized hint for the read button in both footer text boxes; any unknown
        ' language falls back to English.
        Select Case language
            Case Is = "ITA"
                TextBoxFOOT.Text = "LEGGI CONFIGURAZIONE"
                TextBoxRepeat.Text = "LEGGI CONFIGURAZIONE"
            Case Is = "FRA"
                TextBoxFOOT.Text = "LIRE LA CONFIGURATION"
                TextBoxRepeat.Text = "LIRE LA CONFIGURATION"
            Case Is = "SPA"
                TextBoxFOOT.Text = "Leer Configuración"
                TextBoxRepeat.Text = "Leer Configuración"
            Case Is = "SUOMI"
                TextBoxFOOT.Text = "LUE ASETUKSET"
                TextBoxRepeat.Text = "LUE ASETUKSET"
            Case Else
                TextBoxFOOT.Text = "READ DEVICE CONFIGURATION"
                TextBoxRepeat.Text = "READ DEVICE CONFIGURATION"
        End Select
    End Sub
    ''' <summary>
    ''' Restores the cursor and button style and clears the hint text set on mouse enter.
    ''' </summary>
    Private Sub ButtonREAD_MouseLeave(sender As System.Object, e As System.EventArgs) Handles ButtonREAD.MouseLeave
        Me.Cursor = Cursors.Default
        ButtonREAD.FlatStyle = FlatStyle.Flat
        TextBoxFOOT.Text = ""
        TextBoxRepeat.Text = ""
    End Sub
    Private Sub ButtonWRITE_MouseEnter(sender As System.Object, e As System.EventArgs) Handles ButtonWRITE.MouseEnter
        Me.Cursor = Cursors.Hand
        ButtonWRITE.FlatStyle = FlatStyle.Popup

        Select Case language
            Case Is = "ITA"
                TextBoxFOOT.Text = "SCRIVI CONFIGURAZIONE"
                TextBoxRepeat.Text = "SCRIVI CONFIGURAZIONE"
            Case Is = "FRA"
                TextBoxFOOT.Text = "ECRIRE LA CONFIGURATION"
                TextBoxRepeat.Text = "ECRIRE LA CONFIGURATION"
            Case Is = "SPA"
                TextBoxFOOT.Text = "Subir Configuración"
                TextBoxRepeat.Text = "Subir Configuración"
            Case Is = "SUOMI"
                TextBoxFOOT.Text = "KIRJOITA ASETUKSET"
                TextBoxRepeat.Text = "KIRJOITA ASETUKSET"
            Case Else
                TextBoxFOOT.Text = "WRITE DEVICE CONFIGURATION"
                TextBoxRepeat.Text = "WRITE DEVICE CONFIGURATION"
        End Select
    End Sub
    Private Sub ButtonWRITE_MouseLeave(sender As System.Object, e As System.EventArgs) Handles ButtonWRITE.MouseLeave
        Me.Cursor = Cursors.Default
        ButtonWRITE.FlatStyle = FlatStyle.Flat
        TextBoxFOOT.Text = ""
        TextBoxRepeat.Text = ""

    End Sub
    ''' <summary>
    ''' For AF35510LV01 with VALDANEX firmware, this first checks whether an update is needed. For
    ''' SAW products it reads once and inserts the password. It then builds and sends the write
    ''' packet.
    ''' </summary>
    Private Sub ButtonWRITE_Click(sender As System.Object, e As System.EventArgs) Handles ButtonWRITE.Click

        If ConnectedDevice Then
            PictureBoxBusy.Image = My.Resources.Resource1._1_ledorange
            'PROVVISORIO PER AF40510LV01 B.FW
            If ConnectedAF35510LV01 And VERSIONE = "VALDANEX" Then

                ' Marks a pending check with semaforoValdanexWrite set, so the reply handling
                ' knows this read comes from a write attempt.
                semaforoValdanex = True
                semaforoValdanexUpdate = False
                semaforoValdanexWrite = True
                'FORZO COMANDO
                toWrite(0) = &H0
                toWrite(1) = &H52
                Write_to_USB()
                'ASPETTO RISPOSTA
                Do While semaforoValdanex = True
                    Application.DoEvents()
                Loop
                If semaforoValdanexUpdate = True Then
                    semaforoValdanexJump = True
                    FormAT40_UpdateUC.Show()
                    Me.Visible = False
                    Do While FormAT40_UpdateUC.Visible = True
                        Application.DoEvents()
                    Loop
                    Me.Visible = True
                    Exit Sub
                Else
                    ' With no update flagged, firmware text containing "1.2" ends the write here
                    ' without sending the configuration.
                    If semaforoValdanexUpdate = False And TextBoxFW.Text.Contains("1.2") = True Then
                        Exit Sub

                    End If
                    semaforoValdanexWrite = False
                End If
            End If

            ' For SAW products a read is done first; the reply handling clears SemaforoPSWok to
            ' stop the write.
            If My.Settings.PRODOTTO.Contains("SAW") Then
                'faccio la prima lettura e controllo se va bene altrimenti esco
                toWrite(0) = &H0
                toWrite(1) = &H52
                SemaforoLEGGI = False
                SemaforoPSWok = True
                Write_to_USB()
                Do While SemaforoLEGGI = False
                    Application.DoEvents()
                Loop
                If SemaforoPSWok = False Then
                    Exit Sub
                Else
                    'devo inserire la password
                    If My.Settings.PRODOTTO = "ATV540SAW" Or My.Settings.PRODOTTO = "AT450SAW" Then
                        ' The password is split into high and low bytes, with the order depending
                        ' on product: 1000 gives 1000 \ 256 = 3 and 1000 And &HFF = 232, so
                        ' toWrite(49) = 3 and toWrite(50) = 232 for the other products.
                        ' Imposta_toWrite never writes bytes 49 and 50, so these survive and are
                        ' covered by its checksum.
                        toWrite(50) = PasswordInseritaUtente \ 256
                        toWrite(49) = PasswordInseritaUtente And &HFF
                    Else
                        toWrite(49) = PasswordInseritaUtente \ 256
                        toWrite(50) = PasswordInseritaUtente And &HFF
                    End If
                End If
            End If


            ' Caps both B1 and B3 attenuation selections at index 15 before the packet is built.
            If SemaforoAP606SAW_da_aggiornare = True Then
                If DomainUpDownB1.SelectedIndex > 15 Then
                    DomainUpDownB1.SelectedIndex = 15
                End If
                If DomainUpDownB3.SelectedIndex > 15 Then
                    DomainUpDownB3.SelectedIndex = 15
                End If
            End If


            Imposta_toWrite()
            Write_to_USB()
        Else
            Select Case language
                Case Is = "ITA"
                    MsgBox("DISPOSITIVO NON CONNESSO", MsgBoxStyle.Information, "INFO")
                Case Is = "FRA"
                    MsgBox("APPAREIL DECONNECTE", MsgBoxStyle.Information, "INFO")
                Case Is = "SPA"
                    MsgBox("Dispositivo no conectado", MsgBoxStyle.Information, "INFO")
                Case Is = "SUOMI"
                    MsgBox("EI YHDISTETTY", MsgBoxStyle.Information, "INFO")
                Case Else
                    MsgBox("DEVICE NOT CONNECTED", MsgBoxStyle.Information, "INFO")
            End Select
        End If
    End Sub


    ''' <summary>
    ''' Fills the write packet in place. Byte 1 is &amp;H57, bytes 2 to 17 hold CONFIGU fields, 18
    ''' to 27 hold the channel starts, 28 to 37 the stops and 38 to 47 the attenuations, 48 holds
    ''' autoleveling and 51 and 52 the satellite settings. Bytes 49 and 50 are left untouched.
    ''' </summary>
    Public Sub Imposta_toWrite()
        Dim i As Byte
        Dim temp As Byte

        toWrite(0) = &H0
        toWrite(1) = &H57
        ' Each switch keeps only bit 0, so any nonzero even value is sent as 0.
        toWrite(2) = CONFIGU.TA1 And &H1
        toWrite(3) = CONFIGU.TA2 And &H1
        toWrite(4) = CONFIGU.TA3 And &H1
        toWrite(5) = CONFIGU.TA4 And &H1

        ' These three products take TAB1 and TAB3 in swapped slots, 7 and 6.
        If My.Settings.PRODOTTO = "AF40510V01" Or My.Settings.PRODOTTO = "FT310V01" Or My.Settings.PRODOTTO = "FT410V01" Then
            toWrite(7) = CONFIGU.TAB1 And &H1
            toWrite(6) = CONFIGU.TAB3 And &H1
        Else
            toWrite(6) = CONFIGU.TAB1 And &H1
            toWrite(7) = CONFIGU.TAB3 And &H1
        End If

        toWrite(8) = CONFIGU.CFG
        toWrite(9) = CONFIGU.SUPPLY24
        toWrite(10) = CONFIGU.ATTU1
        toWrite(11) = CONFIGU.ATTU2
        toWrite(12) = CONFIGU.ATTU3
        toWrite(13) = CONFIGU.ATTU4
        toWrite(14) = CONFIGU.ATTB1
        toWrite(15) = CONFIGU.ATTB3


        toWrite(16) = CONFIGU.ATTINTERST
        toWrite(17) = CONFIGU.ATTSAT

        ' Refreshes CELLE from the panels first, so the packet reflects what is on screen rather
        ' than the last values read.
        LeggiGraficaCelle()
        For i = 0 To 9
            toWrite(18 + i) = CELLE(i).StartCH
            toWrite(18 + 10 + i) = CELLE(i).StopCH
            ' On non-SAW AF35510 products an "off" attenuation of 31 is sent as 21; every other
            ' value goes through unchanged.
            If (My.Settings.PRODOTTO.Contains("AF35510") And (CELLE(i).Atten = 31) And Not (My.Settings.PRODOTTO.Contains("SAW"))) Then
                toWrite(18 + 20 + i) = 21
            Else
                toWrite(18 + 20 + i) = CELLE(i).Atten
            End If

        Next

        ' The satellite values are taken from the controls and stored back into CONFIGU as well as
        ' into the packet.
        CONFIGU.SUPPSAT = DomainUpDownDCSat.SelectedIndex
        CONFIGU.CFGSAT = DomainUpDownBandSat.SelectedIndex
        toWrite(51) = CONFIGU.SUPPSAT
        toWrite(52) = CONFIGU.CFGSAT
        ' Convert.ToByte throws for values outside 0 to 255, and nothing in this method catches
        ' it.
        CONFIGU.AUTOLEVELING = Convert.ToByte(NumericUpDownAUTOLEV.Value)
        toWrite(48) = CONFIGU.AUTOLEVELING

        ' Byte 63 is set before the checksum in byte 64 is computed, so it is part of that XOR.
        If My.Settings.PRODOTTO.Contains("AP406SAW") Then
            If VERSIONE_AT406SAW = 1 Then
                toWrite(63) = 1
            Else
                toWrite(63) = 0
            End If
        End If

        temp = 0
        ' The checksum covers bytes 0 to 63, so every field, including byte 63, must be set before
        ' this loop.
        For i = 0 To 63
            temp = temp Xor toWrite(i)
        Next
        toWrite(64) = temp

    End Sub

    ''' <summary>
    ''' Parses each channel panel into CELLE through late-bound TBCH and GBAT properties, the
    ''' inverse of the formats written by ScriviGrafica.
    ''' </summary>
    Public Sub LeggiGraficaCelle()
        Dim x(9) As Object
        Dim temp As String
        x(0) = ControlloPanelCH1
        x(1) = ControlloPanelCH2
        x(2) = ControlloPanelCH3
        x(3) = ControlloPanelCH4
        x(4) = ControlloPanelCH5
        x(5) = ControlloPanelCH6
        x(6) = ControlloPanelCH7
        x(7) = ControlloPanelCH8
        x(8) = ControlloPanelCH9
        x(9) = ControlloPanelCH10

        For i As Byte = 0 To 9
            ' Same VOFF choice as in AzzeraCONFIGU, tested in a different order but giving the
            ' same result for every product.
            If (My.Settings.PRODOTTO = "ATV40SAW" Or My.Settings.PRODOTTO = "ATV450SAW") And i > 5 Then
                VOFF = 14 'consecutivo ma con canale offset 14
            ElseIf My.Settings.PRODOTTO.Contains("SAW") Then
                VOFF = 62
            Else
                VOFF = 71
            End If


            ' TBCH must be "OFF" or hold two-digit numbers at positions 0 and 3: "21-25" gives
            ' start 21 and stop 25. A shorter string makes Substring throw.
            If x(i).TBCH <> "OFF" Then
                CELLE(i).StartCH = Convert.ToByte(x(i).TBCH.substring(0, 2))
                CELLE(i).StopCH = Convert.ToByte(x(i).TBCH.substring(3, 2))
                ' A single channel such as "21-21" is stored with its stop set to VOFF;
                ' ScriviGrafica turns that back into "21-21".
                If CELLE(i).StopCH = CELLE(i).StartCH Then
                    CELLE(i).StopCH = VOFF
                End If
            Else
                CELLE(i).StartCH = VOFF
                CELLE(i).StopCH = VOFF
            End If

            ' Letters and the sign are turned into spaces so that "-12dB" becomes " 12  ";
            ' Convert.ToByte accepts the surrounding spaces and gives 12, and "0dB" gives 0.
            temp = x(i).GBAT
            temp = temp.Replace("d", " ")
            temp = temp.Replace("B", " ")
            temp = temp.Replace("-", " ")
            If (x(i).GBAT <> "OFF") Then
                CELLE(i).Atten = Convert.ToByte(temp)
            Else
                ' 31 is the stored value for an attenuation shown as "OFF".
                CELLE(i).Atten = 31
            End If
        Next

    End Sub

    ''' <summary>
    ''' Copies CONFIGU and CELLE into the controls; any exception stops the remaining updates and is
    ''' reported through Errore(3).
    ''' </summary>
    Public Sub ScriviGrafica()
        Dim x(9) As Object
        Dim y(5) As Object
        x(0) = ControlloPanelCH1
        x(1) = ControlloPanelCH2
        x(2) = ControlloPanelCH3
        x(3) = ControlloPanelCH4
        x(4) = ControlloPanelCH5
        x(5) = ControlloPanelCH6
        x(6) = ControlloPanelCH7
        x(7) = ControlloPanelCH8
        x(8) = ControlloPanelCH9
        x(9) = ControlloPanelCH10

        y(0) = ButtonTA1
        y(1) = ButtonTA2
        y(2) = ButtonTA3
        y(3) = ButtonTA4
        y(4) = ButtonTAB1
        y(5) = ButtonTAB3


        Dim temp(5) As Object
        temp(0) = CONFIGU.TA1
        temp(1) = CONFIGU.TA2
        temp(2) = CONFIGU.TA3
        temp(3) = CONFIGU.TA4
        temp(4) = CONFIGU.TAB1
        temp(5) = CONFIGU.TAB3


        Try
            'qui devo vedere le config
            ComboBoxCONFIG.SelectedIndex = CONFIGU.CFG - 1
            ComboBoxTeleAlim.SelectedIndex = CONFIGU.SUPPLY24
            DomainUpDownU1.SelectedIndex = CONFIGU.ATTU1
            DomainUpDownU2.SelectedIndex = CONFIGU.ATTU2
            DomainUpDownU3.SelectedIndex = CONFIGU.ATTU3
            DomainUpDownU4.SelectedIndex = CONFIGU.ATTU4
            For i As Byte = 0 To 5

                ' Each of the six switch buttons shows the red LED when its value is 1 and the
                ' grey LED for any other value.
                If temp(i) = 1 Then
                    y(i).image = My.Resources.Resource1.ledred
                Else
                    y(i).image = My.Resources.Resource1._1_ledgrey
                End If

            Next
            DomainUpDownB1.SelectedIndex = CONFIGU.ATTB1
            DomainUpDownB3.SelectedIndex = CONFIGU.ATTB3
            DomainUpDownSAT.SelectedIndex = CONFIGU.ATTSAT
            DomainUpDownINTERS.SelectedIndex = CONFIGU.ATTINTERST

            For i As Byte = 0 To 9
                If (My.Settings.PRODOTTO = "ATV40SAW" Or My.Settings.PRODOTTO = "ATV450SAW") And i > 5 Then
                    VOFF = 14 'consecutivo ma con canale offset 14
                ElseIf My.Settings.PRODOTTO.Contains("SAW") Then
                    VOFF = 62
                Else
                    VOFF = 71
                End If

                ' A start equal to VOFF shows the cell as "OFF"; a stop equal to VOFF shows the
                ' start twice, so start 21 gives "21-21", and both are padded to two digits.
                If CELLE(i).StartCH <> VOFF Then
                    If CELLE(i).StopCH <> VOFF Then
                        x(i).TBCH = CELLE(i).StartCH.ToString.PadLeft(2, "0"c) + "-" + CELLE(i).StopCH.ToString.PadLeft(2, "0"c)
                    Else
                        x(i).TBCH = CELLE(i).StartCH.ToString.PadLeft(2, "0"c) + "-" + CELLE(i).StartCH.ToString.PadLeft(2, "0"c)
                    End If

                Else
                    x(i).TBCH = "OFF"
                End If
                ' Attenuation 31 shows "OFF", 0 shows "0dB" and any other value gets a minus sign,
                ' so 12 shows "-12dB", matching the parsing in LeggiGraficaCelle.
                If CELLE(i).Atten <> 31 Then
                    If CELLE(i).Atten = 0 Then
                        x(i).GBAT = CELLE(i).Atten & "dB"
                    Else
                        x(i).GBAT = "-" & CELLE(i).Atten & "dB"
                    End If

                Else
                    x(i).GBAT = "OFF"
                End If

            Next

            ' The satellite controls are set only while their panel is visible.
            If PanelSat.Visible = True Then
                DomainUpDownDCSat.SelectedIndex = CONFIGU.SUPPSAT
                DomainUpDownBandSat.SelectedIndex = CONFIGU.CFGSAT
            End If

            ' A value the NumericUpDown rejects is ignored here, so it does not trigger Errore(3)
            ' for a form that has otherwise been filled.
            Try
                NumericUpDownAUTOLEV.Value = CONFIGU.AUTOLEVELING
            Catch ex As Exception

            End Try

        Catch ex As Exception
            Errore(3)
        End Try

    End Sub

End Class
