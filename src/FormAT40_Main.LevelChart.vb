' Drives a level-measurement chart and a channel-selection chart on FormGrafico, and shows hover
' prompts for the password button. MISURA_LIVELLO walks a range of '#'-separated records in
' dCSS.testosplitA. For each record it loads CONFIGU and the dCSS.CELLE cells, sends it over USB,
' waits for the reply and plots the level read from BufferIn; when a reading overflows it restarts
' the whole range with more attenuation. It then derives a threshold line from the mean and
' colours each point against it. DISEGNA_GRAFICO_SELEZIONE reads the same CELLE cells to show
' which channels each cell covers, and both methods work through shared state in dCSS, VarGlobali
' and CONFIGU.
Imports System.Windows.Forms.DataVisualization.Charting
Imports Newtonsoft

Partial Friend Class FormAT40_Main
    Inherits System.Windows.Forms.Form


#Region " TESTI PULSANTI "


    ''' <summary>
    ''' Shows the password prompt in the current language in both footer boxes while the pointer is
    ''' over the button. Any language other than the four matched codes falls back to English, and
    ''' nothing changes while the button is hidden.
    ''' </summary>
    Private Sub ButtonPSW_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPSW.MouseEnter
        If ButtonPSW.Visible Then
            Me.Cursor = Cursors.Hand
            Me.ButtonPSW.FlatStyle = Windows.Forms.FlatStyle.Popup

            Select Case VarGlobali.language
                Case "ITA"
                    Me.TextBoxFOOT.Text = "INSERISCI PASSWORD"
                    Me.TextBoxRepeat.Text = "INSERISCI PASSWORD"
                Case "FRA"
                    Me.TextBoxFOOT.Text = "MOT DE PASSE"
                    Me.TextBoxRepeat.Text = "MOT DE PASSE"
                Case "SPA"
                    Me.TextBoxFOOT.Text = "Contraseña"
                    Me.TextBoxRepeat.Text = "Contraseña"
                Case "SUOMI"
                    Me.TextBoxFOOT.Text = "SALASANA"
                    Me.TextBoxRepeat.Text = "SALASANA"
                Case Else
                    Me.TextBoxFOOT.Text = "SET PASSWORD"
                    Me.TextBoxRepeat.Text = "SET PASSWORD"
            End Select

        End If

    End Sub

    ''' <summary>
    ''' Undoes the hover state without checking visibility, so leaving a hidden button still resets
    ''' the cursor and clears both boxes.
    ''' </summary>
    Private Sub ButtonPSW_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPSW.MouseLeave
        Me.Cursor = Cursors.Default
        Me.ButtonPSW.FlatStyle = Windows.Forms.FlatStyle.Flat
        Me.TextBoxFOOT.Text = ""
        Me.TextBoxRepeat.Text = ""
    End Sub

#End Region

#Region " FUNZIONI CHART "

    '███████████████████████████████████████████████████████████████████████████████████████████████
    'FUNZIONI CHART
    '███████████████████████████████████████████████████████████████████████████████████████████████
    '###############################################################################################
    Public Function MISURA_LIVELLO(ByVal NOME_CHARTAREA As String, ByVal CHART_INDEX As Byte, ByVal NOME_SERIE As String, ByVal startINDEX As UInt16, ByVal stopINDEX As UInt16, ByVal OFFSET As UInt16) As Boolean

        ' VERSIONE CHE ASSISTE INTERNAMENTE ALL'AUMENTO PROGRESSIVO DI ATTENUAZIONE
        FormGrafico.Chart1.ChartAreas.Add(NOME_CHARTAREA)
        ' Returns True once the points and threshold line are drawn. Returns False when a level
        ' stays above the table top after every allowed attenuation step, or when the threshold
        ' has to be clamped. Axes are set through CHART_INDEX while the series is bound by that
        ' area's name, so CHART_INDEX is expected to be the position of the area added just above.
        FormGrafico.Chart1.Series.Add(NOME_SERIE)
        FormGrafico.Chart1.ChartAreas(CHART_INDEX).AxisY.Minimum = 80
        FormGrafico.Chart1.ChartAreas(CHART_INDEX).AxisY.Maximum = 130
        FormGrafico.Chart1.ChartAreas(CHART_INDEX).AxisY.Interval = 5
        FormGrafico.Chart1.ChartAreas(CHART_INDEX).AxisX.MajorGrid.Enabled = False

        Dim max_attenuazioni As Byte

        ' VHF series use the 4-45 channel axis and allow three attenuation steps; any other series
        ' name uses 20-61 and allows two.
        If NOME_SERIE.Contains("VHF") Then
            FormGrafico.Chart1.ChartAreas(CHART_INDEX).AxisX.Minimum = 4
            FormGrafico.Chart1.ChartAreas(CHART_INDEX).AxisX.Maximum = 45
            max_attenuazioni = 3
        Else
            FormGrafico.Chart1.ChartAreas(CHART_INDEX).AxisX.Minimum = 20
            FormGrafico.Chart1.ChartAreas(CHART_INDEX).AxisX.Maximum = 61
            max_attenuazioni = 2
        End If

        FormGrafico.Chart1.ChartAreas(CHART_INDEX).AxisX.Interval = 1
        FormGrafico.Chart1.Series(NOME_SERIE).ChartArea = FormGrafico.Chart1.ChartAreas(CHART_INDEX).Name
        FormGrafico.Chart1.ChartAreas(CHART_INDEX).AxisY.MajorGrid.Enabled = False

        ' Hides this form for the whole measurement; this method does not show it again.
        Me.Visible = False
        If FormGrafico.Visible = False Then FormGrafico.Show()

        Dim ii, jj As UInt16
        Dim i As UInt16
        Dim k, cc As Byte

        ' k counts how many times the range has been restarted, and each restart adds another 10
        ' to ATTU1, ATTU2 and ATTU4.
        Dim FLAG_ATT_DEFAULT As Boolean = False
        k = 0

        ' The peak is reset here, including when the range is restarted.
GLoop:
        dCSS.LivelliMassimi(CHART_INDEX) = 0

        ' ii is 1-based against MisureGrafico (index ii - 1), so startINDEX must be at least 1.
        For ii = startINDEX To stopINDEX

            ' Fields 0-17 are configuration values and fields 18-27 hold one start@stop@atten
            ' triple per cell, so each record needs at least 28 fields.
            dCSS.testosplitB = dCSS.testosplitA(ii).Split(New Char() {"#"c})

            CONFIGU.CFG = dCSS.testosplitB(0)
            CONFIGU.SUPPLY24 = dCSS.testosplitB(1)
            CONFIGU.TA1 = dCSS.testosplitB(2)
            CONFIGU.TA2 = dCSS.testosplitB(3)
            CONFIGU.TA3 = dCSS.testosplitB(4)
            CONFIGU.TA4 = dCSS.testosplitB(5)
            CONFIGU.TAB1 = dCSS.testosplitB(6)
            CONFIGU.TAB3 = dCSS.testosplitB(7)

            ' Example: with k = 2 and field 8 equal to 5, ATTU1 receives 25.
            If FLAG_ATT_DEFAULT = True Then
                'SEVERIA N+1 quando sono al box successivo
                CONFIGU.ATTU1 = dCSS.testosplitB(8) + k * 10
                CONFIGU.ATTU2 = dCSS.testosplitB(9) + k * 10
                CONFIGU.ATTU4 = dCSS.testosplitB(11) + k * 10
            Else
                CONFIGU.ATTU1 = dCSS.testosplitB(8)
                CONFIGU.ATTU2 = dCSS.testosplitB(9)
                CONFIGU.ATTU4 = dCSS.testosplitB(11)
            End If


            CONFIGU.ATTU3 = dCSS.testosplitB(10)
            CONFIGU.ATTB1 = dCSS.testosplitB(12)
            CONFIGU.ATTB3 = dCSS.testosplitB(13)

            CONFIGU.ATTINTERST = dCSS.testosplitB(14)
            CONFIGU.ATTSAT = dCSS.testosplitB(15)
            CONFIGU.SUPPSAT = dCSS.testosplitB(16)
            CONFIGU.CFGSAT = dCSS.testosplitB(17)

            For VarGlobali.k = 0 To 9

                ' For the two listed products, cells 6-9 take 14 as their unused marker and cells
                ' 0-5 take 62. For any other product, VOFF keeps whatever value it already had.
                If My.Settings.PRODOTTO = "ATV40SAW" Or My.Settings.PRODOTTO = "ATV450SAW" Then
                    If VarGlobali.k > 5 Then
                        VarGlobali.VOFF = 14
                    Else
                        VarGlobali.VOFF = 62
                    End If
                End If

                dCSS.testosplitC = dCSS.testosplitB(18 + VarGlobali.k).Split(New Char() {"@"c})

                ' A zero start marks the cell unused and stores the VOFF marker instead. nCella
                ' ends as the last cell with a nonzero start, and that cell's channel data is what
                ' this record is plotted with.
                If dCSS.testosplitC(0) <> 0 Then
                    dCSS.CELLE(VarGlobali.k).StartCH = dCSS.testosplitC(0)
                    dCSS.MisureGrafico(ii - 1).nCella = VarGlobali.k
                Else
                    dCSS.CELLE(VarGlobali.k).StartCH = VarGlobali.VOFF
                End If

                If dCSS.testosplitC(1) <> 0 Then
                    dCSS.CELLE(VarGlobali.k).StopCH = dCSS.testosplitC(1)
                Else
                    ' The StopCH written to MisureGrafico here is overwritten below from the
                    ' chosen cell.
                    dCSS.CELLE(VarGlobali.k).StopCH = VarGlobali.VOFF
                    dCSS.MisureGrafico(ii - 1).StopCH = VarGlobali.VOFF
                End If
                dCSS.CELLE(VarGlobali.k).Atten = dCSS.testosplitC(2)

            Next
            ScriviGrafica()

            Imposta_toWrite()

            ' This method never clears Semaforo_Passthrough; each wait loop pumps UI messages and
            ' ends only when other code resets the flag after the exchange.
            VarGlobali.Semaforo_Passthrough = True
            Write_to_USB()
            While VarGlobali.Semaforo_Passthrough
                Application.DoEvents()
            End While

            VarGlobali.toWrite(0) = 0 'ATTENDO RX E DISABILITO LA TX
            VarGlobali.toWrite(1) = &H6A

            VarGlobali.Semaforo_Passthrough = True
            ' The second exchange reuses toWrite as filled by Imposta_toWrite, with only its first
            ' two bytes replaced, after a 600 ms pause.
            System.Threading.Thread.Sleep(600)
            Write_to_USB()
            While VarGlobali.Semaforo_Passthrough
                Application.DoEvents()
            End While

            'COSTRUISCO GRAFICO IN MODALITA' VALORE CENTRO BANDA PER VALORE CENTRO BANDA ###################
            dCSS.MisureGrafico(ii - 1).StartCH = dCSS.CELLE(dCSS.MisureGrafico(ii - 1).nCella).StartCH
            dCSS.MisureGrafico(ii - 1).StopCH = dCSS.CELLE(dCSS.MisureGrafico(ii - 1).nCella).StopCH
            dCSS.MisureGrafico(ii - 1).Atten = dCSS.CELLE(dCSS.MisureGrafico(ii - 1).nCella).Atten

            dCSS.MisureGrafico(ii - 1).AttenU = CONFIGU.ATTU1

            ' The reply level is a 16-bit little-endian value in BufferIn bytes 11 (low) and 12
            ' (high); for example, 0x2C and 0x01 give 44 + 256 = 300.
            dCSS.MisureGrafico(ii - 1).Livello = BufferIn(11) + BufferIn(12) * 256

            ' LEVEL FOR A REFERENCE GENERATOR
            Dim LIVELLO_RIF_MIN, LIVELLO_RIF_MAX As UInt16

            '071 077 086 096 108 124 139 149 155 167 177 189 201 214 223 248 263 279 291 297 310 325 341 353 372 384 397 412 428 443 459 468 480 493 505

            Dim LIVELLI_SAW_IN_USE(35) As UInt16

            ' Both tables hold 35 ascending thresholds, and their entries 0 and 34 become the
            ' accepted level range.
            Dim LIVELLI_SAW_407 As UInt16() = {71, 77, 86, 96, 108, 124, 139, 149, 155, 167, 177, _
                                               189, 201, 214, 223, 248, 263, 279, 291, 297, 310, 325, _
                                               341, 353, 372, 384, 397, 412, 428, 443, 459, 468, 480, 493, 505}

            Dim CORREZIONI_ATT_407 As UInt16() = {71, 71, 71, 71, 71, 71, 84, 91, 100, 108, 117, 129, _
                                                  142, 157, 172, 185, 193, 203, 221, 230, 240, 255, 270, 280, _
                                                  297, 316, 325, 334, 354, 371, 385, 393, 406, 423, 440}

            ' The first product code uses the first table; every other product uses the second.
            If My.Settings.PRODOTTO = "ATV40SAW" Then
                LIVELLI_SAW_IN_USE = LIVELLI_SAW_407
            Else
                LIVELLI_SAW_IN_USE = CORREZIONI_ATT_407
            End If

            LIVELLO_RIF_MIN = LIVELLI_SAW_IN_USE(0)
            LIVELLO_RIF_MAX = LIVELLI_SAW_IN_USE(34)

            ' An overflow clears the plotted points and restarts the whole range from GLoop with
            ' one more attenuation step. Once k reaches max_attenuazioni, the chart is closed and
            ' False is returned, so for VHF the fourth overflow fails.
            If dCSS.MisureGrafico(ii - 1).Livello > LIVELLO_RIF_MAX Then
                If k >= max_attenuazioni Then
                    MsgBox(TestoLingua.T_LEVELTOOHIGH)
                    FormGrafico.Chart1.Series(NOME_SERIE).Points.Clear()
                    FormGrafico.Close()
                    Return False
                Else
                    FLAG_ATT_DEFAULT = True
                    k = k + 1
                    FormGrafico.Chart1.Series(NOME_SERIE).Points.Clear()
                    GoTo GLoop
                End If
            End If

            'CORREZIONE DEL VALORE CON ATT=0
            If dCSS.MisureGrafico(ii - 1).Atten = 0 Then
                ' Only readings from cells with zero attenuation are converted. A level below the
                ' table floor becomes 85; otherwise it becomes 90 plus the count of thresholds not
                ' above it. With the first table, a raw 150 passes 71 through 149 (eight entries)
                ' and stops at 155, giving 98.
                If dCSS.MisureGrafico(ii - 1).Livello < LIVELLO_RIF_MIN Then
                    dCSS.MisureGrafico(ii - 1).Livello = 85
                ElseIf dCSS.MisureGrafico(ii - 1).Livello > LIVELLO_RIF_MAX Then
                    dCSS.MisureGrafico(ii - 1).Livello = 130
                Else
                    i = 0
                    For Each LivelloI As UInt16 In LIVELLI_SAW_IN_USE
                        If dCSS.MisureGrafico(ii - 1).Livello < LivelloI Then
                            dCSS.MisureGrafico(ii - 1).Livello = 90 + i
                            Exit For
                        Else
                            i = i + 1
                        End If
                    Next
                End If

            End If

            ' Peak for the current pass, reset at GLoop; it later caps the threshold.
            If dCSS.MisureGrafico(ii - 1).Livello > dCSS.LivelliMassimi(CHART_INDEX) Then dCSS.LivelliMassimi(CHART_INDEX) = dCSS.MisureGrafico(ii - 1).Livello

            FormGrafico.Chart1.Series(NOME_SERIE).Points.AddXY(dCSS.MisureGrafico(ii - 1).StartCH, dCSS.MisureGrafico(ii - 1).Livello)
            ' The point index ii - 1 - OFFSET assumes OFFSET equals startINDEX - 1, so the first
            ' record maps to point 0 of the empty series.
            FormGrafico.Chart1.Series(NOME_SERIE).Points(ii - 1 - OFFSET).Label = dCSS.MisureGrafico(ii - 1).Livello.ToString

            FormGrafico.Chart1.Series(NOME_SERIE).Points(ii - 1 - OFFSET).Color = Color.Blue

        Next

        dCSS.LivelliMedi(CHART_INDEX) = 0

        For jj = startINDEX To stopINDEX
            dCSS.LivelliMedi(CHART_INDEX) += dCSS.MisureGrafico(jj - 1).Livello
        Next

        ' Mean of the plotted levels over the range, rounded to whole units.
        dCSS.LivelliMedi(CHART_INDEX) = Math.Round(Math.Round(dCSS.LivelliMedi(CHART_INDEX) / (stopINDEX - startINDEX + 1), 0))

        Dim UPPER As UInt16 = 0
        Dim LOWER As UInt16 = 0

        For jj = startINDEX To stopINDEX
            If dCSS.MisureGrafico(jj - 1).Livello >= dCSS.LivelliMedi(CHART_INDEX) Then
                UPPER += 1
            Else
                LOWER += 1
            End If
        Next

        ' Fewer than 18 points at or above the mean raises the threshold by 6 with narrow margins;
        ' otherwise the threshold drops by 4 with wider margins. For example, a mean of 100 with
        ' 20 points at or above it gives 96.
        If UPPER < 18 Then
            dCSS.LivelliMedi(CHART_INDEX) += 6

            dCSS.Margine_dxsx(CHART_INDEX) = 2
            dCSS.Margine_chbassodx(CHART_INDEX) = 4

            ' A threshold above the peak is clamped to the peak, and the method returns False
            ' before the line is drawn or any point is recoloured.
            If dCSS.LivelliMedi(CHART_INDEX) > dCSS.LivelliMassimi(CHART_INDEX) Then
                dCSS.LivelliMedi(CHART_INDEX) = dCSS.LivelliMassimi(CHART_INDEX)
                Return False
            End If
        Else
            dCSS.LivelliMedi(CHART_INDEX) -= 4

            dCSS.Margine_dxsx(CHART_INDEX) = 4
            dCSS.Margine_chbassodx(CHART_INDEX) = 8

            ' Likewise, a threshold under 85 is clamped to 85 and the method returns False without
            ' drawing the line.
            If dCSS.LivelliMedi(CHART_INDEX) < 85 Then
                dCSS.LivelliMedi(CHART_INDEX) = 85
                Return False
            End If

        End If

        'COSTRUISCO LA LINEA LIVELLO MEDIO
        Dim LivelloMedio As New StripLine

        ' With no Interval set, the strip line appears once, at the threshold height on the Y
        ' axis.
        LivelloMedio.IntervalOffset = dCSS.LivelliMedi(CHART_INDEX)
        LivelloMedio.BorderColor = Drawing.Color.Green
        LivelloMedio.BorderWidth = 3
        FormGrafico.Chart1.ChartAreas(CHART_INDEX).AxisY.StripLines.Add(LivelloMedio)

        For jj = startINDEX To stopINDEX
            ' Points at or above the threshold stay blue, those up to 3 below turn yellow, and
            ' lower ones turn red; with a threshold of 96, a 94 is yellow and a 92 is red.
            If dCSS.MisureGrafico(jj - 1).Livello >= dCSS.LivelliMedi(CHART_INDEX) Then
                FormGrafico.Chart1.Series(NOME_SERIE).Points(jj - 1 - OFFSET).Color = Color.Blue
            Else
                If dCSS.MisureGrafico(jj - 1).Livello >= dCSS.LivelliMedi(CHART_INDEX) - 3 Then
                    FormGrafico.Chart1.Series(NOME_SERIE).Points(jj - 1 - OFFSET).Color = Color.Yellow

                Else
                    FormGrafico.Chart1.Series(NOME_SERIE).Points(jj - 1 - OFFSET).Color = Color.Red
                End If

            End If

        Next


        Return True

    End Function

    '###############################################################################################
    Public Sub DISEGNA_GRAFICO_SELEZIONE(ByVal NOME_CHARTAREA As String, ByVal CHART_INDEX As Byte, ByVal NOME_SERIE As String)

        ' Draws each cell's channel span as labelled points at height 115, and every channel from
        ' 21 to 61 that no cell claims as a grey point at 85. It uses the CELLE data filled by
        ' MISURA_LIVELLO. distintiBox has 41 slots, one per channel 21-61 at index channel - 21,
        ' so cell channels must lie in that range.
        Dim distintiBox As Boolean() = New Boolean(40) {}
        Dim colori As Color()
        Dim i, jj, kk As UInt16

        Dim max As UInt16 = 0

        FormGrafico.Chart1.ChartAreas.Add(NOME_CHARTAREA)

        FormGrafico.Chart1.Series.Add(NOME_SERIE)
        FormGrafico.Chart1.Series(NOME_SERIE).Color = Color.DarkCyan

        FormGrafico.Chart1.ChartAreas(CHART_INDEX).AxisY.Minimum = 80
        FormGrafico.Chart1.ChartAreas(CHART_INDEX).AxisY.Maximum = 130
        FormGrafico.Chart1.ChartAreas(CHART_INDEX).AxisY.Interval = 5

        FormGrafico.Chart1.ChartAreas(CHART_INDEX).AxisX.MajorGrid.Enabled = False

        FormGrafico.Chart1.ChartAreas(CHART_INDEX).AxisX.Minimum = 20
        FormGrafico.Chart1.ChartAreas(CHART_INDEX).AxisX.Maximum = 61
        FormGrafico.Chart1.ChartAreas(CHART_INDEX).AxisX.Interval = 1

        FormGrafico.Chart1.Series(NOME_SERIE).ChartArea = FormGrafico.Chart1.ChartAreas(CHART_INDEX).Name
        FormGrafico.Chart1.ChartAreas(CHART_INDEX).AxisY.MajorGrid.Enabled = False

        For i = 0 To distintiBox.Length - 1
            distintiBox(i) = False
        Next

        ' For the two listed products only cells 0-5 are examined, which are the cells
        ' MISURA_LIVELLO marks with 62; other products check all ten cells against 62.
        VarGlobali.VOFF = 62

        If My.Settings.PRODOTTO = "ATV40SAW" Or My.Settings.PRODOTTO = "ATV450SAW" Then
            max = 5
        Else
            max = 9
        End If


        Dim kBuffer As Integer

        kk = 0
        ' One colour per cell index, matching the at most ten cells examined.
        colori = {Color.FromArgb(0, 0, 255), Color.FromArgb(0, 150, 255), _
                  Color.FromArgb(0, 255, 255), Color.FromArgb(150, 0, 255), _
                  Color.FromArgb(255, 0, 255), Color.FromArgb(0, 0, 150), _
                  Color.FromArgb(0, 150, 150), Color.FromArgb(0, 255, 150), _
                  Color.FromArgb(150, 0, 150), Color.FromArgb(150, 150, 150)}

        For jj = 0 To max

            kBuffer = jj * 10

            If dCSS.CELLE(jj).StartCH <> VarGlobali.VOFF Then
                ' kk mirrors the number of points added so far, so Points(kk) is the point just
                ' added. Cell 0 is labelled F1.
                FormGrafico.Chart1.Series(NOME_SERIE).Points.AddXY(dCSS.CELLE(jj).StartCH, 115)
                FormGrafico.Chart1.Series(NOME_SERIE).Points(kk).Label = "F" & jj + 1

                FormGrafico.Chart1.Series(NOME_SERIE).Points(kk).Color = colori(jj)

                distintiBox(dCSS.CELLE(jj).StartCH - 21) = True

                kk = kk + 1

                If dCSS.CELLE(jj).StopCH <> VarGlobali.VOFF Then
                    ' Fills the channels after the start up to StopCH; for example, start 30 and
                    ' stop 32 adds 31 and 32 and, together with the start, marks slots 9 to 11. A
                    ' cell whose stop holds the marker shows only its start channel.
                    For i = 1 To dCSS.CELLE(jj).StopCH - dCSS.CELLE(jj).StartCH
                        FormGrafico.Chart1.Series(NOME_SERIE).Points.AddXY(dCSS.CELLE(jj).StartCH + i, 115)

                        FormGrafico.Chart1.Series(NOME_SERIE).Points(kk).Label = "F" & jj + 1

                        FormGrafico.Chart1.Series(NOME_SERIE).Points(kk).Color = colori(jj)

                        distintiBox(dCSS.CELLE(jj).StartCH + i - 21) = True

                        kk = kk + 1
                    Next
                End If
            End If
        Next

        'LIVELLO BOX INUTILIZZATI
        For jj = 21 To 61
            ' Channel 20 lies on the axis but is never plotted, since this loop starts at 21.
            If distintiBox(jj - 21) = False Then
                FormGrafico.Chart1.Series(NOME_SERIE).Points.AddXY(jj, 85)
                FormGrafico.Chart1.Series(NOME_SERIE).Points(kk).Color = Color.Gray
                kk = kk + 1
            End If
        Next


    End Sub

    '###############################################################################################
    Public Sub GRAFICO_SELEZIONE(ByVal nomeChart As String, ByVal indiceChart As Byte, ByVal nomeSerie As String, ByVal ValoreMedio As UInt16, ByVal nCelleSel As Byte)

    End Sub


#End Region

End Class
