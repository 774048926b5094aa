''' <summary>
''' Presents a product chooser. Hovering one of three product pictures gives it a 3D border, clears
''' the other two, stores its code in the shared product variable and shows its name in the message
''' box. Clicking a picture opens the next form and closes this one. Header and button hints follow
''' the shared language value, and any value other than "ITA" falls back to English. Button hints
''' clear on mouse leave, but picture hover state stays until another picture is entered.
''' </summary>
Public Class FormProdotti

    Private Sub FormProdotti_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.Default
        Select Case language
            Case "ITA"
                TextBoxHeader.Text = "SELEZIONA PRODOTTO"
            Case "ENG"
                TextBoxHeader.Text = "SELECT PRODUCT"
            Case Else
                TextBoxHeader.Text = "SELECT PRODUCT"
        End Select
        TextBoxMSG.Text = ""
        ' The logo is hidden only when VERSIONE is exactly "NEUTRO"; otherwise it keeps its
        ' designer visibility.
        If VERSIONE = "NEUTRO" Then PictureBoxLogo.Visible = False
    End Sub

    Private Sub ButtonBACK_Click(sender As Object, e As EventArgs) Handles ButtonBACK.Click
        FormSplash.Show()
        Me.Close()
    End Sub

    Private Sub ButtonBACK_MouseEnter(sender As Object, e As EventArgs) Handles ButtonBACK.MouseEnter
        Me.Cursor = Cursors.Hand
        ButtonBACK.FlatStyle = FlatStyle.Popup
        Select Case language
            Case "ITA"
                TextBoxMSG.Text = "INDIETRO"
            Case "ENG"
                TextBoxMSG.Text = "BACK"
            Case Else
                TextBoxMSG.Text = "BACK"
        End Select
    End Sub

    Private Sub ButtonBACK_MouseLeave(sender As Object, e As EventArgs) Handles ButtonBACK.MouseLeave
        Me.Cursor = Cursors.Default
        ButtonBACK.FlatStyle = FlatStyle.Flat
        TextBoxMSG.Text = ""
    End Sub

    Private Sub ButtonEXIT_Click(sender As Object, e As EventArgs) Handles ButtonEXIT.Click
        ' Ends the whole application, not just this form.
        Application.Exit()
    End Sub

    Private Sub ButtonEXIT_MouseEnter(sender As Object, e As EventArgs) Handles ButtonEXIT.MouseEnter
        Me.Cursor = Cursors.Hand
        ButtonEXIT.FlatStyle = FlatStyle.Popup
        Select Case language
            Case "ITA"
                TextBoxMSG.Text = "ESCI"
            Case "ENG"
                TextBoxMSG.Text = "EXIT"
            Case Else
                TextBoxMSG.Text = "EXIT"
        End Select
    End Sub

    Private Sub ButtonEXIT_MouseLeave(sender As Object, e As EventArgs) Handles ButtonEXIT.MouseLeave
        Me.Cursor = Cursors.Default
        TextBoxMSG.Text = ""
        ButtonEXIT.FlatStyle = FlatStyle.Flat
    End Sub

    Private Sub PictureBoxAT50_MouseEnter(sender As Object, e As EventArgs) Handles PictureBoxAT50.MouseEnter
        ' Each picture's enter handler clears the other two borders, so at most one picture shows
        ' the 3D border at a time.
        PictureBoxDTS200.BorderStyle = BorderStyle.None
        PictureBoxAT40.BorderStyle = BorderStyle.None
        PictureBoxAT50.BorderStyle = BorderStyle.Fixed3D
        ' The product code is set on hover, not on click, so it keeps the last picture hovered
        ' even after the mouse leaves.
        product = "AT50"
        TextBoxMSG.Text = "AT50"
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub PictureBoxAT50_MouseLeave(sender As Object, e As EventArgs) Handles PictureBoxAT50.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub PictureBoxAT50_Click(sender As Object, e As EventArgs) Handles PictureBoxAT50.Click
        ' Stores a versioned product code for the next form. The AT40 click path never writes this
        ' setting.
        My.Settings.PRODOTTO = "AT50V01"
        FormAT50_Main.Show()
        Me.Close()
    End Sub

    Private Sub PictureBoxAT40_MouseEnter(sender As Object, e As EventArgs) Handles PictureBoxAT40.MouseEnter
        PictureBoxDTS200.BorderStyle = BorderStyle.None
        PictureBoxAT50.BorderStyle = BorderStyle.None
        PictureBoxAT40.BorderStyle = BorderStyle.Fixed3D
        product = "AT40"
        ' The displayed text "AT40 - FTx10" differs from the stored code "AT40".
        TextBoxMSG.Text = "AT40 - FTx10"
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub PictureBoxAT40_MouseLeave(sender As Object, e As EventArgs) Handles PictureBoxAT40.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub PictureBoxAT40_Click(sender As Object, e As EventArgs) Handles PictureBoxAT40.Click
        ' AT40 opens a table form instead of a main form and leaves My.Settings.PRODOTTO
        ' unchanged.
        FormProdottiTabella.Show()
        Me.Close()
    End Sub

    Private Sub PictureBoxDTS200_MouseEnter(sender As Object, e As EventArgs) Handles PictureBoxDTS200.MouseEnter
        PictureBoxAT40.BorderStyle = BorderStyle.None
        PictureBoxAT50.BorderStyle = BorderStyle.None
        PictureBoxDTS200.BorderStyle = BorderStyle.Fixed3D
        product = "DTS200"
        TextBoxMSG.Text = "DTS200"
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub PictureBoxDTS200_MouseLeave(sender As Object, e As EventArgs) Handles PictureBoxDTS200.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub PictureBoxDTS200_Click(sender As Object, e As EventArgs) Handles PictureBoxDTS200.Click
        ' Mirrors the AT50 click, with the DTS200 code and form.
        My.Settings.PRODOTTO = "DTS200V01"
        FormDTS200_Main.Show()
        Me.Close()
    End Sub
End Class
