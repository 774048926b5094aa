Imports System.Windows.Forms
Imports DORLANIX

' The start as the program joins it: the splash (My.Forms default instance), its flags, the product
' list and the windows that the products open.
<Collection("USB")>
Public Class StartTests

    ''' <summary>
    ''' Drives the program's start through the default form instances of My.Forms. Scegli shows the
    ''' splash, hovers a flag, which sets the language, and clicks it, which disposes the splash and
    ''' leaves the product list. The tests check the flag order and the captions in each language.
    ''' They check that each product opens the window its form2open names and that Back returns to
    ''' the list. They check that exit on the splash disposes every window. The shared timer answers
    ''' boxes OK, cancels other modal windows and hides FormDTS200_COM, so handlers that show
    ''' dialogs return. The USB collection keeps these tests from running alongside the other
    ''' classes in that collection.
    ''' </summary>
    Private Shared WithEvents risponditore As New Timer With {.Interval = 50}

    Private Shared Sub risponditore_Tick(sender As Object, e As EventArgs) Handles risponditore.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                f.DialogResult = DialogResult.OK
            ElseIf f.Modal Then
                f.DialogResult = DialogResult.Cancel
            ElseIf TypeOf f Is FormDTS200_COM AndAlso f.Visible Then
                f.Hide()
            End If
        Next
    End Sub

    Private Shared Sub Invoca(f As Object, nome As String, sender As Object, Optional e As EventArgs = Nothing)
        Raise(f, nome, sender, If(e, EventArgs.Empty))
        ' The pumping lets the messages queued by the handler, such as those showing or closing
        ' windows, run before the test checks.
        For i = 1 To 20
            Application.DoEvents()
        Next
    End Sub

    ' Shows the splash, hovers and clicks a flag; returns the product list it opens.
    Private Shared Function Scegli(flag As String, lingua As String) As FormProdottiV5
        ' A My.Forms property makes a new instance once the previous one is disposed. That is why
        ' FormSplash and FormProdottiV5 are read again after a window closes.
        Dim splash = DORLANIX.My.MyProject.Forms.FormSplash
        splash.Show()
        Dim pb = splash.Controls.Find(flag, True)(0)
        Invoca(splash, flag & "_MouseEnter", pb)
        ' Hovering alone already switches the global language.
        Assert.Equal(lingua, language)
        Invoca(splash, "PictureBox_Click", pb)
        Assert.True(splash.IsDisposed)
        Return DORLANIX.My.MyProject.Forms.FormProdottiV5
    End Function

    <Fact>
    Public Sub SplashShowsTheFlagsInTheVersionsOrderAndAFlagOpensTheListInItsLanguage()
        risponditore.Start()
        Dim splash = DORLANIX.My.MyProject.Forms.FormSplash
        splash.Show()
        Application.DoEvents()
        Assert.Equal("NORNEMEX", VERSIONE)
        Assert.Equal(TRANSPARENCY_COLOR, splash.TransparencyKey)
        Assert.NotNull(FRONTLOGO)
        Dim ordine = selectedVERSION.jgraphic.jlang.ordineLingue
        ' Sorts the flags by Left, so they must be laid out left to right in ordineLingue order.
        Dim perPosizione = ordine.Select(Function(n As String) splash.Controls.Find(n, True)(0)).OrderBy(Function(c) c.Left).Select(Function(c) c.Name)
        Assert.Equal(ordine, perPosizione.ToArray())

        Dim lista = Scegli("PictureBoxITA", "ITA")
        Assert.True(lista.Visible)
        Dim schedaIta = lista.TabControlProdotti.TabPages(0).Text
        ' ITA is column 0 here, and the tab caption must be that column's word for the first tab
        ' key.
        Assert.Equal(myElencoLingue.getWords(selectedVERSION.jcategories.tabs(0), 0), schedaIta)
        Invoca(lista, "ButtonBACK_MouseClick", lista.ButtonBACK, New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
        Assert.True(lista.IsDisposed)
        ' Back shows a new splash instance, since the first was disposed by the flag click.
        Assert.True(DORLANIX.My.MyProject.Forms.FormSplash.Visible)

        lista = Scegli("PictureBoxENG", "ENG")
        Assert.NotEqual(schedaIta, lista.TabControlProdotti.TabPages(0).Text)
        Assert.Equal(T_BACK, myElencoLingue.getWords("T_BACK", 1))
        lista.Close()
        risponditore.Stop()
    End Sub

    <Fact>
    Public Sub EachProductOpensTheWindowItsForm2openNamesAndItsBackReturnsToTheList()
        risponditore.Start()
        Dim provati As New HashSet(Of String)
        Dim lista = Scegli("PictureBoxENG", "ENG")
        For Each p In ToClass(Of ElencoPRODOTTIjson)(DORLANIX.My.Resources.Prodotti_NORNEMEX).PRODUCTS
            ' HashSet.Add returns False on a repeat, so each window type is opened once.
            If Not provati.Add(p.graphic.form2open) Then Continue For
            lista.TabControlProdotti.SelectedIndex = p.graphic.page
            Application.DoEvents()
            ' The name is built from row+1 and column+1. Row 1 column 4 gives "PictureBox_25", and
            ' row 0 column 9 gives "PictureBox_110".
            Dim icona = lista.Controls.Find("PictureBox_" & (p.graphic.row + 1) & (p.graphic.column + 1), True)(0)
            ' Every icon is passed to the same handler, which picks the product from the sender.
            Invoca(lista, "PictureBox_11_MouseClick", icona, New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
            Assert.True(lista.IsDisposed)
            Assert.Equal(p.core.PRODOTTO, DORLANIX.My.MySettings.Default.PRODOTTO)
            Assert.Equal(p.graphic.form2open, selectedForm.GetType().Name)
            Assert.True(selectedForm.Visible, p.graphic.form2open)
            ' Windows name their back button either ButtonBACK or PulsanteBACK. Without either,
            ' the window is closed and the list is shown by hand.
            Dim indietro = selectedForm.Controls.Find("ButtonBACK", True).Concat(selectedForm.Controls.Find("PulsanteBACK", True)).FirstOrDefault()
            If indietro Is Nothing Then
                selectedForm.Close()
                lista = DORLANIX.My.MyProject.Forms.FormProdottiV5
                lista.Show()
            Else
                Raise(indietro, "OnClick", EventArgs.Empty)
                Assert.True(selectedForm.IsDisposed, p.graphic.form2open)
                lista = DORLANIX.My.MyProject.Forms.FormProdottiV5
                Assert.True(lista.Visible, p.graphic.form2open)
            End If
            Application.DoEvents()
        Next
        ' At least ten distinct windows must have been opened.
        Assert.True(provati.Count >= 10)
        lista.Close()
        risponditore.Stop()
    End Sub

    <Fact>
    Public Sub ExitOnTheSplashClosesEveryWindow()
        Dim splash = DORLANIX.My.MyProject.Forms.FormSplash
        splash.Show()
        Dim lista = DORLANIX.My.MyProject.Forms.FormProdottiV5
        lista.Show()
        ' Exit must dispose the product list as well as the splash.
        Invoca(splash, "ButtonEXIT_Click", splash.ButtonEXIT)
        Assert.True(splash.IsDisposed)
        Assert.True(lista.IsDisposed)
    End Sub

End Class
