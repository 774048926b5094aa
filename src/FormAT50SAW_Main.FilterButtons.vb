' Handles the filter-editing controls of the main form: the channel buttons (F1 to F0), the
' attenuator buttons and the tele-power toggles. The labels next to the buttons hold the working
' values. After each accepted edit or reset, LEGGI_GRAFICA reads every label and combo box back
' into the shared AT50SAW structure. The channel and attenuator editors pass data to their
' selection forms through CELLAattiva, ATTSEL and ModificaOK, which are filled before the form is
' shown and read after it hides. The exit and back handlers call DisconnectFromHID before closing.
Imports DORLANIX.ModuleUSB



Partial Public Class FormAT50SAW_Main
    Inherits System.Windows.Forms.Form

    Private Sub ButtonEXIT_Click(sender As System.Object, e As System.EventArgs) Handles ButtonEXIT.Click
        Try
            ' Disconnects first, then closes the form and ends the application. Any exception in
            ' this sequence only shows a generic message.
            DisconnectFromHID()
            Me.Close()

            Application.Exit()
        Catch ex As Exception
            MsgBox("ERROR")
        End Try
    End Sub

    Private Sub ButtonBACK_Click(sender As System.Object, e As System.EventArgs) Handles ButtonBACK.Click
        Try
            DisconnectFromHID()

            ' Reopens the product form on the tab stored as the current product's graphic page,
            ' and clears the shared loaded and DeviceConnesso flags before this form closes.
            FormProdottiV5.Show()


            FormProdottiV5.TabControlProdotti.SelectTab(selectedPRODUCT.graphic.page)
            loaded = False
            DeviceConnesso = False
            Me.Close()
        Catch ex As Exception
            MsgBox("ERROR")
        End Try
    End Sub

    Private Sub ButtonF1_MouseEnter(sender As Object, e As System.EventArgs) Handles ButtonAUX.MouseEnter, ButtonSAT.MouseEnter, ButtonInterst.MouseEnter, ButtonB3.MouseEnter, ButtonB1.MouseEnter, _
      ButtonF0.MouseEnter, ButtonF1.MouseEnter, ButtonF2.MouseEnter, ButtonF3.MouseEnter, ButtonF4.MouseEnter _
, ButtonF5.MouseEnter, ButtonF6.MouseEnter, ButtonF7.MouseEnter, ButtonF8.MouseEnter, ButtonF9.MouseEnter

        ' For AT50SAW556 the channel buttons show shifted names. Remove(0,7) keeps the digit after
        ' "ButtonF", so "ButtonF9" gives 9 - 4 = "F5". ButtonF0 is hard-coded to "F6". For the
        ' attenuator buttons, Remove(0,6) drops "Button", so "ButtonSAT" shows "SAT".
        If My.Settings.PRODOTTO = "AT50SAW556" Then
            If sender Is ButtonF0 Then

                TextBoxRepeat.Text = TestoLingua.T_SET + "F6"
                TextBoxFOOT.Text = TestoLingua.T_SET + "F6"

            ElseIf sender Is ButtonSAT Or sender Is ButtonB3 Or sender Is ButtonAUX Or sender Is ButtonB1 Or sender Is ButtonInterst Then

                TextBoxRepeat.Text = TestoLingua.T_SET + sender.name.ToString.Remove(0, 6)
                TextBoxFOOT.Text = TestoLingua.T_SET + sender.name.ToString.Remove(0, 6)
            Else

                TextBoxRepeat.Text = TestoLingua.T_SET + "F" + CStr(CDbl((sender.name.ToString.Remove(0, 7))) - 4)
                TextBoxFOOT.Text = TestoLingua.T_SET + "F" + CStr(CDbl((sender.name.ToString.Remove(0, 7))) - 4)

            End If
        Else

            ' Other products show the button name without "Button", e.g. "ButtonF3" shows "F3".
            TextBoxRepeat.Text = TestoLingua.T_SET + sender.name.ToString.Remove(0, 6)
            TextBoxFOOT.Text = TestoLingua.T_SET + sender.name.ToString.Remove(0, 6)

        End If

    End Sub

    Private Sub ButtonF1_MouseLeave(sender As Object, e As System.EventArgs) Handles ButtonF1.MouseLeave, ButtonF2.MouseLeave, _
        ButtonF3.MouseLeave, ButtonF4.MouseLeave, ButtonF5.MouseLeave, ButtonF6.MouseLeave, _
         ButtonF7.MouseLeave, ButtonF8.MouseLeave, ButtonF9.MouseLeave, ButtonF0.MouseLeave, _
          ButtonAUX.MouseLeave, ButtonSAT.MouseLeave, ButtonInterst.MouseLeave, ButtonB3.MouseLeave, ButtonB1.MouseLeave
        ' Clears the hover hint set by the MouseEnter handler.
        TextBoxRepeat.Text = ""
        TextBoxFOOT.Text = ""

    End Sub
    Private Sub ButtonTA1_Click(sender As System.Object, e As System.EventArgs) Handles ButtonTA1.Click, ButtonTA2.Click, ButtonTA3.Click, ButtonTA4.Click, ButtonTAB1.Click, ButtonTAB3.Click, ButtonTAsat.Click

        ' KBTV and TV are parallel arrays, so the index of the clicked button selects its state
        ' label. The label text "1" or "0" is the stored tele-power state, which LEGGI_GRAFICA
        ' reads later.
        Dim KBTV As Object() = {ButtonTA1, ButtonTA2, ButtonTA3, ButtonTA4, ButtonTAB1, ButtonTAB3, ButtonTAsat}
        Dim TV As Object() = {Labelx1, Labelx2, Labelx3, Labelx4, Labelxb1, Labelxb3, Labelxsat}


        Dim i As Byte
        ' Leaves i at the sender's index. The Handles list and KBTV name the same seven buttons,
        ' so a match is found.
        For i = 0 To KBTV.Length - 1
            If sender Is KBTV(i) Then
                Exit For
            End If
        Next

        If TV(i).text = "0" Then
            TV(i).text = "1"
            sender.image = My.Resources.ledred
        Else
            TV(i).text = "0"
            sender.image = My.Resources._1_ledgrey
        End If


    End Sub
    Private Sub ButtonResetMask_Click(sender As System.Object, e As System.EventArgs) Handles ButtonResetMask.Click
        ' Order matters here. The mask is cleared first, then the cell defaults are set, and then
        ' LEGGI_GRAFICA rebuilds AT50SAW from the labels, which overwrites the defaults for every
        ' field it reads.
        AzzeraMaschera()
        AzzeraCelle()
        LEGGI_GRAFICA()
    End Sub
    Private Sub AzzeraCelle()

        Dim i As Byte
        For i = 0 To CELLEAT50.Length - 1
            ' Cells are numbered from 1, so index 0 is cell 1.
            CELLEAT50(i).nCella = i + 1
            CELLEAT50(i).StartCH = VOFF
            CELLEAT50(i).StopCH = VOFF
            CELLEAT50(i).Atten = ATTOFF
        Next

        AT50SAW.CFG = 1
        AT50SAW.LTE = 0

        CELLAattiva.nCella = 1
        CELLAattiva.StartCH = VOFF
        CELLAattiva.StopCH = VOFF
        CELLAattiva.Atten = ATTOFF

        ' ReDim without Preserve discards the old contents and zero-fills. An upper bound of 10
        ' gives 11 slots, but only slots 0 to 9 of STARTCH and STOPCH are then set to VOFF.
        ' ATTENCH stays zero.
        ReDim AT50SAW.STARTCH(10)
        ReDim AT50SAW.STOPCH(10)
        ReDim AT50SAW.ATTENCH(10)
        ReDim AT50SAW.TELEALIM(6)
        ReDim AT50SAW.ATTENUATORI(8)

        For n = 0 To 9
            AT50SAW.STARTCH(n) = VOFF
            AT50SAW.STOPCH(n) = VOFF
        Next

        AT50SAW.AUTOLEVELING = 100

        AT50SAW.HWREV = 10
        AT50SAW.FWREV = 10

    End Sub

    Private Sub ButtonF1_Click(sender As System.Object, e As System.EventArgs) Handles _
        ButtonF1.Click, ButtonF2.Click, ButtonF3.Click, ButtonF4.Click, ButtonF5.Click, _
        ButtonF6.Click, ButtonF7.Click, ButtonF8.Click, ButtonF9.Click, ButtonF0.Click
        Dim i As Byte
        Dim KBB As Object() = {ButtonF1, ButtonF2, ButtonF3, ButtonF4, ButtonF5, ButtonF6, ButtonF7, ButtonF8, ButtonF9, ButtonF0}
        Dim CH As Object() = {LabelCH1, LabelCH2, LabelCH3, LabelCH4, LabelCH5, LabelCH6, LabelCH7, LabelCH8, LabelCH9, LabelCH0}
        Dim ATT As Object() = {LabelATT1, LabelATT2, LabelATT3, LabelATT4, LabelATT5, LabelATT6, LabelATT7, LabelATT8, LabelATT9, LabelATT0}

        ' Guards against re-entry. The wait loop below pumps events, so a second channel click
        ' could arrive while the selector is still open.
        If FormAT50SAW_CHsel.Visible Then Exit Sub

        i = 0
        ' KBB, CH and ATT are parallel, so i indexes the matching channel and attenuation labels.
        For Each element In KBB
            If sender Is element Then Exit For
            i = i + 1
        Next

        CELLAattiva.nCella = i + 1

        ' Channel labels are "OFF" or "ss-ee": a two-digit start, a hyphen and a two-digit stop.
        ' For "21-24", StartCH becomes 21 and StopCH becomes 24 through implicit string-to-number
        ' conversion.
        If CH(i).text = "OFF" Then
            CELLAattiva.StartCH = VOFF
            CELLAattiva.StopCH = VOFF
        Else
            If VERSIONE = "AUSTRALIA" Then

                CELLAattiva.StartCH = CH(i).text.ToString.Substring(0, 2) - 5
                CELLAattiva.StopCH = CH(i).text.ToString.Substring(3, 2) - 5

            Else

                CELLAattiva.StartCH = CH(i).text.ToString.Substring(0, 2)
                CELLAattiva.StopCH = CH(i).text.ToString.Substring(3, 2)

            End If

        End If

        If ATT(i).text = "OFF" Then
            CELLAattiva.Atten = ATTOFF
        Else
            ' Trimming '-', 'd' and 'B' turns "-12dB" into "12".
            CELLAattiva.Atten = ATT(i).text.ToString.Trim("-"c, "d"c, "B"c)
        End If

        ' ModificaOK is cleared before showing the selector. Only a True value after the selector
        ' hides causes the labels to be rewritten.
        ModificaOK = False
        FormAT50SAW_CHsel.Show()
        ' Blocks this handler until the selector hides, while Application.DoEvents keeps the
        ' interface responsive.
        While FormAT50SAW_CHsel.Visible
            Application.DoEvents()
        End While

        If ModificaOK Then

            ' A StartCH of VOFF marks the whole cell as off.
            If CELLAattiva.StartCH = VOFF Then
                CH(i).text = "OFF"
            Else
                If VERSIONE = "AUSTRALIA" Then
                    CH(i).text = (CELLAattiva.StartCH + 5) & "-" & (CELLAattiva.StopCH + 5)
                Else
                    CH(i).text = CELLAattiva.StartCH & "-" & CELLAattiva.StopCH
                End If

            End If

            If CELLAattiva.Atten = ATTOFF Then
                ATT(i).text = "OFF"
            Else
                ATT(i).text = "-" & CELLAattiva.Atten & "dB"
            End If
            LEGGI_GRAFICA()


        End If

    End Sub

    Private Sub ButtonAUX_Click(sender As System.Object, e As System.EventArgs) Handles _
        ButtonAUX.Click, ButtonB3.Click, ButtonB1.Click, ButtonSAT.Click, ButtonInterst.Click

        ' ATTV, ATTB and ATTS are parallel in the order B1, B3, INTERSTAGE, SAT, AUX. ATTSEL.NSEL
        ' becomes the sender's index in that order.
        Dim ATTV As Object() = {LabelB1ATT, LabelB3ATT, LabelInterstAtt, LabelSATatt, LabelAUXatt}
        Dim ATTB As Object() = {ButtonB1, ButtonB3, ButtonInterst, ButtonSAT, ButtonAUX}
        Dim ATTS As String() = {"B1", "B3", "INTERSTAGE", "SAT", "AUX"}

        ATTSEL.NSEL = 0
        For Each element In ATTB
            If sender Is element Then Exit For
            ATTSEL.NSEL = ATTSEL.NSEL + 1
        Next

        ModificaOK = False

        ATTSEL.VALUE = ATTV(ATTSEL.NSEL).text.ToString.Trim("-"c, "d"c, "B"c)

        FormAT50SAW_ATTSel.Show()

        ' The slider limit depends on button and product. AUX and SAT are 20. For ATN406SAWV01 and
        ' AT407SAWV01, interstage is 20 and the others are 25. CAP510SAWV01 is 20, and anything
        ' else is 30. The Maximum is set before the Value because a TrackBar rejects a value above
        ' its Maximum.
        If sender Is ButtonAUX Then
            FormAT50SAW_ATTSel.TrackBarAtten.Maximum = 20

        ElseIf sender Is ButtonSAT Then
            FormAT50SAW_ATTSel.TrackBarAtten.Maximum = 20
        ElseIf My.Settings.PRODOTTO = "ATN406SAWV01" Or My.Settings.PRODOTTO = "AT407SAWV01" Then
            If sender Is ButtonInterst Then
                FormAT50SAW_ATTSel.TrackBarAtten.Maximum = 20
            Else
                FormAT50SAW_ATTSel.TrackBarAtten.Maximum = 25
            End If
        ElseIf My.Settings.PRODOTTO = "CAP510SAWV01" Then
            If sender Is ButtonInterst Then
                FormAT50SAW_ATTSel.TrackBarAtten.Maximum = 20
            Else
                FormAT50SAW_ATTSel.TrackBarAtten.Maximum = 20
            End If
        Else

            FormAT50SAW_ATTSel.TrackBarAtten.Maximum = 30

        End If

        FormAT50SAW_ATTSel.TextBoxF.Text = ATTS(ATTSEL.NSEL)
        If sender Is ButtonAUX Then
            FormAT50SAW_ATTSel.TrackBarAtten.Value = ATTSEL.VALUE
            FormAT50SAW_ATTSel.TextBoxAtten.Text = "-" & FormAT50SAW_ATTSel.TrackBarAtten.Value & "dB"

        Else
            FormAT50SAW_ATTSel.TrackBarAtten.Value = ATTSEL.VALUE
            FormAT50SAW_ATTSel.TextBoxAtten.Text = "-" & FormAT50SAW_ATTSel.TrackBarAtten.Value & "dB"

        End If


        ' Waits, pumping events, until the attenuator selector hides.
        While FormAT50SAW_ATTSel.Visible

            Application.DoEvents()

        End While

        If ModificaOK Then

            If sender Is ButtonAUX Then
                ATTV(ATTSEL.NSEL).text = "-" & ATTSEL.VALUE & "dB"
            Else

                ATTV(ATTSEL.NSEL).text = "-" & ATTSEL.VALUE & "dB"
            End If
            LEGGI_GRAFICA()


        End If

    End Sub

    Private Sub LEGGI_GRAFICA()

        ' Rebuilds AT50SAW from the current interface state. It must run after any label or combo
        ' change for the structure to match the screen.
        Dim CH As Object() = {LabelCH1, LabelCH2, LabelCH3, LabelCH4, LabelCH5, LabelCH6, LabelCH7, LabelCH8, LabelCH9, LabelCH0}
        Dim ATT As Object() = {LabelATT1, LabelATT2, LabelATT3, LabelATT4, LabelATT5, LabelATT6, LabelATT7, LabelATT8, LabelATT9, LabelATT0}
        Dim ATTV As Object() = {LabelB1ATT, LabelB3ATT, LabelInterstAtt, LabelSATatt}
        Dim DOM As Object() = {DomainUpDownU1, DomainUpDownU2, DomainUpDownU3, DomainUpDownU4}
        Dim TV As Object() = {Labelx1, Labelx2, Labelx3, Labelx4, Labelxb1, Labelxb3}

        AT50SAW.LTE = ComboBox3G4G.SelectedIndex

        ' Index n runs 0 to 9 for F1 to F9 and then F0, using the same label format and AUSTRALIA
        ' offset as ButtonF1_Click.
        For n = 0 To CH.Length - 1
            If CH(n).text = "OFF" Then
                AT50SAW.STARTCH(n) = VOFF
                AT50SAW.STOPCH(n) = VOFF
            Else
                If VERSIONE = "AUSTRALIA" Then

                    AT50SAW.STARTCH(n) = CH(n).text.ToString.Substring(0, 2) - 5
                    AT50SAW.STOPCH(n) = CH(n).text.ToString.Substring(3, 2) - 5
                Else
                    AT50SAW.STARTCH(n) = CH(n).text.ToString.Substring(0, 2)
                    AT50SAW.STOPCH(n) = CH(n).text.ToString.Substring(3, 2)
                End If
            End If

            If ATT(n).text = "OFF" Then
                AT50SAW.ATTENCH(n) = ATTOFF
            Else
                AT50SAW.ATTENCH(n) = ATT(n).text.ToString.Trim("-"c, "d"c, "B"c)
            End If
        Next

        ' Runs once all channel start and stop values are filled in.
        ControllaOverlap()

        ' ATTENUATORI slots 0 to 3 come from the four up-down controls, and slots 4 to 7 come from
        ' the B1, B3, interstage and SAT labels. AUX is stored separately in ATT20DB.
        For n = 0 To DOM.Length - 1
            AT50SAW.ATTENUATORI(n) = DOM(n).text.ToString.Trim("-"c, "d"c, "B"c)

        Next

        For n = 0 To ATTV.Length - 1
            AT50SAW.ATTENUATORI(4 + n) = ATTV(n).text.ToString.Trim("-"c, "d"c, "B"c)
        Next


        ' TELEALIM slots 0 to 5 take the first six toggle labels. The SAT toggle goes to
        ' SATtelealim instead.
        For n = 0 To TV.Length - 1
            If TV(n).text = "1" Then
                AT50SAW.TELEALIM(n) = 1
            Else
                AT50SAW.TELEALIM(n) = 0
            End If


        Next

        ' CFG is 1-based: combo index 0 gives configuration 1, matching the default set in
        ' AzzeraCelle.
        AT50SAW.CFG = ComboBoxCONFIG.SelectedIndex + 1

        AT50SAW.SUPPLY24 = ComboBoxTeleAlim.SelectedIndex
        AT50SAW.SATcfg = ComboBoxSATpol.SelectedIndex

        If Labelxsat.Text = "1" Then
            AT50SAW.SATtelealim = 1
        Else
            AT50SAW.SATtelealim = 0
        End If

        AT50SAW.ATT20DB = LabelAUXatt.Text.ToString.Trim("-"c, "d"c, "B"c)


        ' Convert.ToByte rounds the decimal value and throws if it falls outside 0 to 255.
        AT50SAW.AUTOLEVELING = Convert.ToByte(NumericUpDownAUTOLEV.Value)

    End Sub

End Class
