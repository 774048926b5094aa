' Prints a picture of this form on one landscape page. The Print button opens the print dialog,
' and on OK PrintDocument1 raises QueryPageSettings and then PrintPage for each page. The
' PrintPage handler captures the form's client area through PrintFormCode.GetFormImage, then
' scales and centres it inside the page margins before drawing it. Hovering over a button switches
' to the hand cursor and the Popup style and shows a caption in TextBoxMSG in the current
' language; leaving the button restores the cursor and style and clears the caption.
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D

Partial Public Class FormPrint
    Inherits System.Windows.Forms.Form

#Region "FUNZIONI LOCALI FormPrint.vb"

#Region "- FUNZIONI x GESTIONE BUTTON FormPrint.vb"


    '----------------------------------------
    '- ButtonPRINT_Click
    ' PREME IL TASTO PRINT
    '
    '----------------------------------------
    Private Sub ButtonPRINT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonPRINT.Click
        Try

            ' Printing starts only when the user confirms the dialog; Cancel does nothing.
            If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Me.PrintDocument1.Print()
            End If

        Catch ex As Exception
            ' An exception from the dialog or from the print run, including one thrown inside the
            ' PrintPage handler while Print runs, ends here as a warning box instead of escaping
            ' the click handler.
            MsgBox(TestoLingua.T_NOPRINT, MsgBoxStyle.Exclamation)
            Exit Sub
        End Try
    End Sub

    Private Sub ButtonPRINT_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonPRINT.MouseEnter
        Me.Cursor = Cursors.Hand
        ButtonPRINT.FlatStyle = FlatStyle.Popup
        ' The codes must match exactly; any other value, including an empty one, shows the English
        ' caption.
        Select Case language
            Case "ITA"
                TextBoxMSG.Text = "STAMPA"
            Case "FRA"
                TextBoxMSG.Text = "IMPRIMER"
            Case "SPA"
                TextBoxMSG.Text = "Imprimir"
            Case "SUOMI"
                TextBoxMSG.Text = "TULOSTA"
            Case Else
                TextBoxMSG.Text = "PRINT"
        End Select
    End Sub

    Private Sub ButtonPRINT_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonPRINT.MouseLeave
        Me.Cursor = Cursors.Default
        ButtonPRINT.FlatStyle = FlatStyle.Flat
        TextBoxMSG.Text = ""
    End Sub

    '---------------------------------------------------------------------------------------
    '---------------------------------------------------------------------------------------
    '- ButtonBACK_Click
    ' RITORNA AL MENU PRECEDENTE; CHIUDE FormPrint
    '
    '
    '---------------------------------------------------------------------------------------
    Private Sub ButtonBACK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonBACK.Click

        Me.Close()

    End Sub

    Private Sub ButtonBACK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonBACK.MouseEnter
        Me.Cursor = Cursors.Hand
        ButtonBACK.FlatStyle = FlatStyle.Popup
        Select Case language
            Case "ITA"
                TextBoxMSG.Text = "INDIETRO"
            Case "FRA"
                TextBoxMSG.Text = "RETOUR"
            Case "SPA"
                TextBoxMSG.Text = "Atràs"
            Case "SUOMI"
                TextBoxMSG.Text = "TAKAISIN"
            Case Else
                TextBoxMSG.Text = "BACK"
        End Select

    End Sub

    Private Sub ButtonBACK_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonBACK.MouseLeave
        Me.Cursor = Cursors.Default
        ButtonBACK.FlatStyle = FlatStyle.Flat
        TextBoxMSG.Text = ""
    End Sub


#End Region

#Region "FUNZIONI PER DARE STAMPA IMMAGINI"
    Private Sub pdocForm_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        '   Print the form.
        Dim bm As Bitmap
        ' False crops the capture to the client area, so the title bar and window borders are not
        ' printed.
        bm = PrintFormCode.GetFormImage(Me, False)
        PrepareGraphics(e, bm)
        e.Graphics.DrawImage(bm, 0, 0, bm.Width, bm.Height)
        bm.Dispose()
        ' The whole form fits on one page, so printing stops after this page.
        e.HasMorePages = False

    End Sub
    ''' <summary>
    ''' Fits bm inside e.MarginBounds while keeping its proportions, and centres it. For example, an
    ''' 800x600 bitmap (aspect 1.33) in 900x650 margins (aspect 1.38) is fitted by height: scale
    ''' 650/600 = 1.083, giving 866.7x650, and x = MarginBounds.X + 16.7.
    ''' </summary>
    Private Sub PrepareGraphics(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal bm As Bitmap)

        Dim bmAspect As Double = bm.Width / bm.Height
        Dim printAspect As Double = e.MarginBounds.Width / e.MarginBounds.Height

        Dim scale As Single

        ' A bitmap relatively wider than the printable area is fitted to the width; otherwise it
        ' is fitted to the height, so neither side exceeds the margins.
        If bmAspect > printAspect Then
            scale = e.MarginBounds.Width / bm.Width
        Else
            scale = e.MarginBounds.Height / bm.Height
        End If
        e.Graphics.ScaleTransform(scale, scale)

        Dim wid As Single = bm.Width * scale
        Dim hgt As Single = bm.Height * scale

        Dim x As Single = e.MarginBounds.X + (e.MarginBounds.Width - wid) / 2
        Dim y As Single = e.MarginBounds.Y + (e.MarginBounds.Height - hgt) / 2
        ' Append applies the offset after the scale, so x and y stay in page units and are not
        ' scaled again.
        e.Graphics.TranslateTransform(x, y, MatrixOrder.Append)

    End Sub

    Private Sub pdocForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintDocument1.QueryPageSettings

        ' Runs before each page, so every page prints in landscape whatever the default page
        ' settings say.
        e.PageSettings.Landscape = True

    End Sub
#End Region


    '#### end FUNZIONI LOCALI
#End Region

End Class

#Region "- FUNZIONI DI STAMPA CONDIVISE DA TUTTE LE FORMPRINT.VB"
''---------------------------------------------------
''---------------------------------------------------
Friend Module PrintFormCode

    Public Function GetFormImage(ByVal frm As Form, ByVal include_borders As Boolean) As Bitmap
        '   Make a Bitmap as wide and tall as the Form.
        Dim wid As Integer = frm.Width
        ' The size includes the title bar and borders, because DrawToBitmap renders the whole
        ' window.
        Dim hgt As Integer = frm.Height
        Dim bm_normal As New Bitmap(wid, hgt)

        '   Draw the Form into the Bitmap.
        frm.DrawToBitmap(bm_normal, New Rectangle(0, 0, wid, hgt))
        ' Mono's DrawToBitmap paints the form alone, without the controls on it: they are drawn here.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then DrawControls(frm, frm, bm_normal, frm.PointToScreen(Point.Empty) - New Size(frm.Left, frm.Top))

        '   See if we want the border.
        If include_borders Then
            ' The caller owns the returned bitmap and must dispose it.
            Return bm_normal
        End If

        '   Make a Bitmap the size of the client area.
        Dim client_wid As Integer = frm.ClientSize.Width
        Dim client_hgt As Integer = frm.ClientSize.Height
        Dim bm_no_borders As New Bitmap(client_wid, client_hgt)

        ' Get the client area position in the full bitmap.
        Dim g As Graphics = Graphics.FromImage(bm_no_borders)
        Dim origin As New Point(0, 0)
        ' The client origin on screen minus the window's Left and Top gives the border and
        ' title-bar thickness. For example, a window at (100, 50) with its client origin at (108,
        ' 81) gives x = 8 and y = 31.
        origin = frm.PointToScreen(origin)
        Dim x As Integer = origin.X - frm.Left
        Dim y As Integer = origin.Y - frm.Top

        '   Draw to bm_no_borders.
        g.DrawImage(bm_normal, New RectangleF(0, 0, client_wid, client_hgt), _
            New RectangleF(x, y, client_wid, client_hgt), GraphicsUnit.Pixel)
        g.Dispose()
        ' Once the client area has been copied, the full-window image is no longer needed; only
        ' bm_no_borders goes back to the caller.
        bm_normal.Dispose()
        Return bm_no_borders
    End Function

    ' Draws the visible controls of parent into bm, the bottom one first, each followed by its own controls.
    Private Sub DrawControls(ByVal frm As Form, ByVal parent As Control, ByVal bm As Bitmap, ByVal client As Point)
        ' Index 0 is the front of the z-order, so walking backwards lets controls in front paint
        ' over the ones behind them.
        For i As Integer = parent.Controls.Count - 1 To 0 Step -1
            Dim c As Control = parent.Controls(i)
            If c.Visible Then
                ' Maps the child's location from the parent's client coordinates to the form's
                ' client coordinates; adding client then shifts it into the full-window bitmap.
                Dim p As Point = frm.PointToClient(parent.PointToScreen(c.Location))
                c.DrawToBitmap(bm, New Rectangle(p.X + client.X, p.Y + client.Y, c.Width, c.Height))
                ' Children are drawn after their parent, so they land on top of it. A hidden
                ' control is skipped together with everything it contains.
                DrawControls(frm, c, bm, client)
            End If
        Next
    End Sub


End Module
#End Region
