' Runs part of the main form's work: shutting down, switching remote supply per input, showing
' hover hints, and editing a channel panel's start and stop values. Both shutdown paths call
' DisconnectFromHID, and a CHIUDITUTTO call goes through FormClosing as well. ButtonTA_MouseEnter
' recomputes the product-specific input labels numeroIN2 to numeroIN4 on every hover, before using
' them in the hint text. Channel editing passes state to FormCHSEL through the shared fields
' ModificaOK, ModificaF, ModificaCHStart and ModificaCHStop. The confirmed result is then written
' into the CELLE array.
Imports LeggiDLL1

Partial Class FormAT40_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Leaving the exit button puts it back in its idle look and clears the message box, so no
    ''' stale hint stays on screen.
    ''' </summary>
    Private Sub ButtonEXIT_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonEXIT.MouseLeave
        Me.Cursor = Cursors.Default
        TextBoxMSG.Text = ""
        ButtonEXIT.FlatStyle = FlatStyle.Flat
    End Sub

    ''' <summary>
    ''' Shuts the program down: releases the HID device, sets two shared flags, closes the form and
    ''' exits. If any step throws, the remaining steps are skipped and only a generic "ERROR" box is
    ''' shown, so the application can stay open.
    ''' </summary>
    Public Sub CHIUDITUTTO()
        Try

            ' The device is released before the form goes away. Me.Close below also raises
            ' FormClosing, which calls DisconnectFromHID a second time on this path.
            DisconnectFromHID()
            ConnectedAF40610V01 = True
            dCSS.SemaforoAutolev = False

            Me.Close()
            Application.Exit()

        Catch ex As Exception
            MsgBox("ERROR")
        End Try
    End Sub



    ''' <summary>
    ''' Runs on every close of this form, including the X button and Application.Exit, so the HID
    ''' connection is released however the program ends. Exceptions are swallowed so a failed
    ''' disconnect never blocks the close.
    ''' </summary>
    Private Sub FormMain_AT40_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            DisconnectFromHID()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Fills the header and footer of the wait form's default instance and shows it modelessly.
    ''' Show returns at once, so the caller keeps running while the wait form is visible, and
    ''' nothing here hides it again.
    ''' </summary>
    Public Sub VisualizzaFormWait(ByVal HEADER As String, ByVal FOOT As String)
        FormAT50_WaitCOM.TextBoxHeader.Text = HEADER
        FormAT50_WaitCOM.TextBoxFoot.Text = FOOT
        FormAT50_WaitCOM.Show()
    End Sub




    '-------------------------------------------
    '   IMPOSTA TELEALIMENTAZIONE PER OGNI 
    '   SINGOLA RAZZA
    '-------------------------------------------
    Private Sub ButtonTA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTA1.Click, ButtonTA2.Click, ButtonTA3.Click, ButtonTA4.Click, ButtonTAB1.Click, ButtonTAB3.Click
        ' One handler serves all six remote-supply buttons. Each branch flips bit 0 of its CONFIGU
        ' field and then picks the LED image from the new value.
        If sender Is ButtonTA1 Then
            ' XOR with 1 toggles between 0 and 1. For example, TA1 = 0 becomes 1 and shows ledred,
            ' and a second click gives 0 and ledgrey. Only an exact value of 1 shows red, so a
            ' stored 2 would become 3 and still show grey.
            CONFIGU.TA1 = CONFIGU.TA1 Xor &H1        'aggiornato il 17-09-13
            If CONFIGU.TA1 = 1 Then
                ButtonTA1.Image = My.Resources.ledred
            Else
                ButtonTA1.Image = My.Resources._1_ledgrey
            End If

        ElseIf sender Is ButtonTA2 Then
            CONFIGU.TA2 = CONFIGU.TA2 Xor &H1        'aggiornato il 17-09-13

            If CONFIGU.TA2 = 1 Then
                ButtonTA2.Image = My.Resources.ledred
            Else
                ButtonTA2.Image = My.Resources._1_ledgrey
            End If


        ElseIf sender Is ButtonTA3 Then
            CONFIGU.TA3 = CONFIGU.TA3 Xor &H1        'aggiornato il 17-09-13

            If CONFIGU.TA3 = 1 Then
                ButtonTA3.Image = My.Resources.ledred
            Else
                ButtonTA3.Image = My.Resources._1_ledgrey
            End If


        ElseIf sender Is ButtonTA4 Then
            CONFIGU.TA4 = CONFIGU.TA4 Xor &H1        'aggiornato il 17-09-13

            If CONFIGU.TA4 = 1 Then
                ButtonTA4.Image = My.Resources.ledred
            Else
                ButtonTA4.Image = My.Resources._1_ledgrey
            End If

        ElseIf sender Is ButtonTAB1 Then
            ' TAB1 and TAB3 follow the same toggle pattern as TA1 to TA4; the handler covers no
            ' other B inputs.
            CONFIGU.TAB1 = CONFIGU.TAB1 Xor &H1        'aggiornato il 17-09-13

            If CONFIGU.TAB1 = 1 Then
                ButtonTAB1.Image = My.Resources.ledred
            Else
                ButtonTAB1.Image = My.Resources._1_ledgrey
            End If

        ElseIf sender Is ButtonTAB3 Then
            CONFIGU.TAB3 = CONFIGU.TAB3 Xor &H1        'aggiornato il 17-09-13

            If CONFIGU.TAB3 = 1 Then
                ButtonTAB3.Image = My.Resources.ledred
            Else
                ButtonTAB3.Image = My.Resources._1_ledgrey
            End If

        End If
    End Sub

    '--------------------------------------
    'CURSOR SU TASTO (selezione telealimentazione razza)
    '--------------------------------------
    Private Sub ButtonTA_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonTA1.MouseEnter, ButtonTA2.MouseEnter, ButtonTA3.MouseEnter, ButtonTA4.MouseEnter, ButtonTAB1.MouseEnter, ButtonTAB3.MouseEnter
        ' The product mapping runs on every hover, so a change to My.Settings.PRODOTTO shows up on
        ' the next MouseEnter. The labels must be set before the language blocks below, which
        ' append them to the hint text.
        Me.Cursor = Cursors.Hand
        '----------------------------------
        ' SELEZIONE PRODOTTO
        '----------------------------------
        Select Case My.Settings.PRODOTTO
            ' Each product names inputs 2, 3 and 4, and "xx" is the label where the mapping gives
            ' no U name. For AF40510V01, hovering ButtonTA3 shows "U2" and ButtonTA4 shows "U3".
            Case "AT50V01"
                numeroIN2 = "U2"
                numeroIN3 = "U3"
                numeroIN4 = "U4"
            Case "FT410V01"
                numeroIN2 = "U2"
                numeroIN3 = "U3"
                numeroIN4 = "U4"
            Case "AF40510V01"
                numeroIN2 = "xx"
                numeroIN3 = "U2"
                numeroIN4 = "U3"
            Case "AF40510V02"
                numeroIN2 = "U2"
                numeroIN3 = "xx"
                numeroIN4 = "U3"
            Case "FT310V01"
                numeroIN2 = "xx"
                numeroIN3 = "U2"
                numeroIN4 = "U3"
            Case "FT310V02"
                numeroIN2 = "U2"
                numeroIN3 = "xx"
                numeroIN4 = "U3"
            Case "FT207V01"
                numeroIN2 = "xx"
                numeroIN3 = "xx"
                numeroIN4 = "U2"
            Case "AF35510LV01"
                numeroIN2 = "U2"
                numeroIN3 = "xx"
                numeroIN4 = "U3"
            ' Both ATV SAW products label the fourth input "b3" in lower case rather than a U
            ' name.
            Case "ATV40SAW"
                numeroIN2 = "U2"
                numeroIN3 = "xx"
                numeroIN4 = "b3"
            Case "ATV450SAW"
                numeroIN2 = "U2"
                numeroIN3 = "xx"
                numeroIN4 = "b3"
            Case "AF35510SAWV01"
                numeroIN2 = "U2"
                numeroIN3 = "xx"
                numeroIN4 = "U3"
            Case "FT410SAWV01"
                numeroIN2 = "U2"
                numeroIN3 = "xx"
                numeroIN4 = "U3"
            ' Any product not listed gets the same labels as FT207V01, with only the fourth input
            ' named, as U2.
            Case Else
                numeroIN2 = "xx"
                numeroIN3 = "xx"
                numeroIN4 = "U2"
        End Select


        'MODIFICA DEL FLAT STYLE TASTO
        'IMPOSTA IL TESTO DESCRITTIVO DELLA FUNZIONE TASTO
        '-----------------------------------------------------
        If sender Is ButtonTA1 Then
            ' The first input is always labelled U1 whatever the product. Both hint boxes receive
            ' the same text, and MouseLeave clears both. Any language value other than ITA, FRA,
            ' SPA or SUOMI falls through to English.
            ButtonTA1.FlatStyle = FlatStyle.Popup
            '-------------------------------------------
            ' LINGUA SELEZIONATA
            '-------------------------------------------
            Select Case language
                Case "ITA"
                    TextBoxFOOT.Text = "IMPOSTA TELEALIMENTAZIONE INGRESSO U1"
                    TextBoxRepeat.Text = "IMPOSTA TELEALIMENTAZIONE INGRESSO U1"
                Case "FRA"
                    TextBoxFOOT.Text = "TELEALIMENTATION ENTREE U1"
                    TextBoxRepeat.Text = "TELEALIMENTATION ENTREE U1"
                Case "SPA"
                    TextBoxFOOT.Text = "ALIMENTACIÓN REMOTA U1"
                    TextBoxRepeat.Text = "ALIMENTACIÓN REMOTA U1"
                Case "SUOMI"
                    TextBoxFOOT.Text = "KAUKOKÄYTTÖ U1"
                    TextBoxRepeat.Text = "KAUKOKÄYTTÖ U1"
                Case Else      'ENG
                    TextBoxFOOT.Text = "SET U1 INPUT REMOTE SUPPLY"
                    TextBoxRepeat.Text = "SET U1 INPUT REMOTE SUPPLY"
            End Select

        ElseIf sender Is ButtonTA2 Then
            ' The second input's hint takes its label from numeroIN2, which the product mapping
            ' above has just set.
            ButtonTA2.FlatStyle = FlatStyle.Popup
            '-------------------------------------------
            ' LINGUA SELEZIONATA
            '-------------------------------------------
            Select Case language
                Case "ITA"
                    TextBoxFOOT.Text = "IMPOSTA TELEALIMENTAZIONE INGRESSO " & numeroIN2
                    TextBoxRepeat.Text = "IMPOSTA TELEALIMENTAZIONE INGRESSO " & numeroIN2
                Case "FRA"
                    TextBoxFOOT.Text = "TELEALIMENTATION ENTREE " & numeroIN2
                    TextBoxRepeat.Text = "TELEALIMENTATION ENTREE " & numeroIN2
                Case "SPA"
                    TextBoxFOOT.Text = "ALIMENTACIÓN REMOTA " & numeroIN2
                    TextBoxRepeat.Text = "ALIMENTACIÓN REMOTA " & numeroIN2
                Case "SUOMI"
                    TextBoxFOOT.Text = "KAUKOKÄYTTÖ " & numeroIN2
                    TextBoxRepeat.Text = "KAUKOKÄYTTÖ " & numeroIN2
                Case Else      'ENG
                    TextBoxFOOT.Text = "SET " & numeroIN2 & " INPUT REMOTE SUPPLY"
                    TextBoxRepeat.Text = "SET " & numeroIN2 & " INPUT REMOTE SUPPLY"
            End Select

        ElseIf sender Is ButtonTA3 Then
            ButtonTA3.FlatStyle = FlatStyle.Popup
            '-------------------------------------------
            ' LINGUA SELEZIONATA
            '-------------------------------------------
            Select Case language
                Case "ITA"
                    TextBoxFOOT.Text = "IMPOSTA TELEALIMENTAZIONE INGRESSO " & numeroIN3
                    TextBoxRepeat.Text = "IMPOSTA TELEALIMENTAZIONE INGRESSO " & numeroIN3
                Case "FRA"
                    TextBoxFOOT.Text = "TELEALIMENTATION ENTREE " & numeroIN3
                    TextBoxRepeat.Text = "TELEALIMENTATION ENTREE " & numeroIN3
                Case "SPA"
                    TextBoxFOOT.Text = "ALIMENTACIÓN REMOTA " & numeroIN3
                    TextBoxRepeat.Text = "ALIMENTACIÓN REMOTA " & numeroIN3
                Case "SUOMI"
                    TextBoxFOOT.Text = "KAUKOKÄYTTÖ " & numeroIN3
                    TextBoxRepeat.Text = "KAUKOKÄYTTÖ " & numeroIN3
                Case Else      'ENG
                    TextBoxFOOT.Text = "SET U3 INPUT REMOTE SUPPLY"
                    TextBoxRepeat.Text = "SET U3 INPUT REMOTE SUPPLY"
            End Select

        ElseIf sender Is ButtonTA4 Then
            ButtonTA4.FlatStyle = FlatStyle.Popup
            '-------------------------------------------
            ' LINGUA SELEZIONATA
            '-------------------------------------------
            Select Case language
                Case "ITA"
                    TextBoxFOOT.Text = "IMPOSTA TELEALIMENTAZIONE INGRESSO " & numeroIN4
                    TextBoxRepeat.Text = "IMPOSTA TELEALIMENTAZIONE INGRESSO " & numeroIN4
                Case "FRA"
                    TextBoxFOOT.Text = "TELEALIMENTATION ENTREE " & numeroIN4
                    TextBoxRepeat.Text = "TELEALIMENTATION ENTREE " & numeroIN4
                Case "SPA"
                    TextBoxFOOT.Text = "ALIMENTACIÓN REMOTA " & numeroIN4
                    TextBoxRepeat.Text = "ALIMENTACIÓN REMOTA " & numeroIN4
                Case "SUOMI"
                    TextBoxFOOT.Text = "KAUKOKÄYTTÖ " & numeroIN4
                    TextBoxRepeat.Text = "KAUKOKÄYTTÖ " & numeroIN4
                Case Else      'ENG
                    TextBoxFOOT.Text = "SET U4 INPUT REMOTE SUPPLY"
                    TextBoxRepeat.Text = "SET U4 INPUT REMOTE SUPPLY"
            End Select

        ElseIf sender Is ButtonTAB1 Then
            ' B1 and B3 have fixed labels, so their hints do not depend on the product.
            ButtonTAB1.FlatStyle = FlatStyle.Popup
            '-------------------------------------------
            ' LINGUA SELEZIONATA
            '-------------------------------------------
            Select Case language
                Case "ITA"
                    TextBoxFOOT.Text = "IMPOSTA TELEALIMENTAZIONE INGRESSO B1"
                    TextBoxRepeat.Text = "IMPOSTA TELEALIMENTAZIONE INGRESSO B1"
                Case "FRA"
                    TextBoxFOOT.Text = "TELEALIMENTATION ENTREE B1"
                    TextBoxRepeat.Text = "TELEALIMENTATION ENTREE B1"
                Case "SPA"
                    TextBoxFOOT.Text = "ALIMENTACIÓN REMOTA B1"
                    TextBoxRepeat.Text = "ALIMENTACIÓN REMOTA B1"
                Case "SUOMI"
                    TextBoxFOOT.Text = "KAUKOKÄYTTÖ B1"
                    TextBoxRepeat.Text = "KAUKOKÄYTTÖ B1"
                Case Else      'ENG
                    TextBoxFOOT.Text = "SET B1 INPUT REMOTE SUPPLY"
                    TextBoxRepeat.Text = "SET B1 INPUT REMOTE SUPPLY"
            End Select

        ElseIf sender Is ButtonTAB3 Then
            ButtonTAB3.FlatStyle = FlatStyle.Popup
            '-------------------------------------------
            ' LINGUA SELEZIONATA
            '-------------------------------------------
            Select Case language
                Case "ITA"
                    TextBoxFOOT.Text = "IMPOSTA TELEALIMENTAZIONE INGRESSO B3"
                    TextBoxRepeat.Text = "IMPOSTA TELEALIMENTAZIONE INGRESSO B3"
                Case "FRA"
                    TextBoxFOOT.Text = "TELEALIMENTATION ENTREE B3"
                    TextBoxRepeat.Text = "TELEALIMENTATION ENTREE B3"
                Case "SPA"
                    TextBoxFOOT.Text = "ALIMENTACIÓN REMOTA B3"
                    TextBoxRepeat.Text = "ALIMENTACIÓN REMOTA B3"
                Case "SUOMI"
                    TextBoxFOOT.Text = "KAUKOKÄYTTÖ B3"
                    TextBoxRepeat.Text = "KAUKOKÄYTTÖ B3"
                Case Else      'ENG
                    TextBoxFOOT.Text = "SET B3 INPUT REMOTE SUPPLY"
                    TextBoxRepeat.Text = "SET B3 INPUT REMOTE SUPPLY"
            End Select

        End If

    End Sub

    '--------------------------------------
    'CURSOR FUORI TASTO (selezione telealimentazione razza)
    '--------------------------------------
    Private Sub ButtonTA_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonTA1.MouseLeave, ButtonTA2.MouseLeave, ButtonTA3.MouseLeave, ButtonTA4.MouseLeave, ButtonTAB1.MouseLeave, ButtonTAB3.MouseLeave
        ' Undoes the hover state of whichever remote-supply button was left. Both hint boxes are
        ' cleared whatever the sender.
        Me.Cursor = Cursors.Default
        If sender Is ButtonTA1 Then
            ButtonTA1.FlatStyle = FlatStyle.Flat
        ElseIf sender Is ButtonTA2 Then
            ButtonTA2.FlatStyle = FlatStyle.Flat
        ElseIf sender Is ButtonTA3 Then
            ButtonTA3.FlatStyle = FlatStyle.Flat
        ElseIf sender Is ButtonTA4 Then
            ButtonTA4.FlatStyle = FlatStyle.Flat
        ElseIf sender Is ButtonTAB1 Then
            ButtonTAB1.FlatStyle = FlatStyle.Flat
        ElseIf sender Is ButtonTAB3 Then
            ButtonTAB3.FlatStyle = FlatStyle.Flat

        End If
        TextBoxFOOT.Text = ""
        TextBoxRepeat.Text = ""
    End Sub

    ''' <summary>
    ''' Edits the channel range shown on one of ten channel panels. Members of sender are resolved
    ''' by late binding, because sender is typed Object. The label text, with "F" replaced by a
    ''' space, is converted to a number, and one is subtracted to give the CELLE index. For example,
    ''' "F03" becomes " 03", then 3, then 2. FT207 products add 3, giving 5, and FT206, AF40406 and
    ''' AP406 add 4, giving 6. IndCelle is a Byte, so a result below 0, such as from "F00" on the
    ''' default path, throws an overflow.
    ''' </summary>
    Private Sub ControlloPanelCH_EventoPulsantePremuto(ByVal sender As Object) Handles ControlloPanelCH1.EventoPulsantePremuto, ControlloPanelCH2.EventoPulsantePremuto, ControlloPanelCH3.EventoPulsantePremuto, ControlloPanelCH4.EventoPulsantePremuto, ControlloPanelCH5.EventoPulsantePremuto, ControlloPanelCH6.EventoPulsantePremuto, ControlloPanelCH7.EventoPulsantePremuto, ControlloPanelCH8.EventoPulsantePremuto, ControlloPanelCH9.EventoPulsantePremuto, ControlloPanelCH10.EventoPulsantePremuto
        Dim IndCelle As Byte
        Dim TestoOFF As String
        Dim TestoON As String

        If My.Settings.PRODOTTO.Contains("FT207") Then
            IndCelle = sender.label.ToString.Replace("F", " ") - 1 + 3
        ElseIf My.Settings.PRODOTTO.Contains("FT206") _
                Or My.Settings.PRODOTTO.Contains("AF40406") _
                Or My.Settings.PRODOTTO.Contains("AP406") Then
            IndCelle = sender.label.ToString.Replace("F", " ") - 1 + 4
        Else
            IndCelle = sender.label.ToString.Replace("F", " ") - 1
        End If

        ' TestoOFF is the start value that stands for OFF when values go to and from FormCHSEL,
        ' and TestoON is what an OFF cell stores in CELLE. The ATV test must come before the
        ' Contains("SAW") test, because those product names also contain SAW. ATV products with
        ' IndCelle of 5 or less therefore get 20 and 62.
        If (My.Settings.PRODOTTO = "ATV40SAW" Or My.Settings.PRODOTTO = "ATV450SAW") And IndCelle > 5 Then
            TestoOFF = 4
            TestoON = 14
        ElseIf My.Settings.PRODOTTO.Contains("SAW") Then
            TestoOFF = 20
            TestoON = 62
        Else
            TestoOFF = 20
            TestoON = 71
        End If

        ' Reset first so that closing FormCHSEL without confirming leaves the panel and CELLE
        ' untouched.
        ModificaOK = False

        ' Takes the two characters after the first, so the label needs at least three characters.
        ' For example, "F03" gives "03", while a two-character label throws.
        ModificaF = sender.LABEL.substring(1, 2)

        ' A panel showing OFF hands the OFF value to the selection form as both start and stop.
        If sender.TBCH = "OFF" Then
            ModificaCHStart = TestoOFF
            ModificaCHStop = TestoOFF
        Else
            ' TBCH has the layout "SS-EE": start at index 0 and stop at index 3, for example
            ' "21-35" gives 21 and 35. The same layout is rebuilt below with zero padding.
            ModificaCHStart = sender.TBCH.substring(0, 2)
            ModificaCHStop = sender.TBCH.substring(3, 2)
        End If
        ' Show is modeless; the loop below makes it act like a dialog. This form stays hidden
        ' while the loop pumps messages with DoEvents, until FormCHSEL hides itself. Other queued
        ' events can still run during DoEvents.
        FormCHSEL.Show()

        While FormCHSEL.Visible = True
            Visible = False
            Application.DoEvents()
        End While
        Visible = True

        ' ModificaOK, ModificaCHStart and ModificaCHStop now hold whatever FormCHSEL left in them.
        If ModificaOK = True Then

            ' Choosing the OFF start value turns the channel off: the panel shows OFF, and the
            ' cell gets TestoON as both start and stop. On a non-SAW product, leaving 20 stores 71
            ' and 71.
            If ModificaCHStart = TestoOFF Then
                sender.TBCH = "OFF"
                CELLE(IndCelle).StartCH = TestoON
                CELLE(IndCelle).StopCH = TestoON
            Else
                ' PadLeft keeps two digits, so 5 and 9 become "05-09", which the substring parse
                ' above can read back. A value of 100 or more would give three digits and break
                ' that layout.
                sender.TBCH = ModificaCHStart.ToString.PadLeft(2, "0") & "-" & ModificaCHStop.ToString.PadLeft(2, "0")
                CELLE(IndCelle).StartCH = ModificaCHStart
                CELLE(IndCelle).StopCH = ModificaCHStop
            End If

            ' Called only after a confirmed edit, once CELLE holds the new start and stop values.
            ControllaOverlap()
        End If

    End Sub

End Class
