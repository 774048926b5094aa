''' <summary>
''' A product picker form that lays out the products of the selected version as a tabbed grid with
''' two rows of ten slots, then opens the product's own form when its picture is clicked. On load,
''' SelezionaVersione rebuilds the tabs and fills ElencoRighe and ListaProdotti from the version
''' categories and the product catalogue. SelezionaColori applies the version colours.
''' RicreaTabControlPanel then fills the slots of the selected tab, and it runs again on every tab
''' change. The grid is only correct if SelezionaVersione has run first, because
''' RicreaTabControlPanel reads both ElencoRighe and ListaProdotti.
''' </summary>
Public Class FormProdottiV5

    ''' <summary>
    ''' Translated tab captions, one per tab, rebuilt by each SelezionaVersione call.
    ''' </summary>
    Public ElencoTab As String()
    ''' <summary>
    ''' Translated row captions, two per tab, read by RicreaTabControlPanel at index 2 * tab + row;
    ''' for tab 1 that is entries 2 and 3.
    ''' </summary>
    Public ElencoRighe As String()

    Private Sub FormProdottiV5_Load(sender As Object, e As EventArgs) Handles Me.Load

        Try

            ' The language is set first so that the texts looked up afterwards, such as T_BACK on
            ' hover, come out in that language.
            TestoLingua.SelezionaLingua(VarGlobali.language)

            ' Tabs, row captions and the product list must exist before colours are applied to the
            ' tab pages and before the grid is rebuilt.
            SelezionaVersione()
            SelezionaColori()

            ' Selecting a tab that is already selected raises no SelectedIndexChanged, so the grid
            ' is rebuilt explicitly on the next line.
            TabControlProdotti.SelectTab(0)
            RicreaTabControlPanel()

            If VERSIONE = "NORNEMEX" Then
                ' The logo is made 110 pixels narrower for this version and keeps its height.
                PictureBoxLogo.Size = New Point(PictureBoxLogo.Size.Width - 110, PictureBoxLogo.Size.Height)
            End If

        Catch ex As Exception
            ' Any failure during setup leaves the form unusable, so it is reported and the form
            ' closes.
            MsgBox("ERROR ON MAINFORM CREATION")
            Close()
        End Try

    End Sub
    Sub SelezionaColori()

        Dim o As Object
        ' Controls that receive the version back and fore colours; the row and slot panels are
        ' handled separately.
        Dim OGGETTI As Object() = {TextBoxROW1, TextBoxROW2, RectangleShape1, TextBox_11, TextBox_12, TextBox_13, TextBox_14, TextBox_15, TextBox_16, TextBox_17, TextBox_18, TextBox_19, TextBox_110, TextBox_21, TextBox_22, TextBox_23, TextBox_24, TextBox_25, TextBox_26, TextBox_27, TextBox_28, TextBox_29, TextBox_210, TextBoxMSG, ButtonBACK}
        Dim PANELS As Object() = {Panel_11, Panel_12, Panel_13, Panel_14, Panel_15, Panel_16, Panel_17, Panel_18, Panel_19, Panel_110, Panel_21, Panel_22, Panel_23, Panel_24, Panel_25, Panel_26, Panel_27, Panel_28, Panel_29, Panel_210}

        ButtonBACK.Image = IMG_BACK
        PictureBoxLogo.Image = FRONTLOGO
        PictureBoxLogo.BackColor = BACK_COLOR
        ' Using the same colour for BackColor and TransparencyKey makes the form background
        ' see-through, so only the controls are drawn.
        BackColor = TRANSPARENCY_COLOR
        TransparencyKey = TRANSPARENCY_COLOR
        RectangleShape1.FillGradientColor = BACK_COLOR

        ' Properties are late-bound here, so an object that has no settable ForeColor throws, and
        ' the empty Catch lets the loop go on to the next control.
        For Each o In OGGETTI
            o.backcolor = Immagini.BACK_COLOR
            Try
                o.forecolor = Immagini.FORE_COLOR
            Catch ex As Exception

            End Try

        Next

        ' Tab pages take the back colour, while the slot panels below are made transparent so that
        ' this colour shows through them.
        For Each o In TabControlProdotti.TabPages
            o.BackColor = BACK_COLOR
        Next

        For Each o In PANELS
            o.backcolor = Color.Transparent
        Next

    End Sub
    Sub SelezionaVersione()

        Dim OGGETTI As Object() = {TextBoxROW1, TextBoxROW2}

        '##########################
        ' CARICA TAB e PAGINE

        TextBoxMSG.Text = ""
        ' The list is cleared so that repeated calls do not add the catalogue twice.
        ListaProdotti.Clear()
        Dim ptr As JVERSIONE = selectedVERSION

        'carica ROWS
        ' Filled before the tabs: adding the first tab can raise SelectedIndexChanged, whose
        ' panel rebuild reads these captions.
        ReDim ElencoRighe(ptr.jcategories.getRowsNbr - 1)
        ' Row captions that fail to translate are skipped and stay Nothing, which later shows as
        ' an empty row label.
        Dim i2 As UInt16

        For i2 = 0 To ptr.jcategories.getRowsNbr - 1
            Try
                ElencoRighe(i2) = myElencoLingue.getWords(ptr.jcategories.rows(i2), myLingua)
            Catch ex As Exception

            End Try

        Next

        'carica TABS
        ReDim ElencoTab(ptr.jcategories.getTabsNbr - 1)

        Dim i As Int16

        ' Pages are removed from the end so the remaining indexes stay valid while the loop
        ' deletes them.
        For i = TabControlProdotti.TabPages.Count - 1 To 0 Step -1
            TabControlProdotti.TabPages.RemoveAt(i)
        Next

        Dim j As UInt16

        For j = 0 To ptr.jcategories.getTabsNbr - 1

            ' Each tab gets its translated category caption, and the same text is kept in
            ' ElencoTab.
            ElencoTab(j) = myElencoLingue.getWords(ptr.jcategories.tabs(j), myLingua)
            TabControlProdotti.TabPages.Add(myElencoLingue.getWords(ptr.jcategories.tabs(j), myLingua))

        Next

        ' Tab headers share the control width evenly, less 4 pixels each, at a fixed 30-pixel
        ' height; for example, a width of 1000 with 5 tabs gives 196.
        TabControlProdotti.ItemSize = New Point(Math.Round(TabControlProdotti.Size.Width / (ptr.jcategories.getTabsNbr) - 4, 0), 30)


        ' Presets the two row captions for the first tab; the Try covers a version that defines
        ' fewer than two rows.
        Try
            For i2 = 0 To OGGETTI.Length - 1
                OGGETTI(i2).text = ElencoRighe(i2)
            Next
        Catch ex As Exception

        End Try

        ' carica PRODOTTI
        ptr = Nothing

        'identifica i prodotti in json associati alla versione
        Dim j2 As UInt16

        ' One Prodotto is built for every catalogue entry, with no filter here;
        ' RicreaTabControlPanel later shows on each tab only the products whose category matches
        ' that tab's index.
        For j2 = 0 To myElencoProdotti.GetProductsNbr - 1

            Dim ptr2 As jPRODUCT = myElencoProdotti.PRODUCTS(j2)

            ' The icon is looked up by its resource name, and the autolev, autotun and LTE values
            ' carry the product's capability settings alongside its grid placement.
            ListaProdotti.Add(New Prodotto(
                                         ptr2.graphic.page,
                                         ptr2.graphic.row,
                                         ptr2.graphic.column,
                                         ptr2.graphic.header,
                                         ptr2.core.PRODOTTO,
                                         ptr2.graphic.isvisible,
                                         My.Resources.ResourceManager.GetObject(ptr2.graphic.icon),
                                         ptr2.core.product,
                                         ptr2.graphic.form2open,
                                         ptr2.autolev.support,
                                         ptr2.autolev.fwmin,
                                         ptr2.autolev.min,
                                         ptr2.autolev.max,
                                         ptr2.autolev.def,
                                         ptr2.autotun.support,
                                         ptr2.autotun.fwmin,
                                         ptr2.LTE.supportLTE,
                                         ptr2.graphic.isnew))

            ptr2 = Nothing
        Next


    End Sub
    Private Sub ButtonBACK_MouseEnter(sender As Object, e As EventArgs) Handles ButtonBACK.MouseEnter
        ' The button switches to Popup style as a hover highlight, and the translated hint appears
        ' in the message box until MouseLeave clears it.
        sender.flatstyle = FlatStyle.Popup
        TextBoxMSG.Text = TestoLingua.T_BACK
    End Sub
    Private Sub ButtonBACK_MouseLeave(sender As Object, e As EventArgs) Handles ButtonBACK.MouseLeave
        sender.flatstyle = FlatStyle.Flat
        TextBoxMSG.Text = ""
    End Sub
    Private Sub ButtonBACK_MouseClick(sender As Object, e As MouseEventArgs) Handles ButtonBACK.MouseClick
        ' Goes back to the splash form before this form closes.
        FormSplash.Show()
        Me.Close()
    End Sub
    Private Sub TabControlProdotti_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControlProdotti.SelectedIndexChanged
        RicreaTabControlPanel()
    End Sub
    ''' <summary>
    ''' Moves the single set of row captions onto the selected page, hides all 20 slots and their
    ''' badges, then shows the slot of each product in this tab. The slot index is 10 * Riga +
    ''' Posizione, so Riga 1 with Posizione 3 gives 13, which is Panel_24. A value outside 0..19
    ''' throws, and the Catch reports it.
    ''' </summary>
    Public Sub RicreaTabControlPanel()

        Dim o As Object
        Dim ord As UShort
        Dim OGGETTI As Object() = {TextBoxROW1, TextBoxROW2}
        Dim PANELS As Object() = {Panel_11, Panel_12, Panel_13, Panel_14, Panel_15, Panel_16, Panel_17, Panel_18, Panel_19, Panel_110, Panel_21, Panel_22, Panel_23, Panel_24, Panel_25, Panel_26, Panel_27, Panel_28, Panel_29, Panel_210}
        Dim PICTUREBOOXES As Object() = {PictureBox_11, PictureBox_12, PictureBox_13, PictureBox_14, PictureBox_15, PictureBox_16, PictureBox_17, PictureBox_18, PictureBox_19, PictureBox_110, PictureBox_21, PictureBox_22, PictureBox_23, PictureBox_24, PictureBox_25, PictureBox_26, PictureBox_27, PictureBox_28, PictureBox_29, PictureBox_210}
        Dim TEXTBOOXES As Object() = {TextBox_11, TextBox_12, TextBox_13, TextBox_14, TextBox_15, TextBox_16, TextBox_17, TextBox_18, TextBox_19, TextBox_110, TextBox_21, TextBox_22, TextBox_23, TextBox_24, TextBox_25, TextBox_26, TextBox_27, TextBox_28, TextBox_29, TextBox_210}
        Dim PANELS2 As Object() = {Panel_ROW1, Panel_ROW2}
        Dim tt As Object() = {Label10, Label11, Label12, Label13, Label14, Label15, Label16, Label17, Label18, Label19, Label20, Label21, Label22, Label23, Label24, Label25, Label26, Label27, Label28, Label29}

        Try
            ' Adding the first tab during SelezionaVersione can raise SelectedIndexChanged, and at
            ' that point, or whenever no tabs exist, there is nothing to lay out.
            If TabControlProdotti.TabPages.Count <> 0 Then

                ' carica testi in base a lingua corrente
                Dim SELECTEDTABINDEX As Byte = TabControlProdotti.SelectedIndex

                For Each o In PANELS2
                    ' A control has only one parent, so assigning it here moves the shared row
                    ' panels onto the visible page.
                    o.parent = TabControlProdotti.TabPages(SELECTEDTABINDEX)
                Next

                ord = 0
                For Each o In OGGETTI
                    o.parent = TabControlProdotti.TabPages(SELECTEDTABINDEX)
                    ' Each tab owns two consecutive entries of ElencoRighe, one for each row.
                    o.text = ElencoRighe((2 * SELECTEDTABINDEX) + ord)
                    ord = ord + 1
                Next

                'AZZERA
                For Each o In PANELS
                    ' Every slot is hidden first so that products from the previous tab do not
                    ' remain on screen.
                    o.visible = False
                Next
                For Each o In tt
                    o.visible = False
                Next

                ' carica prodotti in immagine , testo e pagina
                For Each PRODOTTO As Object In ListaProdotti
                    If (PRODOTTO.categoria = SELECTEDTABINDEX) Then

                        ord = 10 * PRODOTTO.Riga + PRODOTTO.Posizione

                        ' In debug mode products marked invisible are shown as well.
                        If DEBUG = True Then
                            PANELS(ord).visible = True
                        Else
                            PANELS(ord).visible = PRODOTTO.Visibile
                        End If

                        PICTUREBOOXES(ord).backgroundimage = PRODOTTO.Immagine
                        TEXTBOOXES(ord).text = PRODOTTO.Testo
                        ' Each slot has its own label, which is shown only for products flagged as
                        ' new.
                        tt(ord).visible = PRODOTTO.ProductNEW

                    End If
                Next
            End If
        Catch ex As Exception

            MsgBox("ERROR ON TABCONTROL SELECT INDEX CHANGES EVENT")

        End Try
    End Sub
    Private Sub PictureBox_11_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox_210.MouseEnter, PictureBox_11.MouseEnter, PictureBox_12.MouseEnter, PictureBox_13.MouseEnter, PictureBox_14.MouseEnter, PictureBox_15.MouseEnter, PictureBox_16.MouseEnter, PictureBox_17.MouseEnter, PictureBox_18.MouseEnter, PictureBox_19.MouseEnter, PictureBox_110.MouseEnter, PictureBox_21.MouseEnter, PictureBox_22.MouseEnter, PictureBox_23.MouseEnter, PictureBox_24.MouseEnter, PictureBox_25.MouseEnter, PictureBox_26.MouseEnter, PictureBox_27.MouseEnter, PictureBox_28.MouseEnter, PictureBox_29.MouseEnter
        ' Enlarges the picture by 1.5 and shifts it 20 left and 30 up; for example, 100x100
        ' becomes 150x150. MouseLeave reverses this exactly, so enter and leave must stay paired.
        sender.size = New Point(sender.size.height * 1.5, sender.size.width * 1.5)
        sender.location = New Point(sender.Location.X - 20, sender.Location.Y - 30)
    End Sub
    Private Sub PictureBox_11_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox_210.MouseLeave, PictureBox_11.MouseLeave, PictureBox_12.MouseLeave, PictureBox_13.MouseLeave, PictureBox_14.MouseLeave, PictureBox_15.MouseLeave, PictureBox_16.MouseLeave, PictureBox_17.MouseLeave, PictureBox_18.MouseLeave, PictureBox_19.MouseLeave, PictureBox_110.MouseLeave, PictureBox_21.MouseLeave, PictureBox_22.MouseLeave, PictureBox_23.MouseLeave, PictureBox_24.MouseLeave, PictureBox_25.MouseLeave, PictureBox_26.MouseLeave, PictureBox_27.MouseLeave, PictureBox_28.MouseLeave, PictureBox_29.MouseLeave
        ' Undoes the MouseEnter change by dividing the size by 1.5 and shifting the picture back
        ' by the same offsets.
        sender.size = New Point(sender.size.height / 1.5, sender.size.width / 1.5)
        sender.location = New Point(sender.Location.X + 20, sender.Location.Y + 30)
    End Sub
    ''' <summary>
    ''' The clicked slot is matched to its product by comparing image references, not picture
    ''' content. This relies on the picture box holding the same Image object that
    ''' RicreaTabControlPanel assigned from the product. The product is then looked up in the
    ''' catalogue by its label and its form is opened. SemaforoMaschera is True while that form is
    ''' being shown.
    ''' </summary>
    Private Sub PictureBox_11_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PictureBox_210.MouseClick, PictureBox_11.MouseClick, PictureBox_12.MouseClick, PictureBox_13.MouseClick, PictureBox_14.MouseClick, PictureBox_15.MouseClick, PictureBox_16.MouseClick, PictureBox_17.MouseClick, PictureBox_18.MouseClick, PictureBox_19.MouseClick, PictureBox_110.MouseClick, PictureBox_21.MouseClick, PictureBox_22.MouseClick, PictureBox_23.MouseClick, PictureBox_24.MouseClick, PictureBox_25.MouseClick, PictureBox_26.MouseClick, PictureBox_27.MouseClick, PictureBox_28.MouseClick, PictureBox_29.MouseClick

        ' DEVO rapportare vista a modello con impostaz default
        SemaforoMaschera = True
        For Each PRODOTTO As Object In ListaProdotti
            If sender.backgroundimage Is PRODOTTO.Immagine Then
                selectedPRODUCT = myElencoProdotti.GetPRODUCTbyLabel(PRODOTTO.testo)
                If selectedPRODUCT Is Nothing Then
                    ' A grid entry with no catalogue match cannot open anything, so the picker
                    ' closes.
                    MsgBox("WARNING: NO JSON CORRESPONDENCE")
                    Me.Close()
                    Exit Sub
                End If
                ' The chosen product is saved in the user settings and set as the global product
                ' before its form opens.
                My.Settings.PRODOTTO = selectedPRODUCT.core.PRODOTTO
                product = selectedPRODUCT.core.product
                Exit For
            End If
        Next
        ' The form to open is chosen by the name stored in the catalogue; a name that matches none
        ' of these branches opens nothing, but the picker still closes.
        If selectedPRODUCT.graphic.form2open = "FormAT50_Main" Then
            selectedForm = FormAT50_Main
            FormAT50_Main.Show()
        ElseIf selectedPRODUCT.graphic.form2open = "FormAT50SAW_Main" Then
            selectedForm = FormAT50SAW_Main
            FormAT50SAW_Main.Show()
        ElseIf selectedPRODUCT.graphic.form2open = "FormAT40_Main" Then
            selectedForm = FormAT40_Main
            FormAT40_Main.Show()
        ElseIf selectedPRODUCT.graphic.form2open = "FormDM200_Main" Then
            selectedForm = FormDM200_Main
            FormDM200_Main.Show()
        ElseIf selectedPRODUCT.graphic.form2open = "FormDM204_Main" Then
            selectedForm = FormDM204_Main
            FormDM204_Main.Show()
        ElseIf selectedPRODUCT.graphic.form2open = "FormDTS200_Main" Then
            selectedForm = FormDTS200_Main
            FormDTS200_Main.Show()
        ElseIf selectedPRODUCT.graphic.form2open = "FormDTS300_Main" Then
            selectedForm = FormDTS300_Main
            FormDTS300_Main.Show()
        ElseIf selectedPRODUCT.graphic.form2open = "FormIFIF_Main" Then
            selectedForm = FormIFIF_Main
            FormIFIF_Main.Show()
        ElseIf selectedPRODUCT.graphic.form2open = "FormPRG_Main" Then
            selectedForm = FormPRG_Main
            FormPRG_Main.Show()
        ElseIf selectedPRODUCT.graphic.form2open = "FormPRGS4_Main" Then
            selectedForm = FormPRGS4_Main
            FormPRGS4_Main.Show()
        ElseIf selectedPRODUCT.graphic.form2open = "FormBCM4554_Main" Then
            selectedForm = FormBCM4554_Main
            FormBCM4554_Main.Show()
        End If
        SemaforoMaschera = False
        Me.Close()

    End Sub
    ''' <summary>
    ''' Draws each tab header by hand, with separate brushes for the selected and unselected states
    ''' and the caption centred in 16 pt bold. innerMargin is 0, so the text area equals the tab
    ''' rectangle. The font and StringFormat are created on every paint and disposed at the end of
    ''' it.
    ''' </summary>
    Private Sub TabControlProdotti_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControlProdotti.DrawItem
        Dim innerMargin As UShort = 0
        Dim currentTabRect As Rectangle = TabControlProdotti.GetTabRect(e.Index)
        Dim currentTabBrush As Brush
        ' Selezione brush per tab selezionato e non selezionato
        If e.State = DrawItemState.Selected Then
            e.Graphics.FillRectangle(BACK_BRUSH_SELECTED, currentTabRect)
            e.DrawFocusRectangle()
            currentTabBrush = FORE_BRUSH_SELECTED
        Else
            e.Graphics.FillRectangle(BACK_BRUSH_DESELECTED, currentTabRect)
            currentTabBrush = FORE_BRUSH_DESELECTED
        End If
        ' definisce area del testo con margini
        Dim currentTabTextArea As New RectangleF(currentTabRect.Left + innerMargin, currentTabRect.Y + innerMargin, currentTabRect.Width - (2 * innerMargin), currentTabRect.Height - (2 * innerMargin))
        ' formattazione stringa: su una singola linea e centrata
        Dim sf As New StringFormat()
        Dim currentTabFont As New Font(Me.Font.FontFamily, 16, FontStyle.Bold)
        sf.Alignment = StringAlignment.Center
        sf.LineAlignment = StringAlignment.Center
        ' disegna stringa del testo con font, brush, area e formattazione stringa
        e.Graphics.DrawString(TabControlProdotti.TabPages(e.Index).Text, currentTabFont, currentTabBrush, currentTabTextArea, sf)
        sf.Dispose()
        currentTabFont.Dispose()
    End Sub
End Class
