' Resets the main window to a neutral state and then reshapes it for the model named in
' My.Settings.PRODOTTO. AzzeraMaschera first clears the shared controls: configuration and power
' combo boxes, combination buttons, attenuators, auto-level value, info boxes and the ten channel
' panels with their blink flags. A Select Case on the model then fills the preset list, hides or
' relabels panels, group boxes and line shapes, and picks a window title from VarGlobali.VERSIONE.
' Afterwards it selects the first preset and loads the auto-level range from the matching record
' in dCSS.ListaProdotti. The reset part makes visible again only ControlloPanelCH1 to CH3, so most
' controls a branch hides stay hidden on later calls.
Imports System.Math
Imports System.Drawing.Color

Partial Class FormAT40_Main
    Inherits System.Windows.Forms.Form

#Region "============================================================ Gestione CMD MAIN"
    '=============================================================================
    '===============================================================  Gestione Frame

#Region "==================================================================  Reset Mask"
    'RES-- Resetta finestra e memoria
    'STA- Stand-by
    'DON Connessione effettuata, si attende RUN
    'RUN Avvio funzionamento
    'AL Allarme
    '        |  RES  STA  DON  RUN  AL |
    '   AUT  |  r    r    r    r    r  |
    '   MAN  |  r    w    w    w    w  |
    '**************************************************************
    Public Sub AzzeraMaschera()
        'PULIZIA GUI
        Dim xx
        ' These arrays are typed As Object, so members such as visible, TBCH and GBAT are resolved
        ' by late binding at run time, which needs Option Strict Off.
        Dim listLineB(), listLineB11B1(), listLineF(), listLineF4() As Object
        Dim listCTRL() As Object
        ' Order matters: index 0 is CH1 and index 9 is CH10, which lets the reset loop below match
        ' each panel with blinkCella(ch).
        listCTRL = New Object() {ControlloPanelCH1, ControlloPanelCH2, ControlloPanelCH3, ControlloPanelCH4, ControlloPanelCH5, ControlloPanelCH6, ControlloPanelCH7, ControlloPanelCH8, ControlloPanelCH9, ControlloPanelCH10}
        ' The two B lines are kept apart from listLineB because one branch hides only this pair
        ' and moves LineShape13 instead of hiding the rest.
        listLineB11B1 = New Object() {LineShapeB1, LineShapeB11}
        listLineB = New Object() {LineShapeB3, LineShape31, LineShape13, LineShape132, LineShape133}
        ' listLineF4 is listLineF plus LineShapeF4. A branch that hides it must attach LineShape1
        ' to LineShapeF5, while a branch that hides only listLineF attaches it to LineShapeF4.
        listLineF = New Object() {LineShapeF1, LineShapeF2, LineShapeF3}
        listLineF4 = New Object() {LineShapeF1, LineShapeF2, LineShapeF3, LineShapeF4}

        ' This runs before ComboBoxCONFIG is cleared and refilled below, so it selects the first
        ' entry of the list left by the previous call. Any SelectedIndexChanged handler runs at
        ' this point against that old list.
        Me.ComboBoxCONFIG.SelectedIndex = 0
        Me.ComboBoxTeleAlim.SelectedIndex = 0

        'PULSANTI COMBINAZIONE
        Me.ButtonTA1.Image = My.Resources.Resource1._1_ledgrey
        Me.ButtonTA2.Image = My.Resources.Resource1._1_ledgrey
        Me.ButtonTA3.Image = My.Resources.Resource1._1_ledgrey
        Me.ButtonTA4.Image = My.Resources.Resource1._1_ledgrey
        Me.ButtonTAB1.Image = My.Resources.Resource1._1_ledgrey
        Me.ButtonTAB3.Image = My.Resources.Resource1._1_ledgrey

        'ATTENUATORI
        Me.DomainUpDownB1.SelectedIndex = 0
        Me.DomainUpDownB3.SelectedIndex = 0
        Me.DomainUpDownINTERS.SelectedIndex = 0
        Me.DomainUpDownSAT.SelectedIndex = 0
        Me.DomainUpDownU1.SelectedIndex = 0
        Me.DomainUpDownU2.SelectedIndex = 0
        Me.DomainUpDownU3.SelectedIndex = 0
        Me.DomainUpDownU4.SelectedIndex = 0
        Me.DomainUpDownDCSat.SelectedIndex = 0
        Me.DomainUpDownBandSat.SelectedIndex = 0

        'AUTOLEV
        Me.NumericUpDownAUTOLEV.Value = Me.NumericUpDownAUTOLEV.Maximum

        'VISUALIZZO TUTTE COLONNE GUI
        Me.TextBoxPC.Text = "AF40-610 Graphic User Interface"
        ' Dashes fill the serial, hardware and firmware boxes so that no value from an earlier
        ' session stays on screen.
        Me.TextBoxNserie.Text = "------"
        Me.TextBoxHW.Text = "-.-"
        Me.TextBoxFW.Text = "-.-"
        ' Only CH1 to CH3 are made visible again here, undoing branches that hide them. CH4, which
        ' some branches also hide, is not restored.
        Me.ControlloPanelCH1.Visible = True
        Me.ControlloPanelCH2.Visible = True
        Me.ControlloPanelCH3.Visible = True

        'AZZERAMENTO CANALI
        For ch As Byte = 0 To 9
            listCTRL(ch).TBCH = "OFF"
            listCTRL(ch).GBAT = "0dB"
            listCTRL(ch).overlap = False
            DORLANIX.VarGlobali.blinkCella(ch) = False
            ' Stopping a timer that is already stopped has no effect, so calling this on every
            ' pass gives the same result as a single call.
            TimerBlink.Stop()
        Next

        ' Clearing drops the previous model's presets and resets SelectedIndex to -1. When no
        ' branch adds items, the list stays empty.
        Me.ComboBoxCONFIG.Items.Clear()
        ' Each array is a fixed preset list shared by several branches. ConfigList5 is used by
        ' seven branches and ConfigList22 by three, so editing one array changes every model that
        ' uses it.
        Dim ConfigList11() As String = New String() {"10-000", "9001", "6040", "6031", "5050", "5041", "2800", "2701", "2440", "2431", "2341", "2350"}
        Dim ConfigList3() As String = New String() {"10-00", "901", "640", "631"}
        Dim ConfigList5() As String = New String() {"10-00", "901", "802", "703", "604", "280", "271", "262", "253", "244"}
        Dim ConfigList1() As String = New String() {"70", "61", "52", "43"}
        Dim ConfigList21() As String = New String() {"10-0", "91", "82", "73", "64"}
        Dim ConfigList22() As String = New String() {"60", "51", "42", "33"}
        Dim ConfigList4() As String = New String() {"60-4", "24-4"}

        ' The model string is compared with each Case literal. The first equal literal wins, and
        ' an unknown model falls through to Case Else.
        Select Case My.Settings.PRODOTTO
            Case "AF40610V01"
                Me.ComboBoxCONFIG.Items.AddRange(ConfigList11)
            ' Same presets as the branch above, but without the B-side: five B panels and both B
            ' line groups are hidden. LineShapeOUT is then moved to start at the height where
            ' LineShapeF10 ends, so the output line joins the remaining chain.
            Case "FT410V01"
                Me.ComboBoxCONFIG.Items.AddRange(ConfigList11)
                Me.PanelBi.Visible = False
                Me.PanelBiii.Visible = False
                Me.PanelInt.Visible = False
                Me.PanelUB1.Visible = False
                Me.PanelUB3.Visible = False
                ' xx is declared without a type, so it is Object. Since VB names are
                ' case-insensitive, xx.visible reaches each line shape's Visible property through
                ' late binding.
                For Each xx In listLineB11B1
                    xx.visible = False
                Next
                For Each xx In listLineB
                    xx.visible = False
                Next
                LineShapeOUT.Y1 = LineShapeF10.Y2
                Me.PanelUtest.Visible = False
                ' U2 to U4 are hidden, and their text boxes get "X", so that no stale attenuation
                ' reading shows for an output this model lacks.
                Me.GroupBoxU2.Visible = False
                Me.TextBoxU2.Text = "X"
                Me.GroupBoxU3.Visible = False
                Me.TextBoxU3.Text = "X"
                Me.GroupBoxU4.Visible = False
                Me.TextBoxU4.Text = "X"
                ' The VALDANEX branch is empty, so it keeps the title set at the top of the
                ' method.
                If VarGlobali.VERSIONE = "VALDANEX" Then

                ElseIf VarGlobali.VERSIONE = "ELROVIK" Then
                    Me.TextBoxPC.Text = "8747 Graphic User Interface"
                Else
                    Me.TextBoxPC.Text = "FT410 Graphic User Interface"
                End If
            ' This branch hides PanelU2 and shows PanelU3, then renames GroupBoxU3 to "ATT U2" and
            ' GroupBoxU4 to "ATT U3". As a result, the second and third outputs a user sees are
            ' backed by the U3 and U4 controls.
            Case "AF40510V01"
                Me.ComboBoxCONFIG.Items.AddRange(ConfigList3)
                Me.PanelU2.Visible = False
                Me.PanelU3.Visible = True
                Me.GroupBoxU2.Visible = False
                Me.GroupBoxU3.Visible = False
                Me.GroupBoxU4.Visible = False
                Me.TextBoxU3.Text = "X"
                Me.TextBoxU4.Text = "X"
                Me.GroupBoxU3.Text = "ATT U2"
                Me.GroupBoxU4.Text = "ATT U3"
                If VarGlobali.VERSIONE = "VALDANEX" Then
                    Me.TextBoxPC.Text = "E ALB PROG/10"
                ElseIf VarGlobali.VERSIONE = "ELROVIK" Then
                    Me.TextBoxPC.Text = "8630x Graphic User Interface"
                Else
                    Me.TextBoxPC.Text = "AF40-510 Graphic User Interface"
                End If
            ' This layout mirrors the previous branch the other way round. PanelU3 is hidden and
            ' PanelU2 kept, and the "X" marks go on U2 and U4 so that TextBoxU3 stays live. Only
            ' GroupBoxU4 is relabelled, as "ATT U3".
            Case "AF40510V02"
                Me.ComboBoxCONFIG.Items.AddRange(ConfigList5)
                Me.PanelU3.Visible = False
                Me.GroupBoxU3.Visible = False
                Me.GroupBoxU2.Visible = False
                Me.GroupBoxU4.Visible = False
                Me.TextBoxU2.Text = "X"
                Me.TextBoxU4.Text = "X"
                Me.GroupBoxU4.Text = "ATT U3"
                If VarGlobali.VERSIONE = "VALDANEX" Then
                    Me.TextBoxPC.Text = "E ALB PROG/10 v2"
                ElseIf VarGlobali.VERSIONE = "ELROVIK" Then
                    Me.TextBoxPC.Text = "8630 Graphic User Interface"
                Else
                    Me.TextBoxPC.Text = "AF40-510 Graphic User Interface"
                End If
            ' This branch joins the B-side hiding and output-line move seen earlier with the
            ' U2-hidden, U3-shown layout of the ConfigList3 branch above.
            Case "FT310V01"
                Me.ComboBoxCONFIG.Items.AddRange(ConfigList3)
                Me.PanelBi.Visible = False
                Me.PanelBiii.Visible = False
                Me.PanelInt.Visible = False
                Me.PanelUB1.Visible = False
                Me.PanelUB3.Visible = False
                For Each xx In listLineB11B1
                    xx.visible = False
                Next
                For Each xx In listLineB
                    xx.visible = False
                Next
                LineShapeOUT.Y1 = LineShapeF10.Y2
                Me.PanelUtest.Visible = False
                Me.PanelU2.Visible = False
                Me.PanelU3.Visible = True
                Me.GroupBoxU2.Visible = False
                Me.GroupBoxU3.Visible = False
                Me.GroupBoxU4.Visible = False
                Me.TextBoxU3.Text = "X"
                Me.TextBoxU4.Text = "X"
                Me.GroupBoxU3.Text = "ATT U2"
                Me.GroupBoxU4.Text = "ATT U3"
                If VarGlobali.VERSIONE = "VALDANEX" Then
                    Me.TextBoxPC.Text = "E FEM PROG/10"
                ElseIf VarGlobali.VERSIONE = "ELROVIK" Then
                    Me.TextBoxPC.Text = "8737x Graphic User Interface"
                Else
                    Me.TextBoxPC.Text = "FT310 Graphic User Interface"
                End If
            ' This branch joins the B-side hiding with the ConfigList5 layout. It also relabels
            ' the hidden GroupBoxU2, which matters only if another part shows it again.
            Case "FT310V02"
                Me.ComboBoxCONFIG.Items.AddRange(ConfigList5)
                Me.PanelBi.Visible = False
                Me.PanelBiii.Visible = False
                Me.PanelInt.Visible = False
                Me.PanelUB1.Visible = False
                Me.PanelUB3.Visible = False
                For Each xx In listLineB11B1
                    xx.visible = False
                Next
                For Each xx In listLineB
                    xx.visible = False
                Next
                LineShapeOUT.Y1 = LineShapeF10.Y2
                Me.PanelUtest.Visible = False
                Me.PanelU3.Visible = False
                Me.GroupBoxU3.Visible = False
                Me.GroupBoxU2.Visible = False
                Me.GroupBoxU4.Visible = False
                Me.TextBoxU2.Text = "X"
                Me.TextBoxU4.Text = "X"
                Me.GroupBoxU2.Text = "ATT U2"
                Me.GroupBoxU4.Text = "ATT U3"
                If VarGlobali.VERSIONE = "VALDANEX" Then
                    Me.TextBoxPC.Text = "E FEM PROG/10 v2"
                ElseIf VarGlobali.VERSIONE = "ELROVIK" Then
                    Me.TextBoxPC.Text = "8737 Graphic User Interface"
                Else
                    Me.TextBoxPC.Text = "FT310 Graphic User Interface"
                End If

            ' Only this branch uses ConfigList1 and hides listLineF. LineShape1 is moved to start
            ' at LineShapeF4.X1, so that it joins the first filter line left visible.
            Case "FT207V01"
                Me.ComboBoxCONFIG.Items.AddRange(ConfigList1)
                Me.PanelBi.Visible = False
                Me.PanelBiii.Visible = False
                Me.PanelInt.Visible = False
                Me.PanelUB1.Visible = False
                Me.PanelUB3.Visible = False
                For Each xx In listLineB11B1
                    xx.visible = False
                Next
                For Each xx In listLineB
                    xx.visible = False
                Next
                LineShapeOUT.Y1 = LineShapeF10.Y2
                For Each xx In listLineF
                    xx.visible = False
                Next
                LineShape1.X1 = LineShapeF4.X1
                Me.PanelUtest.Visible = False
                Me.PanelU2.Visible = False
                Me.GroupBoxU2.Visible = False
                Me.PanelU3.Visible = False
                Me.GroupBoxU3.Visible = False
                Me.GroupBoxU4.Visible = False
                Me.TextBoxU4.Text = "X"
                ' The attenuator boxes are renamed so that only U1 and U4 remain in use, shown as
                ' "ATT U1" and "ATT U2".
                Me.GroupBoxU1.Text = "ATT U1"
                Me.GroupBoxU4.Text = "ATT U2"
                ' Hiding CH1 to CH3 leaves seven channels, and they are renumbered from one. For
                ' example, ControlloPanelCH4 shows "F01" and ControlloPanelCH10 shows "F07".
                Me.ControlloPanelCH1.Visible = False
                Me.ControlloPanelCH2.Visible = False
                Me.ControlloPanelCH3.Visible = False
                Me.ControlloPanelCH4.LABEL = "F01"
                Me.ControlloPanelCH5.LABEL = "F02"
                Me.ControlloPanelCH6.LABEL = "F03"
                Me.ControlloPanelCH7.LABEL = "F04"
                Me.ControlloPanelCH8.LABEL = "F05"
                Me.ControlloPanelCH9.LABEL = "F06"
                Me.ControlloPanelCH10.LABEL = "F07"
                If VarGlobali.VERSIONE = "VALDANEX" Then
                    Me.TextBoxPC.Text = "E FEM PROG/7"
                ElseIf VarGlobali.VERSIONE = "ELROVIK" Then
                    Me.TextBoxPC.Text = "8727 Graphic User Interface"
                Else
                    Me.TextBoxPC.Text = "FT207 Graphic User Interface"
                End If
            ' Only U1 stays in use here; U2, U3 and U4 are all hidden. GroupBoxU4 is still renamed
            ' "ATT U2", even though it is hidden in the next step.
            Case "AF40410V01"
                Me.ComboBoxCONFIG.Items.AddRange(ConfigList21)
                Me.PanelU3.Visible = False
                Me.PanelU2.Visible = False
                Me.GroupBoxU2.Visible = False
                Me.GroupBoxU3.Visible = False
                Me.TextBoxU4.Text = "X"
                Me.GroupBoxU4.Text = "ATT U2"
                Me.GroupBoxU4.Visible = False
                ' Only VELMENEX gets its own title here. Every other version keeps the title set at
                ' the top of the method.
                If VarGlobali.VERSIONE = "VELMENEX" Then
                    Me.TextBoxPC.Text = "AM410"
                End If

            ' This uses the same U layout as the branch above, but six channels instead of ten.
            ' CH1 to CH4 are hidden, and CH5 to CH10 become "F01" to "F06".
            Case "AF40406V01"
                Me.ComboBoxCONFIG.Items.AddRange(ConfigList22)
                Me.PanelU3.Visible = False
                Me.PanelU2.Visible = False
                Me.GroupBoxU2.Visible = False
                Me.GroupBoxU3.Visible = False
                Me.TextBoxU4.Text = "X"
                Me.GroupBoxU4.Text = "ATT U2"
                Me.GroupBoxU4.Visible = False
                Me.ControlloPanelCH1.Visible = False
                Me.ControlloPanelCH2.Visible = False
                Me.ControlloPanelCH3.Visible = False
                Me.ControlloPanelCH4.Visible = False
                Me.ControlloPanelCH5.LABEL = "F01"
                Me.ControlloPanelCH6.LABEL = "F02"
                Me.ControlloPanelCH7.LABEL = "F03"
                Me.ControlloPanelCH8.LABEL = "F04"
                Me.ControlloPanelCH9.LABEL = "F05"
                Me.ControlloPanelCH10.LABEL = "F06"
                If VarGlobali.VERSIONE = "VELMENEX" Then
                    Me.TextBoxPC.Text = "AM406"
                End If

            ' This uses the same presets and U layout as the ConfigList21 branch above, with the B
            ' panels and PanelUtest hidden. Unlike the other branches that hide the B-side, it
            ' leaves the B line shapes and LineShapeOUT untouched.
            Case "FT210V01"
                Me.ComboBoxCONFIG.Items.AddRange(ConfigList21)
                Me.PanelBi.Visible = False
                Me.PanelBiii.Visible = False
                Me.PanelInt.Visible = False
                Me.PanelUB1.Visible = False
                Me.PanelUB3.Visible = False
                Me.PanelUtest.Visible = False
                Me.PanelU2.Visible = False
                Me.GroupBoxU2.Visible = False
                Me.PanelU3.Visible = False
                Me.GroupBoxU3.Visible = False
                Me.TextBoxU4.Text = "X"
                Me.GroupBoxU4.Text = "ATT U2"
                Me.GroupBoxU4.Visible = False
                If VarGlobali.VERSIONE = "VELMENEX" Then
                    Me.TextBoxPC.Text = "FE210"
                End If
            ' This combines the six-channel layout with hidden B panels. As in the branch above,
            ' the B line shapes and LineShapeOUT are not changed.
            Case "FT206V01"
                Me.ComboBoxCONFIG.Items.AddRange(ConfigList22)
                Me.PanelU3.Visible = False
                Me.PanelU2.Visible = False
                Me.PanelUtest.Visible = False
                Me.PanelBi.Visible = False
                Me.PanelBiii.Visible = False
                Me.PanelInt.Visible = False
                Me.PanelUB1.Visible = False
                Me.PanelUB3.Visible = False
                Me.GroupBoxU2.Visible = False
                Me.GroupBoxU3.Visible = False
                Me.TextBoxU4.Text = "X"
                Me.GroupBoxU4.Text = "ATT U2"
                Me.GroupBoxU4.Visible = False
                Me.ControlloPanelCH1.Visible = False
                Me.ControlloPanelCH2.Visible = False
                Me.ControlloPanelCH3.Visible = False
                Me.ControlloPanelCH4.Visible = False
                Me.ControlloPanelCH5.LABEL = "F01"
                Me.ControlloPanelCH6.LABEL = "F02"
                Me.ControlloPanelCH7.LABEL = "F03"
                Me.ControlloPanelCH8.LABEL = "F04"
                Me.ControlloPanelCH9.LABEL = "F05"
                Me.ControlloPanelCH10.LABEL = "F06"
                If VarGlobali.VERSIONE = "VELMENEX" Then
                    Me.TextBoxPC.Text = "FE206"
                End If

            Case "AF35510LV01"
                ' Outside VALDANEX, this model also hides ComboBoxTeleAlim and TextBoxTelealim.
                ' The combo box was still reset to index 0 at the top.
                If VarGlobali.VERSIONE <> "VALDANEX" Then
                    Me.TextBoxPC.Text = "AF35-510L Graphic User Interface"
                    Me.ComboBoxTeleAlim.Visible = False
                    Me.TextBoxTelealim.Visible = False
                Else
                    Me.TextBoxPC.Text = "E ALB PROG/10E"
                End If
                ' After the title logic, the layout matches the ConfigList5 branch without the
                ' B-side. Hiding ButtonTAB1 and ButtonTAB3 leaves only the four TA combination
                ' buttons.
                Me.ComboBoxCONFIG.Items.AddRange(ConfigList5)
                Me.PanelU3.Visible = False
                Me.GroupBoxU3.Visible = False
                Me.GroupBoxU2.Visible = False
                Me.GroupBoxU4.Visible = False
                Me.TextBoxU2.Text = "X"
                Me.TextBoxU4.Text = "X"
                Me.GroupBoxU4.Text = "ATT U3"
                Me.ButtonTAB1.Visible = False
                Me.ButtonTAB3.Visible = False
            ' The nested Select picks the title. Its Case Else gives every unlisted version this
            ' branch's own title rather than the default one.
            Case "AS35510SAWV01"
                Select Case VarGlobali.VERSIONE
                    Case "NORNEMEX"
                        Me.TextBoxPC.Text = "DDBox-40S"
                    Case "VALDANEX"
                        Me.TextBoxPC.Text = "E ALB PROG/SAT"
                    Case Else
                        Me.TextBoxPC.Text = "ATS40SAW Graphic User Interface"
                End Select
                ' VOFF is shared global state. It is assigned 62 only in the branches that also
                ' show ButtonPSW and ButtonLVL; every other branch leaves whatever value it
                ' already held.
                VarGlobali.VOFF = 62
                Me.ComboBoxCONFIG.Items.AddRange(ConfigList5)
                ' Only this branch shows and enables the satellite input and output boxes, panels,
                ' lines and attenuator group. No other branch in this method turns them off again.
                Me.TextBoxSATin.Visible = True
                Me.TextBoxSATout.Visible = True
                Me.PanelSatIN.Visible = True
                Me.LineShapeSAT1.Visible = True
                Me.LineShapeSAT2.Visible = True
                Me.PanelSat.Visible = True
                Me.GroupBoxAttenSat.Visible = True
                Me.PanelSatIN.Enabled = True
                Me.PanelSatOUT.Enabled = True
                Me.GroupBoxAttenSat.Enabled = True
                Me.ButtonPSW.Visible = True
                Me.ButtonLVL.Visible = True
                Me.PanelU3.Visible = False
                Me.GroupBoxU3.Visible = False
                Me.GroupBoxU2.Visible = False
                Me.GroupBoxU4.Visible = False
                Me.TextBoxU2.Text = "X"
                Me.TextBoxU4.Text = "X"
                Me.GroupBoxU4.Text = "ATT U3"
            ' This has the same presets, PSW/LVL buttons and U layout as the branch above, but
            ' without the satellite controls and with more versions that get their own titles.
            Case "AF35510SAWV01"
                Select Case VarGlobali.VERSIONE
                    Case "VALDANEX"
                        Me.TextBoxPC.Text = "E ALB PROG/10A"
                    Case "CYMENO"
                        Me.TextBoxPC.Text = "AXIDROID"
                    Case "VELMENEX"
                        Me.TextBoxPC.Text = "AP410"
                    Case "NORNEMEX"
                        Me.TextBoxPC.Text = "DDBox-40"
                    Case Else
                        Me.TextBoxPC.Text = "AT40SAW Graphic User Interface"
                End Select
                VarGlobali.VOFF = 62
                Me.ComboBoxCONFIG.Items.AddRange(ConfigList5)
                Me.ButtonPSW.Visible = True
                Me.ButtonLVL.Visible = True
                Me.PanelU3.Visible = False
                Me.GroupBoxU3.Visible = False
                Me.GroupBoxU2.Visible = False
                Me.GroupBoxU4.Visible = False
                Me.TextBoxU2.Text = "X"
                Me.TextBoxU4.Text = "X"
                Me.GroupBoxU4.Text = "ATT U3"
            ' Only the B11/B1 pair is hidden here, not listLineB. LineShape13 is shifted to
            ' LineShape31's X1 so that the remaining B lines still meet, while PanelBiii, PanelUB3
            ' and ButtonTAB1 stay in use.
            Case "FT410SAWV01"
                VarGlobali.VOFF = 62
                If VarGlobali.VERSIONE = "VALDANEX" Then
                    Me.TextBoxPC.Text = "E FEM PROG/10A"
                Else
                    Me.TextBoxPC.Text = "FTA310SAW Graphic User Interface"
                End If
                Me.ComboBoxCONFIG.Items.AddRange(ConfigList5)
                Me.ButtonPSW.Visible = True
                Me.ButtonLVL.Visible = True
                Me.PanelU3.Visible = False
                Me.GroupBoxU3.Visible = False
                Me.GroupBoxU2.Visible = False
                Me.GroupBoxU4.Visible = False
                For Each xx In listLineB11B1
                    xx.visible = False
                Next
                LineShape13.X1 = LineShape31.X1 'CORREZIONE OVERLAP
                Me.TextBoxU2.Text = "X"
                Me.TextBoxU4.Text = "X"
                Me.GroupBoxU4.Text = "ATT U3"
                Me.ButtonTAB3.Visible = False
                Me.PanelBi.Visible = False
                Me.PanelUB1.Visible = False

            ' Hiding listLineF4 removes F1 to F4, so LineShape1 must start at LineShapeF5.X1. This
            ' matches the six-channel layout with CH1 to CH4 hidden.
            Case "AP406SAWV01"
                VarGlobali.VOFF = 62
                Me.ButtonPSW.Visible = True
                Me.ButtonLVL.Visible = True
                Me.ComboBoxCONFIG.Items.AddRange(ConfigList22)
                For Each xx In listLineF4
                    xx.visible = False
                Next
                LineShape1.X1 = LineShapeF5.X1
                Me.PanelU3.Visible = False
                Me.PanelU2.Visible = False
                Me.GroupBoxU2.Visible = False
                Me.GroupBoxU3.Visible = False
                Me.TextBoxU4.Text = "X"
                Me.GroupBoxU4.Text = "ATT U2"
                Me.GroupBoxU4.Visible = False
                Me.ControlloPanelCH1.Visible = False
                Me.ControlloPanelCH2.Visible = False
                Me.ControlloPanelCH3.Visible = False
                Me.ControlloPanelCH4.Visible = False
                Me.ControlloPanelCH5.LABEL = "F01"
                Me.ControlloPanelCH6.LABEL = "F02"
                Me.ControlloPanelCH7.LABEL = "F03"
                Me.ControlloPanelCH8.LABEL = "F04"
                Me.ControlloPanelCH9.LABEL = "F05"
                Me.ControlloPanelCH10.LABEL = "F06"
                If VarGlobali.VERSIONE = "VELMENEX" Then
                    Me.TextBoxPC.Text = "AP406"
                ElseIf VarGlobali.VERSIONE = "RENNEREX" Or VarGlobali.VERSIONE = "BRITEREX" Then
                    Me.TextBoxPC.Text = "AT406SAW"
                ElseIf VarGlobali.VERSIONE = "VALDANEX" Then
                    Me.TextBoxPC.Text = "EALB PROG/6"
                End If
            ' The nested Select gives its own title only to unlisted versions. The four named
            ' versions keep the default title.
            Case "ATV40SAW"
                Select Case VarGlobali.VERSIONE
                    Case "VALDANEX"

                    ' These versions, like VALDANEX above, keep the title set at the top of the
                    ' method. Only the remaining versions get the ATV40SAW title.
                    Case "CYMENO", "VELMENEX", "NORNEMEX"

                    Case Else
                        Me.TextBoxPC.Text = "ATV40SAW Graphic User Interface"
                End Select
                VarGlobali.VOFF = 62
                ' Only this branch and the next one use ConfigList4. GroupBoxU4 is labelled "ATT
                ' b3", and only part of the B-side is hidden: LineShape13, LineShape132,
                ' LineShape133 and PanelBi stay visible.
                Me.ComboBoxCONFIG.Items.AddRange(ConfigList4)
                Me.ButtonPSW.Visible = True
                Me.ButtonLVL.Visible = True
                Me.PanelU3.Visible = False
                Me.GroupBoxU3.Visible = False
                Me.GroupBoxU2.Visible = False
                Me.GroupBoxU4.Visible = False
                Me.TextBoxU2.Text = "X"
                Me.TextBoxU4.Text = "X"
                Me.GroupBoxU4.Text = "ATT b3"
                Me.PanelUB3.Visible = False
                Me.PanelBiii.Visible = False
                LineShapeB3.Visible = False
                LineShape31.Visible = False
            ' The body is the same as in the branch above, except for the title text used in Case
            ' Else.
            Case "ATV450SAW"
                Select Case VarGlobali.VERSIONE
                    Case "VALDANEX"

                    Case "CYMENO", "VELMENEX", "NORNEMEX"

                    Case Else
                        Me.TextBoxPC.Text = "ATV450SAW Graphic User Interface"
                End Select
                VarGlobali.VOFF = 62
                Me.ComboBoxCONFIG.Items.AddRange(ConfigList4)
                Me.ButtonPSW.Visible = True
                Me.ButtonLVL.Visible = True
                Me.PanelU3.Visible = False
                Me.GroupBoxU3.Visible = False
                Me.GroupBoxU2.Visible = False
                Me.GroupBoxU4.Visible = False
                Me.TextBoxU2.Text = "X"
                Me.TextBoxU4.Text = "X"
                Me.GroupBoxU4.Text = "ATT b3"
                Me.PanelUB3.Visible = False
                Me.PanelBiii.Visible = False
                LineShapeB3.Visible = False
                LineShape31.Visible = False
            ' The layout matches the ConfigList5 SAW branch without satellite controls, and the
            ' title changes only for versions outside the three listed.
            Case "AT450SAW"
                Select Case VarGlobali.VERSIONE
                    Case "VALDANEX"

                    Case "CYMENO", "VELMENEX", "NORNEMEX"

                    Case Else
                        Me.TextBoxPC.Text = "AT450SAW Graphic User Interface"
                End Select
                VarGlobali.VOFF = 62
                Me.ComboBoxCONFIG.Items.AddRange(ConfigList5)
                Me.ButtonPSW.Visible = True
                Me.ButtonLVL.Visible = True
                Me.PanelU3.Visible = False
                Me.GroupBoxU3.Visible = False
                Me.GroupBoxU2.Visible = False
                Me.GroupBoxU4.Visible = False
                Me.TextBoxU2.Text = "X"
                Me.TextBoxU4.Text = "X"
                Me.GroupBoxU4.Text = "ATT U3"
            ' An unknown model gets a message box but no presets. The guard below therefore skips
            ' selection, and the layout stays as the reset part left it.
            Case Else
                MsgBox("Modello non gestito")
        End Select
        ' This selects the first preset of the list just added for the model, and that preset
        ' becomes the default configuration. Setting index 0 on an empty ComboBox raises
        ' ArgumentOutOfRangeException, so no preset is selected when the model added none.
        If Me.ComboBoxCONFIG.Items.Count > 0 Then Me.ComboBoxCONFIG.SelectedIndex = 0

        ' The records are scanned in list order, and Exit For stops at the first one whose
        ' prodotto matches the model. The fields are read by late binding, so each record must
        ' expose prodotto, lev_min, lev_max, lev_default and AutoLevSupport.
        Dim item As Object
        For Each item In dCSS.ListaProdotti
            If item.prodotto = My.Settings.PRODOTTO Then
                ' Order matters, because NumericUpDown clamps Value whenever a bound changes, and
                ' setting Value outside the bounds throws. Example: with range 0–100 and Value
                ' 100, setting Minimum to 60 keeps 100, Maximum 80 clamps it to 80, and
                ' lev_default 70 then sets 70.
                Me.NumericUpDownAUTOLEV.Minimum = item.lev_min
                Me.NumericUpDownAUTOLEV.Maximum = item.lev_max
                Me.NumericUpDownAUTOLEV.Value = item.lev_default
                ' AutoLevSupport drives both Enabled and Visible. If no record matches, neither is
                ' touched, so the panel keeps its previous state and the spinner stays at its old
                ' Maximum.
                If item.AutoLevSupport Then
                    Me.PanelAutoLev.Enabled = True
                    Me.PanelAutoLev.Visible = True
                Else
                    Me.PanelAutoLev.Enabled = False
                    Me.PanelAutoLev.Visible = False
                End If
                Exit For
            End If
        Next

    End Sub

#End Region

#End Region
End Class
