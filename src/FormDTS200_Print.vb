' Builds a printable summary of the current input and output settings and the found services, then
' prints an image of the form itself. On load it copies settings from the DTS300 main form or the
' DTS200 main form, depending on the product setting. It then fills the grid from the global
' services array. The print button opens a print dialog, and PrintDocument1 raises
' QueryPageSettings and then PrintPage, which captures the form as a bitmap, fits it with
' PrepareGraphics and draws it as a single page. The form closes after the print attempt whatever
' the outcome.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.ComponentModel

Public Class FormDTS200_Print
    Private Sub FormPrint_DTS200_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        PulsanteClear.SFONDO = Immagini.IMG_RESET
        PulsantePrint.SFONDO = Immagini.IMG_PRINT

        TextBoxData.Text = Date.Today.Day & "/" & Date.Today.Month & "/" & Date.Today.Year

        ' "ITA" gets Italian labels and any other value gets English; the name and description
        ' boxes hold placeholder text the user can overwrite before printing.
        Select Case VarGlobali.language
            Case "ITA"
                LabelNome.Text = "NOME"
                LabelDescriz.Text = "DESCRIZ"
                LabelData.Text = "DATA"
                TextBoxNome.Text = "nome installatore"
                TextBoxDescrizione.Text = "descrizione impianto"
            Case Else
                LabelNome.Text = "NAME"
                LabelDescriz.Text = "DESCRIP"
                LabelData.Text = "DATA"
                TextBoxNome.Text = "fitter name"
                TextBoxDescrizione.Text = "installation description"
        End Select

        ' Replaces the day/month/year text set above with Date.Today converted through Visual
        ' Basic's implicit Date-to-String conversion.
        TextBoxData.Text = Date.Today

        ' Any product setting not containing "DTS300" takes the DTS200 branch.
        If My.Settings.PRODOTTO.Contains("DTS300") Then 'DTS300

            TextBoxIF.Text = FormDTS300_Main.TextBoxFreq.Text

            ' The PO text is built as voltage, tone and DiSEqC; for example, indexes 1, 1 and 0
            ' give "18V,22KHz,A".
            If FormDTS300_Main.ComboBoxPol.SelectedIndex = 0 Then
                TextBoxPO.Text = "13V,"
            Else
                TextBoxPO.Text = "18V,"
            End If

            If FormDTS300_Main.ComboBox22KHz.SelectedIndex = 0 Then
                TextBoxPO.AppendText("0KHz,")
            Else
                TextBoxPO.AppendText("22KHz,")
            End If

            If FormDTS300_Main.ComboBoxDSQ.SelectedIndex = 0 Then
                TextBoxPO.AppendText("A")
            Else
                TextBoxPO.AppendText("B")
            End If

            TextBoxST.Text = FormDTS300_Main.ComboBoxStandard.Text
            TextBoxSR.Text = FormDTS300_Main.ComboBoxSR.Text
            TextBoxFEC.Text = FormDTS300_Main.ComboBoxFECin.Text
            TextBoxCO.Text = FormDTS300_Main.ComboBoxConst.Text

            ' OUT DA OUT 
            If FormDTS300_Main.ComboBoxStandardOUT.SelectedItem = "DVB-T" Then
                TextBoxCN.Text = FormDTS300_Main.ComboBoxCarr.Text
                TextBoxFECout.Text = FormDTS300_Main.ComboBoxFECout.Text
                TextBoxTG.Text = FormDTS300_Main.ComboBoxTg.Text
                GroupBoxOUT.Text = "DVB-T"

            Else   'DVB-C
                TextBoxCN.Visible = False
                TextBoxFECout.Visible = False
                TextBoxTG.Visible = False
                GroupBoxOUT.Text = "DVB-C"


            End If


        Else                                 'DTS200
            TextBoxIF.Text = FormDTS200_Main.TextBox1IF.Text

            If FormDTS200_Main.ComboBoxPolIN.SelectedIndex = 0 Then
                TextBoxPO.Text = "13V,"
            Else
                TextBoxPO.Text = "18V,"
            End If

            ' Without a DiSEqC part there is no trailing comma, giving for example "13V,0KHz".
            If FormDTS200_Main.ComboBox22KHZ.SelectedIndex = 0 Then
                TextBoxPO.AppendText("0KHz")
            Else
                TextBoxPO.AppendText("22KHz")
            End If

            TextBoxST.Text = FormDTS200_Main.ComboBoxStandardIN.Text
            TextBoxSR.Text = FormDTS200_Main.ComboBoxSRIN.Text
            TextBoxFEC.Text = FormDTS200_Main.ComboBoxFECIN.Text

            ' OUT DA OUT 
            TextBoxCN.Text = FormDTS200_Main.ComboBoxCarrierOUT.Text
            TextBoxCO.Text = FormDTS200_Main.ComboBoxConstOUT.Text
            TextBoxFECout.Text = FormDTS200_Main.ComboBoxFECOUT.Text
            TextBoxTG.Text = FormDTS200_Main.ComboBoxTgOUT.Text


        End If

        ' n counts the grid rows written and k walks the whole array, because only services marked
        ' found get a row; both are global and are overwritten here.
        DataGridViewPRINT.RowCount = 0
        VarGlobali.n = 0
        ' An exception ends the fill silently, and the rows added before it stay in the grid.
        Try
            For VarGlobali.k = 0 To VarGlobali.nServ - 1

                If VarGlobali.SERVIZI_TROVATI(VarGlobali.k).trovato = True Then

                    ' The grid grows by one row first, so index n addresses the newly added last
                    ' row.
                    DataGridViewPRINT.RowCount = DataGridViewPRINT.RowCount + 1
                    DataGridViewPRINT.Item(0, VarGlobali.n).Value = VarGlobali.SERVIZI_TROVATI(VarGlobali.k).LCN
                    DataGridViewPRINT.Item(1, VarGlobali.n).Value = VarGlobali.SERVIZI_TROVATI(VarGlobali.k).PID
                    DataGridViewPRINT.Item(2, VarGlobali.n).Value = VarGlobali.SERVIZI_TROVATI(VarGlobali.k).TYPE
                    DataGridViewPRINT.Item(3, VarGlobali.n).Value = VarGlobali.SERVIZI_TROVATI(VarGlobali.k).NAME
                    VarGlobali.n = VarGlobali.n + 1
                End If

            Next


        Catch ex As Exception

        End Try

    End Sub

    Private Sub PulsanteClear_EventoPulsantePremuto(sender As Object) Handles PulsanteClear.EventoPulsantePremuto

        ' Closes the form without printing.
        Me.Close()

    End Sub

    Private Sub PulsantePrint_EventoPulsantePremuto(sender As Object) Handles PulsantePrint.EventoPulsantePremuto

        Try
            ' Print runs only when the dialog is confirmed, and it raises QueryPageSettings and
            ' PrintPage; the Finally block closes the form even on Cancel.
            If (PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                PrintDocument1.Print()
            End If

        Catch ex As Exception
            ' error code 
            Select Case VarGlobali.language
                Case "ITA"
                    MsgBox("ERRORE SCONOSCIUTO", MsgBoxStyle.Exclamation, )

                Case Else
                    MsgBox("UNKNOWN ERROR", MsgBoxStyle.Exclamation, )
            End Select

        Finally
            Me.Close()
        End Try
    End Sub

    Private Sub pdocForm_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' get form image
        Dim frmFormImage As Bitmap = PrintFormCode.GetFormImage(Me, False)

        ' prepare page for printing
        PrepareGraphics(e, frmFormImage)

        ' override default print routine
        With e.Graphics
            ' Drawn at 0,0 because PrepareGraphics has already set the scale and offset
            ' transforms.
            .DrawImage(frmFormImage, 0, 0, frmFormImage.Width, frmFormImage.Height)
        End With
        ' The bitmap is created anew for each page, so it is released once drawn.
        frmFormImage.Dispose()

        ' Form has no more for printing
        e.HasMorePages = False
    End Sub


    ''' <summary>
    ''' Scales the bitmap to fit inside the margins while keeping its aspect ratio, then centres it.
    ''' For example, an 800x600 bitmap has ratio 1.33 and 650x900 margins have ratio 0.72; the width
    ''' limits, so the scale is 650/800=0.8125 and the height becomes 487.5. The bitmap is then
    ''' offset by 0 horizontally and by (900-487.5)/2=206.25 vertically.
    ''' </summary>
    Private Sub PrepareGraphics(ByVal e As PrintPageEventArgs, ByVal bm As Bitmap)
        ' calculate bitmap aspect ratio
        Dim bmRatio As Double = bm.Width / bm.Height

        ' calculate page aspect ratio
        Dim pgRatio As Double = e.MarginBounds.Width / e.MarginBounds.Height

        ' calculate scale factor to convert document to page for printing
        Dim scaleFactor As Single
        If (bmRatio > pgRatio) Then
            scaleFactor = e.MarginBounds.Width / bm.Width
        Else
            scaleFactor = e.MarginBounds.Height / bm.Height
        End If
        e.Graphics.ScaleTransform(scaleFactor, scaleFactor)

        ' calculate screen coordinates to position document on page 
        Dim xPos As Single = e.MarginBounds.X + (e.MarginBounds.Width - (bm.Width * scaleFactor)) / 2
        Dim yPos As Single = e.MarginBounds.Y + (e.MarginBounds.Height - (bm.Height * scaleFactor)) / 2
        ' With MatrixOrder.Append the offset is applied after scaling, so xPos and yPos stay in
        ' page units instead of being multiplied by scaleFactor.
        e.Graphics.TranslateTransform(xPos, yPos, MatrixOrder.Append)
    End Sub


    ''' <summary>
    ''' Runs before each page and sets portrait, whatever orientation was chosen in the dialog.
    ''' </summary>
    Private Sub pdocForm_QueryPageSettings(ByVal sender As Object, ByVal e As QueryPageSettingsEventArgs) Handles PrintDocument1.QueryPageSettings
        ' force default page orientation to portrait
        e.PageSettings.Landscape = False
    End Sub


End Class
