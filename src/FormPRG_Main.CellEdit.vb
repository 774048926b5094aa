' Keeps the channel grid of the main form in step with the configuration structure, and reads that
' configuration from the USB device. Cell edits are checked column by column: out-of-range
' frequencies are clamped or restored from CFG_GLOBAL.CSS, and output changes recolour rows and
' redraw the icons. Choosing a split point in ComboBoxUBtap1 reassigns all 32 rows to output 0 or
' output 2 and renumbers them within each output. CHECK_OVERLAP copies the grid back into the
' structure, sorts each output's entries and marks rows whose bands overlap a neighbour. The
' shared flag loaded gates the edit handlers and is cleared while CHECK_OVERLAP writes into the
' grid.
Imports Newtonsoft.Json

Partial Public Class FormPRG_Main
    Inherits System.Windows.Forms.Form

#Region "GLOBAL VARIABLES"
    ' GRAPHICS GLOBAL CONSTANTS

    ' GRAPHICS GLOBAL VARIABLES

    ' LISTA OGGETTI ALLARMI 

    ' GLOBAL Configuration
#End Region

#Region "GLOBAL ROUTINE"
    ''' <summary>
    ''' Evento scatenato al variare di una cella. 
    ''' Effettua alcuni controlli sulla validità dei dati forniti.
    ''' </summary>
    ''' <remarks>Questa routine viene lanciata dal sorgente del FormGRAPH</remarks>
    Public Sub EVENTO_CELLA_MODIFICATA()
        ' Any exception in the handler is swallowed, so a bad edit leaves the grid as it is and
        ' shows no message.
        Try
            ' Edits are ignored until loaded is True, which also keeps the grid writes done by
            ' CHECK_OVERLAP from being handled as user edits.
            If loaded = True Then
                ' TIPO LIMITE ASSOLUTO OUTPUT
                Dim out_ass As Byte

                ' VARIABILE DI VARIAZIONE PER I LIMITI ASSOLUTI
                Dim ub_incr As UInt32

                ' Column 0 holds a 1-based channel number, so CFG_GLOBAL.CSS is indexed with that
                ' value minus 1 whenever a stored value must be restored.
                Select Case Me.DataGridViewDCSS.CurrentCell.ColumnIndex
                    ' COLONNA 1 TIPO BANDA -  USB LSB
                    Case 1
                        ' Ricava la tipologia di ALLARME
                        If Me.DataGridViewDCSS.CurrentRow.Cells(1).Value = "VL" Then
                            ' Cell 1 text maps to an output code: VL gives 0, VH gives 1, HL gives
                            ' 2 and HH gives 3. Any other text gives NO_INPUT, which is handled
                            ' like the low codes.
                            out_ass = 0
                        ElseIf Me.DataGridViewDCSS.CurrentRow.Cells(1).Value = "HL" Then
                            out_ass = 2
                        ElseIf Me.DataGridViewDCSS.CurrentRow.Cells(1).Value = "VH" Then
                            out_ass = 1
                        ElseIf Me.DataGridViewDCSS.CurrentRow.Cells(1).Value = "HH" Then
                            out_ass = 3
                        Else
                            out_ass = NO_INPUT
                        End If


                        ' LIMITE ASSOLUTO SE OUTPUT VIGILANZA BASSO-BASSO ALTO
                        If out_ass = 0 Or out_ass = 2 Or out_ass = NO_INPUT Then

                            ' Low codes allow 10700 to 11700 in column 2 and high codes allow
                            ' 11701 to 12750. A value outside the range for the chosen type is
                            ' moved to that range's lower bound; for example, switching to HH with
                            ' 11000 in column 2 sets it to 11701.
                            If Me.DataGridViewDCSS.CurrentRow.Cells(2).Value > 11700 Or _
                               Me.DataGridViewDCSS.CurrentRow.Cells(2).Value < 10700 Then
                                Me.DataGridViewDCSS.CurrentRow.Cells(2).Value = 10700
                            End If
                        Else
                            ub_incr = 10600
                            If Me.DataGridViewDCSS.CurrentRow.Cells(2).Value < 11701 Or _
                               Me.DataGridViewDCSS.CurrentRow.Cells(2).Value > 12750 Then
                                Me.DataGridViewDCSS.CurrentRow.Cells(2).Value = 11701
                            End If
                        End If
                        '  COLONNA 2 FREQ CENTRALE
                    Case 2
                        Try
                            ' Convert.ToInt32 throws on text or on empty cells, and a negative
                            ' result overflows the UInt32, so both cases land in the Catch below.
                            Dim freqin As UInt32 = Convert.ToInt32(Me.DataGridViewDCSS.CurrentRow.Cells(2).Value)


                            ' Ricava la tipologia di ALLARME
                            If Me.DataGridViewDCSS.CurrentRow.Cells(1).Value = "VL" Then
                                out_ass = 0
                            ElseIf Me.DataGridViewDCSS.CurrentRow.Cells(1).Value = "HL" Then
                                out_ass = 2
                            ElseIf Me.DataGridViewDCSS.CurrentRow.Cells(1).Value = "VH" Then
                                out_ass = 1
                            ElseIf Me.DataGridViewDCSS.CurrentRow.Cells(1).Value = "HH" Then
                                out_ass = 3
                            Else
                                out_ass = NO_INPUT
                            End If


                            ' LIMITE ASSOLUTO SE OUTPUT VIGILANZA BASSO
                            If out_ass = 0 Or out_ass = 2 Or out_ass = NO_INPUT Then
                                ' ub_incr is the offset added to the stored freqin divided by 1000
                                ' when the cell has to be rebuilt: 9750 for low codes and 10600
                                ' for high codes.
                                ub_incr = 9750
                                If freqin > 11700 Or freqin < 10700 Then
                                    Me.DataGridViewDCSS.CurrentRow.Cells(2).Value = 10700
                                End If
                            Else
                                ' LIMITE ASSOLUTO SE OUTPUT ALTO
                                ub_incr = 10600
                                If freqin < 11701 Or _
                                   freqin > 12750 Then
                                    Me.DataGridViewDCSS.CurrentRow.Cells(2).Value = 11701
                                End If
                            End If

                            ' se supera limiti assoluti riporto al default
                            If freqin < 10700 Or _
                               freqin > 12750 Then
                                ' This test uses the value typed, not the clamped one, so anything
                                ' outside the overall 10700 to 12750 span overrides the clamp
                                ' above. With VL and 13000 typed, the cell is first set to 10700
                                ' and then to the stored freqin / 1000 + 9750.
                                Me.DataGridViewDCSS.CurrentRow.Cells(2).Value = Me.CFG_GLOBAL.CSS(CInt(Me.DataGridViewDCSS.CurrentRow.Cells(0).Value - 1)).freqin / 1000 + ub_incr
                            End If
                        Catch ex As Exception
                            ' A value that cannot be converted is replaced with the stored freqin
                            ' / 1000 plus whatever ub_incr holds when the exception occurs.
                            Me.DataGridViewDCSS.CurrentRow.Cells(2).Value = Me.CFG_GLOBAL.CSS(CInt(Me.DataGridViewDCSS.CurrentRow.Cells(0).Value - 1)).freqin / 1000 + ub_incr
                        End Try

                    Case 3
                        Try
                            Dim y As UInt32 = Convert.ToInt32(Me.DataGridViewDCSS.CurrentRow.Cells(3).Value)
                            ' Column 3 accepts 965 to 2135. Anything outside that range, or any
                            ' value that fails conversion, is restored from the stored ub divided
                            ' by 1000.
                            If y < 965 Or y > 2135 Then
                                Me.DataGridViewDCSS.CurrentRow.Cells(3).Value = Me.CFG_GLOBAL.CSS(CInt(Me.DataGridViewDCSS.CurrentRow.Cells(0).Value - 1)).ub / 1000
                            End If


                            ' Only a valid or restored column 3 value reaches the overlap check,
                            ' which re-reads the whole grid into the structure.
                            CHECK_OVERLAP()
                        Catch ex As Exception
                            Me.DataGridViewDCSS.CurrentRow.Cells(3).Value = Me.CFG_GLOBAL.CSS(CInt(Me.DataGridViewDCSS.CurrentRow.Cells(0).Value - 1)).ub / 1000
                        End Try
                    Case 8
                        ' Column 8 value 1 selects output 0 and any other value selects output 2,
                        ' and the change goes straight into out_ass. Rows already painted
                        ' COLORE_OFF keep that colour, so a disabled row stays marked.
                        If Me.DataGridViewDCSS.CurrentRow.Cells(8).Value = 1 Then
                            Me.CFG_GLOBAL.CSS(CInt(Me.DataGridViewDCSS.CurrentRow.Cells(0).Value - 1)).out_ass = 0
                            ' colora la riga DAC0
                            If Me.DataGridViewDCSS.CurrentRow.DefaultCellStyle.BackColor <> Me.COLORE_OFF Then
                                Me.DataGridViewDCSS.CurrentRow.DefaultCellStyle.BackColor = COLORE_DAC0
                            End If
                        Else
                            Me.CFG_GLOBAL.CSS(CInt(Me.DataGridViewDCSS.CurrentRow.Cells(0).Value - 1)).out_ass = 2
                            ' colora la riga DAC2
                            If Me.DataGridViewDCSS.CurrentRow.DefaultCellStyle.BackColor <> Me.COLORE_OFF Then
                                Me.DataGridViewDCSS.CurrentRow.DefaultCellStyle.BackColor = COLORE_DAC2
                            End If
                        End If
                        ' ridisegna gli iconCSS
                        Disegna_UBs()
                    Case 7

                        ' Column 4 text, with its first two characters removed, must parse as a
                        ' number. Above 7, the signalling choices EN50494 and EN50494+EN50607 are
                        ' replaced by EN50607, so a position of 9 cannot keep EN50494. A parse
                        ' failure ends in the outer Catch.
                        If ((CDbl(Me.DataGridViewDCSS.CurrentRow.Cells(4).Value.ToString.Remove(0, 2)) > 7) And _
                            ((Me.DataGridViewDCSS.CurrentRow.Cells(7).Value = "EN50494") Or (Me.DataGridViewDCSS.CurrentRow.Cells(7).Value = "EN50494+EN50607"))) Then
                            Me.DataGridViewDCSS.CurrentRow.Cells(7).Value = "EN50607"
                        End If
                End Select
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' The selected index N is the split point: rows 0 to N-1 go to output 0 and rows N to 31 go to
    ''' output 2. Each group is numbered from 0 in column 4 and in indice_ass.
    ''' </summary>
    Private Sub ComboBoxUBtap1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxUBtap1.SelectedIndexChanged
        If loaded = True Then
            Try
                ' Columns 8, 4 and 7 are combo columns whose item lists supply the values written
                ' into each row. Column 4 needs at least as many items as the larger group.
                Dim tipo_ub_DAC0 As DataGridViewComboBoxColumn = CType(Me.DataGridViewDCSS.Columns(8), DataGridViewComboBoxColumn)
                Dim tipo_apb_DAC0 As DataGridViewComboBoxColumn = CType(Me.DataGridViewDCSS.Columns(4), DataGridViewComboBoxColumn)
                Dim tipo_ub_segn As DataGridViewComboBoxColumn = CType(Me.DataGridViewDCSS.Columns(7), DataGridViewComboBoxColumn)
                Dim iComboBoxCSS As Byte

                ' With N equal to 0 the output 0 group is empty, and all 32 rows fall through to
                ' output 2.
                If Me.ComboBoxUBtap1.SelectedIndex <> 0 Then
                    For iComboBoxCSS = 0 To Me.ComboBoxUBtap1.SelectedIndex - 1
                        Me.CFG_GLOBAL.CSS(iComboBoxCSS).out_ass = 0 ' DAC0
                        Me.DataGridViewDCSS.Rows(iComboBoxCSS).Cells(8).Value = tipo_ub_DAC0.Items(0)
                        Me.CFG_GLOBAL.CSS(iComboBoxCSS).indice_ass = iComboBoxCSS
                        Me.DataGridViewDCSS.Rows(iComboBoxCSS).Cells(4).Value = tipo_apb_DAC0.Items(iComboBoxCSS)                 ' selezionato APB0...7
                        ' The mode in ComboBoxModalita decides which checkbox enables a row:
                        ' INDEX_ENABLE in mode 0 and column 9 otherwise. Enabled rows get the
                        ' output colour and the others get COLORE_OFF.
                        If Me.ComboBoxModalita.SelectedIndex = 0 Then
                            If Me.DataGridViewDCSS.Rows(iComboBoxCSS).Cells(INDEX_ENABLE).Value = True Then
                                Me.DataGridViewDCSS.Rows(iComboBoxCSS).DefaultCellStyle.BackColor = COLORE_DAC0
                            Else
                                Me.DataGridViewDCSS.Rows(iComboBoxCSS).DefaultCellStyle.BackColor = COLORE_OFF
                            End If
                        Else
                            If Me.DataGridViewDCSS.Rows(iComboBoxCSS).Cells(9).Value = True Then
                                Me.DataGridViewDCSS.Rows(iComboBoxCSS).DefaultCellStyle.BackColor = COLORE_DAC0
                            Else
                                Me.DataGridViewDCSS.Rows(iComboBoxCSS).DefaultCellStyle.BackColor = COLORE_OFF
                            End If

                        End If
                    Next
                    ' UB0.....7
                    For iComboBoxCSS = 0 To Me.ComboBoxUBtap1.SelectedIndex - 1
                        ' UB0......7 (segnalazione attivata solo anche su secondo BLOCCO)
                        If iComboBoxCSS > 7 Then
                            ' Within each group the first eight positions are forced to signalling
                            ' item 2. Later positions holding item 0 or item 2 are moved to item
                            ' 1, and other values are left alone. With N = 10, rows 0 to 7 and 10
                            ' to 17 get item 2, while rows 8, 9 and 18 to 31 are downgraded.
                            If Me.DataGridViewDCSS.Rows(iComboBoxCSS).Cells(7).Value = tipo_ub_segn.Items(0) Or _
                            Me.DataGridViewDCSS.Rows(iComboBoxCSS).Cells(7).Value = tipo_ub_segn.Items(2) Then
                                Me.DataGridViewDCSS.Rows(iComboBoxCSS).Cells(7).Value = tipo_ub_segn.Items(1)
                            End If
                        Else
                            ' UB0......7 (segnalazione attivata)
                            Me.DataGridViewDCSS.Rows(iComboBoxCSS).Cells(7).Value = tipo_ub_segn.Items(2)
                        End If
                    Next
                End If

                ' DAC2.....
                For iComboBoxCSS = Me.ComboBoxUBtap1.SelectedIndex To 31
                    Me.CFG_GLOBAL.CSS(iComboBoxCSS).out_ass = 2
                    Me.DataGridViewDCSS.Rows(iComboBoxCSS).Cells(8).Value = tipo_ub_DAC0.Items(1)
                    ' Positions restart at 0 for output 2, so row N gets indice_ass 0 and column 4
                    ' item 0.
                    Me.CFG_GLOBAL.CSS(iComboBoxCSS).indice_ass = iComboBoxCSS - Me.ComboBoxUBtap1.SelectedIndex
                    Me.DataGridViewDCSS.Rows(iComboBoxCSS).Cells(4).Value = tipo_apb_DAC0.Items(iComboBoxCSS - Me.ComboBoxUBtap1.SelectedIndex)
                    If Me.ComboBoxModalita.SelectedIndex = 0 Then
                        If Me.DataGridViewDCSS.Rows(iComboBoxCSS).Cells(INDEX_ENABLE).Value = True Then
                            Me.DataGridViewDCSS.Rows(iComboBoxCSS).DefaultCellStyle.BackColor = COLORE_DAC2
                        Else
                            Me.DataGridViewDCSS.Rows(iComboBoxCSS).DefaultCellStyle.BackColor = COLORE_OFF
                        End If
                    Else
                        If Me.DataGridViewDCSS.Rows(iComboBoxCSS).Cells(9).Value = True Then
                            Me.DataGridViewDCSS.Rows(iComboBoxCSS).DefaultCellStyle.BackColor = COLORE_DAC2
                        Else
                            Me.DataGridViewDCSS.Rows(iComboBoxCSS).DefaultCellStyle.BackColor = COLORE_OFF
                        End If
                    End If
                Next
                ' UB8......31
                For iComboBoxCSS = Me.ComboBoxUBtap1.SelectedIndex To 31
                    ' The position inside the output 2 group, not the row number, decides whether
                    ' the signalling is downgraded.
                    If iComboBoxCSS - Me.ComboBoxUBtap1.SelectedIndex > 7 Then
                        If Me.DataGridViewDCSS.Rows(iComboBoxCSS).Cells(7).Value = tipo_ub_segn.Items(0) Or _
                        Me.DataGridViewDCSS.Rows(iComboBoxCSS).Cells(7).Value = tipo_ub_segn.Items(2) Then
                            Me.DataGridViewDCSS.Rows(iComboBoxCSS).Cells(7).Value = tipo_ub_segn.Items(1)
                        End If
                    Else
                        ' UB0......7 (segnalazione attivata)
                        Me.DataGridViewDCSS.Rows(iComboBoxCSS).Cells(7).Value = tipo_ub_segn.Items(2)
                    End If
                Next
                ' ridisegna gli icone stile CSS
                Disegna_UBs()
                ' Icons are redrawn before the overlap check, which then rebuilds the structure
                ' from the grid just written.
                CHECK_OVERLAP()

            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Marks each grid row whose band overlaps a neighbouring band, in sorted order, on the same
    ''' output, after syncing the structure from the grid.
    ''' </summary>
    Public Sub CHECK_OVERLAP()
        Try
            Dim ub_sum, ubold As Integer
            Dim iunita_mis As Byte
            ' The bound 32 gives 33 flags, indices 0 to 32, addressed by each entry's id.
            Dim overlap_fail(32) As Boolean

            For iunita_mis = 0 To overlap_fail.Length - 1
                overlap_fail(iunita_mis) = False
            Next

            ' The grid is copied into CFG_GLOBAL first, so the check works on what the user
            ' currently sees.
            FROM_GRAPHICS_TO_STRUCT()
            UB_List.Clear()                 ' CLEAR lista oggetti ALLARME
            UB_List_OUT1.Clear()            ' CLEAR lista oggetti ALLARME
            UB_List_OUT2.Clear()            ' CLEAR lista oggetti ALLARME

            ' Controlliamo le UB in uscita - Primo blocco
            ' --------------------------------------------
            Dim banda_ub1, banda_ub2 As Byte
            banda_ub1 = 0
            banda_ub2 = 0
            ' loaded stays False while the icons are written, so the edit handlers ignore these
            ' grid changes. Both the normal path and the Catch set it back to True.
            loaded = False
            For iunita_mis = 0 To Me.CFG_GLOBAL.CSS.Length - 1
                ' Entries with out_ass 0 form the first output, and every other value, including
                ' 2, goes to the second.
                If Me.CFG_GLOBAL.CSS(iunita_mis).out_ass = 0 Then

                    UB_List_OUT1.Add(Me.CFG_GLOBAL.CSS(iunita_mis))

                    banda_ub1 = banda_ub1 + 1
                Else
                    UB_List_OUT2.Add(Me.CFG_GLOBAL.CSS(iunita_mis))

                    banda_ub2 = banda_ub2 + 1
                End If
            Next

            ' UNO o + UB ASSEGNATE - controllo overlap se piu' UB assegnate
            If banda_ub1 > 0 Then

                ' SORT PER FREQ_IN
                UB_List_OUT1.Sort()

                ' CONTROLLO OVERLAP
                If banda_ub1 > 1 Then
                    ' After sorting with the element type's own comparison, only neighbours are
                    ' compared: the upper edge ub + bw/2 of one against the lower edge ub - bw/2
                    ' of the next. With ub 1210, bw 40 followed by ub 1240, bw 40, the upper edge
                    ' 1230 is above the lower edge 1220, so both ids are flagged. Edges that meet
                    ' exactly do not count as an overlap.
                    For iunita_mis = 0 To banda_ub1 - 2
                        ' calcolo sup e inf
                        ub_sum = CInt(Me.UB_List_OUT1(iunita_mis).ub + Me.UB_List_OUT1(iunita_mis).bw / 2)
                        ubold = CInt(Me.UB_List_OUT1(iunita_mis + 1).ub - Me.UB_List_OUT1(iunita_mis + 1).bw / 2)
                        If ub_sum > ubold Then
                            ' metto a true il fail
                            overlap_fail(UB_List_OUT1(iunita_mis).id) = True
                            ' metto a true il fail
                            overlap_fail(UB_List_OUT1(iunita_mis + 1).id) = True
                        End If
                    Next
                End If
                '----------------------
            End If
            ' Controlliamo le UB in uscita - Secondo blocco
            ' --------------------------------------------
            If banda_ub2 > 0 Then

                ' SORT PER FREQ_IN
                UB_List_OUT2.Sort()

                ' CONTROLLO OVERLAP
                If banda_ub2 > 1 Then
                    ' The second output is checked the same way but separately, so bands on
                    ' different outputs never count as overlapping.
                    For iunita_mis = 0 To banda_ub2 - 2
                        ' calcolo sup e inf
                        ub_sum = CInt(Me.UB_List_OUT2(iunita_mis).ub + Me.UB_List_OUT2(iunita_mis).bw / 2)
                        ubold = CInt(Me.UB_List_OUT2(iunita_mis + 1).ub - Me.UB_List_OUT2(iunita_mis + 1).bw / 2)
                        If ub_sum > ubold Then
                            ' metto a true il fail
                            overlap_fail(UB_List_OUT2(iunita_mis).id) = True
                            ' metto a true il fail
                            overlap_fail(UB_List_OUT2(iunita_mis + 1).id) = True
                        End If
                    Next
                End If
                '----------------------
            End If

            ' Row i shows flag i, so an entry's id is taken to match its row position in the grid.
            For iunita_mis = 0 To Me.CFG_GLOBAL.CSS.Length - 1
                If overlap_fail(iunita_mis) = True Then
                    ' icona FAIL
                    Me.DataGridViewDCSS.Rows(iunita_mis).Cells(INDEX_OVERLAP).Value = My.Resources.ICOwarning32x32
                Else
                    ' icona DONE
                    Me.DataGridViewDCSS.Rows(iunita_mis).Cells(INDEX_OVERLAP).Value = My.Resources.ICOcheck32x32
                End If

            Next
            loaded = True

        Catch ex As Exception
            ' Unlike the other handlers, failures here are shown to the user, and loaded is
            ' restored so editing is not left disabled.
            MsgBox(ex.ToString)
            loaded = True
        End Try

    End Sub

#End Region

#Region "FUNZIONI COMUNICAZIONE DISPOSITIVO"
    ''' <summary>
    ''' Evento click sul bottone di lettura dati, dopo aver
    ''' letto la prima parte di configurazione che contiene
    ''' il numero di soglie usate.
    ''' Il numero di soglie definisce le quatità di dati da leggere
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ButtonRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRead.Click
        ' Reading runs in three steps: identify the device, read the first part of the
        ' configuration, then read the full length given by CFG_GLOBAL.GetLenght from the same
        ' address.
        If DeviceConnesso = True Then

            Dim ret_val As Boolean = False

            ret_val = READ_CFG_PROGR()
            If ret_val = True Then
                ' legge la prima parte della configurazione
                ret_val = READ_CFG_DEVICE(1, "00006000", True)

                If DEBUG = False Then RichTextBoxRX.Clear()

                If ret_val = True Then
                    ' When the first part marks the device as TOO OLD, the second read is skipped
                    ' and only the configuration tabs are shown, starting at the first.
                    If dCSS.device1out2out = "TOO OLD" Then
                        TabControlCFG.Visible = True
                        TabControlCFG.SelectedIndex = 0
                    Else
                        ' legge la seconda parte della configurazione
                        ret_val = READ_CFG_DEVICE(Me.CFG_GLOBAL.GetLenght, "00006000", True)

                        If DEBUG = False Then RichTextBoxRX.Clear()

                        ' The grid is filled from the structure before CHECK_OVERLAP, because that
                        ' check copies the grid back into the structure.
                        If ret_val = True Then

                            ' aggiorna grafica
                            FROM_STRUCT_TO_GRAPHICS()

                            ' aggiorna grafica
                            CHECK_OVERLAP()

                        End If
                    End If
                End If
            End If
        Else
            MsgBox(TestoLingua.T_DISCONNECTED, MsgBoxStyle.Information, "")
        End If
    End Sub

    ''' <summary>
    ''' Lettura della configurazione dei canali
    ''' </summary>
    Public Function READ_CFG_PROGR() As Boolean
        ' Sends a request over USB, waits for the reply and shows the model and version. It
        ' returns True for a known device, or for an unknown one the user accepts.
        Dim sVersion As String
        Try
            Dim buf_loaded As Byte

            ' resetta buffer e AffidaRX
            toWrite(0) = 0
            ' The request is byte 1 set to &H66, with every other byte zero.
            toWrite(1) = &H66
            For n = 2 To toWrite.Length - 1
                toWrite(n) = 0
            Next
            ' The flag is raised before the write so that an immediate reply cannot be missed. The
            ' loop below keeps the UI responsive with DoEvents until the flag is cleared
            ' elsewhere.
            AttendiRiposta_uC = True

            ModuleUSB.Write2USB(PID_USB_PSCD01)

            While AttendiRiposta_uC = True
                Application.DoEvents()
            End While

            ' VERSIONE
            buf_loaded = ModuleUSB.BufferIn(3)
            ' Byte 3 of the reply identifies the model, and only 200 is recognised.
            If buf_loaded = 200 Then
                sVersion = "P-SCD01"
            Else
                sVersion = "UNKNOWN"
            End If

            TextBoxHWSW.Text = "Device: " & sVersion
            If sVersion <> "UNKNOWN" Then
                ' Bytes 4 and 5 are the hardware and firmware versions, shown as two decimal
                ' digits with a dot between them. A value of 12 shows as 1.2, and 5, padded to 05,
                ' shows as 0.5; for values of 100 or more only the first two digits are used.
                TextBoxHWSW.AppendText(" - [HW " & _
                ModuleUSB.BufferIn(4).ToString.PadLeft(2, "0") _
                    .Substring(0, 1) & "." & _
                ModuleUSB.BufferIn(4).ToString.PadLeft(2, "0") _
                    .Substring(1, 1) & _
                " - FW " & _
                ModuleUSB.BufferIn(5).ToString.PadLeft(2, "0") _
                    .Substring(0, 1) & "." & _
                ModuleUSB.BufferIn(5).ToString.PadLeft(2, "0") _
                    .Substring(1, 1) & "]")
                dCSS.stringaPSCD = TextBoxHWSW.Text
                Return True
            Else
                ' For an unknown device, stringaPSCD keeps the text from before the raw byte 3 is
                ' added to the textbox.
                dCSS.stringaPSCD = TextBoxHWSW.Text
                TextBoxHWSW.Text = "Device: " & sVersion & " (" & ModuleUSB.BufferIn(3) & ")"
                ' Declining returns False, so ButtonRead_Click stops before reading the
                ' configuration.
                If MsgBox("DEVICE UNKNOWN. CONTINUE ANYWAY?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    Return True
                Else
                    Return False
                End If
            End If


        Catch ex As Exception
            ' On any failure, the current textbox text is kept in stringaPSCD and False stops the
            ' read sequence.
            dCSS.stringaPSCD = TextBoxHWSW.Text
            Return False
        End Try
    End Function
#End Region

End Class
