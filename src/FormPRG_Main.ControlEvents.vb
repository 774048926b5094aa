' Handlers and helpers for the main configuration form, which copy what the user set in combo
' boxes, check boxes and the DataGridViewDCSS grid into the shared CFG_GLOBAL structure and keep
' the controls in step with it. FROM_GRAPHICS_TO_STRUCT is the form-to-structure direction; the
' mode combo handler calls it, then FROM_STRUCT_TO_GRAPHICS and CHECK_OVERLAP, so the grid is
' rebuilt from the structure after every mode change. Many handlers act only while
' VarGlobali.loaded is True, and the Exit and Back buttons clear it before closing. The five hex
' text boxes are decoded by Aggiorna into the framing, address, command, data1 and data2 byte
' fields.
Imports System.Math



Partial Public Class FormPRG_Main
    Inherits System.Windows.Forms.Form

    'VARIABILI GLOBALI PER LA RICEZIONE DEI 3 BYTE  DAL PLC, BYTE 10 PASSWORD!

    'INDICE DI COMBO BOX CHE SI POPOLANO A MODALITA  LOADING ENABLE V1.6 e possibilità di sovrapposizione v1.3

    'VARIABILI PER I COLORI

    'VAR PUBBLICHE

    Sub FROM_GRAPHICS_TO_STRUCT()
        ' Offset subtracted from the column 2 frequency; it stays 9750 unless the input column is
        ' VH or HH, which switch it to 10600.
        Dim k As UInt32
        Dim i As Byte
        Try
            'XREF BANK
            Select Case ComboBoxXref.SelectedIndex
                Case 0
                    CFG_GLOBAL.CORE.bankXref = {3, 5, 1, 4}
                Case 1
                    CFG_GLOBAL.CORE.bankXref = {1, 4, 3, 5}
                Case 2
                    CFG_GLOBAL.CORE.bankXref = {1, 4, 5, 3}
                Case 3
                    CFG_GLOBAL.CORE.bankXref = {1, 5, 4, 3}
                Case Else
                    CFG_GLOBAL.CORE.bankXref = {3, 5, 1, 4}
                    MsgBox("ERROR ON XREF COMBOBOX")
            End Select


            'QUESTA è UNA SCELTA VELOCE DI LOADING CHE SASTIRSCE DEFINITIVAMENTE AL PC LO STATO DI ON-OFF DELLE USCITE
            If (CheckBoxOUT1on.Checked = True) Then
                CFG_GLOBAL.CORE.EnableOUT(0) = 1
            Else
                CFG_GLOBAL.CORE.EnableOUT(0) = 0
            End If

            If (CheckBoxOUT2on.Checked = True) Then
                CFG_GLOBAL.CORE.EnableOUT(1) = 1
            Else
                CFG_GLOBAL.CORE.EnableOUT(1) = 0
            End If

            If (CheckBoxLegacy1on.Checked = True) Then
                CFG_GLOBAL.CORE.EnableLegacy(0) = 1
            Else
                CFG_GLOBAL.CORE.EnableLegacy(0) = 0
            End If

            If (CheckBoxLegacy2on.Checked = True) Then
                CFG_GLOBAL.CORE.EnableLegacy(1) = 1
            Else
                CFG_GLOBAL.CORE.EnableLegacy(1) = 0
            End If

            CFG_GLOBAL.CORE.OptionPosition = ComboBoxOptPos.SelectedIndex
            CFG_GLOBAL.CORE.nSlotDAC0 = ComboBoxUBtap1.SelectedIndex

            ' Grid row i is written into CFG_GLOBAL.CSS(i). Any conversion error leaves the loop
            ' for the outer Catch, so rows already written keep their new values and later rows
            ' and Modalita are left as they were.
            For i = 0 To ListaUB.Length - 1

                ' The grid shows a 1-based id; the structure stores it 0-based, so a cell showing
                ' 3 is stored as 2.
                CFG_GLOBAL.CSS(i).id = Convert.ToUInt32(DataGridViewDCSS.Item(0, i).Value - 1)
                CFG_GLOBAL.CSS(i).ub = Convert.ToUInt32(DataGridViewDCSS.Item(3, i).Value) * 1000
                ' The first two characters of the column 4 text are dropped before it is parsed as
                ' a number.
                CFG_GLOBAL.CSS(i).indice_ass = Convert.ToUInt32(DataGridViewDCSS.Item(4, i).Value.ToString.Remove(0, 2))
                CFG_GLOBAL.CSS(i).bw = Convert.ToUInt32(DataGridViewDCSS.Item(5, i).Value) * 1000
                ' The dB suffix is removed and the number is negated and multiplied by 4, so a
                ' cell reading 5dB is stored as -20.
                CFG_GLOBAL.CSS(i).agc = 0 - Convert.ToSByte(DataGridViewDCSS.Item(6, i).Value.ToString.TrimEnd("B").Trim("d")) * 4
                k = 9750

                If DataGridViewDCSS.Item(1, i).Value = "--" Then
                    CFG_GLOBAL.CSS(i).in_ass = NO_INPUT
                ElseIf DataGridViewDCSS.Item(1, i).Value = "VL" Then
                    CFG_GLOBAL.CSS(i).in_ass = 0
                ElseIf DataGridViewDCSS.Item(1, i).Value = "HL" Then
                    CFG_GLOBAL.CSS(i).in_ass = 2
                ElseIf DataGridViewDCSS.Item(1, i).Value = "VH" Then
                    k = 10600
                    CFG_GLOBAL.CSS(i).in_ass = 1
                ElseIf DataGridViewDCSS.Item(1, i).Value = "HH" Then
                    k = 10600
                    CFG_GLOBAL.CSS(i).in_ass = 3
                End If
                ' The displayed frequency becomes an offset scaled by 1000. For example, 11000
                ' with input VL gives (11000 - 9750) * 1000 = 1250000, and 12000 with input HH
                ' gives (12000 - 10600) * 1000 = 1400000. A "--" row still uses the 9750 offset.
                CFG_GLOBAL.CSS(i).freqin = (Convert.ToUInt32(DataGridViewDCSS.Item(2, i).Value) - k) * 1000

                ' Only a warning: 11700 separates the two offsets, so a 9750-offset row above
                ' 11700 or a 10600-offset row below it is reported, but the value computed above
                ' is still kept.
                If DataGridViewDCSS.Item(1, i).Value <> "--" AndAlso ((k = 9750 And DataGridViewDCSS.Item(2, i).Value > 11700) Or (k = 10600 And DataGridViewDCSS.Item(2, i).Value < 11700)) Then
                    MsgBox("SAT FREQ UB" & i + 1 & " NOT VALID.", MsgBoxStyle.Exclamation, "")
                End If
                'out_assriz
                If DataGridViewDCSS.Item(8, i).Value = 1 Then
                    CFG_GLOBAL.CSS(i).out_ass = 0
                Else
                    CFG_GLOBAL.CSS(i).out_ass = 2
                End If
                ' onoffriz:
                If DataGridViewDCSS.Item(9, i).Value = True Then
                    CFG_GLOBAL.CSS(i).onoff = 1
                Else
                    CFG_GLOBAL.CSS(i).onoff = 0
                End If
                'protocol:
                Select Case DataGridViewDCSS.Item(7, i).Value
                    Case "EN50494"
                        CFG_GLOBAL.CSS(i).protocol = 5
                    Case "EN50607"
                        CFG_GLOBAL.CSS(i).protocol = 6
                    Case "EN50494+EN50607"
                        CFG_GLOBAL.CSS(i).protocol = 7
                    Case Else
                        MsgBox("ERROR IN PROTOCOL UB" & i + 1)
                        CFG_GLOBAL.CSS(i).protocol = 7
                End Select

                ' enabledriz:
                If DataGridViewDCSS.Item(10, i).Value = True Then
                    CFG_GLOBAL.CSS(i).enabled = 1
                Else
                    CFG_GLOBAL.CSS(i).enabled = 0
                End If
            Next

            'Modalita:
            CFG_GLOBAL.CORE.Modalita = ComboBoxModalita.SelectedIndex

        Catch
            MsgBox("ERRORE DI CONVERSIONE")
        End Try

    End Sub


    ''' <summary>
    ''' VarGlobali.loaded is cleared first so that the mouse-leave and grid handlers stop changing
    ''' controls while the form closes. Disconnect errors are ignored so the form always closes.
    ''' </summary>
    Private Sub ButtonExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonExit.Click
        VarGlobali.loaded = False
        Try
            DisconnectFromHID()
        Catch ex As Exception
        End Try

        Me.Close()
    End Sub


    ''' <summary>
    ''' Same shutdown as Exit, but it reopens the product form on the tab stored for the selected
    ''' product before closing this one.
    ''' </summary>
    Private Sub ButtonBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBack.Click
        VarGlobali.loaded = False
        Try
            DisconnectFromHID()
        Catch ex As Exception
        End Try
        FormProdottiV5.Show()
        FormProdottiV5.TabControlProdotti.SelectTab(dCSS.selectedPRODUCT.graphic.page)
        Me.Close()

    End Sub

    ''' <summary>
    ''' The main form stays hidden for as long as the info form is visible. Application.DoEvents
    ''' keeps messages flowing so the info form can be used and closed, and the loop busy-waits
    ''' until then.
    ''' </summary>
    Private Sub ButtonInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonInfo.Click
        FormINFO.Show()

        While FormINFO.Visible = True
            Me.Visible = False
            Application.DoEvents()
        End While
        Me.Visible = True

    End Sub


    ''' <summary>
    ''' Reads the first two characters of TextBoxToUpdate as hex digits and writes the byte through
    ''' the ByRef Dato232, which updates the field passed in by the caller. For "A3": 'A' is 65, 65
    ''' - 55 = 10; '3' is 51, 51 - 48 = 3; Dato232 = 10 * 16 + 3 = 163; the binary box shows "1010
    ''' 0011" and the decimal box shows 163. Text shorter than two characters, or a result that does
    ''' not fit in a Byte, throws inside the Try, and the outputs keep their previous values.
    ''' </summary>
    Sub Aggiorna(ByRef TextBoxToUpdate As TextBox, ByRef textboxbinary As TextBox, ByRef textboxdecimal As TextBox, ByRef Dato232 As Byte)
        'ritorna due Bytes
        'da 1 byte in hex di appoggio esegue 2 cifre in hex+ rappresentazione in binario e decimale:
        'input TextBoxToUpdate.Text(0) e anche (1)
        'output Dato232,  textboxbinary.text, textboxdecimal.text

        Dim app1 As Byte
        Dim app2 As Byte

        Try
            app1 = Convert.ToByte(TextBoxToUpdate.Text(0))
            app2 = Convert.ToByte(TextBoxToUpdate.Text(1))

            'yes, we can make these ASCII tests better, but they're easy to understand.
            If app1 < 58 Then
                app1 = app1 - 48
            ElseIf app1 < 91 Then
                app1 = app1 - 55

            Else
                app1 = app1 - 87
            End If

            'yes, we can make these ASCII tests better, but they're easy to understand.
            If app2 < 58 Then
                app2 = app2 - 48
            ElseIf app2 < 91 Then
                app2 = app2 - 55

            Else
                app2 = app2 - 87
            End If

            Dato232 = app1 * 16 + app2

            textboxbinary.Text = Convert.ToString(app1, 2).PadLeft(4, "0") & " " & Convert.ToString(app2, 2).PadLeft(4, "0")
            textboxdecimal.Text = Convert.ToByte(Dato232)
        Catch
        End Try


    End Sub

    ''' <summary>
    ''' This and the four handlers below differ only in the boxes and the target field: M1 to
    ''' framing, M2 to address, M3 to command, M4 to data1 and M5 to data2.
    ''' </summary>
    Private Sub TextBoxM1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxM1.TextChanged
        Try
            Aggiorna(TextBoxM1, TextBoxM1b, TextBoxM1d, framing)

        Catch
            MsgBox("ERRORE DI CONVERSIONE")
        End Try
    End Sub

    Private Sub TextBoxM2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxM2.TextChanged
        Try
            Aggiorna(TextBoxM2, TextBoxM2b, TextBoxM2d, address)

        Catch
            MsgBox("ERRORE DI CONVERSIONE")
        End Try
    End Sub

    Private Sub TextBoxM3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxM3.TextChanged
        Try
            Aggiorna(TextBoxM3, TextBoxM3b, TextBoxM3d, command)

        Catch
            MsgBox("ERRORE DI CONVERSIONE")
        End Try
    End Sub

    Private Sub TextBoxM4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxM4.TextChanged
        Try
            Aggiorna(TextBoxM4, TextBoxM4b, TextBoxM4d, data1)

        Catch
            MsgBox("ERRORE DI CONVERSIONE")
        End Try
    End Sub

    Private Sub TextBoxM5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxM5.TextChanged
        Try
            Aggiorna(TextBoxM5, TextBoxM5b, TextBoxM5d, data2)
        Catch
            MsgBox("ERRORE DI CONVERSIONE")
        End Try
    End Sub

    ''' <summary>
    ''' One handler for all eleven buttons: it shows the help text for the button under the pointer
    ''' and gives it the Popup style while the form is loaded.
    ''' </summary>
    Private Sub ButtonRead_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        ButtonWrite.MouseEnter, _
        ButtonUpdate.MouseEnter, _
        ButtonSave.MouseEnter, _
        ButtonRead.MouseEnter, _
        ButtonRESET.MouseEnter, _
        ButtonPsw.MouseEnter, _
        ButtonPrint.MouseEnter, _
        ButtonLoad.MouseEnter, _
        ButtonInfo.MouseEnter, _
        ButtonExit.MouseEnter, _
        ButtonBack.MouseEnter

        Dim TestoVector As String()
        ' The order of this array must match the TestoVector indexes, because the position of the
        ' sender in this array is used as the index into the texts, so ButtonUpdate at position 7
        ' shows T_UPGRADE.
        Dim elenco() As Object = {ButtonLoad, ButtonSave, ButtonRead, _
                         ButtonWrite, ButtonPsw, ButtonPrint, _
                         ButtonInfo, ButtonUpdate, ButtonBack, ButtonExit, ButtonRESET}
        ReDim TestoVector(11) 'aggiornato modalita sovrapposizione (4 modalita loading con disable v1.3)

        TestoVector(0) = T_LOAD
        TestoVector(1) = T_SAVE
        TestoVector(2) = T_READ
        TestoVector(3) = T_WRITE
        TestoVector(4) = T_PSW
        TestoVector(5) = T_PRINT
        TestoVector(6) = T_INFO
        TestoVector(7) = T_UPGRADE
        TestoVector(8) = T_BACK
        TestoVector(9) = T_EXIT
        TestoVector(10) = T_RESET
        TestoVector(11) = T_SWITCH

        If VarGlobali.loaded = True Then
            Try
                ' Late-bound access: sender is typed Object, and FlatStyle is resolved at run time
                ' on the button.
                sender.FlatStyle = FlatStyle.Popup
                Dim i As Byte = 0

                For Each element In elenco
                    If sender Is element Then
                        TextBoxINFO.Text = TestoVector(i)
                        Exit Sub
                    End If
                    i = i + 1
                Next
            Catch
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Undoes the mouse-enter effect by restoring the Flat style and clearing the help text, but
    ''' only while the form is loaded.
    ''' </summary>
    Private Sub ButtonRead_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
       ButtonWrite.MouseLeave, _
       ButtonUpdate.MouseLeave, _
       ButtonSave.MouseLeave, _
       ButtonRead.MouseLeave, _
       ButtonRESET.MouseLeave, _
       ButtonPsw.MouseLeave, _
       ButtonPrint.MouseLeave, _
       ButtonLoad.MouseLeave, _
       ButtonInfo.MouseLeave, _
       ButtonExit.MouseLeave, _
       ButtonBack.MouseLeave

        If VarGlobali.loaded = True Then
            sender.FlatStyle = FlatStyle.Flat
            TextBoxINFO.Text = ""
        End If


    End Sub

    Private Sub ButtonClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClear.Click
        RichTextBoxRX.Text = ""
        RichTextBoxError.Text = ""

    End Sub

    ''' <summary>
    ''' Copies the check box state into semaforoPASS2MSW.
    ''' </summary>
    Private Sub CheckBoxPass_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxPass.CheckedChanged
        If CheckBoxPass.Checked = True Then
            semaforoPASS2MSW = True
        Else
            semaforoPASS2MSW = False
        End If

    End Sub

    ''' <summary>
    ''' The check boxes and text boxes are paired by position in the two arrays, so CheckBoxMn
    ''' enables or disables TextBoxMn.
    ''' </summary>
    Private Sub CheckBoxM5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        CheckBoxM1.CheckedChanged, _
        CheckBoxM2.CheckedChanged, _
        CheckBoxM3.CheckedChanged, _
        CheckBoxM4.CheckedChanged, _
        CheckBoxM5.CheckedChanged
        'abilito a seconda degli elementi attivi
        Dim elenco_Cb() As Object = {CheckBoxM1, CheckBoxM2, CheckBoxM3, CheckBoxM4, CheckBoxM5}
        Dim elenco_Tb() As Object = {TextBoxM1, TextBoxM2, TextBoxM3, TextBoxM4, TextBoxM5}
        Dim i As Byte
        For i = 0 To elenco_Cb.Length - 1
            If elenco_Cb(i).checked = True Then
                elenco_Tb(i).enabled = True
            Else
                elenco_Tb(i).enabled = False
            End If
        Next

    End Sub

    ''' <summary>
    ''' semaforoRXDEC is True only while the second tab is selected. An index outside 0 to 2 leaves
    ''' it unchanged.
    ''' </summary>
    Private Sub TabControlCFG_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControlCFG.SelectedIndexChanged
        Try
            If (TabControlCFG.SelectedIndex = 0) Then
                semaforoRXDEC = False
            ElseIf (TabControlCFG.SelectedIndex = 1) Then
                semaforoRXDEC = True
            ElseIf (TabControlCFG.SelectedIndex = 2) Then
                semaforoRXDEC = False
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Mode 0 enables the legacy outputs and shows grid columns 7, 4 and 10 while hiding 1, 2, 9
    ''' and 6. Any other mode clears and locks the legacy boxes and swaps the column visibility.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxModalita.SelectedIndexChanged
        If ComboBoxModalita.SelectedIndex = 0 Then 'aggiornato modalita sovrapposizione (4 modalita loading con disable v1.3)
            'modalita retro compatibilita:

            CheckBoxLegacy1on.Enabled = True
            CheckBoxLegacy2on.Enabled = True
            CheckBoxAutoFreq.Visible = False
            If (VarGlobali.loaded = True) Then
                DataGridViewDCSS.Columns(1).Visible = False
                DataGridViewDCSS.Columns(7).Visible = True
                DataGridViewDCSS.Columns(2).Visible = False
                DataGridViewDCSS.Columns(4).Visible = True
                DataGridViewDCSS.Columns(9).Visible = False
                DataGridViewDCSS.Columns(10).Visible = True
                DataGridViewDCSS.Columns(6).Visible = False
            End If
        Else
            'modalita nuova:

            CheckBoxLegacy1on.Checked = False
            CheckBoxLegacy2on.Checked = False

            CheckBoxLegacy1on.Enabled = False
            CheckBoxLegacy2on.Enabled = False
            CheckBoxAutoFreq.Visible = True
            If (VarGlobali.loaded = True) Then
                DataGridViewDCSS.Columns(1).Visible = True
                DataGridViewDCSS.Columns(7).Visible = False
                DataGridViewDCSS.Columns(2).Visible = True
                DataGridViewDCSS.Columns(4).Visible = False
                DataGridViewDCSS.Columns(9).Visible = True
                DataGridViewDCSS.Columns(10).Visible = False
                DataGridViewDCSS.Columns(6).Visible = True
            End If
        End If

        ' Round trip: the controls are saved into the structure, the grid is redrawn from it for
        ' the new mode, and overlaps are checked again.
        If (VarGlobali.loaded = True) Then
            FROM_GRAPHICS_TO_STRUCT()
            FROM_STRUCT_TO_GRAPHICS()
            CHECK_OVERLAP()
        End If

    End Sub

    ''' <summary>
    ''' In mode 1 output 1 cannot be turned off, because any uncheck is immediately undone. Setting
    ''' Checked to True again raises no further event once it is already checked, so this does not
    ''' recurse.
    ''' </summary>
    Private Sub CheckBoxOUT1on_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxOUT1on.CheckedChanged
        If ComboBoxModalita.SelectedIndex = 1 Then
            CheckBoxOUT1on.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' A single click and a double click on cell content both run the same toggle logic.
    ''' </summary>
    Private Sub DataGridViewDCSS_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewDCSS.CellContentClick
        EVENTO_CELLA_CLIKKATA()
    End Sub

    Private Sub DataGridViewDCSS_CellContentDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewDCSS.CellContentDoubleClick
        EVENTO_CELLA_CLIKKATA()

    End Sub


    ''' <summary>
    ''' Only columns 9 (onoff) and 10 (enabled) react. The flag in CFG_GLOBAL.CSS for the current
    ''' row is flipped from its stored value rather than read from the cell. The row is coloured
    ''' COLORE_OFF when turned off, or with the colour chosen by column 8 when turned on, and then
    ''' Disegna_UBs redraws.
    ''' </summary>
    Sub EVENTO_CELLA_CLIKKATA()

        Try
            If (VarGlobali.loaded = True) Then
                Select Case DataGridViewDCSS.CurrentCell.ColumnIndex

                    Case 9
                        If CFG_GLOBAL.CSS(DataGridViewDCSS.CurrentCell.RowIndex).onoff = 1 Then
                            CFG_GLOBAL.CSS(DataGridViewDCSS.CurrentCell.RowIndex).onoff = 0
                            DataGridViewDCSS.CurrentRow.DefaultCellStyle.BackColor = COLORE_OFF
                        Else
                            CFG_GLOBAL.CSS(DataGridViewDCSS.CurrentCell.RowIndex).onoff = 1
                            If DataGridViewDCSS.CurrentRow.Cells(8).Value = 1 Then
                                DataGridViewDCSS.CurrentRow.DefaultCellStyle.BackColor = COLORE_DAC0
                            Else
                                DataGridViewDCSS.CurrentRow.DefaultCellStyle.BackColor = COLORE_DAC2
                            End If
                        End If

                        Disegna_UBs()
                    Case 10
                        If CFG_GLOBAL.CSS(DataGridViewDCSS.CurrentCell.RowIndex).enabled = 1 Then
                            CFG_GLOBAL.CSS(DataGridViewDCSS.CurrentCell.RowIndex).enabled = 0
                            DataGridViewDCSS.CurrentRow.DefaultCellStyle.BackColor = COLORE_OFF
                        Else
                            CFG_GLOBAL.CSS(DataGridViewDCSS.CurrentCell.RowIndex).enabled = 1
                            If DataGridViewDCSS.CurrentRow.Cells(8).Value = 1 Then
                                DataGridViewDCSS.CurrentRow.DefaultCellStyle.BackColor = COLORE_DAC0
                            Else
                                DataGridViewDCSS.CurrentRow.DefaultCellStyle.BackColor = COLORE_DAC2
                            End If
                        End If

                        Disegna_UBs()

                End Select
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Every cell edit is passed to EVENTO_CELLA_MODIFICATA with no filtering by row or column.
    ''' </summary>
    Private Sub DataGridViewDCSS_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewDCSS.CellValueChanged
        EVENTO_CELLA_MODIFICATA()

    End Sub


End Class
