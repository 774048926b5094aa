' Prepares the main form when it loads: it sets button images, colours and localized texts, fills
' the two attenuation step lists according to the product setting and brand, and adjusts
' brand-specific visibility. The order of steps matters. The language is selected before any
' TestoLingua text is copied into the labels. The form is shown and pending messages are processed
' before ConnectToHID receives the window handle. The configuration combo is set only after that
' connection. Debug-only controls are revealed at the end.
Imports Microsoft.VisualBasic.PowerPacks

Partial Class FormAT40_Main
    Inherits System.Windows.Forms.Form

    Private Sub FormMain_AT40_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.ButtonBACK.Image = Immagini.IMG_BACK

        Me.ButtonEXIT.Image = Immagini.IMG_EXIT
        Me.ButtonINFO.Image = Immagini.IMG_INFO
        Me.ButtonLOAD.Image = Immagini.IMG_LOAD
        Me.ButtonPRINT.Image = Immagini.IMG_PRINT
        Me.ButtonREAD.Image = Immagini.IMG_READ
        Me.ButtonResetMask.Image = Immagini.IMG_RESET
        Me.ButtonSAVE.Image = Immagini.IMG_SAVE
        Me.ButtonUpdateFW.Image = Immagini.IMG_UPDATE
        Me.ButtonWRITE.Image = Immagini.IMG_WRITE
        Me.ButtonPSW.Image = Immagini.IMG_LOCK
        Me.ButtonLVL.Image = Immagini.IMG_ATLV


        Me.GroupBoxRel.Text = TestoLingua.T_GBREL

        Me.BackColor = Immagini.BACK_COLOR
        Me.PanelMAIN.BackgroundImage = My.Resources.SfondoGainsboro

        Dim c As Object
        ' The arrays are typed Object so the loops below reach backcolor, forecolor and visible by
        ' late binding. A control without the property throws at runtime, shows the message box,
        ' and the loop moves on to the next item.
        Dim myListDigital() As Object = {Me.GroupBoxStatus, Me.GroupBoxCommand, Me.ComboBoxCONFIG, Me.ComboBoxTeleAlim, Me.TextBoxConfig _
                                            , Me.TextBoxTelealim, Me.TextBoxLED, Me.TextBoxBusy, Me.TextBoxRepeat,
                                            Me.TextBoxFOOT, Me.TextBoxMSG, Me.GroupBoxU1, Me.GroupBoxU2, Me.GroupBoxU3, Me.GroupBoxU4,
                                            Me.DomainUpDownU1, Me.DomainUpDownU2, Me.DomainUpDownU3, Me.DomainUpDownU4}
        Dim myListNS() As Object = {Me.TextBoxH, Me.TextBoxF, Me.TextBoxNS, Me.TextBoxPC}
        Dim myListAF() As Object = {Me.LineShapeF1, Me.LineShapeF2, Me.LineShapeF3, Me.LineShapeF4, Me.LineShapeF5,
                                Me.LineShapeF6, Me.LineShapeF7, Me.LineShapeF8, Me.LineShapeF9, Me.LineShapeF10,
                                Me.LineShapeB1, Me.LineShapeB3,
                            Me.LineShape1, Me.LineShape13, Me.LineShape132, Me.LineShape133, Me.LineShape31, Me.LineShapeOUT}

        Dim itemsArray() As Object = {"0dB", "-1dB", "-2dB", "-3dB", "-4dB", "-5dB", "-6dB", "-7dB", "-8dB",
                                     "-9dB", "-10dB", "-11dB", "-12dB", "-13dB", "-14dB", "-15dB"}

        Dim itemsArray1() As Object = {"-16dB", "-17dB", "-18dB", "-19dB", "-20dB"}
        Dim itemsArray7() As Object = {"0dB", "-1dB", "-2dB", "-3dB", "-4dB", "-5dB", "-6dB", "-7dB", "-8dB",
                                     "-9dB", "-10dB", "-11dB", "-12dB", "-13dB", "-14dB", "-15dB"}

        Dim itemsArray3() As Object = {"-16dB", "-17dB", "-18dB", "-19dB", "-20dB"}

        Dim itemsArray4() As Object = {"-21dB", "-22dB", "-23dB", "-24dB", "-25dB"}

        ' Clearing first means each load builds the lists from the same base of 16 steps, 0dB to
        ' -15dB, with no entries left from a previous fill.
        Me.DomainUpDownB1.Items.Clear()
        Me.DomainUpDownB3.Items.Clear()
        Me.DomainUpDownB1.Items.AddRange(itemsArray)
        Me.DomainUpDownB3.Items.AddRange(itemsArray7)

        ' Contains matches a product name anywhere inside the setting, and the branches are tested
        ' in order, so the first match wins. For example, AT450SAW falls past the first three
        ' tests: B1 keeps 16 steps (0 to -15dB) and B3 gets 16+5+5 = 26 steps (0 to -25dB).
        If My.Settings.PRODOTTO.Contains("FT410SAW") Then
            ' B1 becomes 0dB to -20dB (21 items). B3 reaches -20dB only for VALDANEX and otherwise
            ' stays at -15dB.
            Me.DomainUpDownB1.Items.AddRange(itemsArray1)

            If VERSIONE = "VALDANEX" Then
                Me.DomainUpDownB3.Items.AddRange(itemsArray3)
            End If

        ElseIf My.Settings.PRODOTTO.Contains("AF35510") Or My.Settings.PRODOTTO.Contains("AS35510") Then
            ' For products containing AF35510 or AS35510 no steps are added, so both controls stop
            ' at -15dB.
            Dim forecolorOrig As Byte = 0


        ElseIf My.Settings.PRODOTTO.Contains("AP406") And VERSIONE = "RENNEREX" Then
            ' AP406 with any other brand reaches the Else branch, which adds these same two
            ' ranges.
            Me.DomainUpDownB1.Items.AddRange(itemsArray1)
            Me.DomainUpDownB3.Items.AddRange(itemsArray3)

        ElseIf My.Settings.PRODOTTO = "AT450SAW" Or My.Settings.PRODOTTO = "ATV450SAW" Then

            ' Exact equality is used here, so a setting that only contains AT450SAW goes to Else
            ' instead.
            Me.DomainUpDownB3.Items.AddRange(itemsArray3)
            Me.DomainUpDownB3.Items.AddRange(itemsArray4)
        Else
            Me.DomainUpDownB1.Items.AddRange(itemsArray1)
            Me.DomainUpDownB3.Items.AddRange(itemsArray3)
        End If


        For Each c In myListDigital
            Try
                c.backcolor = Immagini.BACK_COLOR
                c.forecolor = Immagini.FORE_COLOR
            Catch ex As Exception
                MsgBox("GRAPHIC ERROR")
            End Try
        Next


        ' These text boxes take the secondary colour in place of the main back and fore colours.
        For Each c In myListNS
            Try
                c.backcolor = Immagini.SECOND_COLOR
            Catch ex As Exception
                MsgBox("GRAPHIC ERROR")
            End Try
        Next


        For Each c In myListAF
            Try
                c.visible = True
            Catch ex As Exception
                MsgBox("GRAPHIC ERROR")
            End Try
        Next


        PictureBoxLogo.Image = VarGlobali.FRONTLOGO

        Me.TextBoxRELSW.Text = "v2.6"

        VOFF = 71
        Select Case VarGlobali.VERSIONE
            Case "VALDANEX"
                ButtonINFO.Visible = False
            Case "CYMENO"
                ButtonINFO.Visible = False
                PictureBoxLogo.Size = New Point(200, 37)
            Case "BRITEREX"
                PictureBoxLogo.Visible = False
                ButtonINFO.Visible = False
            Case "ELROVIK"
                ButtonINFO.Visible = False
            Case "VELMENEX"
                ButtonINFO.Visible = False
            Case "NEL"
                ButtonINFO.Visible = False
                PictureBoxLogo.SizeMode = PictureBoxSizeMode.Zoom

            Case "NEUTRO"
                PictureBoxLogo.Visible = False
                ButtonINFO.Visible = False

            Case "NORNEMEX"
                ButtonINFO.Visible = False
        End Select

        modifica_in_corso = False

        ' Must run before the T_ texts are read below, or the labels would show the previous
        ' language.
        TestoLingua.SelezionaLingua(language)
        Me.GroupBoxRel.Text = TestoLingua.T_GBREL
        AzzeraMaschera()
        AzzeraCONFIGU()

        ' Labels and messages are paired by index, so both arrays must keep the same order and
        ' length; T_MESSAGES is fixed at eight entries and the loop is bounded by T_LABELS.Length.
        Dim T_LABELS() As Object = {Me.TextBoxLED, Me.TextBoxFOOT, Me.GroupBoxStatus, Me.GroupBoxCommand, Me.TextBoxTelealim,
                                    Me.TextBoxConfig, Me.TextBoxNS, Me.TextBoxBusy}
        Dim T_MESSAGES(0 To 7) As String

        T_MESSAGES(0) = TestoLingua.T_DISCONNECTED
        T_MESSAGES(1) = TestoLingua.T_NESSUN
        T_MESSAGES(2) = TestoLingua.T_STATO
        T_MESSAGES(3) = TestoLingua.T_COMMAND
        T_MESSAGES(4) = TestoLingua.T_TLALM
        T_MESSAGES(5) = TestoLingua.T_CONFIG
        T_MESSAGES(6) = TestoLingua.T_SERIAL
        T_MESSAGES(7) = TestoLingua.T_BUSY
        For n = 0 To T_LABELS.Length - 1
            T_LABELS(n).text = T_MESSAGES(n)
        Next


        ' All ten channel panels copy PanelU1's current back colour, so they match whatever the
        ' designer set there.
        ControlloPanelCH1.BackColor = Me.PanelU1.BackColor
        ControlloPanelCH2.BackColor = Me.PanelU1.BackColor
        ControlloPanelCH3.BackColor = Me.PanelU1.BackColor
        ControlloPanelCH4.BackColor = Me.PanelU1.BackColor
        ControlloPanelCH5.BackColor = Me.PanelU1.BackColor
        ControlloPanelCH6.BackColor = Me.PanelU1.BackColor
        ControlloPanelCH7.BackColor = Me.PanelU1.BackColor
        ControlloPanelCH8.BackColor = Me.PanelU1.BackColor
        ControlloPanelCH9.BackColor = Me.PanelU1.BackColor
        ControlloPanelCH10.BackColor = Me.PanelU1.BackColor

        TextBoxMSG.Text = ""
        Me.Text = "Graphic User Interface"

        Me.Visible = True
        Me.Cursor = Cursors.Default

        dCSS.SemaforoAutolev = False


        ' Lets the now-visible form process pending messages before the HID connection is made
        ' with its handle, given as a 32-bit integer.
        Application.DoEvents()
        Call ConnectToHID(Me.Handle.ToInt32)
        SemaforoMaschera = False

        ' Setting the same index again raises no SelectedIndexChanged. Going 0, 1, 0 makes the
        ' handler run even if the index was already 0, and it leaves 0 selected. This needs at
        ' least two items in the combo.
        ComboBoxCONFIG.SelectedIndex = 0
        ComboBoxCONFIG.SelectedIndex = 1
        ComboBoxCONFIG.SelectedIndex = 0

        ' With DEBUG set, serial, ADC and level-reference controls are shown; otherwise they keep
        ' their designer visibility.
        If DEBUG Then
            TextBoxNserie.Visible = True
            TextBoxNS.Visible = True
            TextBoxAL.Visible = True
            ButtonMeas.Visible = True
            TextBoxPSW.Visible = True

            ButtonADC.Visible = True
            TextBoxADC.Visible = True
            NumericUpDown1.Visible = True

            TextBoxLVLREF.Visible = True
            NumericUpDownLVLREF.Visible = True
            ButtonLVLREF.Visible = True
        End If

        dCSS.SemaforoMessaggi = False
        ' This hides the INFO button for every brand other than RENNEREX, including brands not
        ' listed in the Select Case above.
        If Not VERSIONE = "RENNEREX" Then ButtonINFO.Visible = False

        If DEBUG Then
            TextBoxNserie.Visible = True
            TextBoxNS.Visible = True

        End If

    End Sub

End Class
