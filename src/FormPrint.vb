' Builds a printable summary of the current device setup by copying values, images and colours
' from one of the main setup forms into this form's fields when it loads. The Load handler first
' sets the captions for the current language. It then picks a source form from the product code in
' the application settings: most product codes read from FormAT40_Main or FormAT50SAW_Main, and
' the exact code AT50V01 reads from FormAT50_Main. Copying pairs object arrays index by index, so
' each target array must list its controls in the same order as its source. After that, product
' and build checks hide or relabel rows, and the product list decides whether the auto-level
' fields appear.
Partial Public Class FormPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the other forms through their default instances, so those forms must already hold the
    ''' values to print. Step order matters: later blocks overwrite text and visibility set by
    ''' earlier ones, and the final product-list lookup only ever turns fields on.
    ''' </summary>
    Private Sub FormPrint_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        PictureBoxLogo.BackgroundImage = FRONTLOGO

        TextBoxMSG.Text = ""

        ButtonBACK.Image = IMG_BACK
        ButtonPRINT.Image = IMG_PRINT

        ' Any language value other than the four listed codes, empty included, falls through to
        ' the English captions.
        Select Case language
            Case "ITA"
                TextBoxCLIENTE.Text = "CLIENTE"
                TextBoxINSTALL.Text = "INSTALLATORE"
                TextBoxLUOGO.Text = "LUOGO"
                TextBoxNOTE.Text = "NOTE"
                TextBoxHS.Text = "ALIM"
                GroupBoxDati.Text = "DATI"

                GroupBoxConfig.Text = "CONFIG"

                GroupBoxCelle.Text = "FILTRI"

            Case "FRA"
                TextBoxCLIENTE.Text = "CLIENT"
                TextBoxINSTALL.Text = "INSTALLATEUR"
                TextBoxLUOGO.Text = "LIEU"
                TextBoxNOTE.Text = "NOTES"
                TextBoxHS.Text = "ALIM"
                GroupBoxDati.Text = "DONNEES"

                GroupBoxConfig.Text = "CONFIG"

                GroupBoxCelle.Text = "FILTRES"

            Case "SPA"
                TextBoxCLIENTE.Text = "Cliente"
                TextBoxINSTALL.Text = "Técnico"
                TextBoxLUOGO.Text = "Dirección"
                TextBoxNOTE.Text = "Notas"
                TextBoxHS.Text = "ALIM"
                GroupBoxDati.Text = "INSTALACIÓN"

                GroupBoxConfig.Text = "Configuración"

                GroupBoxCelle.Text = "Filtros"

            Case "SUOMI"
                TextBoxCLIENTE.Text = "ASIAKAS"
                TextBoxINSTALL.Text = "ASENTAJA"
                TextBoxLUOGO.Text = "PAIKKA"
                TextBoxNOTE.Text = "HUOMAUTUS"
                TextBoxHS.Text = "KÄYTTÖ"
                GroupBoxDati.Text = "PÄIVÄ"

                GroupBoxConfig.Text = "ASETUKSET"

                GroupBoxCelle.Text = "SUODATIN"

                ' Only the Finnish branch sets TextBox15, so for the other languages it keeps
                ' whatever text it already had.
                TextBox15.Text = "ASETUK"

            Case Else
                TextBoxCLIENTE.Text = "CUSTOMER"
                TextBoxINSTALL.Text = "FITTER"
                TextBoxLUOGO.Text = "SITE"
                TextBoxNOTE.Text = "NOTES"
                TextBoxHS.Text = "SUPPLY"
                GroupBoxDati.Text = "DATA"

                GroupBoxConfig.Text = "CONFIG"

                GroupBoxCelle.Text = "FILTERS"

        End Select

        ' Default auto-level text comes from FormAT40_Main, with the unit appended, e.g. a value
        ' of 95 gives "95dBuV". Some SAW product codes replace it later with the value from
        ' FormAT50SAW_Main.
        TextBoxAL.Text = FormAT40_Main.NumericUpDownAUTOLEV.Value & "dBuV"

        ' These three bound the channel copy loop in the FormAT50SAW_Main path: first index, last
        ' index and the offset into the source labels.
        Dim u As UInt16, shift As UInt16, tcnt As UInt16

        ' The arrays are assigned only inside the two product branches below. If the product code
        ' matches neither branch they stay Nothing and are never touched.
        Dim vPAN, vCFG, vTF, vTFS, vTFG, vTFSAW, vNOM, vCONV, vRXBnC, vRXBnS, vRXBnG As Object()
        Dim vRXB, vRXBn, vRXBsch As Object()


        ' These are substring tests, so any code containing one of these fragments takes this
        ' branch, for instance every code containing "SAW". AT50V01 contains none of them and
        ' reaches the ElseIf further down.
        If My.Settings.PRODOTTO.Contains("AF40610") Or My.Settings.PRODOTTO.Contains("FT410") _
        Or My.Settings.PRODOTTO.Contains("AF40510") Or My.Settings.PRODOTTO.Contains("FT310") _
        Or My.Settings.PRODOTTO.Contains("FT207") Or My.Settings.PRODOTTO.Contains("AF40410") Or My.Settings.PRODOTTO.Contains("AF40406") _
        Or My.Settings.PRODOTTO.Contains("FT210") Or My.Settings.PRODOTTO.Contains("FT206") _
        Or My.Settings.PRODOTTO.Contains("AF35510") _
        Or My.Settings.PRODOTTO.Contains("SAW") Or My.Settings.PRODOTTO.Contains("AGIL") Then


            ' Componenti grafici MAIN
            vPAN = New Object() {PictureBoxU1, PictureBoxU2, PictureBoxU3, PictureBoxU4, PictureBoxB1, PictureBoxB3}
            ' vCFG and vTF are two alternative image sources, both in the same six-slot order as
            ' vPAN. Only one of them is read, depending on which main form is the source.
            vCFG = New Object() {FormAT40_Main.ButtonTA1, FormAT40_Main.ButtonTA2, FormAT40_Main.ButtonTA3, FormAT40_Main.ButtonTA4, FormAT40_Main.ButtonTAB1, FormAT40_Main.ButtonTAB3}
            vTF = New Object() {FormAT50SAW_Main.ButtonTA1, FormAT50SAW_Main.ButtonTA2, FormAT50SAW_Main.ButtonTA3, FormAT50SAW_Main.ButtonTA4, FormAT50SAW_Main.ButtonTAB1, FormAT50SAW_Main.ButtonTAB3}

            ' The eleven targets in vTFS pair by index with vTFG (FormAT40_Main) or vTFSAW
            ' (FormAT50SAW_Main). For example, slot 1, TextBoxCFG, receives the configuration
            ' combo box text from either form, and the UHF check further down tests that text.
            vTFS = New Object() {TextBoxSATcfg, TextBoxCFG, TextBoxAlim, TextBoxATTU1, TextBoxATTU2, TextBoxATTU3, TextBoxATTU4, TextBoxATTB1, TextBoxATTB3, TextBoxATTSAT, TextBoxATTINT}
            vTFG = New Object() {FormAT40_Main.DomainUpDownBandSat, FormAT40_Main.ComboBoxCONFIG, FormAT40_Main.ComboBoxTeleAlim, FormAT40_Main.DomainUpDownU1, FormAT40_Main.DomainUpDownU2, FormAT40_Main.DomainUpDownU3,
                                 FormAT40_Main.DomainUpDownU4, FormAT40_Main.DomainUpDownB1, FormAT40_Main.DomainUpDownB3, FormAT40_Main.DomainUpDownSAT, FormAT40_Main.DomainUpDownINTERS}

            vTFSAW = New Object() {FormAT50SAW_Main.ComboBoxSATpol, FormAT50SAW_Main.ComboBoxCONFIG, FormAT50SAW_Main.ComboBoxTeleAlim, FormAT50SAW_Main.DomainUpDownU1, FormAT50SAW_Main.DomainUpDownU2, FormAT50SAW_Main.DomainUpDownU3, FormAT50SAW_Main.DomainUpDownU4,
                                 FormAT50SAW_Main.LabelB1ATT, FormAT50SAW_Main.LabelB3ATT, FormAT50SAW_Main.LabelSATatt, FormAT50SAW_Main.LabelInterstAtt}

            ' vCONV and vNOM hold the ten printed channel rows, so printed row k uses index k-1 in
            ' both arrays.
            vCONV = New Object() {TextBox1C, TextBox2C, TextBox3C, TextBox4C, TextBox5C, TextBox6C, TextBox7C, TextBox8C, TextBox9C, TextBox10C}
            ' lista codici
            vNOM = New Object() {TextBox1A, TextBox2A, TextBox3A, TextBox4A, TextBox5A, TextBox6A, TextBox7A, TextBox8A, TextBox9A, TextBox10A}

            ' The channel sources are vRXBnC, the panels on FormAT40_Main, and vRXBnS/vRXBnG, the
            ' labels on FormAT50SAW_Main. The label arrays end with LabelCH0 and LabelATT0, so
            ' index 9 is the tenth channel.
            vRXBnC = New Object() {FormAT40_Main.ControlloPanelCH1, FormAT40_Main.ControlloPanelCH2, FormAT40_Main.ControlloPanelCH3, FormAT40_Main.ControlloPanelCH4, FormAT40_Main.ControlloPanelCH5, FormAT40_Main.ControlloPanelCH6,
                              FormAT40_Main.ControlloPanelCH7, FormAT40_Main.ControlloPanelCH8, FormAT40_Main.ControlloPanelCH9, FormAT40_Main.ControlloPanelCH10}
            ' lista codici da main
            vRXBnS = New Object() {FormAT50SAW_Main.LabelCH1, FormAT50SAW_Main.LabelCH2, FormAT50SAW_Main.LabelCH3, FormAT50SAW_Main.LabelCH4, FormAT50SAW_Main.LabelCH5, FormAT50SAW_Main.LabelCH6,
                              FormAT50SAW_Main.LabelCH7, FormAT50SAW_Main.LabelCH8, FormAT50SAW_Main.LabelCH9, FormAT50SAW_Main.LabelCH0}
            ' lista canali non
            vRXBnG = New Object() {FormAT50SAW_Main.LabelATT1, FormAT50SAW_Main.LabelATT2, FormAT50SAW_Main.LabelATT3, FormAT50SAW_Main.LabelATT4, FormAT50SAW_Main.LabelATT5, FormAT50SAW_Main.LabelATT6,
                              FormAT50SAW_Main.LabelATT7, FormAT50SAW_Main.LabelATT8, FormAT50SAW_Main.LabelATT9, FormAT50SAW_Main.LabelATT0}
            ' lista canali da main

            TextBoxDATA.Text = Date.Today.Date

            ' All four U rows are switched on here so that the product checks below only need to
            ' hide the rows a product lacks.
            TextBoxATTU1.Visible = True
            TextBoxATTU2.Visible = True
            TextBoxATTU3.Visible = True
            TextBoxATTU4.Visible = True
            TextBoxU1.Visible = True
            TextBoxU2.Visible = True
            TextBoxU3.Visible = True
            TextBoxU4.Visible = True

            ' The three exact-equality codes also use the FormAT50SAW_Main path. Other codes with
            ' similar stems, such as other SAW codes, fall to the FormAT40_Main path in the Else
            ' block.
            If My.Settings.PRODOTTO.Contains("ATS50SAW") Or My.Settings.PRODOTTO.Contains("AT50SAW") Or My.Settings.PRODOTTO.Contains("AGIL") _
            Or My.Settings.PRODOTTO = "ATN406SAWV01" Or My.Settings.PRODOTTO = "AT407SAWV01" Or My.Settings.PRODOTTO = "CAP510SAWV01" Then

                ' Assegna Colori
                TextBoxATTU1.BackColor = FormAT50SAW_Main.PanelU1.BackColor
                TextBoxATTU2.BackColor = FormAT50SAW_Main.PanelU2.BackColor
                TextBoxATTU3.BackColor = FormAT50SAW_Main.PanelU3.BackColor
                TextBoxATTU4.BackColor = FormAT50SAW_Main.PanelU4.BackColor

                ' The satellite LED image is chosen by comparing the label text with the string
                ' "0". Any other text, empty included, gives the red image.
                If FormAT50SAW_Main.Labelxsat.Text = "0" Then
                    ' HTX is off 
                    PictureBoxSAT.Image = My.Resources._1_ledgrey
                Else

                    PictureBoxSAT.Image = My.Resources.ledred

                End If

                ' Imposta immagini
                For n = 0 To 5
                    ' The image and text properties are resolved at run time on the Object
                    ' elements, so every element must expose them or the call throws.
                    vPAN(n).image = vTF(n).image
                Next

                ' Imposta testi
                For n = 0 To 10
                    vTFS(n).text = vTFSAW(n).text
                Next


                '  Assegna le frequenze e i NOMI canale CONV
                u = 0
                ' By default all ten rows are copied from source indices 0 to 9 with no offset.
                tcnt = 9
                shift = 0

                If My.Settings.PRODOTTO = "AT50SAW556" Then
                    ' For this product only six rows are filled, from source indices 4 to 9. n=0
                    ' reads vRXBnS(4), which is LabelCH5, and n=5 reads vRXBnS(9), which is
                    ' LabelCH0. Rows 7 to 10 are hidden further down in the block for this code.
                    tcnt = 5
                    shift = 4
                End If

                For n = u To tcnt

                    ' CONVENZIONALI
                    vCONV(n).text = vRXBnS(n + shift).text
                    vCONV(n).backcolor = vRXBnS(n + shift).backcolor
                    ' The name text comes from the attenuation labels in vRXBnG, while both row
                    ' colours come from the channel label in vRXBnS, so the pair prints in one
                    ' colour.
                    vNOM(n).text = vRXBnG(n + shift).text
                    vNOM(n).backcolor = vRXBnS(n + shift).backcolor


                Next

                ' altro in alto o in basso
                TextBoxAUX.Text = FormAT50SAW_Main.LabelAUXatt.Text
                ' The AUX and satellite attenuation values are read straight from their labels.
                ' TextBoxATTSAT also received the same label's text through slot 9 of the text
                ' loop above.
                TextBoxATTSAT.Text = FormAT50SAW_Main.LabelSATatt.Text


            Else
                ' Assegna Colori
                TextBoxATTU1.BackColor = FormAT40_Main.PanelU1.BackColor
                TextBoxATTU2.BackColor = FormAT40_Main.PanelU2.BackColor
                TextBoxATTU3.BackColor = FormAT40_Main.PanelU3.BackColor
                TextBoxATTU4.BackColor = FormAT40_Main.PanelU4.BackColor

                TextBoxSATcfg.Text = FormAT40_Main.DomainUpDownBandSat.Text


                ' In this path the satellite LED depends on the DC domain control's text being
                ' exactly "OFF".
                If FormAT40_Main.DomainUpDownDCSat.Text = "OFF" Then
                    ' HTX is off 
                    PictureBoxSAT.Image = My.Resources._1_ledgrey
                Else
                    PictureBoxSAT.Image = My.Resources.ledred

                End If

                ' Imposta immagini
                For n = 0 To 5
                    vPAN(n).image = vCFG(n).image
                Next

                ' Imposta testi
                For n = 0 To 10
                    vTFS(n).text = vTFG(n).text
                Next

                '  Assegna le frequenze e i NOMI canale
                For n = 0 To 9
                    ' TBCH and GBAT are read at run time from each channel panel, so the panel
                    ' type must expose both members.
                    vCONV(n).text = vRXBnC(n).TBCH
                    vCONV(n).backcolor = vRXBnC(n).backcolor

                    vNOM(n).text = vRXBnC(n).GBAT
                    vNOM(n).backcolor = vRXBnC(n).backcolor
                Next

            End If

            ' R is the source offset and S is the last target index. By default, R=3 and S=6 map
            ' rows 1 to 7 onto panels 4 to 10 (n=0 reads vRXBnC(3)). For the two codes below, R=4
            ' and S=5 map rows 1 to 6 onto panels 5 to 10. In both cases n+R never exceeds 9.
            Dim R As Byte = 3
            Dim S As Byte = 6

            If My.Settings.PRODOTTO.Contains("AF40406") Or My.Settings.PRODOTTO.Contains("FT206") Then
                R = 4
                S = 5
            End If

            ' This overwrites rows that the loop above already filled. Rows after S keep their
            ' earlier values and are hidden in the branches for these products further down.
            If My.Settings.PRODOTTO.Contains("FT207") Or My.Settings.PRODOTTO.Contains("AF40406") Or My.Settings.PRODOTTO.Contains("FT206") Then

                ' Assegna le frequenze e i NOMI canale SECONDO PRODOTTO
                For n = 0 To S

                    ' CONVENZIONALI
                    vCONV(n).text = vRXBnC(n + R).TBCH
                    vCONV(n).backcolor = vRXBnC(n + R).backcolor

                    vNOM(n).text = vRXBnC(n + R).GBAT
                    vNOM(n).backcolor = vRXBnC(n + R).backcolor

                Next

            End If

            ' This build check runs for every product in this branch. The product chain below can
            ' still change the same controls: here row U4 is relabelled U2 once U2 and U3 are
            ' hidden.
            If VERSIONE = "VELMENEX" Then
                TextBoxATTU2.Visible = False
                TextBoxU2.Visible = False
                PictureBoxU2.Visible = False
                TextBoxLED2.Visible = False

                TextBoxATTU3.Visible = False
                TextBoxU3.Visible = False
                PictureBoxU3.Visible = False
                TextBoxLED3.Visible = False

                TextBoxU4.Text = "ATT U2"
                TextBoxLED4.Text = "U2"
            End If

            ' In this ElseIf chain the first match wins, so order matters. For example,
            ' ATN406SAWV01 is caught by its own test before the general SAW test, which it would
            ' also satisfy.
            If My.Settings.PRODOTTO = "AF40510V01" Then
                TextBoxATTU2.Visible = False
                TextBoxU2.Visible = False
                PictureBoxU2.Visible = False
                TextBoxLED2.Visible = False

                ' traslate v04
                ' up - down
                TextBoxU3.Text = "ATT U2"
                TextBoxU4.Text = "ATT U3"
                TextBoxLED3.Text = "U2"
                TextBoxLED4.Text = "U3"

            ElseIf My.Settings.PRODOTTO = "AF40510V02" Then

                TextBoxATTU3.Visible = False
                TextBoxU3.Visible = False
                PictureBoxU3.Visible = False
                TextBoxLED3.Visible = False
                TextBoxU4.Text = "ATT U3"
                TextBoxLED4.Text = "U3"


            ElseIf My.Settings.PRODOTTO = "FT410V01" Or My.Settings.PRODOTTO = "FT310V01" Then
                TextBoxB1.Visible = False
                TextBoxB3.Visible = False
                TextBoxINTERS.Visible = False
                TextBoxATTB1.Visible = False
                TextBoxATTB3.Visible = False
                TextBoxATTINT.Visible = False
                PictureBoxB1.Visible = False
                TextBoxLEDb1.Visible = False
                PictureBoxB3.Visible = False
                TextBoxLEDb3.Visible = False

                If My.Settings.PRODOTTO = "FT310V01" Then
                    TextBoxATTU2.Visible = False
                    TextBoxU2.Visible = False
                    PictureBoxU2.Visible = False
                    TextBoxLED2.Visible = False
                    'FT310V01
                    TextBoxU3.Text = "ATT U2"
                    TextBoxU4.Text = "ATT U3"
                    TextBoxLED3.Text = "U2"
                    TextBoxLED4.Text = "U3"

                End If


            ElseIf (My.Settings.PRODOTTO = "FT410V02" Or My.Settings.PRODOTTO = "FT310V02" Or (My.Settings.PRODOTTO.Contains("FT210"))) Then
                TextBoxB1.Visible = False
                TextBoxB3.Visible = False
                TextBoxINTERS.Visible = False
                TextBoxATTB1.Visible = False
                TextBoxATTB3.Visible = False
                TextBoxATTINT.Visible = False
                PictureBoxB1.Visible = False
                TextBoxLEDb1.Visible = False
                PictureBoxB3.Visible = False
                TextBoxLEDb3.Visible = False

                If My.Settings.PRODOTTO = "FT310V02" Then
                    TextBoxATTU3.Visible = False
                    TextBoxU3.Visible = False
                    PictureBoxU3.Visible = False
                    TextBoxLED3.Visible = False
                    TextBoxU4.Text = "ATT U3"
                    TextBoxLED4.Text = "U3"
                ElseIf (My.Settings.PRODOTTO.Contains("FT210")) Then

                    TextBoxATTU2.Visible = False
                    TextBoxU2.Visible = False
                    PictureBoxU2.Visible = False
                    TextBoxLED2.Visible = False
                    TextBoxATTU3.Visible = False
                    TextBoxU3.Visible = False
                    PictureBoxU3.Visible = False
                    TextBoxLED3.Visible = False
                    TextBoxU4.Text = "ATT U2"
                    TextBoxLED4.Text = "U2"
                End If

            ElseIf My.Settings.PRODOTTO = "FT207V01" Or (My.Settings.PRODOTTO.Contains("FT206")) Or My.Settings.PRODOTTO.Contains("AF40406") Then
                ' These are printed rows 8 to 10, which the offset copy left holding values from
                ' the first loop.
                Dim vTr As Object() = New Object() {TextBoxL8, TextBox8A, TextBox8C, TextBoxF8, TextBoxL9, TextBox9A, TextBox9C, TextBoxF9, TextBoxL10, TextBox10A, TextBox10C, TextBoxF10}

                For Each w As Object In vTr

                    w.visible = False

                Next


                TextBoxU2.Visible = False
                TextBoxATTU2.Visible = False
                TextBoxU3.Visible = False
                TextBoxATTU3.Visible = False
                TextBoxU4.Text = "ATT U2"

                PictureBoxU2.Visible = False
                TextBoxLED2.Visible = False
                PictureBoxU3.Visible = False
                TextBoxLED3.Visible = False

                TextBoxLED4.Text = "U2"

                ' AF40406 keeps its B1, B3 and inter-stage rows; the other codes in this branch
                ' lose them.
                If (Not My.Settings.PRODOTTO.Contains("AF40406")) Then
                    TextBoxINTERS.Visible = False
                    TextBoxATTINT.Visible = False
                    PictureBoxB1.Visible = False
                    TextBoxLEDb1.Visible = False
                    PictureBoxB3.Visible = False
                    TextBoxLEDb3.Visible = False

                    TextBoxB1.Visible = False
                    TextBoxATTB1.Visible = False
                    TextBoxB3.Visible = False
                    TextBoxATTB3.Visible = False
                End If
                ' With R=4 and S=5 only rows 1 to 6 were refreshed, so row 7 is hidden for these
                ' two products.
                If (My.Settings.PRODOTTO.Contains("AF40406")) Or (My.Settings.PRODOTTO.Contains("FT206")) Then

                    TextBoxL7.Visible = False
                    TextBox7A.Visible = False
                    TextBox7C.Visible = False
                    TextBoxF7.Visible = False

                End If

            ElseIf My.Settings.PRODOTTO.Contains("AF35510") And (Not My.Settings.PRODOTTO.Contains("SAW")) Then

                ' The supply fields stay visible only for the VALDANEX build.
                If VERSIONE <> "VALDANEX" Then
                    TextBoxAlim.Visible = False
                    TextBoxHS.Visible = False
                End If

                PictureBoxB1.Visible = False
                PictureBoxB3.Visible = False
                TextBoxLEDb1.Visible = False
                TextBoxLEDb3.Visible = False

                TextBoxATTU3.Visible = False
                TextBoxU3.Visible = False
                PictureBoxU3.Visible = False
                TextBoxLED3.Visible = False
                TextBoxU4.Text = "ATT U3"
                TextBoxLED4.Text = "U3"

            ElseIf My.Settings.PRODOTTO = "ATN406SAWV01" Or My.Settings.PRODOTTO = "AT407SAWV01" Then
                ' CANALI NOMIC
                Dim vCH As Object() = New Object() {TextBoxL8, TextBoxL9, TextBoxL10, TextBox8C, TextBox9C, TextBox10C, TextBox8A, TextBox9A, TextBox10A, TextBoxF8, _
                                    TextBoxF9, TextBoxF10, TextBoxU3, TextBoxU4, TextBoxATTU3, TextBoxATTU4, PictureBoxU3, PictureBoxU4, TextBoxLED3, TextBoxLED4}

                ' This hides rows 8 to 10 together with the U3 and U4 rows, leaving seven channel
                ' rows and the U1/U2 rows.
                For Each w As Object In vCH

                    w.visible = False

                Next

                ' These codes took the FormAT50SAW_Main path, so the auto-level text set at the
                ' start is replaced with that form's value.
                TextBoxAL.Text = FormAT50SAW_Main.NumericUpDownAUTOLEV.Value & "dBuV"

                ' For ATN406SAWV01, row 7 becomes a UHF entry. Its channel and frequency fields
                ' stay visible only when the configuration text, copied earlier from the combo
                ' box, contains "U".
                If My.Settings.PRODOTTO <> "AT407SAWV01" Then

                    TextBoxL7.Visible = False
                    TextBox7C.Text = "UHF"
                    TextBox7A.Visible = False
                    If Not TextBoxCFG.Text.Contains("U") Then
                        TextBox7C.Visible = False
                        TextBoxF7.Visible = False
                    End If

                End If


            ElseIf My.Settings.PRODOTTO.Contains("SAW") And (Not My.Settings.PRODOTTO.Contains("ATS50")) And (Not My.Settings.PRODOTTO.Contains("AT50")) Then
                TextBoxATTU3.Visible = False
                TextBoxU3.Visible = False
                PictureBoxU3.Visible = False
                TextBoxLED3.Visible = False
                TextBoxU4.Text = "ATT U3"
                TextBoxLED4.Text = "U3"

                If My.Settings.PRODOTTO.Contains("AS35510SAWV01") Then

                    ' For this code the satellite fields are switched on explicitly, alongside the
                    ' U3 relabelling done above.
                    TextBoxLS.Visible = True
                    TextBoxHSAT.Visible = True
                    TextBoxATTSAT.Visible = True
                    TextBoxHSATcfg.Visible = True
                    TextBoxSATcfg.Visible = True
                    PictureBoxSAT.Visible = True

                End If
                If My.Settings.PRODOTTO = "ATV40SAW" Then

                    ' The U4 row is relabelled as b3, and the separate B3 row is hidden so b3 is
                    ' printed only once.
                    TextBoxU4.Text = "ATT b3"
                    TextBoxLED4.Text = "b3"
                    TextBoxB3.Visible = False
                    TextBoxLEDb3.Visible = False
                    TextBoxATTB3.Visible = False
                    PictureBoxB3.Visible = False

                End If

                If My.Settings.PRODOTTO = "CAP510SAWV01" Then
                    ' CAP510SAWV01 is one of the exact codes that used the FormAT50SAW_Main path,
                    ' so its auto-level text is taken from that form too.
                    TextBoxAL.Text = FormAT50SAW_Main.NumericUpDownAUTOLEV.Value & "dBuV"
                End If

            ElseIf My.Settings.PRODOTTO.Contains("ATS50SAW") Then

                ' solo sattellite

                TextBoxLS.Visible = True
                ' Shows the satellite and AUX fields, which the copy steps above already filled.
                TextBoxHSAT.Visible = True
                TextBoxATTSAT.Visible = True
                TextBoxHSATcfg.Visible = True
                TextBoxSATcfg.Visible = True
                PictureBoxSAT.Visible = True
                TextBoxHAUX.Visible = True
                TextBoxAUX.Visible = True

            ElseIf My.Settings.PRODOTTO.Contains("AT50SAW") Or My.Settings.PRODOTTO.Contains("AGIL") Then

                ' Only the AUX fields are switched on here; the satellite fields keep their
                ' current visibility.
                TextBoxHAUX.Visible = True
                TextBoxAUX.Visible = True

            End If


        ElseIf My.Settings.PRODOTTO = "AT50V01" Then

            ' Componenti grafici MAIN
            vPAN = New Object() {PictureBoxU1, PictureBoxU2, PictureBoxU3, PictureBoxU4, PictureBoxB1, PictureBoxB3}
            ' Images here come from SFONDO_IMG on each FormAT50_Main input control, read at run
            ' time in the loop below.
            vCFG = New Object() {FormAT50_Main.ControlloIN1, FormAT50_Main.ControlloIN2, FormAT50_Main.ControlloIN3, FormAT50_Main.ControlloIN4, FormAT50_Main.ControlloINB1, FormAT50_Main.ControlloINB3}
            ' Here there are seven slots paired by index. Slot 6 writes the DomainUpDownU4 text
            ' into TextBoxATTSAT, replacing the value set from SelectedItem a few lines below.
            vTFS = New Object() {TextBoxSATcfg, TextBoxCFG, TextBoxAlim, TextBoxATTB1, TextBoxATTB3, TextBoxATTINT, TextBoxATTSAT}
            vTF = New Object() {FormAT50_Main.TextBoxNserie, FormAT50_Main.ComboBoxCONFIG, FormAT50_Main.ComboBoxTeleAlim, FormAT50_Main.DomainUpDownB1, FormAT50_Main.DomainUpDownB3, FormAT50_Main.DomainUpDownINTERS, FormAT50_Main.DomainUpDownU4}
            vRXB = New Object() {TextBox1C, TextBox2C, TextBox3C, TextBox4C, TextBox5C, TextBox6C, TextBox7C, TextBox8C, TextBox9C, TextBox10C}
            vRXBn = New Object() {TextBox1A, TextBox2A, TextBox3A, TextBox4A, TextBox5A, TextBox6A, TextBox7A, TextBox8A, TextBox9A, TextBox10A}
            vRXBsch = New Object() {FormAT50_Main.ControlloPanelCH1, FormAT50_Main.ControlloPanelCH2, FormAT50_Main.ControlloPanelCH3, FormAT50_Main.ControlloPanelCH4, FormAT50_Main.ControlloPanelCH5, FormAT50_Main.ControlloPanelCH6,
                               FormAT50_Main.ControlloPanelCH7, FormAT50_Main.ControlloPanelCH8, FormAT50_Main.ControlloPanelCH9, FormAT50_Main.ControlloPanelCH10}

            ' This product has no U1 to U4 attenuation rows. The satellite heading and field are
            ' reused to print the UHF attenuation instead.
            TextBoxATTU1.Visible = False
            TextBoxATTU2.Visible = False
            TextBoxATTU3.Visible = False
            TextBoxATTU4.Visible = False
            TextBoxU1.Visible = False
            TextBoxU2.Visible = False
            TextBoxU3.Visible = False
            TextBoxU4.Visible = False
            TextBoxSATcfg.Visible = False
            TextBoxHSATcfg.Visible = False
            TextBoxHSAT.Text = "ATT UHF"
            TextBoxHSAT.Visible = True
            ' SelectedItem is an Object assigned to Text, so it is converted to a string when
            ' assigned. The text loop below then overwrites it with the control's Text.
            TextBoxATTSAT.Text = FormAT50_Main.DomainUpDownU4.SelectedItem
            TextBoxATTSAT.Visible = True

            TextBoxDATA.Text = Date.Today.Date

            ' Imposta immagini
            For idx As Byte = 0 To 5
                vPAN(idx).image = vCFG(idx).SFONDO_IMG
            Next

            ' Imposta testi
            For idx As Byte = 0 To 6
                vTFS(idx).text = vTF(idx).text
            Next

            '  Assegna le frequenze e i NOMI canale CONV
            For idx As Byte = 0 To 9
                ' Same row mapping as the FormAT40_Main path: channel panel k fills printed row k,
                ' with its colour applied to both fields.
                vRXB(idx).text = vRXBsch(idx).TBCH
                vRXB(idx).backcolor = vRXBsch(idx).backcolor

                vRXBn(idx).text = vRXBsch(idx).GBAT
                vRXBn(idx).backcolor = vRXBsch(idx).backcolor
            Next

            ' The VALDANEX build prints without LED images or the supply field.
            If VERSIONE = "VALDANEX" Then ' Nasconde abbellimenti
                Dim vin As Object() = New Object() {PictureBoxU1, PictureBoxU2, PictureBoxU3, PictureBoxU4, PictureBoxB1, PictureBoxB3, TextBoxHS, TextBoxLED1, TextBoxLED2, TextBoxLED3, TextBoxLED4, TextBoxLEDb1, TextBoxLEDb3, TextBoxAlim}
                For Each ctl As Object In vin
                    ctl.visible = False
                Next
            End If

        End If

        ' Runs after whichever branch ran above. Both codes contain "AT50SAW", so they came
        ' through the FormAT50SAW_Main path and the AT50SAW branch of the chain.
        If My.Settings.PRODOTTO = "AT50SAW5510" Or My.Settings.PRODOTTO = "AT50SAW556" Then

            ' The U2 and U3 rows and all satellite fields are hidden, leaving U1 and the U4 row,
            ' which is relabelled U2 below.
            Dim vSAT As Object() = New Object() {TextBoxU2, TextBoxATTU2, TextBoxU3, TextBoxATTU3, TextBoxHSAT, TextBoxHSATcfg, TextBoxLED2, TextBoxLED3, PictureBoxU2, PictureBoxU3, PictureBoxSAT, TextBoxLS}
            ' canali
            Dim vTr As Object() = New Object() {TextBoxL7, TextBox7C, TextBox7A, TextBoxF7, TextBoxL8, TextBox8C, TextBox8A, TextBoxF8, TextBoxL9, TextBox9C, TextBox9A, TextBoxF9, TextBoxL10, TextBox10C, TextBox10A, TextBoxF10}

            For Each ctl As Object In vSAT
                ctl.visible = False
            Next

            ' Only the 556 variant hides rows 7 to 10, matching the six rows filled by the offset
            ' loop for this code.
            If My.Settings.PRODOTTO = "AT50SAW556" Then

                For Each ctl As Object In vTr ' controllo che ci siano 5 canali
                    ctl.visible = False
                Next
            End If

            TextBoxU4.Text = "ATT U2"
            TextBoxLED4.Text = "U2"

        End If

        ' pr is late bound, so prodotto and AutoLevSupport are looked up at run time on each list
        ' item.
        Dim pr As Object
        ' The Try has only an empty Finally. Exit Try stops the search at the first matching
        ' product, and any exception from the list or its items still propagates out of the Load
        ' handler.
        Try
            ' go through each item in the product list
            For Each pr In dCSS.ListaProdotti
                ' and test if the product matches the selected one
                If My.Settings.PRODOTTO = pr.prodotto Then
                    ' if auto level is supported, show its fields
                    If pr.AutoLevSupport Then
                        ' When no product matches, or support is false, this code leaves the
                        ' auto-level fields' visibility unchanged.
                        TextBoxAL.Visible = True
                        TextBoxHAL.Visible = True
                    End If

                    Exit Try
                End If
            Next
        Finally
        End Try
    End Sub

End Class
