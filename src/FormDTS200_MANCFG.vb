''' <summary>
''' A dialog where the user builds a list of up to 20 service ID and LCN pairs in a grid, then
''' copies it into the shared SERVIZI_FLEX array. ADD validates the two text boxes and writes the
''' pair into the next free grid row. Clicking a row's first column deletes that row and shifts the
''' later rows up. SAVE overwrites SERVIZI_FLEX, sets semaforoSALVA and closes; CANCEL closes
''' without touching either. The counter indice ties these together: filled rows are always 0 to
''' indice-1.
''' </summary>
Public Class FormDTS200_MANCFG
    ''' <summary>
    ''' Count of filled rows and also the row ADD writes next; the delete shift keeps filled rows
    ''' contiguous so this holds.
    ''' </summary>
    Dim indice As Short
    Dim LCN As Short
    Dim selez As Short
    Dim SID As Long


    Private Sub FormDTS200_MANCFG_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Select Case language 'LINGUA
            Case "ITA"
                PulsanteADD.TESTO = "AGGIUNGI"
                PulsanteBACK.TESTO = "ANNULLA"
                PulsanteSAVE.TESTO = "SALVA"
                TextBoxIstruz.Text = "INSERIRE MANUALMENTE I SERVICE ID. TUTTI I RIMANENTI SETTINGS VENGONO PRESI DAL MENU PRINCIPALE"
            Case Else
                PulsanteADD.TESTO = "ADD"
                PulsanteBACK.TESTO = "CANCEL"
                PulsanteSAVE.TESTO = "SAVE"
                TextBoxIstruz.Text = "INSERT ONLY SERVICE IDs. ALL SETTINGS ARE TAKEN FROM MAIN MENU."
        End Select
        TextBoxInfo.Text = ""
        DataGridViewSID.ClearSelection()
        ' Twenty fixed rows match ADD's limit check; a zero in column 1 marks a row as empty.
        DataGridViewSID.RowCount = 20
        ' Services are entered only through ADD, which validates and counts them.
        DataGridViewSID.Columns(1).ReadOnly = True
        DataGridViewSID.Columns(2).ReadOnly = True
        For n = 0 To 19
            DataGridViewSID.Item(1, n).Value = 0
            DataGridViewSID.Item(2, n).Value = 0
        Next
        indice = 0
    End Sub

    ''' <summary>
    ''' Shared hover handler for all three buttons; TESTO is read through late binding on sender.
    ''' </summary>
    Private Sub PulsanteADD_EventoControlloIN(ByVal sender As System.Object) Handles PulsanteADD.EventoControlloIN, PulsanteBACK.EventoControlloIN, PulsanteSAVE.EventoControlloIN
        TextBoxInfo.Text = sender.TESTO
    End Sub
    Private Sub PulsanteADD_EventoControlloOUT(ByVal sender As System.Object) Handles PulsanteADD.EventoControlloOUT, PulsanteBACK.EventoControlloOUT, PulsanteSAVE.EventoControlloOUT
        TextBoxInfo.Text = ""
    End Sub

    Private Sub PulsanteBACK_EventoPulsantePremuto(ByVal sender As System.Object) Handles PulsanteBACK.EventoPulsantePremuto
        Me.Close()
    End Sub

    Private Sub PulsanteADD_EventoPulsantePremuto(ByVal sender As System.Object) Handles PulsanteADD.EventoPulsantePremuto

        TextBoxSID.Select()
        TextBoxSID.SelectAll()
        ' Row 19 is the last one, so once indice reaches 20 further entries are refused.
        If indice <= 19 Then
            Try
                ' Empty, non-numeric or out-of-range text throws here and goes to ERRORE, leaving
                ' the grid and indice unchanged.
                SID = Convert.ToInt32(TextBoxSID.Text)
                LCN = Convert.ToInt16(TextBoxLCN.Text)

            Catch ex As Exception
                ERRORE()
                Exit Sub
            End Try
            ' SID 0 is refused because zero marks an empty row, while LCN 0 is accepted and later
            ' saved as no LCN.
            If ((SID > 0) And (SID <= 99999) And (LCN >= 0) And (LCN <= 999)) Then
                DataGridViewSID.Item(1, indice).Value = SID 'SID
                DataGridViewSID.Item(2, indice).Value = LCN 'LCN
                TextBoxLCN.Text = 0
                TextBoxSID.Text = 0
                TextBoxSID.SelectAll()
                indice = indice + 1
            Else
                ERRORE()
                Exit Sub
            End If
        Else
            Select Case language 'LINGUA
                Case "ITA"
                    MsgBox("LIMITE SERVIZI RAGGIUNTO", MsgBoxStyle.Exclamation)
                Case Else
                    MsgBox("NO MORE SERVICES ALLOWED", MsgBoxStyle.Exclamation)
            End Select
            TextBoxLCN.Text = 0
            TextBoxSID.Text = 0
            TextBoxSID.SelectAll()
        End If
    End Sub
    ''' <summary>
    ''' Shared rejection path: warns in the current language and resets both inputs to 0 for
    ''' re-entry.
    ''' </summary>
    Private Sub ERRORE()
        Select Case language 'LINGUA
            Case "ITA"
                MsgBox("DATI NON VALIDI", MsgBoxStyle.Exclamation)
            Case Else
                MsgBox("DATA NOT VALID", MsgBoxStyle.Exclamation)
        End Select
        TextBoxLCN.Text = 0
        TextBoxSID.Text = 0
        TextBoxSID.SelectAll()
    End Sub

    Private Sub DataGridViewSID_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewSID.CellContentClick
        If DataGridViewSID.CurrentCell.ColumnIndex = 0 Then
            ' The counter drops only if the clicked row actually held a SID, so clicking an empty
            ' row just clears it again.
            If indice > 0 And DataGridViewSID.Item(1, DataGridViewSID.CurrentCell.RowIndex).Value <> 0 Then
                indice = indice - 1
            End If
            selez = DataGridViewSID.CurrentCell.RowIndex
            DataGridViewSID.Item(1, selez).Value = 0
            DataGridViewSID.Item(2, selez).Value = 0
            ' Example: rows 0 to 2 filled and indice 3, click row 1; indice becomes 2, row 2 moves
            ' to row 1, row 3 is empty so row 2 is cleared and the loop exits.
            If selez <> 19 Then
                For n = selez To 18
                    If DataGridViewSID.Item(1, n + 1).Value <> 0 Then
                        DataGridViewSID.Item(1, n).Value = DataGridViewSID.Item(1, n + 1).Value
                        DataGridViewSID.Item(2, n).Value = DataGridViewSID.Item(2, n + 1).Value
                    Else
                        DataGridViewSID.Item(1, n).Value = 0
                        DataGridViewSID.Item(2, n).Value = 0
                        Exit Sub
                    End If
                Next
                ' Reached only when every row after the deleted one was filled, so the last row is
                ' vacated by hand.
                DataGridViewSID.Item(1, 19).Value = 0
                DataGridViewSID.Item(2, 19).Value = 0
            Else
                DataGridViewSID.Item(1, 19).Value = 0
                DataGridViewSID.Item(2, 19).Value = 0
            End If
        End If
    End Sub

    Private Sub PulsanteSAVE_EventoPulsantePremuto(ByVal sender As System.Object) Handles PulsanteSAVE.EventoPulsantePremuto
        ' Saving with no entries is refused, so SERVIZI_FLEX is never overwritten with only
        ' placeholders.
        If indice <> 0 Then
            ' All 31 slots are reset first, so slots from indice onwards keep the dash
            ' placeholders.
            For k = 0 To 30
                SERVIZI_FLEX(k).PID = "-----"
                SERVIZI_FLEX(k).LCN = "---"
            Next
            For k = 0 To indice - 1
                ' DTS300 products pad with zeros, others with spaces, to widths 5 and 3; SID 42
                ' becomes "00042" or "   42".
                If My.Settings.PRODOTTO.Contains("DTS300") Then
                    SERVIZI_FLEX(k).PID = DataGridViewSID.Item(1, k).Value.ToString.PadLeft(5, "0")
                    ' An LCN of 0 leaves the "---" placeholder.
                    If DataGridViewSID.Item(2, k).Value <> 0 Then
                        SERVIZI_FLEX(k).LCN = DataGridViewSID.Item(2, k).Value.ToString.PadLeft(3, "0")
                    End If
                Else
                    SERVIZI_FLEX(k).PID = DataGridViewSID.Item(1, k).Value.ToString.PadLeft(5, " ")
                    If DataGridViewSID.Item(2, k).Value <> 0 Then
                        SERVIZI_FLEX(k).LCN = DataGridViewSID.Item(2, k).Value.ToString.PadLeft(3, " ")
                    End If
                End If
            Next

            ' The flag is set only on this path, never by CANCEL, so it marks that SERVIZI_FLEX
            ' was replaced.
            semaforoSALVA = True
            Me.Close()
        Else
            Select Case language 'LINGUA
                Case "ITA"
                    MsgBox("INSERIRE ALMENO UN SERVIZIO.", MsgBoxStyle.Exclamation)
                Case Else
                    MsgBox("INSERT AT LEAST ONE SERVICE.", MsgBoxStyle.Exclamation)
            End Select
        End If

    End Sub

End Class
