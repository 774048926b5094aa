' Shows a print preview of the current satellite slot setup and I/O levels, read from the main
' form, and prints that preview as a single landscape page. The Load handler fills one grid with
' slot frequencies and another with input types and output levels. The Print button hides the
' buttons, then prints a captured image of the form, which is scaled and centred inside the page
' margins. The form closes after any print attempt, whether it succeeds, fails or is cancelled.
Imports System.Drawing.Printing
Public Class FormIFIF_Print
    'GESTIONE DEL FORM
    Private Sub FormIFIF_Print_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'CARICA IMMAGINI
        ButtonBack.Image = Immagini.IMG_BACK
        ButtonPrint.Image = Immagini.IMG_PRINT
        ButtonBack.Text = ""
        ButtonPrint.Text = ""
        ButtonBack.FlatStyle = FlatStyle.Flat
        ButtonBack.FlatAppearance.BorderSize = 0
        ButtonPrint.FlatStyle = FlatStyle.Flat
        ButtonPrint.FlatAppearance.BorderSize = 0

        'SETTA LINGUA
        TextBoxCLIENTE.Text = TestoLingua.T_CLIENTE
        TextBoxINSTALL.Text = TestoLingua.T_INSTALLATORE
        TextBoxLUOGO.Text = TestoLingua.T_LUOGO
        TextBoxNOTE.Text = TestoLingua.T_NOTE
        GroupBoxDati.Text = TestoLingua.T_DATISTAMPA
        TextBoxINFO.Text = ""
        TextBoxData.Text = Today.Date

        'INIZIALIZZAZIONI FORM PRINCIPALE
        Dim Dscr() As Object = {DataGridViewIO, GroupBoxDati, ButtonBack, ButtonPrint, TextBoxINFO}
        ' Output attenuation is read from the main form's two level selectors. Only entries 0 and
        ' 1 exist, so the per-output rows further down can index at most two outputs.
        Dim outAttLevel() As UInt16 = {FormIFIF_Main.NumericUpDownLevel1.Value, FormIFIF_Main.NumericUpDownLevel2.Value} 'Livello attenuazione uscita 

        Dim App As Object
        BackColor = Color.White

        ' Outside DEBUG the ID, slot and output columns are hidden. The copy grid is narrowed by
        ' 170 and the listed controls move left by 170 to close the gap, while the form shrinks by
        ' only 165.
        If Not DEBUG Then  ' ---------------------------------------------------------------------- Se DEBUG
            'SETTA COLONNE INVISIBILI
            DataGridViewCopy.Columns(COL_ID).visible = False 'COLUMNID
            DataGridViewCopy.Columns(COL_SlotNr).visible = False 'COLUMNSLOTNR
            DataGridViewCopy.Columns(COL_OutNr).visible = False 'COLUMNOUTNR

            DataGridViewCopy.Size = New Drawing.Point(DataGridViewCopy.Size.Width - 170, DataGridViewCopy.Size.Height)

            For Each App In Dscr
                App.location = New Drawing.Point(App.location.x - 170, App.location.y)
            Next
            Size = New Drawing.Point(Size.Width - 165, Size.Height) 'CALCOLA DIMENSIONE
        End If

        'INIZIALIZZAZIONI DGV STAMPA DCSS
        DataGridViewIO.Rows.Clear()
        ' Any exception leaves both grids filled only up to the failing row, so printing is disabled.
        Try
            ' Both counters are Byte, so slot and I/O counts must stay below 256.
            Dim cntR, cntC As Byte
            cntR = 0
            ' Stored frequencies are shown as-is under kHz headers when the unit is 0, otherwise
            ' divided by 1000 under MHz headers.
            If FormIFIF_Main.unita_misura = 0 Then
                DataGridViewCopy.Columns(COL_SAT).headertext = "FREQ SAT [kHz]"
                DataGridViewCopy.Columns(COL_FreqIN).headertext = "FREQ IF [kHz]"
                DataGridViewCopy.Columns(COL_FreqOUT).headertext = "FREQ OUT [kHz]"
            Else
                DataGridViewCopy.Columns(COL_SAT).headertext = "FREQ SAT [MHz]"
                DataGridViewCopy.Columns(COL_FreqIN).headertext = "FREQ IF [MHz]"
                DataGridViewCopy.Columns(COL_FreqOUT).headertext = "FREQ OUT [MHz]"
            End If
            'INSERISCI RIGA CON VALORI DALLE IMPOSTAZIONI
            For cntC = 0 To (FormIFIF_Main.DataGridViewDCSS.RowCount - 1)
                DataGridViewCopy.Rows.Add()
                App = FormIFIF_Main.ElencoSlots(cntC)
                If FormIFIF_Main.unita_misura = 0 Then
                    DataGridViewCopy.Rows(cntC).SetValues(App.ID, App.SlotNr, App.InNr, CUInt(App.FreqSAT), CUInt(App.FreqIN), App.BW, CUInt(App.FreqOUT), App.OutNr, App.Enabled, "")

                Else
                    ' CUInt rounds half to even, so a stored 950500 prints as 950 MHz, and 951500
                    ' as 952.
                    DataGridViewCopy.Rows(cntC).SetValues(App.ID, App.SlotNr, App.InNr, CUInt(App.FreqSAT / 1000), CUInt(App.FreqIN / 1000), App.BW, CUInt(App.FreqOUT / 1000), App.OutNr, App.Enabled, "")

                End If
                App = Nothing
            Next cntC

            'SETTA DATAGRID SETTAGGIO
            Dim TMP_DGV As FormIFIF_Main = FormIFIF_Main
            'DATAGRIDVIEW SETUP I/O
            For cntC = 0 To (DCSS.N_INPUT - 1)
                Dim tipoValTMP As String
                DataGridViewIO.Rows.Add()
                ' A universal input also shows its band in parentheses, as in "UNIV (band)". WB
                ' and any other type show the type alone.
                Select Case TMP_DGV.INPUTs(cntC).Tipo
                    Case "WB"
                        tipoValTMP = TMP_DGV.INPUTs(cntC).Tipo
                    Case "UNIV"
                        tipoValTMP = TMP_DGV.INPUTs(cntC).Tipo + " (" + TMP_DGV.INPUTs(cntC).Banda + ")"
                    Case Else
                        tipoValTMP = TMP_DGV.INPUTs(cntC).Tipo
                End Select
                ' cntR is the shared row index for the I/O grid. It keeps counting across the
                ' input and output loops, so output rows follow straight after input rows.
                DataGridViewIO.Rows(cntR).SetValues("IN" & cntC + 1, tipoValTMP, "")
                cntR += 1
            Next

            For cntC = 0 To (DCSS.N_OUTPUT - 1)
                DataGridViewIO.Rows.Add()
                If Not DEBUG Then
                    ' Outside DEBUG a single generic "OUT" row is written, and cntC is advanced an
                    ' extra step. Each iteration therefore covers two outputs, and N_OUTPUT = 4
                    ' yields two such rows.
                    DataGridViewIO.Rows(cntR).SetValues("OUT", "Level & Slope:", "")
                    cntC += 1
                Else
                    ' In DEBUG each output gets its own row. For example, level 5 and slope 3 give
                    ' "-5dB (Slope 3dB)".
                    DataGridViewIO.Rows(cntR).SetValues("OUT" & cntC + 1, "-" & outAttLevel(cntC) & "dB (Slope " & TMP_DGV.OUTPUTs(cntC).Slope & "dB)", "")
                End If
                cntR += 1
            Next
            TMP_DGV = Nothing
        Catch ex As Exception
            ButtonPrint.Enabled = False
            MsgBox(TestoLingua.T_NOPRINT, MsgBoxStyle.Exclamation)
        End Try


    End Sub

    Private Sub ButtonBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBack.Click
        Visible = False
        Close()
    End Sub
    Private Sub ButtonBack_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonBack.MouseEnter, ButtonPrint.MouseEnter
        ' Dscr and TxtEn are parallel arrays: the sender's position in Dscr picks the hint text,
        ' so their order must match.
        Dim Dscr() As Object = {ButtonPrint, ButtonBack}
        Dim TxtEn() As String = {TestoLingua.T_PRINT, TestoLingua.T_BACK}
        Dim cnt As Byte
        Dim App As Object
        ' Popup style on hover and Flat style on leave give the borderless image buttons a visible
        ' hover effect.
        sender.FlatStyle = FlatStyle.Popup
        cnt = 0
        For Each App In Dscr
            If sender Is App Then
                TextBoxINFO.Text = TxtEn(cnt)
                Exit For
            End If
            cnt += 1
        Next

    End Sub
    Private Sub ButtonBack_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBack.MouseLeave, ButtonPrint.MouseLeave
        sender.FlatStyle = FlatStyle.Flat
        TextBoxINFO.Text = ""
    End Sub
    Private Sub ButtonPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrint.Click

        Try
            If PrintDialog1.ShowDialog = DialogResult.OK Then
                ' The buttons are hidden before printing so that the captured form image does not
                ' include them.
                ButtonBack.Visible = False
                ButtonPrint.Visible = False
                ' Print raises QueryPageSettings and PrintPage on this form before it returns.
                PrintDocument1.Print()
            End If

        Catch ex As Exception
            MsgBox(TestoLingua.T_NOPRINT, MsgBoxStyle.Exclamation)
        Finally
            ' Closing in Finally ends the form after a print, a cancelled dialog or an error
            ' alike.
            Close()
        End Try

    End Sub
    Private Sub pdocForm_PrintPage( _
            ByVal sender As Object, _
            ByVal e As System.Drawing.Printing.PrintPageEventArgs) _
            Handles PrintDocument1.PrintPage


        '' Obtain the form's image.
        Dim bm As Bitmap = PrintFormCode.GetFormImage(Me, False)

        '' Prepare the graphics object to draw the bitmap.
        PrepareGraphics(e, bm)

        '' Draw the bitmap.
        e.Graphics.DrawImage(bm, 0, 0, bm.Width, bm.Height)
        ' The captured bitmap is freed right after drawing, because each page event captures a new
        ' one.
        bm.Dispose()

        '' This is the last page.
        e.HasMorePages = False
    End Sub

    '' Prepare the graphics object to draw the bitmap.
    Private Sub PrepareGraphics( _
        ByVal e As System.Drawing.Printing.PrintPageEventArgs, _
        ByVal bm As Bitmap)
        '' Compare the bitmap's shape to the print area's shape.
        Dim bmDbl As Double = CDbl(bm.Width) / CDbl(bm.Height)
        ' Width-to-height ratios decide which dimension limits the scaling, so the image keeps its
        ' proportions.
        Dim printDbl As Double = CDbl(e.MarginBounds.Width) / _
            CDbl(e.MarginBounds.Height)

        Dim sx As Single
        Dim sy As Single
        ' For example, an 800x400 bitmap (ratio 2.0) inside 1000x700 margins (ratio about 1.43) is
        ' width-limited. The scale factor is 1000/800 = 1.25.
        If bmDbl > printDbl Then
            '' Fill the print area horizontally.
            sx = CSng(CDbl(e.MarginBounds.Width) / CDbl(bm.Width))
            sy = sx
        Else
            '' Fill the print area vertically.
            sy = CSng(CDbl(e.MarginBounds.Height) / CDbl(bm.Height))
            sx = sy
        End If

        '' Scale the graphics object so it will
        '' draw the correct results.
        e.Graphics.ScaleTransform(sx, sy)

        '' Translate so we print the area inside the
        '' page margins.
        Dim wid As Single = bm.Width * sx
        Dim hgt As Single = bm.Height * sy
        ' Continuing the example, the drawn size is 1000x500. This gives X = MarginBounds.X and Y
        ' = MarginBounds.Y + (700 - 500)/2 = MarginBounds.Y + 100, which centres the image.
        Dim X As Single = e.MarginBounds.X + _
            (e.MarginBounds.Width - wid) / 2
        Dim Y As Single = e.MarginBounds.Y + _
            (e.MarginBounds.Height - hgt) / 2
        ' Append applies the offset after the scale, so X and Y stay in page units and are not
        ' multiplied by sx.
        e.Graphics.TranslateTransform(X, Y, _
            System.Drawing.Drawing2D.MatrixOrder.Append)
    End Sub

    Private Sub pdocForm_QueryPageSettings( _
    ByVal sender As Object, _
    ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) _
    Handles PrintDocument1.QueryPageSettings

        '' Landscape oriented, narrow margins.
        e.PageSettings.Landscape = True
        ' Margins are in hundredths of an inch, so each side gets 0.1 inch.
        e.PageSettings.Margins.Top = 10
        e.PageSettings.Margins.Bottom = 10
        e.PageSettings.Margins.Left = 10
        e.PageSettings.Margins.Right = 10

    End Sub

End Class
