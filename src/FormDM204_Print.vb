''' <summary>
''' Builds a printable summary of the settings shown on FormDM204_Main and prints a screenshot of
''' it. On load, each text box gets the caption of a main-form button plus the value chosen in the
''' matching combo box or text box. On Print, the user picks a printer, the two buttons are hidden
''' and PrintDocument1 prints. PrintDocument1 first switches to landscape in QueryPageSettings, then
''' PrintPage captures this form with PrintFormCode.GetFormImage, scales and centres it inside the
''' margins through PrepareGraphics, and draws it on one page. Values are read from the default
''' FormDM204_Main instance, so its controls must already hold them when this form loads.
''' </summary>
Public Class FormDM204_Print

    Private Sub XButtonEXIT_Click(sender As Object, e As System.EventArgs) Handles ButtonPRINT.Click

        Try
            ' Printing starts only when the dialog returns OK. A cancel skips printing but still
            ' reaches the Finally block.
            If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The printed page is a screenshot of this form, so the buttons are hidden first
                ' to keep them off the paper. They are not shown again because the form closes
                ' afterwards.
                ButtonBACK.Visible = False
                ButtonPRINT.Visible = False
                PrintDocument1.Print()
            End If
        Catch ex As System.Exception
            ' Any exception from the dialog or from printing ends here and shows the localized
            ' T_PRINT message.
            MsgBox(TestoLingua.T_PRINT, MsgBoxStyle.Information, "")
        Finally
            ' Finally runs after OK, cancel or an error, so every print attempt closes the form.
            Me.Close()
        End Try

    End Sub

    Private Sub FormDM204_Print_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ButtonBACK.Image = Immagini.IMG_BACK
        ButtonPRINT.Image = Immagini.IMG_PRINT

        ' The date is day/month/year without zero padding, so a single-digit day or month prints
        ' as one digit.
        TextBoxData.Text = (Date.Today.Day & "/" & Date.Today.Month & "/" & Date.Today.Year).ToString
        TextBoxHCliente.Text = TestoLingua.T_CLIENTE
        TextBoxHData.Text = TestoLingua.T_DATE
        TextBoxHNote.Text = TestoLingua.T_NOTE

        'ENCODER
        TextBoxSource1.Text = FormDM204_Main.ButtonSource1.Text & ": " & FormDM204_Main.ComboBoxSource1.SelectedItem
        ' Each line pairs the main form's button caption with its selected item. If nothing is
        ' selected, the Nothing value concatenates as empty text, leaving "Caption: ".
        TextBoxSource2.Text = FormDM204_Main.ButtonSource2.Text & ": " & FormDM204_Main.ComboBoxSource2.SelectedItem
        TextBoxSource3.Text = FormDM204_Main.ButtonSource3.Text & ": " & FormDM204_Main.ComboBoxSource3.SelectedItem
        TextBoxSource4.Text = FormDM204_Main.ButtonSource4.Text & ": " & FormDM204_Main.ComboBoxSource4.SelectedItem
        TextBoxAspect1.Text = FormDM204_Main.ButtonAspect1.Text & ": " & FormDM204_Main.ComboBoxAspect1.SelectedItem
        TextBoxAspect2.Text = FormDM204_Main.ButtonAspect2.Text & ": " & FormDM204_Main.ComboBoxAspect2.SelectedItem
        TextBoxAspect3.Text = FormDM204_Main.ButtonAspect3.Text & ": " & FormDM204_Main.ComboBoxAspect3.SelectedItem
        TextBoxAspect4.Text = FormDM204_Main.ButtonAspect4.Text & ": " & FormDM204_Main.ComboBoxAspect4.SelectedItem
        TextBoxFR1.Text = FormDM204_Main.ButtonFrameRate1.Text & ": " & FormDM204_Main.ComboBoxFrameRate1.SelectedItem
        TextBoxFR2.Text = FormDM204_Main.ButtonFrameRate2.Text & ": " & FormDM204_Main.ComboBoxFrameRate2.SelectedItem
        TextBoxFR3.Text = FormDM204_Main.ButtonFrameRate3.Text & ": " & FormDM204_Main.ComboBoxFrameRate3.SelectedItem
        TextBoxFR4.Text = FormDM204_Main.ButtonFrameRate4.Text & ": " & FormDM204_Main.ComboBoxFrameRate4.SelectedItem
        TextBoxAM1.Text = FormDM204_Main.ButtonMode1.Text & ": " & FormDM204_Main.ComboBoxMode1.SelectedItem
        TextBoxAM2.Text = FormDM204_Main.ButtonMode2.Text & ": " & FormDM204_Main.ComboBoxMode2.SelectedItem
        TextBoxAM3.Text = FormDM204_Main.ButtonMode3.Text & ": " & FormDM204_Main.ComboBoxMode3.SelectedItem
        TextBoxAM4.Text = FormDM204_Main.ButtonMode4.Text & ": " & FormDM204_Main.ComboBoxMode4.SelectedItem
        TextBoxABR1.Text = FormDM204_Main.ButtonAudioBR1.Text & ": " & FormDM204_Main.ComboBoxAudioBR1.SelectedItem
        TextBoxABR2.Text = FormDM204_Main.ButtonAudioBR2.Text & ": " & FormDM204_Main.ComboBoxAudioBR2.SelectedItem
        TextBoxABR3.Text = FormDM204_Main.ButtonAudioBR3.Text & ": " & FormDM204_Main.ComboBoxAudioBR3.SelectedItem
        TextBoxABR4.Text = FormDM204_Main.ButtonAudioBR4.Text & ": " & FormDM204_Main.ComboBoxAudioBR4.SelectedItem

        ' LCN, SID, TSID, ONID and NID use fixed labels here instead of a main-form caption.
        TextBoxLCN1.Text = "LCN: " & FormDM204_Main.TextBoxLCN1.Text
        TextBoxLCN2.Text = "LCN: " & FormDM204_Main.TextBoxLCN2.Text
        TextBoxLCN3.Text = "LCN: " & FormDM204_Main.TextBoxLCN3.Text
        TextBoxLCN4.Text = "LCN: " & FormDM204_Main.TextBoxLCN4.Text
        TextBoxN1.Text = FormDM204_Main.ButtonName1.Text & ": " & FormDM204_Main.TextBoxName1.Text
        TextBoxN2.Text = FormDM204_Main.ButtonName2.Text & ": " & FormDM204_Main.TextBoxName2.Text
        TextBoxN3.Text = FormDM204_Main.ButtonName3.Text & ": " & FormDM204_Main.TextBoxName3.Text
        TextBoxN4.Text = FormDM204_Main.ButtonName4.Text & ": " & FormDM204_Main.TextBoxName4.Text
        TextBoxSID1.Text = "SID: " & FormDM204_Main.TextBoxSID1.Text
        TextBoxSID2.Text = "SID: " & FormDM204_Main.TextBoxSID2.Text
        TextBoxSID3.Text = "SID: " & FormDM204_Main.TextBoxSID3.Text
        TextBoxSID4.Text = "SID: " & FormDM204_Main.TextBoxSID4.Text
        ' Bitrate reads ComboBoxVBR.Text rather than SelectedItem, so a typed-in value is also
        ' shown.
        TextBoxEncBR.Text = FormDM204_Main.ButtonEncBR.Text & ": " & FormDM204_Main.ComboBoxVBR.Text
        TextBoxEncRes.Text = FormDM204_Main.ButtonResolution.Text & ": " & FormDM204_Main.ComboBoxResolution.SelectedItem

        'MODULATOR
        TextBoxStandard.Text = FormDM204_Main.ButtonStandardOUT.Text & ": " & FormDM204_Main.ComboBoxStandardOUT.SelectedItem
        TextBoxCH.Text = FormDM204_Main.ButtonCH.Text & ": " & FormDM204_Main.ComboBoxCH.SelectedItem
        TextBoxAtten.Text = FormDM204_Main.ButtonPower.Text & ": " & FormDM204_Main.ComboBoxPower.SelectedItem
        TextBoxCarr.Text = FormDM204_Main.ButtonCarr.Text & ": " & FormDM204_Main.ComboBoxCarr.SelectedItem
        TextBoxConst.Text = FormDM204_Main.ButtonConst.Text & ": " & FormDM204_Main.ComboBoxConst.SelectedItem
        TextBoxFEC.Text = FormDM204_Main.ButtonFECout.Text & ": " & FormDM204_Main.ComboBoxFECout.SelectedItem
        TextBoxTg.Text = FormDM204_Main.ButtonTg.Text & ": " & FormDM204_Main.ComboBoxTg.SelectedItem
        TextBoxBW.Text = FormDM204_Main.ButtonBW.Text & ": " & FormDM204_Main.ComboBoxBW.SelectedItem
        TextBoxPSW.Text = FormDM204_Main.ButtonPSW.Text & ": " & FormDM204_Main.TextBoxPassword.Text
        TextBoxTSID.Text = "TSID: " & FormDM204_Main.TextBoxTSID.Text
        TextBoxONID.Text = "ONID: " & FormDM204_Main.TextBoxONID.Text
        TextBoxNID.Text = "NID: " & FormDM204_Main.TextBoxNID.Text
        TextBoxName.Text = FormDM204_Main.ButtonNameN.Text & ": " & FormDM204_Main.TextBoxNameN.Text

        ' The code stays empty if no radio button is checked. The checks run in order, so a later
        ' checked button overrides an earlier one. The EN button maps to "UK".
        Dim lingua As String = ""
        If FormDM204_Main.RadioButtonIT.Checked Then lingua = "IT"
        If FormDM204_Main.RadioButtonEN.Checked Then lingua = "UK"
        If FormDM204_Main.RadioButtonFR.Checked Then lingua = "FR"
        If FormDM204_Main.RadioButtonAU.Checked Then lingua = "AU"
        If FormDM204_Main.RadioButtonFIN.Checked Then lingua = "FIN"
        TextBoxCanal.Text = FormDM204_Main.ButtonCountry.Text & ": " & lingua

        ' For a PRODOTTO setting containing DM202, the groups for channels 3 and 4 are hidden.
        ' They were still filled above, but they no longer appear in the screenshot.
        If My.Settings.PRODOTTO.Contains("DM202") Then
            GroupBoxENC3.Visible = False
            GroupBoxENC4.Visible = False
        End If

    End Sub

    Private Sub pdocForm_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Get the screen shot of the this form
        Dim bm As Bitmap = PrintFormCode.GetFormImage(Me, False)
        ' Prepare the graphics to print the screen shot
        PrepareGraphics(e, bm)
        ' Draw the screen shot on the printed document
        e.Graphics.DrawImage(bm, 0, 0, bm.Width, bm.Height)
        ' A new bitmap is captured on each PrintPage, so it is disposed once drawn.
        bm.Dispose()
        ' The whole form fits on one scaled page, so printing stops after this one.
        e.HasMorePages = False
    End Sub

    Private Sub PrepareGraphics(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal bm As Bitmap)
        ' Determines which dimension is closer to fitting on the page and
        ' uses that dimension to scale the drawing.
        Dim imgAspect As Double = bm.Width / bm.Height
        ' Both aspects are width over height. VB's / operator gives a Double even though the
        ' operands are integers.
        Dim printAspect As Double = e.MarginBounds.Width / e.MarginBounds.Height

        Dim scale As Single
        ' If the image is relatively wider than the margins, width limits the scale; otherwise
        ' height does. Example: an 800x600 bitmap (1.33) in 1000x650 margins (1.54) takes the
        ' height branch, giving scale 650/600 ≈ 1.083.
        If imgAspect > printAspect Then
            scale = e.MarginBounds.Width / bm.Width
        Else
            scale = e.MarginBounds.Height / bm.Height
        End If

        ' Scale to fit the page
        e.Graphics.ScaleTransform(scale, scale)
        ' Translate to the point that centers the drawing in the page
        Dim X As Single = e.MarginBounds.X + (e.MarginBounds.Width - _
            (bm.Width * scale)) / 2
        ' The leftover margin space is split evenly on both sides. In the example, the scaled
        ' width is about 866.7, so X = MarginBounds.X + (1000 − 866.7)/2 ≈ MarginBounds.X + 66.7,
        ' and Y = MarginBounds.Y.
        Dim Y As Single = e.MarginBounds.Y + (e.MarginBounds.Height - _
            (bm.Height * scale)) / 2
        ' Append applies the translation after the scale, so X and Y stay in unscaled page units.
        ' DrawImage at 0,0 then lands at (X,Y).
        e.Graphics.TranslateTransform(X, Y, Drawing2D.MatrixOrder.Append)
    End Sub

    ''' <summary>
    ''' This runs before each page is printed, so the page is always set to landscape before it is
    ''' laid out.
    ''' </summary>
    Private Sub pdocForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintDocument1.QueryPageSettings
        ' Switch to landscape mode
        e.PageSettings.Landscape = True
    End Sub

    'BUTTON MOUSE HOVER
    Private Sub XButtonBACK_Click(sender As Object, e As EventArgs) Handles ButtonBACK.Click
        ' Back closes the form without printing.
        Me.Close()
    End Sub

    Private Sub XButtonBACK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonBACK.MouseEnter, ButtonPRINT.MouseEnter
        ' The same handler serves both buttons. FlatStyle is set on the late-bound sender, giving
        ' a popup look while the mouse is over the button.
        sender.FlatStyle = FlatStyle.Popup
    End Sub

    Private Sub XButtonBACK_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonBACK.MouseLeave, ButtonPRINT.MouseLeave
        ' Leaving the button restores the flat style set on entry.
        sender.flatstyle = FlatStyle.Flat
    End Sub
End Class
