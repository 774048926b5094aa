' Fills a printable summary form with the modulator settings currently shown on FormDM200_Main and
' prints that form as a single page. On load, the values and labels are read from the main form
' into parallel arrays and copied into this form's own controls, and the captions are set for the
' language in MD.language. Pressing print raises QueryPageSettings and then PrintPage. PrintPage
' takes an image of this form and scales it to fit the page margins. The hover handlers only
' change the cursor, the button style and the hint text in TextBoxMSG.
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports VB = Microsoft.VisualBasic
Imports MD = DORLANIX.VarGlobali


Public Class FormDM200_Print


    Private Sub FormDM200_Print_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ButtonBACK.Image = Immagini.IMG_BACK
        ButtonPRINT.Image = Immagini.IMG_PRINT

        ' Dichiarazione delle variabili
        Dim TBtipoL() As Object ' Text box
        ' TBtipoR holds the captions of the main form's buttons, in the same 21-entry order as
        ' TBtipoL, so index n of each belongs together.
        Dim TBtipoR() As Object
        Dim TBtipos() As Object

        Dim LBtitolo() As Object

        Try
            With FormDM200_Main

                ' Attribuisce gli oggetti alle variabili
                TBtipoL = {TextBoxVAR1T, TextBoxVF, TextBoxAM1T, TextBoxAB1T, _
                           TextBoxOCT, TextBoxCOT, TextBoxCAT, TextBoxFT, _
                           TextBoxGT, TextBoxBT, TextBoxOAT, TextBoxvr, _
                           TextBoxVBT, _
                           TextBoxpsw, TextBoxlcn, TextBoxsid, TextBoxsn, _
                           TextBoxon, TextBoxts, TextBoxNT, TextBoxni}

                ' The button texts are copied as strings when the array is built, so later changes
                ' on the main form do not reach this form until it is loaded again.
                TBtipoR = {.ButtonAspect.Text, _
                           .ButtonFrameRate.Text, _
                           .ButtonMode.Text, _
                           .ButtonAudioBR.Text, _
                           .ButtonCH.Text, _
                           .ButtonConst.Text, _
                           .ButtonCarr.Text, _
                           .ButtonFEC.Text, _
                           .ButtonTG.Text, _
                           .ButtonBW.Text, _
                           .ButtonLevel.Text, _
                           .ButtonResolution.Text, _
                           .ButtonEncBR.Text, _
                           .ButtonPSW.Text, _
                           .ButtonLCN.Text, _
                           .ButtonSID.Text, _
                           .ButtonNameS.Text, _
                           .ButtonONID.Text, _
                           .ButtonTSID.Text, _
                           .ButtonNameN.Text, _
                           .ButtonNID.Text}

                TBtipos = {GroupBoxR, _
                           TextBoxRV, _
                           TextBoxVBT, _
                           TextBoxVBV, _
                           TextBoxVAR1T, _
                           TextBoxVAR1V, _
                           TextBoxAB1T, _
                           TextBoxAB1V, _
                           TextBoxAM1T, _
                           TextBoxAM1V, _
                           TextBoxLCN1V, _
                           TextBoxFrame1, _
                           TextBoxSName, _
                           TextBoxPassword, _
                           TextBoxOCT, _
                           TextBoxOCV, _
                           TextBoxCOT, _
                           TextBoxCOV, _
                           TextBoxCAT, _
                           TextBoxCAV, _
                           TextBoxFT, _
                           TextBoxFV, _
                           TextBoxGT, _
                           TextBoxGV, _
                           TextBoxBT, _
                           TextBoxBV, _
                           TextBoxOAV, _
                           TextBoxNID, _
                           TextBoxONID, _
                           TextBoxTSID, _
                           TextBoxNT, _
                           TextBoxNV, _
                           TextBoxSID1}

                ' LBtitolo mixes literal captions with text read from the main form.
                ' NumericUpDownLCN.Value is a number, which the late-bound assignment converts to
                ' text.
                LBtitolo = {"ENCODER", _
                            .ComboBoxVR.Text, _
                            .TextBoxVBR.Text, _
                            .ComboBoxVBR.Text, _
                            .TextBoxVAR1.Text, _
                            .ComboBoxVAR1.Text, _
                            .TextBoxABR1.Text, _
                            .ComboBoxABR1.Text, _
                            .TextBoxAM1.Text, _
                            .ComboBoxAM1.Text, _
                            .NumericUpDownLCN.Value, _
                            .ComboBoxFrame1.Text, _
                            .TextBoxName1.Text, _
                            .TextBoxPassword.Text, _
                            .TextBoxCHout.Text, _
                            .ComboBoxCHout.Text, _
                            .TextBoxConst.Text, _
                            .ComboBoxConst.Text, _
                            .TextBoxCarr.Text, _
                            .ComboBoxCarr.Text, _
                            .TextBoxFEC.Text, _
                            .ComboBoxFEC.Text, _
                            .TextBoxTg.Text, _
                            .ComboBoxTg.Text, _
                            .TextBoxBW.Text, _
                            .ComboBoxBW.Text, _
                            .ComboBoxPower.Text, _
                            .TextBoxNID.Text, _
                            .TextBoxONID.Text, _
                            .TextBoxTSID.Text, _
                            "Network Name", _
                            .TextBoxName.Text, _
                            .TextBoxSID1.Text}


                ' The hint box starts empty and is filled only while the mouse is over a button.
                TextBoxMSG.Text = ""
                ' The date is converted to text in the current culture's short format, so the
                ' printed layout follows the machine's regional settings.
                TextBoxDATA.Text = Today.Date

                For n = 0 To TBtipos.Length - 1
                    ' TBtipos and LBtitolo are parallel arrays matched by index, 33 entries each.
                    ' Adding or moving a field in one without the other shifts every later value,
                    ' and a shorter LBtitolo throws, which the Catch reports as "ERROR".
                    TBtipos(n).text = LBtitolo(n)
                Next n
                ' This loop runs after the TBtipos loop. Several controls are in both arrays, such
                ' as TextBoxVBT, TextBoxOCT and TextBoxNT, so their final text is the main-form
                ' button caption, not the LBtitolo value.
                For n = 0 To TBtipoL.Length - 1
                    TBtipoL(n).text = TBtipoR(n)
                Next n
                Dim language As String

                language = MD.language

                ' Only "ITA" and "FRA" are matched, so any other value of MD.language, including
                ' an empty one, gets the English captions.
                Select Case language
                    Case "ITA"
                        TextBoxCLIENTE.Text = "CLIENTE"
                        TextBoxINSTALL.Text = "INSTALLATORE"
                        TextBoxLUOGO.Text = "LUOGO"
                        TextBoxNOTE.Text = "NOTE"
                        GroupBoxDati.Text = "DATI INSTALLAZIONE"
                        GroupBoxCelle.Text = "MODULATORE"
                        GroupBox2.Text = "PASSWORD"
                    Case "FRA"
                        TextBoxCLIENTE.Text = "CLIENT"
                        TextBoxINSTALL.Text = "INSTALLATEUR"
                        TextBoxLUOGO.Text = "LIEU"
                        TextBoxNOTE.Text = "NOTES"
                        GroupBoxDati.Text = "DONNEES"
                        GroupBoxCelle.Text = "MODULATEUR"
                        GroupBox2.Text = "MOT DE PASSE"

                    Case Else
                        TextBoxCLIENTE.Text = "CUSTOMER"
                        TextBoxINSTALL.Text = "FITTER"
                        TextBoxLUOGO.Text = "SITE"
                        TextBoxNOTE.Text = "NOTES"
                        GroupBoxDati.Text = "INSTALLATION DATA"
                        GroupBoxCelle.Text = "MODULATOR"
                        GroupBox2.Text = "PASSWORD"
                End Select
            End With
        Catch ex As Exception
            ' Any exception in the copy loops or the caption setup stops the rest of the load and
            ' shows only this generic message. Controls already filled keep their values.
            MsgBox("ERROR")
        End Try

    End Sub
    Private Sub ButtonPRINT_Click(sender As System.Object, e As System.EventArgs) Handles ButtonPRINT.Click

        Try
            ' Print uses the printer chosen in the dialog, and it prints only when the user
            ' confirms. Print then raises QueryPageSettings before each page and PrintPage to draw
            ' it.
            If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                PrintDocument1.Print()
            End If
        Catch ex As Exception
            ' Exceptions from the dialog or from printing, including ones raised inside the
            ' PrintPage handlers, end up here as a localized generic message.
            Select Case (MD.language)
                Case "ITA"
                    MsgBox("ERRORE SCONOSCIUTO", MsgBoxStyle.Exclamation)
                Case "FRA"
                    MsgBox("ERREUR INCONNUE", MsgBoxStyle.Exclamation)
                Case Else
                    MsgBox("UNKNOWN ERROR", MsgBoxStyle.Exclamation)
            End Select

        End Try

    End Sub

    Private Sub ButtonPRINT_MouseEnter(sender As System.Object, e As System.EventArgs) Handles ButtonPRINT.MouseEnter
        ' Entering a button switches it to Popup style and shows a localized hint, and MouseLeave
        ' undoes both. The two handlers must stay paired.
        Me.Cursor = Cursors.Hand
        ButtonPRINT.FlatStyle = FlatStyle.Popup
        Select Case (MD.language)
            Case "ITA"
                TextBoxMSG.Text = "STAMPA"
            Case "FRA"
                TextBoxMSG.Text = "IMPRIMER"
            Case Else
                TextBoxMSG.Text = "PRINT"
        End Select

    End Sub

    Private Sub ButtonPRINT_MouseLeave(sender As System.Object, e As System.EventArgs) Handles ButtonPRINT.MouseLeave
        Me.Cursor = Cursors.Default
        ButtonPRINT.FlatStyle = FlatStyle.Flat
        TextBoxMSG.Text = ""
    End Sub

    Private Sub ButtonBACK_Click(sender As System.Object, e As System.EventArgs) Handles ButtonBACK.Click
        ' Closing only this form returns control to whichever form opened it.
        Me.Close()

    End Sub

    Private Sub ButtonBACK_MouseEnter(sender As System.Object, e As System.EventArgs) Handles ButtonBACK.MouseEnter
        Me.Cursor = Cursors.Hand
        ButtonBACK.FlatStyle = FlatStyle.Popup

        Select Case (MD.language)
            Case "ITA"
                TextBoxMSG.Text = "INDIETRO"
            Case "FRA"
                TextBoxMSG.Text = "RETOUR"
            Case Else
                TextBoxMSG.Text = "BACK"

        End Select
    End Sub
    Private Sub ButtonBACK_MouseLeave(sender As System.Object, e As System.EventArgs) Handles ButtonBACK.MouseLeave
        Me.Cursor = Cursors.Default
        ButtonBACK.FlatStyle = FlatStyle.Flat
        TextBoxMSG.Text = ""
    End Sub

    Private Sub pdocForm_PrintPage(sender As System.Object, _
    e As System.Drawing.Printing.PrintPageEventArgs) _
    Handles PrintDocument1.PrintPage

        ' The image is taken from this form at print time, so what appears on paper is the form
        ' exactly as it is laid out on screen.
        Dim bm As Bitmap = PrintFormCode.GetFormImage(Me, False)

        ' The transforms must be set before DrawImage, because they apply only to drawing done
        ' after them on this Graphics.
        PrepareGraphics(e, bm)

        e.Graphics.DrawImage(bm, 0, 0, _
        bm.Width, bm.Height)
        ' The bitmap is no longer needed once it has been drawn, so it is released on each page.
        bm.Dispose()

        ' The whole form fits on one page, so printing ends after this call.
        e.HasMorePages = False

    End Sub


    ''' <summary>
    ''' The scale is chosen from whichever side limits the image. For example, an 800x600 image and
    ''' 650x900 margins at X=100, Y=100 give width ratios 1.333 against 0.722. Width limits, so the
    ''' scale is 650/800 = 0.8125 and the image is drawn at 650x487.5, with offset X = 100 and Y =
    ''' 100 + (900 - 487.5)/2 = 306.25.
    ''' </summary>
    Private Sub PrepareGraphics(e As System.Drawing.Printing.PrintPageEventArgs, bm As Bitmap)

        ' Find the best-fit ratio over the printable area.
        Dim dWidthRatio As Double = bm.Width / bm.Height
        Dim dMarginRatio As Double = e.MarginBounds.Width / _
        e.MarginBounds.Height

        Dim snglngScale As Single
        ' When the ratios are equal, the Else branch is taken, and both scales are then the same
        ' anyway.
        If dWidthRatio > dMarginRatio Then
            ' The picture will be wider than tall.
            snglngScale = e.MarginBounds.Width / bm.Width
        Else
            ' The picture will be taller than wide.
            snglngScale = e.MarginBounds.Height / bm.Height
        End If

        ' Set the scale.
        e.Graphics.ScaleTransform(snglngScale, snglngScale)

        ' Translate so the origin is centered in the
        ' unused rectangle area.
        Dim snglngOffset_X As Single
        Dim snglngOffset_Y As Single
        ' These are the drawn sizes in page units, used only to centre the image inside the
        ' margins.
        Dim scaled_width As Single = CSng(bm.Width * snglngScale)
        Dim scaled_height As Single = CSng(bm.Height * snglngScale)

        snglngOffset_X = e.MarginBounds.X + _
        (e.MarginBounds.Width - scaled_width) / 2
        snglngOffset_Y = e.MarginBounds.Y + _
            (e.MarginBounds.Height - scaled_height) / 2

        ' Append applies the translation after the scale, so the offsets are taken in page units
        ' and not shrunk or stretched by the scale.
        e.Graphics.TranslateTransform( _
            snglngOffset_X, snglngOffset_Y, MatrixOrder.Append)

    End Sub

    Private Sub pdocForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintDocument1.QueryPageSettings
        ' Forcing portrait here overrides any orientation chosen in the print dialog, so the fit
        ' calculation always works with portrait margins.
        e.PageSettings.Landscape = False
    End Sub

End Class
