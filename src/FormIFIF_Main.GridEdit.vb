' Reacts to each edit in the DCSS slot grid by copying the new cell value into that row's
' ElencoSlots entry, clamping frequencies to allowed bands and refreshing derived cells. Nothing
' runs unless loaded is True, and the method sets loaded to False around some of its own grid
' writes so the events they raise do nothing. Text that will not convert to a number is handled
' per column: it is stored for the input, output and enable columns, or replaced by the slot's
' stored value in the other columns. After each handled edit the slot data is written out, read
' back from Config_String and redrawn, in that order.
Imports System.Resources

Partial Public Class FormIFIF_Main
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' ElencoSlots is indexed both by the ID cell minus one and by the row index, so each row's ID
    ''' must equal its row index plus one.
    ''' </summary>
    Private Sub DataGridViewDCSS_CellValueChanged(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewDCSS.CellValueChanged
        Dim UpB_SAT, LoB_SAT, UpB_OUT, LoB_OUT As String
        Dim currVal As UInt32
        Dim convertFromMHZ As UInt32

        Try
            If loaded = True Then

                Try
                    ' This line only tests whether the value is numeric; the result is never read.
                    ' Text such as "IN2", or a negative number that does not fit the UInt32,
                    ' throws and sends control to the per-column fallback below.
                    convertFromMHZ = Convert.ToInt32(DataGridViewDCSS.CurrentCell.Value)
                Catch ex As Exception
                    Try
                        Select Case DataGridViewDCSS.CurrentCell.ColumnIndex
                            Case COL_SlotNr
                                DataGridViewDCSS.CurrentCell.Value = ElencoSlots(DataGridViewDCSS.CurrentRow.Cells.Item(COL_ID).value - 1).SlotNr
                            Case COL_InNr
                                ElencoSlots(DataGridViewDCSS.CurrentRow.Cells.Item(COL_ID).value - 1).InNr = DataGridViewDCSS.CurrentCell.Value
                                ' The input number is taken from text like "IN2", trimmed to "2",
                                ' so it maps to INPUTs(1); the input frequency becomes SAT minus
                                ' that input's OLloc. Clearing loaded makes the nested call that
                                ' this write raises do nothing, as in the SAT branch below.
                                loaded = False
                                DataGridViewDCSS.CurrentRow.Cells.Item(COL_FreqIN).value = DataGridViewDCSS.CurrentRow.Cells.Item(COL_SAT).value - INPUTs(DataGridViewDCSS.CurrentCell.Value.ToString.Trim("I").Trim("N") - 1).OLloc
                                loaded = True
                            Case COL_SAT
                                DataGridViewDCSS.CurrentCell.Value = ElencoSlots(DataGridViewDCSS.CurrentCell.RowIndex).FreqSAT
                            Case COL_BW
                                DataGridViewDCSS.CurrentCell.Value = ElencoSlots(DataGridViewDCSS.CurrentRow.Cells.Item(COL_ID).value - 1).BW
                            Case COL_FreqOUT
                                DataGridViewDCSS.CurrentCell.Value = ElencoSlots(DataGridViewDCSS.CurrentCell.RowIndex).FreqOUT
                            Case COL_OutNr
                                ElencoSlots(DataGridViewDCSS.CurrentRow.Cells.Item(COL_ID).value - 1).OutNr = DataGridViewDCSS.CurrentCell.Value
                            Case COL_Enable
                                ElencoSlots(DataGridViewDCSS.CurrentRow.Cells.Item(COL_ID).value - 1).Enabled = DataGridViewDCSS.CurrentCell.Value
                        End Select
                    Catch ex2 As Exception
                        MsgBox("ERROR ON DATA CONVERSION ON 'CELL VALUE CHANGED' EVENT")
                    End Try
                End Try


                ' When unita_misura is 0 the grid shows the stored scale; otherwise it shows
                ' values divided by 1000. So the SAT band is 10700000 to 12747000, or 10700 to
                ' 12747.
                If unita_misura = 0 Then
                    LoB_SAT = 10700000
                    UpB_SAT = 12747000
                    If CheckBoxExtendedF.Checked Then
                        UpB_OUT = 2150000
                        LoB_OUT = 950000
                    Else
                        ' Without the extended range, the output band shrinks by half the slot
                        ' bandwidth at each edge. BW is kept at the coarse scale, hence the *1000;
                        ' BW 36 gives 968000 to 2132000.
                        UpB_OUT = 2150000 - (ElencoSlots(DataGridViewDCSS.CurrentRow.Cells.Item(COL_ID).value - 1).BW * 1000 / 2)
                        LoB_OUT = 950000 + (ElencoSlots(DataGridViewDCSS.CurrentRow.Cells.Item(COL_ID).value - 1).BW * 1000 / 2)
                    End If

                Else

                    LoB_SAT = 10700
                    UpB_SAT = 12747
                    If CheckBoxExtendedF.Checked Then
                        UpB_OUT = 2150
                        LoB_OUT = 950
                    Else
                        ' This is the same narrowing at the coarse scale, so BW 36 gives 968 to
                        ' 2132.
                        UpB_OUT = 2150 - (ElencoSlots(DataGridViewDCSS.CurrentRow.Cells.Item(COL_ID).value - 1).BW / 2)
                        LoB_OUT = 950 + (ElencoSlots(DataGridViewDCSS.CurrentRow.Cells.Item(COL_ID).value - 1).BW / 2)
                    End If
                End If

                If DataGridViewDCSS.CurrentCell.ColumnIndex = COL_SAT Then
                    'Se è selezionata una cella nella colonna "SAT" devo modificare 'FreqSAT' all'indice datogidview(i) = indice FreqSAT(i) e RICALCOLARE Frequenze IN di tutto il canale

                    If Convert.ToInt32(DataGridViewDCSS.CurrentCell.Value) < LoB_SAT Then DataGridViewDCSS.CurrentCell.Value = Convert.ToInt32(LoB_SAT)
                    ' Writing the clamped value raises CellValueChanged again, and that nested
                    ' pass stores the in-range value before this pass continues. For example, 9000
                    ' at the coarse scale becomes 10700.
                    If Convert.ToInt32(DataGridViewDCSS.CurrentCell.Value) > UpB_SAT Then DataGridViewDCSS.CurrentCell.Value = Convert.ToInt32(UpB_SAT)


                    If unita_misura = 0 Then
                        ElencoSlots(DataGridViewDCSS.CurrentCell.RowIndex).FreqSAT = DataGridViewDCSS.CurrentCell.Value
                    Else
                        ' ElencoSlots keeps the fine scale, so a coarse entry of 11000 is stored
                        ' as 11000000.
                        ElencoSlots(DataGridViewDCSS.CurrentCell.RowIndex).FreqSAT = DataGridViewDCSS.CurrentCell.Value * 1000

                    End If


                    ' Cleared so the FreqIN write below does not re-enter this handler and repeat
                    ' the save and redraw.
                    loaded = False

                    ' OL is read at the fine scale and divided by 1000 for the coarse grid. For
                    ' example, SAT 11000 with OL 9750000 gives FreqIN 11000 - 9750 = 1250.
                    currVal = ElencoSlots(DataGridViewDCSS.CurrentRow.Cells.Item(COL_ID).value - 1).OL

                    'RICALCOLO FREQ
                    If unita_misura = 0 Then
                        DataGridViewDCSS.CurrentRow.Cells.Item(COL_FreqIN).value = DataGridViewDCSS.CurrentRow.Cells.Item(COL_SAT).value - currVal
                    Else
                        DataGridViewDCSS.CurrentRow.Cells.Item(COL_FreqIN).value = DataGridViewDCSS.CurrentRow.Cells.Item(COL_SAT).value - (currVal / 1000)
                    End If
                    loaded = True

                ElseIf DataGridViewDCSS.CurrentCell.ColumnIndex = COL_BW Then

                    'Se è selezionata una cella nella colonna "BW" 

                    ElencoSlots(DataGridViewDCSS.CurrentCell.RowIndex).BW = DataGridViewDCSS.CurrentCell.Value

                    ' All slots are recalculated only when auto frequency is ticked; otherwise
                    ' only this slot's BW changes.
                    If CheckBoxAutoFreq.Checked = True Then
                        'RICALCOLO SU TUTTE
                        Call RICALCOLA_FREQ()
                    End If

                ElseIf DataGridViewDCSS.CurrentCell.ColumnIndex = COL_FreqOUT Then

                    'Se è selezionata una cella nella colonna Freq OUT
                    If Convert.ToInt32(DataGridViewDCSS.CurrentCell.Value) < LoB_OUT Then DataGridViewDCSS.CurrentCell.Value = Convert.ToInt32(LoB_OUT)
                    If Convert.ToInt32(DataGridViewDCSS.CurrentCell.Value) > UpB_OUT Then DataGridViewDCSS.CurrentCell.Value = Convert.ToInt32(UpB_OUT)

                    If unita_misura = 0 Then
                        ElencoSlots(DataGridViewDCSS.CurrentCell.RowIndex).FreqOUT = DataGridViewDCSS.CurrentCell.Value
                    Else
                        ElencoSlots(DataGridViewDCSS.CurrentCell.RowIndex).FreqOUT = DataGridViewDCSS.CurrentCell.Value * 1000
                    End If

                    ' Only an edit in the first row, with auto frequency on, recalculates every
                    ' slot. Edits in later rows just store their own FreqOUT.
                    If DataGridViewDCSS.CurrentCell.RowIndex = 0 And CheckBoxAutoFreq.Checked = True Then
                        'RICALCOLO SU TUTTE
                        Call RICALCOLA_FREQ()
                    End If

                ElseIf DataGridViewDCSS.CurrentCell.ColumnIndex = COL_SlotNr Then
                    'Se è selezionata una cella nella colonna SLOT NR
                    ElencoSlots(DataGridViewDCSS.CurrentCell.RowIndex).SlotNr = DataGridViewDCSS.CurrentCell.Value.ToString.PadLeft(2, "0")
                End If


                ' These run after every handled edit, including the non-numeric fallbacks. The
                ' data is written out, read back from Config_String and then redrawn, so this
                ' order must hold.
                FROM_STRUCT_TO_FILE()
                FROM_FILE_TO_STRUCT(Config_String)
                FROM_STRUCT_TO_GRAPHICS()


            End If


        Catch er As Exception
            ' Failures outside the inner conversion handling, such as a bad index, end here with a
            ' message, and any writes made before the failure stay in place.
            MsgBox("ERROR ON 'CELL VALUE CHANGED' EVENT")
        End Try


    End Sub


End Class
