' Resets the main form to a starting state, then adapts its names, colors, selection lists, value
' ranges and visible panels to the brand held in VERSIONE and the product in My.Settings.PRODOTTO.
' It works in two passes around a common reset. The first Select on VERSIONE sets names, colors
' and ComboBoxCONFIG contents. Then LEDs, channel and attenuation labels and text boxes are
' cleared, and ListaProdotti may override the product name. A second Select on VERSIONE hides or
' shows panels and can rely on lists and visibility the first pass left. VOFF, ATTOFF and
' AT50SAW.LTE are written here for use outside this method.
Imports System.Net.Sockets
Imports System.Windows.Forms
Imports System.Resources

Partial Public Class FormAT50SAW_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The control arrays are typed Object, so calls such as element.visible or element.text in the
    ''' loops are late-bound and resolved at run time. A control without that property fails only
    ''' when the loop reaches it.
    ''' </summary>
    Private Sub AzzeraMaschera()

        ' These controls get the grey LED image in the common reset further down.
        Dim CTRarray() As Object = {ButtonTA1, ButtonTA2, ButtonTA3, ButtonTA4, ButtonTAB1, ButtonTAB3, ButtonTAsat}
        Dim LNarray() As Object = {DomainUpDownU1, DomainUpDownU2, DomainUpDownU3, DomainUpDownU4}
        Dim SERarray() As Object = {LabelCH1, LabelCH2, LabelCH3, LabelCH4, LabelCH5, LabelCH6, LabelCH7, LabelCH8, LabelCH9, LabelCH0}
        ' Attenuation labels, each reset to "-0dB" after the Refresh call.
        Dim ATTBarray() As Object = {LabelATT1, LabelATT2, LabelATT3, LabelATT4, LabelATT5, LabelATT6, LabelATT7, LabelATT8, LabelATT9, LabelATT0, LabelB1ATT, LabelB3ATT, LabelSATatt, LabelAUXatt, LabelInterstAtt}
        Dim TXTarray() As Object = {TextBoxRepeat, TextBoxFOOT, TextBoxMSG}
        Dim XarrayPics() As Object = {Labelx1, Labelx2, Labelx3, Labelx4, Labelxb1, Labelxb3, Labelxsat}
        Dim XarrayDomain() As Object = {DomainUpDownU1, DomainUpDownU2, DomainUpDownU3, DomainUpDownU4}
        ' Me is included, so the form's own background and foreground also take BACK_COLOR and
        ' FORE_COLOR when a brand branch recolors.
        Dim RipristinaColoriArray() As Object = {Me, TextBoxRepeat, TextBoxFOOT, TextBoxMSG, TextBoxCONN, TextBoxTelealim, TextBoxConfig, DomainUpDownU1, GroupBoxU1, DomainUpDownU2, GroupBoxU2, DomainUpDownU3, GroupBoxU3, DomainUpDownU4, GroupBoxU4, ComboBoxCONFIG, ComboBoxTeleAlim, GroupBoxRel, _
                                                 TextBoxSW, TextBoxFW, TextBoxHW, NumericUpDownAUTOLEV, GroupBoxStatus, GroupBoxCommand, ComboBox3G4G}
        ' Hidden as a group only for AT50SAW556 under DORDADEX.
        Dim PanelUArray() As Object = {PanelF1, PanelF2, PanelF3, PanelF4, Label1, Label2, Label3, Label4}
        ' Exactly six labels, matching the 0 To 5 loop that renames them F1 to F6.
        Dim PanelMagArray() As Object = {Label5, Label6, Label7, Label8, Label9, Label0}
        ' Item sets for ComboBoxCONFIG. AT50SAW5510 uses An4GarrayINPUT, AT50SAW556 uses
        ' AN4GarrayINPUTL4, AT407SAWV01 uses AN5GarrayINPUT, CAP510SAWV01 uses An4GarrayOUTPUT and
        ' ATN406SAWV01 uses AN4GarrayINPUTATN406.
        Dim An4GarrayINPUT() As Object = {"10-0", "91", "82", "73", "64", "55"}
        Dim An4GarrayOUTPUT() As Object = {"10U1", "901", "802", "703", "604", "280", "271", "262", "253", "244"}
        Dim AN4GarrayINPUTL4() As Object = {"60", "51", "42", "33"}
        Dim AN4GarrayINPUTATN406() As Object = {"6U", "51", "42", "33"}
        Dim AN5GarrayINPUT() As Object = {"70", "61", "52", "43"}

        '----
        ComboBoxCONFIG.SelectedIndex = 0
        ComboBoxTeleAlim.SelectedIndex = 0
        ' Index 1 selects the second entry, so the list must hold at least two items or the
        ' assignment throws.
        ComboBox3G4G.SelectedIndex = 1
        ' These defaults are restored on every call, so only the matching brand and product branch
        ' below changes them. AGILK50 uses 71, and ATN406SAWV01 under VALDANEX uses 50.
        VOFF = 62
        ATTOFF = 31
        ' The Try covers range failures. If an earlier call left Maximum at 110 for an AT407SAWV01
        ' or ATN406SAWV01 product, setting Value to 115 throws and is ignored, and Value keeps its
        ' old value. The 0dB selection is then skipped too.
        Try
            NumericUpDownAUTOLEV.Value = 115
            DomainUpDownAdjust.SelectedItem = "0dB"
        Catch ex As Exception
        End Try

        ' First pass. A brand with no case here, including LEM and CYMENO, falls into Case Else
        ' and only gets the generic AT50SAW or ATS50SAW name.
        Select Case VERSIONE
            Case "NORNEMEX"
                ButtonINFO.Visible = False
                Select Case My.Settings.PRODOTTO
                    Case "AGILK50"
                        VOFF = 71
                        ATTOFF = 31
                        LabelName.Text = "Agil-k50"
                    Case "AT50SAWV01"
                        LabelName.Text = "DDBox-50"
                    Case "ATS50SAWV01"
                        LabelName.Text = "DDBox-50S"

                End Select
                ' The recolor runs before the Panel1 settings, so GroupBoxRel first takes
                ' BACK_COLOR and is then overwritten with Panel1's gray.
                For Each element In RipristinaColoriArray
                    element.backcolor = BACK_COLOR
                    element.forecolor = FORE_COLOR
                Next
                Panel1.BackColor = Color.Gray
                Panel1.ForeColor = Color.Black
                GroupBoxRel.BackColor = Me.Panel1.BackColor
                GroupBoxOUTLEV.ForeColor = Color.White
                Label10.ForeColor = Color.White
            Case "NEUTRO"
                ButtonINFO.Visible = False
            Case "DORDADEX"
                ButtonINFO.Visible = False
                ComboBox3G4G.SelectedIndex = 1

                ' The list is cleared for every DORDADEX product. A product not matched below
                ' leaves it empty with no selection, since SelectedIndex = 0 is only set inside
                ' the cases.
                ComboBoxCONFIG.Items.Clear()
                Select Case My.Settings.PRODOTTO
                    Case "AT50SAW5510"
                        LabelName.Text = "CAP 5510"
                        GroupBoxU4.Text = "ATT U2"
                        ' Each product case below refills the list just cleared and selects its
                        ' first entry.
                        For Each element In An4GarrayINPUT
                            ComboBoxCONFIG.Items.Add(element)
                        Next
                        ComboBoxCONFIG.SelectedIndex = 0

                    Case "AT50SAW556"
                        LabelName.Text = "CAP 556"
                        GroupBoxU4.Text = "ATT U2"
                        For Each element In AN4GarrayINPUTL4
                            ComboBoxCONFIG.Items.Add(element)
                        Next
                        'Custom LEM label
                        For Each element In PanelUArray
                            element.visible = False
                        Next
                        ' The + is evaluated before the &, so count 0 gives "F1" and count 5 gives
                        ' "F6". Byte suffices for this range.
                        For count As Byte = 0 To 5
                            PanelMagArray(count).text = "F" & count + 1
                        Next
                        ComboBoxCONFIG.SelectedIndex = 0
                    Case "AT407SAWV01"
                        ComboBoxCONFIG.Items.Clear()
                        For Each element In AN5GarrayINPUT
                            ComboBoxCONFIG.Items.Add(element)
                        Next
                        ComboBoxCONFIG.SelectedIndex = 0
                        LineShape12.X1 = 350
                        LineShape2.X1 = 832
                        ' The order Minimum, then Value, then Maximum keeps every assignment in
                        ' range. Value 100 is set while the larger Maximum still applies, and
                        ' lowering Maximum to 110 afterwards leaves 100 valid.
                        NumericUpDownAUTOLEV.Minimum = 95
                        NumericUpDownAUTOLEV.Value = 100
                        NumericUpDownAUTOLEV.Maximum = 110
                        ' The string must match a ComboBox3G4G item exactly to select it.
                        ComboBox3G4G.SelectedItem = "21... 48 (5G)"
                        PanelU2.Visible = True

                    Case "CAP510SAWV01"
                        ComboBoxCONFIG.Items.Clear()
                        For Each element In An4GarrayOUTPUT
                            ComboBoxCONFIG.Items.Add(element)
                        Next
                        ComboBoxCONFIG.SelectedIndex = 0
                        LineShape12.X1 = 350
                        LineShape2.X1 = 832
                        NumericUpDownAUTOLEV.Minimum = 95
                        NumericUpDownAUTOLEV.Value = 100
                        NumericUpDownAUTOLEV.Maximum = 110
                        ComboBox3G4G.SelectedItem = "21... 60 (4G)"
                End Select

                ' This runs after the product switch for every DORDADEX product, so the PanelU2
                ' shown above for AT407SAWV01 is hidden again at the end of this block. The layout
                ' switch further down shows it once more.
                For Each element In RipristinaColoriArray
                    element.backcolor = BACK_COLOR
                    element.forecolor = FORE_COLOR
                Next

                '--------------- Configuration changes PRODOTTO ----------------


                PanelU2.Visible = False
                PanelU3.Visible = False
                ' Panel1 and GroupBoxRel get the same gray-and-white scheme as NORNEMEX, plus the
                ' white GroupBox3G4G caption.
                Panel1.BackColor = Color.Gray
                Panel1.ForeColor = Color.Black
                GroupBoxRel.BackColor = Me.Panel1.BackColor
                GroupBoxOUTLEV.ForeColor = Color.White
                Label10.ForeColor = Color.White
                GroupBox3G4G.ForeColor = Color.White

            Case "VALDANEX"
                Select Case My.Settings.PRODOTTO
                    ' Here VOFF drops from its default of 62 to 50, while ATTOFF stays at 31.
                    Case "ATN406SAWV01"
                        ComboBoxCONFIG.Items.Clear()
                        For Each element In AN4GarrayINPUTATN406
                            ComboBoxCONFIG.Items.Add(element)
                        Next
                        ComboBoxCONFIG.SelectedIndex = 0
                        ComboBox3G4G.SelectedItem = "21... 48 (5G)"
                        VOFF = 50
                        ' AT50SAW.LTE is set only here and is not reset at the top of this method, so
                        ' other products keep whatever value it already had.
                        AT50SAW.LTE = 2
                End Select
                '-----------------------------
            Case Else
                LabelName.Text = ""
                ' Checked before "AT50SAW" because "ATS50SAW" is not a substring test of it. For
                ' example, "ATS50SAWV01" gets "ATS50SAW" and every other product gets "AT50SAW".
                If My.Settings.PRODOTTO.Contains("ATS50SAW") Then
                    LabelName.Text = "ATS50SAW"
                Else
                    LabelName.Text = "AT50SAW"
                End If

        End Select

        ' This is a plain substring test. "AT50SAWV01", "AT50SAW5510" and "AT50SAW556" contain
        ' "AT50SAW" and lose the SAT panels. "ATS50SAWV01" does not contain it and keeps them. Or
        ' evaluates both Contains calls.
        If My.Settings.PRODOTTO.Contains("AT50SAW") Or My.Settings.PRODOTTO.Contains("AGIL") Then
            PanelSAT.Visible = False
            PanelSAT2.Visible = False
            LineShapeS1.Visible = False
            LineShapeS2.Visible = False
        End If

        'Mostra opzioni debug
        If VarGlobali.DEBUG = True Then
            LabelSerial.Visible = True
            TextBoxV.Visible = True
            TextBoxDIV.Visible = True
            ButtonSetDIV.Visible = True
            ButtonRDdiv.Visible = True
            NumericUpDown1.Visible = True
            DomainUpDownAdjust.Visible = True
        Else
            LabelSerial.Visible = False
        End If
        '----
        For Each element In CTRarray
            ' Common reset, applied for every brand after the first pass.
            element.image = My.Resources._1_ledgrey
        Next

        For Each element In XarrayPics
            element.text = "0"
        Next

        For Each element In LNarray
            element.selecteditem = "-0dB"
        Next

        For Each element In SERarray
            element.text = "OFF"
        Next

        ' Repaints the form synchronously before the remaining labels and text boxes are cleared.
        Me.Refresh()

        For Each element In ATTBarray
            element.text = "-0dB"
        Next
        For Each element In TXTarray
            element.text = ""
        Next


        ' These are the same four DomainUpDown controls as LNarray. Here their Text is set, where
        ' LNarray set SelectedItem.
        For Each element In XarrayDomain
            element.text = "-0dB"
        Next

        'Combo DB prodotto per CAP-510
        For Each element In ListaProdotti
            If My.Settings.PRODOTTO = element.Prodotto Then
                If element.Lte3G4GSupport = True Then
                    GroupBox3G4G.Visible = True
                End If
                LabelName.Text = element.Testo
                Exit For
            End If
        Next
        ComboBoxSATpol.SelectedIndex = 0
        TextBoxSW.Text = "SW v1.0"
        TextBoxFW.Text = "FW v-.-"
        TextBoxHW.Text = "HW v-.-"
        ' The two text boxes take their text from TestoLingua, so their text follows whatever
        ' language that object holds.
        TextBoxTelealim.Text = TestoLingua.T_TLALM
        TextBoxConfig.Text = TestoLingua.T_CONFIG

        ' For LEM, ButtonINFO is left as it was, because neither pass hides it for that brand.
        If VERSIONE <> "LEM" Then
            ButtonINFO.Visible = False
        End If

        ' Second pass data. RipristinaVisualeArray2 leaves out PanelF8, PanelF9, PanelF0, Label8,
        ' Label9 and Label0, so CAP510SAWV01 keeps those channels visible while the first array
        ' hides them.
        Dim RipristinaVisualeArray() As Object = {PanelSAT, PanelSAT2, PanelF8, PanelF9, PanelF0, Label8, Label9, Label0, PanelU3, PanelU4, Panel2, TextBox18, Panel25, LineShape9, LineShape10, LineShape11, LineShapeS1, LineShapeS2}
        Dim RipristinaVisualeArray2() As Object = {PanelSAT, PanelSAT2, PanelU3, PanelU4, Panel2, TextBox18, Panel25, LineShape9, LineShape10, LineShape11, LineShapeS1, LineShapeS2} ' oggetti che NON vogliamo visualizzare.
        ' Second pass. A product without a case here keeps the layout the first pass and the
        ' common reset produced.
        Select Case VERSIONE
            Case "LEM"
                Select Case My.Settings.PRODOTTO
                    ' LEM had no case in the first pass, so the list is cleared and refilled here
                    ' rather than reused.
                    Case "AT407SAWV01"
                        For Each element In RipristinaVisualeArray
                            element.visible = False
                        Next
                        ComboBoxCONFIG.Items.Clear()
                        For Each element In AN5GarrayINPUT
                            ComboBoxCONFIG.Items.Add(element)
                        Next
                        ComboBoxCONFIG.SelectedIndex = 0
                        LineShape12.X1 = 350
                        LineShape2.X1 = 832
                        NumericUpDownAUTOLEV.Minimum = 95
                        NumericUpDownAUTOLEV.Value = 100
                        NumericUpDownAUTOLEV.Maximum = 110
                    ' The channel 7 column is turned into a U2 UHF slot. PanelF7 takes PanelU2's
                    ' color and label, and the channel 7 label, number, attenuation and button are
                    ' hidden.
                    Case "ATN406SAWV01"
                        For Each element In RipristinaVisualeArray
                            element.visible = False
                        Next
                        ComboBoxCONFIG.Items.Clear()
                        For Each element In AN4GarrayINPUTATN406
                            ComboBoxCONFIG.Items.Add(element)
                        Next
                        ComboBoxCONFIG.SelectedIndex = 0
                        LineShape12.X1 = 350
                        LineShape2.X1 = 832
                        NumericUpDownAUTOLEV.Minimum = 95
                        NumericUpDownAUTOLEV.Value = 100
                        NumericUpDownAUTOLEV.Maximum = 110
                        GroupBoxU2.Visible = True
                        TextBoxU2.Text = "U2"
                        PanelF7.BackColor = PanelU2.BackColor
                        Label32.Text = "UHF"
                        Label32.Visible = True
                        PanelF7.Visible = True
                        Label7.Visible = False
                        Label33.Visible = False
                        LabelCH7.Visible = False
                        LabelATT7.Visible = False
                        ButtonF7.Visible = False

                End Select
            Case "VALDANEX"
                Select Case My.Settings.PRODOTTO
                    ' ComboBoxCONFIG is not rebuilt here, because the VALDANEX branch of the first
                    ' switch already loaded AN4GarrayINPUTATN406 for this product.
                    Case "ATN406SAWV01"
                        ' Same channel 7 to U2 UHF conversion as the LEM case, using the list
                        ' loaded by the first pass.
                        For Each element In RipristinaVisualeArray
                            element.visible = False
                        Next

                        LineShape12.X1 = 350
                        LineShape2.X1 = 832
                        NumericUpDownAUTOLEV.Minimum = 95
                        NumericUpDownAUTOLEV.Value = 100
                        NumericUpDownAUTOLEV.Maximum = 110
                        GroupBoxU2.Visible = True
                        TextBoxU2.Text = "U2"
                        PanelF7.BackColor = PanelU2.BackColor
                        Label32.Text = "UHF"
                        Label32.Visible = True
                        PanelF7.Visible = True
                        Label7.Visible = False
                        Label33.Visible = False
                        LabelCH7.Visible = False
                        LabelATT7.Visible = False
                        ButtonF7.Visible = False

                End Select
            Case "DORDADEX"
                Select Case My.Settings.PRODOTTO
                    Case "AT407SAWV01"
                        For Each element In RipristinaVisualeArray
                            element.visible = False
                        Next
                        ' The list is not refilled here. It relies on ComboBoxCONFIG already
                        ' holding AN5GarrayINPUT, which the DORDADEX branch of the first switch
                        ' cleared and loaded.
                        ComboBoxCONFIG.SelectedIndex = 0
                        LineShape12.X1 = 350
                        LineShape2.X1 = 832
                        NumericUpDownAUTOLEV.Minimum = 95
                        NumericUpDownAUTOLEV.Value = 100
                        NumericUpDownAUTOLEV.Maximum = 110
                        ComboBox3G4G.SelectedItem = "21... 48 (5G)"
                        ' The first pass hid PanelU2 for every DORDADEX product, so it is shown
                        ' again here.
                        PanelU2.Visible = True
                    Case "CAP510SAWV01"
                        For Each element In RipristinaVisualeArray2
                            element.visible = False
                        Next
                        ' CAP510SAWV01 shows U2 and U4, hides U3 and relabels U4's box as "ATT
                        ' U3".
                        PanelU2.Visible = True
                        PanelU3.Visible = False
                        PanelU4.Visible = True
                        TextBoxU3.Text = "--"
                        TextBoxU4.Text = "X"
                        GroupBoxU4.Text = "ATT U3"
                End Select
            ' CYMENO has no case in the first pass, so only the generic name or the ListaProdotti
            ' name applies before this point.
            Case "CYMENO"
                Select Case My.Settings.PRODOTTO

                    Case "AT407SAWV01"
                        For Each element In RipristinaVisualeArray
                            element.visible = False
                        Next
                        ComboBoxCONFIG.Items.Clear()
                        For Each element In AN5GarrayINPUT
                            ComboBoxCONFIG.Items.Add(element)
                        Next
                        ComboBoxCONFIG.SelectedIndex = 0
                        LineShape12.X1 = 350
                        LineShape2.X1 = 832
                        NumericUpDownAUTOLEV.Minimum = 95
                        NumericUpDownAUTOLEV.Value = 100
                        NumericUpDownAUTOLEV.Maximum = 110
                        ComboBox3G4G.SelectedItem = "21... 48 (5G)"

                    ' Any other product under CYMENO gets a modal message. The reset above has
                    ' already been applied, and the method ends after the message is dismissed.
                    Case Else
                        MsgBox("WRONG PRODUCT")
                End Select

                '-----------------------------
        End Select

    End Sub



End Class
