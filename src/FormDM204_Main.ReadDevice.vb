' Drives the modulator's main form: hover hints, exit and back navigation, region and channel
' selection, output-standard options, and reading the device's current settings. A read starts in
' LEGGI_DM, which calls LeggiDevice; LeggiDevice sends a raw "R" request, unpacks the reply bytes
' in BufferIn into MODULATORE and the four ENCODER entries, then sends text commands and parses
' each reply in risposta line by line. LEGGI_DM then asks for a password if the device has one and
' refreshes the screen through UpdateMaschera. The change handlers act only while loaded is True,
' and the Back button clears it before closing.
Imports LEM_Controls.Status
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading
Imports System


Partial Public Class FormDM204_Main
    Inherits System.Windows.Forms.Form

#Region "********************** MOUSE ENTER LEAVE **********************************"
    ''' <summary>
    ''' One hover handler serves every main command button: the hovered button switches to Popup
    ''' style and its hint text goes into the status boxes. Exit and Back write only to TextBoxMSG,
    ''' and the two advanced buttons also write to TextBoxADV.
    ''' </summary>
    Private Sub ButtonLOAD_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonLOAD.MouseEnter, ButtonSAVE.MouseEnter, ButtonPRINT.MouseEnter, ButtonUpdateFW.MouseEnter, ButtonWRITEin.MouseEnter, ButtonREADin.MouseEnter, ButtonEXIT.MouseEnter, ButtonBACK.MouseEnter, ButtonINFO.MouseEnter, ButtonREADadv.MouseEnter, ButtonWRITEadv.MouseEnter
        ' sender is typed Object, so FlatStyle is resolved at run time against the actual button.
        sender.FlatStyle = Windows.Forms.FlatStyle.Popup

        If sender Is ButtonWRITEin Then
            TextBoxStatus.Text = T_WRITE
            TextBoxFOOT.Text = T_WRITE
        End If
        If sender Is ButtonREADin Then
            TextBoxStatus.Text = T_READ
            TextBoxFOOT.Text = T_READ
        End If
        If sender Is ButtonEXIT Then
            TextBoxMSG.Text = T_EXIT
        End If
        If sender Is ButtonBACK Then
            TextBoxMSG.Text = T_BACK
        End If
        If sender Is ButtonUpdateFW Then
            TextBoxStatus.Text = T_UPGRADE
            TextBoxFOOT.Text = T_UPGRADE
        End If
        If sender Is ButtonSAVE Then
            TextBoxStatus.Text = T_SAVE
            TextBoxFOOT.Text = T_SAVE
        End If
        If sender Is ButtonPRINT Then
            TextBoxStatus.Text = T_PRINT
            TextBoxFOOT.Text = T_PRINT
        End If
        If sender Is ButtonLOAD Then
            TextBoxStatus.Text = T_LOAD
            TextBoxFOOT.Text = T_LOAD
        End If
        If sender Is ButtonINFO Then
            TextBoxStatus.Text = T_INFO
            TextBoxFOOT.Text = T_INFO
        End If
        If sender Is ButtonREADadv Then
            TextBoxStatus.Text = T_READADV
            TextBoxFOOT.Text = T_READADV
            TextBoxADV.Text = T_READADV
        End If
        If sender Is ButtonWRITEadv Then
            TextBoxStatus.Text = T_WRITEADV
            TextBoxFOOT.Text = T_WRITEADV
            TextBoxADV.Text = T_WRITEADV
        End If

    End Sub
    ''' <summary>
    ''' Undoes the hover for the same buttons: it restores Flat style and clears all four hint
    ''' boxes, whichever of them the enter handler filled.
    ''' </summary>
    Private Sub ButtonLOAD_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonLOAD.MouseLeave, ButtonSAVE.MouseLeave, ButtonPRINT.MouseLeave, ButtonUpdateFW.MouseLeave, ButtonWRITEin.MouseLeave, ButtonREADin.MouseLeave, ButtonEXIT.MouseLeave, ButtonBACK.MouseLeave, ButtonINFO.MouseLeave, ButtonREADadv.MouseLeave, ButtonWRITEadv.MouseLeave
        sender.flatstyle = Windows.Forms.FlatStyle.Flat
        TextBoxFOOT.Text = ""
        TextBoxStatus.Text = ""
        TextBoxMSG.Text = ""
        TextBoxADV.Text = ""
    End Sub
    ''' <summary>
    ''' Hover hint for the per-parameter buttons: it shows the T_SETONLY prefix followed by the
    ''' hovered button's own caption, so one handler covers every parameter.
    ''' </summary>
    Private Sub ButtonSource1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonStandardOUT.MouseEnter, ButtonTg.MouseEnter, _
        ButtonFECout.MouseEnter, ButtonConst.MouseEnter, ButtonCarr.MouseEnter, _
        ButtonNameN.MouseEnter, ButtonNID.MouseEnter, ButtonONID.MouseEnter, ButtonTSID.MouseEnter, ButtonPSW.MouseEnter, _
        ButtonEncBR.MouseEnter, ButtonAudioBR1.MouseEnter, ButtonMode1.MouseEnter, ButtonFrameRate1.MouseEnter, ButtonAspect1.MouseEnter, ButtonResolution.MouseEnter, ButtonSource1.MouseEnter, ButtonLCN1.MouseEnter, _
        ButtonPower.MouseEnter, ButtonCH.MouseEnter, ButtonName1.MouseEnter, ButtonBW.MouseEnter, ButtonName2.MouseEnter, ButtonLCN2.MouseEnter, ButtonAudioBR2.MouseEnter, ButtonMode2.MouseEnter, ButtonFrameRate2.MouseEnter, ButtonAspect2.MouseEnter, ButtonSource2.MouseEnter, _
        ButtonName3.MouseEnter, ButtonLCN3.MouseEnter, ButtonAudioBR3.MouseEnter, ButtonMode3.MouseEnter, ButtonFrameRate3.MouseEnter, ButtonAspect3.MouseEnter, ButtonSource3.MouseEnter, _
        ButtonName4.MouseEnter, ButtonLCN4.MouseEnter, ButtonAudioBR4.MouseEnter, ButtonMode4.MouseEnter, ButtonFrameRate4.MouseEnter, ButtonAspect4.MouseEnter, ButtonSource4.MouseEnter, _
        ButtonSID4.MouseEnter, ButtonSID3.MouseEnter, ButtonSID2.MouseEnter, ButtonSID1.MouseEnter, ButtonCountry.MouseEnter
        TextBoxFOOT.Text = T_SETONLY & sender.text
        TextBoxStatus.Text = T_SETONLY & sender.text
    End Sub
    ''' <summary>
    ''' Clears only the two boxes that the parameter hover handler fills.
    ''' </summary>
    Private Sub ButtonSource1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonStandardOUT.MouseLeave, ButtonTg.MouseLeave, _
        ButtonFECout.MouseLeave, ButtonConst.MouseLeave, ButtonCarr.MouseLeave, _
        ButtonNameN.MouseLeave, ButtonNID.MouseLeave, ButtonONID.MouseLeave, ButtonTSID.MouseLeave, ButtonPSW.MouseLeave, _
        ButtonEncBR.MouseLeave, ButtonAudioBR1.MouseLeave, ButtonMode1.MouseLeave, ButtonFrameRate1.MouseLeave, ButtonAspect1.MouseLeave, ButtonResolution.MouseLeave, ButtonSource1.MouseLeave, ButtonLCN1.MouseLeave, _
        ButtonPower.MouseLeave, ButtonCH.MouseLeave, ButtonName1.MouseLeave, ButtonBW.MouseLeave, ButtonName2.MouseLeave, ButtonLCN2.MouseLeave, ButtonAudioBR2.MouseLeave, ButtonMode2.MouseLeave, ButtonFrameRate2.MouseLeave, ButtonAspect2.MouseLeave, ButtonSource2.MouseLeave, _
        ButtonName3.MouseLeave, ButtonLCN3.MouseLeave, ButtonAudioBR3.MouseLeave, ButtonMode3.MouseLeave, ButtonFrameRate3.MouseLeave, ButtonAspect3.MouseLeave, ButtonSource3.MouseLeave, _
        ButtonName4.MouseLeave, ButtonLCN4.MouseLeave, ButtonAudioBR4.MouseLeave, ButtonMode4.MouseLeave, ButtonFrameRate4.MouseLeave, ButtonAspect4.MouseLeave, ButtonSource4.MouseLeave, _
        ButtonSID4.MouseLeave, ButtonSID3.MouseLeave, ButtonSID2.MouseLeave, ButtonSID1.MouseLeave, ButtonCountry.MouseLeave
        TextBoxFOOT.Text = ""
        TextBoxStatus.Text = ""
    End Sub

#End Region
#Region "********************** EXIT *******************************"


    Private Sub XButtonEXIT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEXIT.Click
        CLOSEALL()
    End Sub
    ''' <summary>
    ''' Releases the HID link before closing the form and ending the application, so the device is
    ''' let go even though the whole program exits.
    ''' </summary>
    Sub CLOSEALL()
        Try
            DisconnectFromHID()
            Close()
            Application.Exit()
        Catch ex As Exception
            MsgBox("ERROR")
        End Try
    End Sub

#End Region
#Region "**********************BACK*******************************"

    ''' <summary>
    ''' Returns to the product list: it releases the HID link, reopens FormProdottiV5 on the tab
    ''' given by the selected product's graphic page, and resets loaded and DeviceConnesso before
    ''' closing this form.
    ''' </summary>
    Private Sub XButtonBACK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBACK.Click
        Try
            DisconnectFromHID()
            FormProdottiV5.Show()
            FormProdottiV5.TabControlProdotti.SelectTab(selectedPRODUCT.graphic.page)
            loaded = False
            DeviceConnesso = False
            Close()
        Catch ex As Exception
            MsgBox("ERROR")
        End Try
    End Sub


#End Region
#Region "******************** Selezio Lingua *********************"
    ''' <summary>
    ''' Region change: presets the ONID, NID and PDSD boxes for the chosen country, rebuilds the
    ''' channel list for that region's band plan and tries to keep the same channel position.
    ''' </summary>
    Private Sub RadioButtonIT_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    RadioButtonAU.CheckedChanged, _
    RadioButtonFR.CheckedChanged, _
    RadioButtonEN.CheckedChanged, _
    RadioButtonIT.CheckedChanged
        ' Does nothing until loaded is set, so the defaults applied while the form is being filled
        ' do not trigger it.
        If loaded Then

            Dim CHosa As Byte
            ' The index is saved before Clear, because clearing the items resets the selection.
            CHosa = ComboBoxCH.SelectedIndex

            ComboBoxCH.Items.Clear()

            ' The Nordig box is hidden first and shown again only by the FIN branch below.
            TextBoxNordig.Visible = False
            If RadioButtonAU.Checked Then
                TextBoxONID.Text = "10"
                TextBoxNID.Text = "100"
                TextBoxPDSD.Text = "9018"
                ' This list has 63 entries. Indexes 0 to 7 are the VHF channels, including the
                ' E09a, E10d and E11d variants, and index 8 onward is UHF from E21, all using 7
                ' MHz.
                ComboBoxCH.Items.AddRange( _
               New Object() {"E06", "E07", "E08", "E09", "E09a", "E10d", "E11d", "E12", "E21", "E22", "E23", "E24", _
                             "E25", "E26", "E27", "E28", "E29", "E30", "E31", "E32", "E33", "E34", "E35", "E36", _
                             "E37", "E38", "E39", "E40", "E41", "E42", "E43", "E44", "E45", "E46", "E47", "E48", _
                             "E49", "E50", "E51", "E52", "E53", "E54", "E55", "E56", "E57", "E58", "E59", "E60", _
                             "E61", "E62", "E63", "E64", "E65", "E66", "E67", "E68", "E69", "E70", "E71", "E72", _
                             "E73", "E74", "E75"})
                ComboBoxBW.SelectedItem = "7MHz"
            Else
                ' This list has 57 entries, E05 to E12 at indexes 0 to 7 and E21 to E69 from index
                ' 8. Bandwidth follows the saved index: 7 MHz below 8, 8 MHz from 8.
                ComboBoxCH.Items.AddRange( _
            New Object() {"E05", "E06", "E07", "E08", "E09", "E10", "E11", "E12", "E21", "E22", "E23", "E24", _
                          "E25", "E26", "E27", "E28", "E29", "E30", "E31", "E32", "E33", "E34", "E35", "E36", _
                          "E37", "E38", "E39", "E40", "E41", "E42", "E43", "E44", "E45", "E46", "E47", "E48", _
                          "E49", "E50", "E51", "E52", "E53", "E54", "E55", "E56", "E57", "E58", "E59", "E60", _
                          "E61", "E62", "E63", "E64", "E65", "E66", "E67", "E68", "E69"})
                If CHosa < 8 Then
                    ComboBoxBW.SelectedItem = "7MHz"
                Else
                    ComboBoxBW.SelectedItem = "8MHz"
                End If
                If RadioButtonIT.Checked Then
                    TextBoxONID.Text = "8572"
                    TextBoxNID.Text = "12289"
                    TextBoxPDSD.Text = "40"
                End If

                If RadioButtonEN.Checked Then
                    TextBoxONID.Text = "9018"
                    TextBoxNID.Text = "12290"
                    TextBoxPDSD.Text = "9018"
                End If

                If RadioButtonFR.Checked Then
                    TextBoxONID.Text = "8442"
                    TextBoxNID.Text = "8442"
                    TextBoxPDSD.Text = "40"
                End If
                If RadioButtonFIN.Checked Then
                    TextBoxONID.Text = "9018"
                    TextBoxNID.Text = "12290"
                    TextBoxPDSD.Text = "41"
                    TextBoxNordig.Visible = True
                End If
            End If

            Try
                ' An index that does not exist in the new list throws, and the handler falls back
                ' to index 8, which is E21 in both lists. For example, leaving AU at index 60
                ' (E73) for a 57-entry list ends on E21.
                ComboBoxCH.SelectedIndex = CHosa
            Catch ex As Exception
                ComboBoxCH.SelectedIndex = 8
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Works out the centre frequency of the selected channel for TextBoxFreq and sets the
    ''' bandwidth to match.
    ''' </summary>
    Private Sub ComboBoxCH_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxCH.SelectedIndexChanged
        If loaded Then
            Try
                Dim MHZosa As String
                ' For AU the frequency comes from the list position, 7 MHz apart in both bands.
                ' For example, index 0 (E06) gives 177.5 and index 8 (E21) gives 480.5 + 0 × 7 =
                ' 480.5 MHz.
                If RadioButtonAU.Checked Then
                    ComboBoxBW.SelectedItem = "7MHz"
                    If ComboBoxCH.SelectedIndex > 7 Then
                        MHZosa = 480.5 + ((ComboBoxCH.SelectedIndex - 8) * 7)
                    Else
                        MHZosa = 177.5 + ((ComboBoxCH.SelectedIndex) * 7)
                    End If
                Else
                    ' Elsewhere the number is read from the name after the E is stripped. For
                    ' example, "E21" gives 474 + (21 − 21) × 8 = 474 MHz, "E12" is not above 12
                    ' and gives 177.5 + (12 − 5) × 7 = 226.5 MHz, and "E05" gives 177.5.
                    MHZosa = ComboBoxCH.SelectedItem.ToString.Trim("EC")
                    If MHZosa > 12 Then
                        MHZosa = 474 + ((MHZosa - 21) * 8)
                    Else
                        MHZosa = 177.5 + ((MHZosa - 5) * 7)
                    End If
                    If ComboBoxCH.SelectedIndex < 8 Then
                        ComboBoxBW.SelectedItem = "7MHz"
                    Else
                        ComboBoxBW.SelectedItem = "8MHz"
                    End If
                End If
                ' MHZosa is a String, so the arithmetic above relies on implicit run-time
                ' conversion, and the number is shown followed by " MHz".
                TextBoxFreq.Text = MHZosa & " MHz"
            Catch ex As Exception
            End Try
        End If
    End Sub

#End Region
#Region "********************** Standar Output **********************"
    ''' <summary>
    ''' Switching the output standard shows the carrier, FEC, guard and bandwidth controls only for
    ''' DVB-T, hiding TextBoxKSS in that case, and adjusts which constellations can be chosen.
    ''' </summary>
    Private Sub ComboBoxStandardOUT_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxStandardOUT.SelectedIndexChanged
        ' The current constellation is saved before the item list changes, so it can be selected
        ' again afterwards.
        Dim Costosa As String = ComboBoxConst.SelectedItem
        Dim CHosa As String = ComboBoxCH.SelectedItem.ToString.Trim("EC")
        If loaded Then

            If ComboBoxStandardOUT.SelectedItem = "DVB-T" Then
                ButtonCarr.Visible = True
                ComboBoxCarr.Visible = True
                ButtonFECout.Visible = True
                ComboBoxFECout.Visible = True
                ButtonTg.Visible = True
                ComboBoxTg.Visible = True
                ButtonBW.Visible = True
                ComboBoxBW.Visible = True
                TextBoxKSS.Visible = False
                Try
                    ' Removing an item that is not in the list does nothing, so this is fine even
                    ' if the QAM entries are already gone.
                    ComboBoxConst.Items.Remove("128QAM")
                    ComboBoxConst.Items.Remove("256QAM")
                Catch ex As Exception
                End Try
            Else
                ButtonCarr.Visible = False
                ComboBoxCarr.Visible = False
                ButtonFECout.Visible = False
                ComboBoxFECout.Visible = False
                ButtonTg.Visible = False
                ComboBoxTg.Visible = False
                ButtonBW.Visible = False
                ComboBoxBW.Visible = False
                TextBoxKSS.Visible = True
                Try
                    ComboBoxConst.Items.Add("128QAM")
                    ComboBoxConst.Items.Add("256QAM")
                Catch ex As Exception
                End Try
            End If
            ' The constellation the user had is restored if it is still offered. Otherwise the
            ' selection drops to 64QAM, for example when leaving 256QAM for DVB-T.
            If ComboBoxConst.Items.Contains(Costosa) Then
                ComboBoxConst.SelectedItem = Costosa
            Else
                ComboBoxConst.SelectedItem = "64QAM"
            End If



        End If
    End Sub
    Private Sub ButtonSource1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Quale As String = ""
        If sender Is ButtonSource1 Then Quale = "0"
        If sender Is ButtonSource2 Then Quale = "1"
        If sender Is ButtonSource3 Then Quale = "2"
        If sender Is ButtonSource4 Then Quale = "3"

    End Sub

    Private Sub ButtonAspect4_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim Quale As String = ""
        Dim POSosa As String = ""
        Dim Aspect_RATIO As UInt16 = 0
        If sender Is ButtonAspect1 Then
            Quale = "0"
            Aspect_RATIO = ComboBoxAspect1.SelectedIndex
        End If

        If sender Is ButtonAspect2 Then
            Quale = "1"
            Aspect_RATIO = ComboBoxAspect2.SelectedIndex
        End If
        If sender Is ButtonAspect3 Then
            Quale = "2"
            Aspect_RATIO = ComboBoxAspect3.SelectedIndex
        End If

        If sender Is ButtonAspect4 Then
            Quale = "3"
            Aspect_RATIO = ComboBoxAspect4.SelectedIndex
        End If
        POSosa = C_ENCVIDEOSTANDARD & Quale & ",," & CStr(Aspect_RATIO)

    End Sub
#End Region
#Region "********************** Leggi Status del Device **********************"
    Private Sub XButtonREADin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonREADin.Click
        LEGGI_DM()
    End Sub
    ''' <summary>
    ''' Full read sequence: the form is disabled and a wait window is shown for the duration. The
    ''' USB error flag is cleared, then LeggiDevice runs between the timeout timer's start and stop.
    ''' The screen is updated only if the flag is still clear and any password check passes.
    ''' </summary>
    Sub LEGGI_DM()
        ' Without a connection, only the disconnected warning is shown and no read is attempted.
        If DeviceConnesso = True Then
            Enabled = False
            UseWaitCursor = True
            FormWait.Show()

            Semaforo_ErroreUSB = False
            TimerTimeout.Start()
            LeggiDevice()
            TimerTimeout.Stop()

            If Not Semaforo_ErroreUSB Then


                ' A Password of 0 means none is set, and the screen is updated directly.
                If MODULATORE.Password Then
                    FormWait.Visible = False
                    FormDM200_Password.Show()

                    ' Keeps the message loop running with DoEvents until the password dialog hides
                    ' itself. This lets the dialog work modally while the rest of this method
                    ' waits.
                    Do While FormDM200_Password.Visible
                        Application.DoEvents()

                    Loop
                    FormWait.Visible = True

                    ' Either the device password or the gPassword value unlocks the screen. A
                    ' wrong entry leaves the controls as they were.
                    If (PasswordInseritaUtente = MODULATORE.Password) Or (PasswordInseritaUtente = MODULATORE.gPassword) Then
                        UpdateMaschera()
                    Else
                        MsgBox(T_WRONGPSW, 48, "")
                    End If
                Else
                    UpdateMaschera()
                End If
            Else
                ' LeggiDevice sets the error flag when any step throws. In that case its own error
                ' box has already appeared, and this no-reply box follows it.
                MsgBox(T_NORISPOSTA, 48, "")

            End If
            ' These run on every path after a connected read, so the form is always enabled again.
            FormWait.Close()
            UseWaitCursor = False
            Enabled = True


        Else
            MsgBox(T_DISCONNECTED, 48, "")
        End If
    End Sub

    ''' <summary>
    ''' Fetches every setting from the device. A binary read fills BufferIn, and a series of text
    ''' passthrough commands fill risposta.
    ''' </summary>
    Sub LeggiDevice()
        Try
            Dim Vuota As String = ""
            Dim SIDosa(4), NAMEosa(4) As String

            ' Sends the "R" request. DeviceConnesso is checked again afterwards, so the buffer is
            ' decoded only if the flag is still set after the send.
            InviaNotPassthrough("testoinutile", "R")
            If DeviceConnesso = True Then


                MODULATORE.Modulazione = BufferIn(2)
                MODULATORE.CH = BufferIn(3)
                MODULATORE.Costellaz = BufferIn(4)
                MODULATORE.Carrier = BufferIn(5)
                MODULATORE.fec = BufferIn(6)
                MODULATORE.Tg = BufferIn(7)
                MODULATORE.BW = BufferIn(8)
                MODULATORE.Power = BufferIn(9)
                ' Password is stored low byte first: BufferIn(10) = &H34 and BufferIn(11) = &H12
                ' give &H1234 = 4660. gPassword reverses the order, with byte 55 high and byte 56
                ' low. Nserie is low byte first again, at 60 and 61.
                MODULATORE.Password = BufferIn(11) * 256 + BufferIn(10)
                MODULATORE.gPassword = BufferIn(56) + BufferIn(55) * 256
                MODULATORE.Canalizz = BufferIn(12)
                MODULATORE.EncResolution = BufferIn(13)
                MODULATORE.EncBitrate = BufferIn(14)
                MODULATORE.RelHW = BufferIn(58)
                MODULATORE.RelFW = BufferIn(59)
                MODULATORE.Nserie = BufferIn(60) + BufferIn(61) * 256
                ' Each encoder has an 8-byte block starting at 15 + 8 × k. For example, encoder 3
                ' starts at byte 39, and its LCN is byte 40 + byte 41 × 256.
                For k = 0 To 3
                    ENCODER(k).Presence = BufferIn(15 + 8 * k)
                    ENCODER(k).LCN = (BufferIn(16 + 8 * k) + (BufferIn(17 + 8 * k) * &H100))
                    ENCODER(k).Vstd = BufferIn(18 + 8 * k)
                    ENCODER(k).Vaspect = BufferIn(19 + 8 * k) 'Aspect Ratio
                    ENCODER(k).Abitrate = BufferIn(20 + 8 * k)
                    ENCODER(k).Astd = BufferIn(21 + 8 * k)
                    ENCODER(k).Source = BufferIn(22 + 8 * k)
                Next k
                ' Disattiva gets bit k set for each encoder k whose Source is 0. For example,
                ' encoders 0 and 2 off gives 1 Or 4 = 5.
                Disattiva = 0
                If ENCODER(0).Source = 0 Then
                    Disattiva = Disattiva Or 1 'Disattiva la 1
                End If
                If ENCODER(1).Source = 0 Then
                    Disattiva = Disattiva Or 2 'Disattiva la 2
                End If
                If ENCODER(2).Source = 0 Then
                    Disattiva = Disattiva Or 4 'Disattiva la 3
                End If
                If ENCODER(3).Source = 0 Then
                    Disattiva = Disattiva Or 8 'Disattiva la 4
                End If

                InviaPassthrough(C_ONID)
                rispostaSplit = risposta.Split(Chr(13))
                rispostaSplit = rispostaSplit(2).Split(",")
                MODULATORE.ONID = Convert.ToUInt16(rispostaSplit(0))

                InviaPassthrough(C_TSID)
                rispostaSplit = risposta.Split(Chr(13))
                rispostaSplit = rispostaSplit(2).Split(",")
                MODULATORE.TSID = Convert.ToUInt16(rispostaSplit(0))

                InviaPassthrough(C_PDSD)
                rispostaSplit = risposta.Split(Chr(13))
                rispostaSplit = rispostaSplit(3).Split(",")
                MODULATORE.PDSD = Convert.ToUInt16(rispostaSplit(0))

                InviaPassthrough(C_NITPARMS)
                risposta = risposta
                rispostaSplit = risposta.Split(Chr(13))
                MODULATORE.Name = rispostaSplit(2).TrimEnd(" ")
                rispostaSplit = rispostaSplit(3).Split(",")
                MODULATORE.NID = rispostaSplit(0)


                InviaPassthrough(C_SERVICEPARMS)
                rispostaSplit = risposta.Split(Chr(13))

                For n = 0 To 3
                    SIDosa(n) = rispostaSplit(2 + 3 * n)
                    NAMEosa(n) = rispostaSplit(4 + 3 * n).TrimEnd(" ")
                Next
                For n = 0 To 3
                    rispostaSplit = SIDosa(n).Split(",")
                    ENCODER(n).SID = Convert.ToUInt16(rispostaSplit(0))
                    rispostaSplit = NAMEosa(n).Split(",")
                    ENCODER(n).Name = rispostaSplit(0)
                Next


                InviaPassthrough(C_GETFWVERSION)
                rispostaSplit = risposta.Split(Chr(13))
                ' The firmware line is split on "v", and the FPGA release is the text between the
                ' first and second "v".
                rispostaSplit = rispostaSplit(3).Split("v")
                MODULATORE.RelFPGA = rispostaSplit(1)


                TextBoxFPGA.Text = MODULATORE.RelFPGA
            End If
        Catch ex As Exception
            ' Any failure during the exchange sets Semaforo_ErroreUSB, which LEGGI_DM checks to
            ' skip the screen update.
            Semaforo_ErroreUSB = True
            MsgBox(T_ERRORE, 48, "")
        End Try
    End Sub


#End Region
#Region "********************** Aggiorna Maschera **********************"


    ''' <summary>
    ''' Shows the PAL and NTSC frame sizes for the chosen resolution, using two parallel tables
    ''' indexed by the same position. For example, index 2 gives PAL 352x288 and NTSC 352x240: the
    ''' width is the same, and the height is 576 or 480 lines, or half of that.
    ''' </summary>
    Private Sub ComboBoxResolution_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxResolution.SelectedIndexChanged
        If loaded = True Then
            Dim vres() As String = {"720x576", "360x576", "352x288", "176x144", "480x576", "544x576"}
            Dim Cres() As String = {"720x480", "360x480", "352x240", "176x120", "480x480", "544x480"}
            TextBoxPAL.Text = "PAL " & vres(ComboBoxResolution.SelectedIndex)
            TextBoxNTSC.Text = "NTSC " & Cres(ComboBoxResolution.SelectedIndex)
        End If
    End Sub


#End Region
End Class
