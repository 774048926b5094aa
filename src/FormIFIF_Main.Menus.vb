' Event handlers for the main configuration form tie the slot table (DataGridViewDCSS), the 32
' slot buttons, the input and output controls and the top-menu buttons to the shared in-memory
' arrays ElencoSlots, INPUTs and OUTPUTs. Most handlers check the form-level loaded flag first, so
' events raised while controls are still being filled or while the form is closing do nothing.
' Edits that change slot data rebuild Config_String from the arrays, parse it back, and then
' redraw, so the arrays, the string and the screen stay in step. The Write button runs the same
' rebuild before sending the configuration to a connected device.
Imports LEM_Controls.Custom_Controls
Imports System.Drawing.Drawing2D
Imports Newtonsoft.Json

Partial Public Class FormIFIF_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Toggles the Enabled state of the slot in the clicked row, but only when the click lands in
    ''' the Enable column. The row's ID cell is 1-based, so an ID of 5 maps to ElencoSlots(4).
    ''' </summary>
    Private Sub DataGridViewDCSS_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewDCSS.CellClick
        If DataGridViewDCSS.CurrentCell.ColumnIndex = COL_Enable Then 'Se nella casella della DataGridView la cella selezionata è ENABLE (checkbox)
            If ElencoSlots(DataGridViewDCSS.Rows(DataGridViewDCSS.CurrentCell.RowIndex).Cells.Item(COL_ID).value - 1).Enabled Then 'slot1 è attivo?
                ElencoSlots(DataGridViewDCSS.Rows(DataGridViewDCSS.CurrentCell.RowIndex).Cells.Item(COL_ID).value - 1).Enabled = False
            Else 'Slot1 è spento
                ElencoSlots(DataGridViewDCSS.Rows(DataGridViewDCSS.CurrentCell.RowIndex).Cells.Item(COL_ID).value - 1).Enabled = True
            End If
            ' The order matters. The arrays are serialised into Config_String first, then parsed
            ' back, and only then redrawn. Redrawing before the round trip would show data that
            ' the saved string does not contain.
            FROM_STRUCT_TO_FILE()   'aggiorna STRINGA config.txt in base ai dati sulla struttura
            FROM_FILE_TO_STRUCT(Config_String)
            FROM_STRUCT_TO_GRAPHICS()
        End If
    End Sub

    ''' <summary>
    ''' Highlights the table row whose ID cell matches the hovered button's text. The loop reads
    ''' N_SLOT rows, so the grid must hold at least that many, or the Catch shows the error box.
    ''' </summary>
    Private Sub ButtonS32_MouseEnter(sender As Object, e As EventArgs) Handles ButtonS1.MouseEnter, ButtonS2.MouseEnter, ButtonS3.MouseEnter, ButtonS4.MouseEnter, ButtonS5.MouseEnter, ButtonS6.MouseEnter, ButtonS7.MouseEnter, ButtonS8.MouseEnter, ButtonS9.MouseEnter, ButtonS10.MouseEnter, ButtonS11.MouseEnter, ButtonS12.MouseEnter, ButtonS13.MouseEnter, ButtonS14.MouseEnter, ButtonS15.MouseEnter, ButtonS16.MouseEnter, ButtonS17.MouseEnter, ButtonS18.MouseEnter, ButtonS19.MouseEnter, ButtonS20.MouseEnter, ButtonS21.MouseEnter, ButtonS22.MouseEnter, ButtonS23.MouseEnter, ButtonS24.MouseEnter, ButtonS25.MouseEnter, ButtonS26.MouseEnter, ButtonS27.MouseEnter, ButtonS28.MouseEnter, ButtonS29.MouseEnter, ButtonS30.MouseEnter, ButtonS31.MouseEnter, ButtonS32.MouseEnter
        Try
            For n = 0 To N_SLOT - 1
                ' The Object-to-text comparison is late bound on sender. If several rows carry the
                ' same ID, all of them turn yellow.
                If DataGridViewDCSS.Item(COL_ID, n).Value = sender.text Then
                    DataGridViewDCSS.Rows(n).DefaultCellStyle.BackColor = Color.Yellow
                End If
            Next
        Catch ex As Exception
            MsgBox("ERROR ON Yellow BackColor EVENT")
        End Try
    End Sub

    ''' <summary>
    ''' Undoes the hover highlight by setting the matching rows back to white. It does not restore
    ''' any colour the row had before the hover.
    ''' </summary>
    Private Sub ButtonS32_MouseLeave(sender As Object, e As EventArgs) Handles ButtonS1.MouseLeave, ButtonS2.MouseLeave, ButtonS3.MouseLeave, ButtonS4.MouseLeave, ButtonS5.MouseLeave, ButtonS6.MouseLeave, ButtonS7.MouseLeave, ButtonS8.MouseLeave, ButtonS9.MouseLeave, ButtonS10.MouseLeave, ButtonS11.MouseLeave, ButtonS12.MouseLeave, ButtonS13.MouseLeave, ButtonS14.MouseLeave, ButtonS15.MouseLeave, ButtonS16.MouseLeave, ButtonS17.MouseLeave, ButtonS18.MouseLeave, ButtonS19.MouseLeave, ButtonS20.MouseLeave, ButtonS21.MouseLeave, ButtonS22.MouseLeave, ButtonS23.MouseLeave, ButtonS24.MouseLeave, ButtonS25.MouseLeave, ButtonS26.MouseLeave, ButtonS27.MouseLeave, ButtonS28.MouseLeave, ButtonS29.MouseLeave, ButtonS30.MouseLeave, ButtonS31.MouseLeave, ButtonS32.MouseLeave
        Try
            For n = 0 To N_SLOT - 1
                If DataGridViewDCSS.Item(COL_ID, n).Value = sender.text Then
                    DataGridViewDCSS.Rows(n).DefaultCellStyle.BackColor = Color.White
                End If
            Next
        Catch ex As Exception
            MsgBox("ERROR ON White BackColor EVENT")
        End Try
    End Sub

    Private Sub DataGridViewDCSS_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewDCSS.RowEnter
        ' The array position of each button is its slot index. The loop below reads it up to
        ' N_SLOT - 1, so it relies on N_SLOT not exceeding these 32 entries.
        Dim elencoButtonSN() As Object = {ButtonS1, ButtonS2, ButtonS3, ButtonS4, ButtonS5, ButtonS6, ButtonS7, ButtonS8, ButtonS9, ButtonS10, ButtonS11, ButtonS12, ButtonS13, ButtonS14, ButtonS15, ButtonS16, ButtonS17, ButtonS18, ButtonS19, ButtonS20, ButtonS21, ButtonS22, ButtonS23, ButtonS24, ButtonS25, ButtonS26, ButtonS27, ButtonS28, ButtonS29, ButtonS30, ButtonS31, ButtonS32}

        If loaded Then
            ' Reads the ID of the row being entered and moves the selection rectangle onto the
            ' slot button that shows the same text.
            Dim testoSEL As String = DataGridViewDCSS.Item(COL_ID, e.RowIndex).Value
            For n = 0 To N_SLOT - 1
                If elencoButtonSN(n).text = testoSEL Then
                    RectangleShapeSelect.Visible = True
                    ' The rectangle is drawn 3 px to the left of the button and 18 px above it. A
                    ' button at (100, 200) puts the rectangle at (97, 182).
                    RectangleShapeSelect.Location = New Point((elencoButtonSN(n).location.x - 3), (elencoButtonSN(n).location.y - 18))
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Hides the selection rectangle when the row loses focus. The next RowEnter shows it again at
    ''' the new position.
    ''' </summary>
    Private Sub DataGridViewDCSS_RowLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewDCSS.RowLeave
        If loaded Then
            RectangleShapeSelect.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Also hides the rectangle when the pointer leaves the grid, so it does not stay drawn over a
    ''' slot that is no longer being looked at.
    ''' </summary>
    Private Sub DataGridViewDCSS_MouseLeave(sender As Object, e As System.EventArgs) Handles DataGridViewDCSS.MouseLeave
        If loaded Then
            RectangleShapeSelect.Visible = False
        End If
    End Sub

#Region "TOP MENU"
    '###############################################################################################
    ' TOP MENU PANEL: BACK, E SGANCIO GUI CON USB
    '###############################################################################################
    Private Sub ButtonBack_Click(sender As Object, e As System.EventArgs) Handles ButtonBack.Click
        ' Clearing loaded before closing makes every loaded-guarded handler ignore events raised
        ' while the form tears down.
        loaded = False
        'disconnetto da USB
        Try
            ' Any disconnect error is swallowed so that navigation and closing still happen.
            DisconnectFromHID()
        Catch ex As Exception

        End Try
        FormProdottiV5.Show()
        ' Returns the product form to the tab page stored for the selected product before this
        ' form closes.
        FormProdottiV5.TabControlProdotti.SelectTab(selectedPRODUCT.graphic.page)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Does the same teardown as Back, but closes without showing the product form.
    ''' </summary>
    Private Sub ButtonExit_Click(sender As Object, e As System.EventArgs) Handles ButtonExit.Click
        loaded = False
        'disconnetto da USB
        Try
            DisconnectFromHID()
        Catch ex As Exception

        End Try
        Me.Close()
    End Sub
#End Region

    ''' <summary>
    ''' Steps the Slope of output 0 (S1 buttons) or output 1 (S2 buttons) one position up (P) or
    ''' down (M) through the ElencoGain list.
    ''' </summary>
    Private Sub ButtonS1P_MouseClick(sender As Object, e As MouseEventArgs) Handles ButtonS1P.MouseClick, ButtonS1M.MouseClick, ButtonS2P.MouseClick, ButtonS2M.MouseClick
        Dim n_ne, segno As Short
        If sender Is ButtonS1P Then
            n_ne = 0
            segno = 1
        ElseIf sender Is ButtonS1M Then
            n_ne = 0
            segno = -1
        ElseIf sender Is ButtonS2P Then
            n_ne = 1
            segno = 1
        ElseIf sender Is ButtonS2M Then
            n_ne = 1
            segno = -1
        End If

        Dim CNTgain As UInt16
        CNTgain = 0
        ' Finds the position of the current Slope in ElencoGain. If the value is not in the list,
        ' no element matches and the Slope is left unchanged.
        For Each element In ElencoGain 'cerca index di GAIN
            If element = OUTPUTs(n_ne).Slope Then
                ' UInt16 plus Short widens to Integer, so CNTgain + segno can reach -1 and fail
                ' the >= 0 test instead of wrapping. At the last index, a plus step leaves the
                ' Slope as it is. With Slope at index 2, plus gives index 3.
                If ((CNTgain + segno) <= ElencoGain.Length - 1) And ((CNTgain + segno) >= 0) Then
                    OUTPUTs(n_ne).Slope = ElencoGain(CNTgain + segno)
                Else

                End If
                Exit For
            End If
            CNTgain = CNTgain + 1
        Next

        ' Redraws from the arrays. Unlike the slot toggle, there is no file round trip here.
        FROM_STRUCT_TO_GRAPHICS()

    End Sub

#Region "ON THE FLY MENU"
    ''' <summary>
    ''' On hover, switches the button to Popup style and shows its description in TextBoxINFO.
    ''' </summary>
    Private Sub ButtonRead_MouseEnter(sender As System.Object, e As System.EventArgs) Handles ButtonLoad.MouseEnter, ButtonSave.MouseEnter, ButtonRead.MouseEnter, ButtonWrite.MouseEnter, ButtonPsw.MouseEnter, ButtonPrint.MouseEnter, ButtonInfo.MouseEnter, ButtonUpdate.MouseEnter, ButtonBack.MouseEnter, ButtonExit.MouseEnter, ButtonRESET.MouseEnter, ButtonSW.MouseEnter, ButtonSD.MouseEnter
        Dim elencoButtonSN() As Object = {ButtonLoad, ButtonSave, ButtonRead, ButtonWrite, ButtonPsw, ButtonPrint, ButtonInfo, ButtonUpdate, ButtonBack, ButtonExit, ButtonRESET, ButtonSW, ButtonSD}
        ' Matched to elencoButtonSN by position, so both arrays must keep the same order and
        ' length.
        Dim DescrizioneFunzioneArray() As String = {TestoLingua.T_LOAD, TestoLingua.T_SAVE, TestoLingua.T_READ, TestoLingua.T_WRITE, TestoLingua.T_PSW, TestoLingua.T_PRINT, TestoLingua.T_INFO, TestoLingua.T_UPGRADE, TestoLingua.T_BACK, TestoLingua.T_EXIT, TestoLingua.T_RESET, TestoLingua.T_SWITCH, TestoLingua.T_SDCARD}
        Dim n_function As Byte
        If loaded Then
            Try
                sender.FlatStyle = FlatStyle.Popup
                n_function = 0
                For Each element In elencoButtonSN
                    'cerco il buttonpushed
                    If sender Is element Then
                        TextBoxINFO.Text = DescrizioneFunzioneArray(n_function)
                        Exit Sub
                    End If
                    n_function = n_function + 1
                Next
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Restores Flat style and clears the description set on hover.
    ''' </summary>
    Private Sub ButtonRead_MouseLeave(sender As System.Object, e As System.EventArgs) Handles ButtonLoad.MouseLeave, ButtonSave.MouseLeave, ButtonRead.MouseLeave, ButtonWrite.MouseLeave, ButtonPsw.MouseLeave, ButtonPrint.MouseLeave, ButtonInfo.MouseLeave, ButtonUpdate.MouseLeave, ButtonBack.MouseLeave, ButtonExit.MouseLeave, ButtonRESET.MouseLeave, ButtonSW.MouseLeave, ButtonSD.MouseLeave
        If loaded Then
            sender.FlatStyle = FlatStyle.Flat
            TextBoxINFO.Text = ""
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Handles the type radio buttons. Each row of three (Quad, Quatro, WB) belongs to one input, 0
    ''' to 3. CheckedChanged fires both for the button that becomes unchecked and for the one that
    ''' becomes checked, so this can run twice per click. Each run stores the checked type.
    ''' </summary>
    Private Sub RadioButtonQuatro1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonQuad1.CheckedChanged, RadioButtonQuatro1.CheckedChanged, RadioButtonWB1.CheckedChanged, RadioButtonQuad2.CheckedChanged, RadioButtonQuatro2.CheckedChanged, RadioButtonWB2.CheckedChanged, RadioButtonQuad3.CheckedChanged, RadioButtonQuatro3.CheckedChanged, RadioButtonWB3.CheckedChanged, RadioButtonQuad4.CheckedChanged, RadioButtonQuatro4.CheckedChanged, RadioButtonWB4.CheckedChanged
        Dim n_ne As Byte
        Dim n_input As Byte

        If loaded Then
            '########################################################################
            'DISPOSIZONE MATRICE INPUT
            Dim matriceCASEINPUT As Object(,) = New Object(3, 2) {{RadioButtonQuad1, RadioButtonQuatro1, RadioButtonWB1}, {RadioButtonQuad2, RadioButtonQuatro2, RadioButtonWB2}, {RadioButtonQuad3, RadioButtonQuatro3, RadioButtonWB3}, {RadioButtonQuad4, RadioButtonQuatro4, RadioButtonWB4}}
            Dim elencoTipo As String() = {"UNIV", "QUATTRO", "WB"}
            'DISPOSIZONE POLARITA'
            Dim elencoCOMBO As Object() = {ComboBoxPOL1, ComboBoxPOL2, ComboBoxPOL3, ComboBoxPOL4}
            Dim elencoQUAD As Object() = {RadioButtonQuad1, RadioButtonQuad2, RadioButtonQuad3, RadioButtonQuad4}
            '########################################################################
            If (sender Is RadioButtonQuad1) Or (sender Is RadioButtonQuatro1) Or (sender Is RadioButtonWB1) Then
                n_ne = 0
            ElseIf (sender Is RadioButtonQuad2) Or (sender Is RadioButtonQuatro2) Or (sender Is RadioButtonWB2) Then
                n_ne = 1
            ElseIf (sender Is RadioButtonQuad3) Or (sender Is RadioButtonQuatro3) Or (sender Is RadioButtonWB3) Then
                n_ne = 2
            ElseIf (sender Is RadioButtonQuad4) Or (sender Is RadioButtonQuatro4) Or (sender Is RadioButtonWB4) Then
                n_ne = 3
            End If
            '########################################################################
            'TIPO INPUT
            For n_input = 0 To 2
                ' Stores the type name of the checked button in the sender's row and recalculates
                ' that input through CalcolaOL_daIN. If no button in the row is checked, nothing
                ' is stored.
                If matriceCASEINPUT(n_ne, n_input).checked Then
                    '########################################################################
                    'cerco il INPUT selezionato
                    INPUTs(n_ne).Tipo = elencoTipo(n_input)
                    CalcolaOL_daIN(n_ne)

                    Exit For
                End If
            Next
            '########################################################################
            '########################################################################
            'POLARITA' tabella
            For n_input = 0 To 3
                ' Shows a polarity combo only for inputs whose Quad option is checked. All four
                ' are refreshed, not only the sender's.
                If elencoQUAD(n_input).checked Then
                    elencoCOMBO(n_input).visible = True
                Else
                    elencoCOMBO(n_input).visible = False
                End If
            Next


            ' Rows are linked to the input by text. When n_ne is 2, rows whose InNr cell reads
            ' "IN3" are affected.
            For n_input = 0 To DataGridViewDCSS.RowCount - 1
                If DataGridViewDCSS.Item(COL_InNr, n_input).value = "IN" & (n_ne + 1) Then ' Se è nella tabella DataGrid
                    Dim valoreSAT As Object = DataGridViewDCSS.Item(COL_SAT, n_input).value
                    ' Writing 0 and then the saved value gives the SAT cell a real change while
                    ' leaving its final content the same.
                    DataGridViewDCSS.Item(COL_SAT, n_input).value = 0
                    DataGridViewDCSS.Item(COL_SAT, n_input).value = valoreSAT
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Copies the chosen polarity item into Banda of the input that the combo belongs to (POL1 to
    ''' POL4 map to 0 to 3).
    ''' </summary>
    Private Sub ComboBoxPOL1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxPOL1.SelectedIndexChanged, ComboBoxPOL2.SelectedIndexChanged, ComboBoxPOL3.SelectedIndexChanged, ComboBoxPOL4.SelectedIndexChanged
        If loaded Then
            Dim new_INPUT_N As Byte = 0
            If sender Is ComboBoxPOL1 Then
                new_INPUT_N = 0
            ElseIf sender Is ComboBoxPOL2 Then
                new_INPUT_N = 1
            ElseIf sender Is ComboBoxPOL3 Then
                new_INPUT_N = 2
            ElseIf sender Is ComboBoxPOL4 Then
                new_INPUT_N = 3
            End If

            INPUTs(new_INPUT_N).Banda = sender.selecteditem
        End If
    End Sub

    ''' <summary>
    ''' Both level boxes are copied on every change, whichever one fired. This relies on N_OUTPUT
    ''' being at most 2, the size of elencoLEVEL.
    ''' </summary>
    Private Sub NumericUpDownLevel1_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDownLevel1.ValueChanged, NumericUpDownLevel2.ValueChanged
        Dim elencoLEVEL As Object() = {NumericUpDownLevel1, NumericUpDownLevel2}
        Dim ne As Byte
        If loaded Then
            For ne = 0 To N_OUTPUT - 1
                OUTPUTs(ne).Level = elencoLEVEL(ne).value
            Next
        End If
    End Sub

    ''' <summary>
    ''' Stores the WB band choice for input 0 to 3 in BandaWB, by the same mapping as the polarity
    ''' combos.
    ''' </summary>
    Private Sub ComboBoxWB4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxWB1.SelectedIndexChanged, _
                        ComboBoxWB2.SelectedIndexChanged, ComboBoxWB3.SelectedIndexChanged, ComboBoxWB4.SelectedIndexChanged
        If loaded Then
            Dim new_INPUT_N As Byte = 0
            If sender Is ComboBoxWB1 Then
                new_INPUT_N = 0
            ElseIf sender Is ComboBoxWB2 Then
                new_INPUT_N = 1
            ElseIf sender Is ComboBoxWB3 Then
                new_INPUT_N = 2
            ElseIf sender Is ComboBoxWB4 Then
                new_INPUT_N = 3
            End If
            INPUTs(new_INPUT_N).BandaWB = sender.selecteditem
        End If
    End Sub

#Region "SOPRA SOTTO E SDCARD"
    ''' <summary>
    ''' Swaps the vertical order of the main and bar group boxes. The second box is placed under the
    ''' first using the first box's height.
    ''' </summary>
    Private Sub ButtonSW_Click(sender As Object, e As System.EventArgs) Handles ButtonSW.Click
        reverse = Not reverse
        If reverse Then
            GroupBoxMain.Location = Coord_MainTOP
            GroupBoxBarre.Location = New Point(Coord_MainTOP.X, Coord_MainTOP.Y + GroupBoxMain.Size.Height)
        Else
            GroupBoxBarre.Location = Coord_BarreTOP
            ' The -5 makes the main box overlap the bars by 5 px. With the bars at (10, 40) and
            ' 100 px tall, the main box goes to (10, 135).
            GroupBoxMain.Location = New Point(Coord_BarreTOP.X, Coord_BarreTOP.Y + GroupBoxBarre.Size.Height - 5)
        End If
    End Sub

    ''' <summary>
    ''' Does nothing except show a message when no device is connected. Otherwise the arrays are
    ''' first turned into Config_String and parsed back, so the data sent matches what is saved.
    ''' </summary>
    Private Sub ButtonWrite_Click(sender As System.Object, e As System.EventArgs) Handles ButtonWrite.Click
        'Write Settings
        If DeviceConnesso Then
            FROM_STRUCT_TO_FILE()
            FROM_FILE_TO_STRUCT(Config_String)
            ' The long path skips the password check. The two SendReceiveCFG calls differ only in
            ' their first and last Boolean arguments.
            If CheckBoxLong.Checked Then
                'invio tutta la SDCSS->SAT->RTC->INFO ##########################################################
                SendReceiveCFG(&H20, True, 255, True, 255, True, 255, False, False, True)
            Else
                'VERIFICO SE Ho LA PASWORD (se farne) #######################################################
                If VERIFICA_SE_PASSWORD(False, False) Then Return

                'invio solo la SDCSS   ######################################################################
                UPDATE_EN5520(1) 'ATTIVAZIONE
                ' On the short path, the activation update and REBOOT both run before the
                ' configuration is sent. A password check that returns True ends the handler
                ' before any of this happens.
                REBOOT()
                SendReceiveCFG(&H20, False, 255, True, 255, True, 255, False, False, False)
            End If
        Else
            MsgBox(TestoLingua.T_DISCONNECTED, vbInformation, "")
        End If
    End Sub


#End Region

End Class
