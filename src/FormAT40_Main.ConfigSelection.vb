' Turns the configuration chosen in ComboBoxCONFIG into the form's display. It stores the choice
' as a 1-based number in CONFIGU.CFG, then picks one table of LED colours and one table of output
' settings by testing which product code My.Settings.PRODOTTO contains. Both tables are indexed by
' the combo's SelectedIndex, and each branch pairs two tables with the same number of rows, one
' per configuration. Unless SemaforoMaschera is True, the chosen row fills the four output text
' boxes, shows or hides their group boxes and recolours the ten channel LED panels, using colours
' read from PanelU1 to PanelU4 at the moment the selection changes.
Imports System.IO.Ports

Partial Class FormAT40_Main
    Inherits Form

    ''' <summary>
    ''' Runs on every selection change, including changes made by setting SelectedIndex from code.
    ''' SelectedIndex must lie within the row count of the tables the product selects, for example 0
    ''' to 11 for ErroriU1 or 0 to 1 for ErroriU3, or the lookups at the end throw; when
    ''' SemaforoMaschera is True those lookups are skipped.
    ''' </summary>
    Private Sub ComboBoxCONFIG_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxCONFIG.SelectedIndexChanged
        'mostra configurazione grafica in base a comboboxconfig

        CONFIGU.CFG = ComboBoxCONFIG.SelectedIndex + 1

        ' Each row is one configuration and each of the ten columns is the colour for
        ' ControlloPanelCH1 to CH10; row 3, for example, gives channels 1 to 6 the PanelU1 colour,
        ' 7 to 9 PanelU3 and channel 10 PanelU4. Its twelve rows pair with the twelve rows of
        ' ErroriU1.
        Dim ControlloPanelU1(,) As Object = {{PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor},
                                            {PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU4.BackColor},
                                            {PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU3.BackColor, PanelU3.BackColor, PanelU3.BackColor, PanelU3.BackColor},
                                            {PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU3.BackColor, PanelU3.BackColor, PanelU3.BackColor, PanelU4.BackColor},
                                            {PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU3.BackColor, PanelU3.BackColor, PanelU3.BackColor, PanelU3.BackColor, PanelU3.BackColor},
                                            {PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU3.BackColor, PanelU3.BackColor, PanelU3.BackColor, PanelU3.BackColor, PanelU4.BackColor},
                                            {PanelU1.BackColor, PanelU1.BackColor, PanelU2.BackColor, PanelU2.BackColor, PanelU2.BackColor, PanelU2.BackColor, PanelU2.BackColor, PanelU2.BackColor, PanelU2.BackColor, PanelU2.BackColor},
                                            {PanelU1.BackColor, PanelU1.BackColor, PanelU2.BackColor, PanelU2.BackColor, PanelU2.BackColor, PanelU2.BackColor, PanelU2.BackColor, PanelU2.BackColor, PanelU2.BackColor, PanelU4.BackColor},
                                            {PanelU1.BackColor, PanelU1.BackColor, PanelU2.BackColor, PanelU2.BackColor, PanelU2.BackColor, PanelU2.BackColor, PanelU3.BackColor, PanelU3.BackColor, PanelU3.BackColor, PanelU3.BackColor},
                                            {PanelU1.BackColor, PanelU1.BackColor, PanelU2.BackColor, PanelU2.BackColor, PanelU2.BackColor, PanelU2.BackColor, PanelU3.BackColor, PanelU3.BackColor, PanelU3.BackColor, PanelU4.BackColor},
                                            {PanelU1.BackColor, PanelU1.BackColor, PanelU2.BackColor, PanelU2.BackColor, PanelU2.BackColor, PanelU3.BackColor, PanelU3.BackColor, PanelU3.BackColor, PanelU3.BackColor, PanelU4.BackColor},
                                            {PanelU1.BackColor, PanelU1.BackColor, PanelU2.BackColor, PanelU2.BackColor, PanelU2.BackColor, PanelU3.BackColor, PanelU3.BackColor, PanelU3.BackColor, PanelU3.BackColor, PanelU3.BackColor}}


        ' Ten rows, paired with ErroriV01 in the default branch; within each group of five rows
        ' the PanelU4 block on the right grows by one channel per row.
        Dim ControlloPanelU2(,) As Object = {{PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor},
                                            {PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU4.BackColor},
                                            {PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU4.BackColor, PanelU4.BackColor},
                                            {PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU4.BackColor, PanelU4.BackColor, PanelU4.BackColor},
                                            {PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU4.BackColor, PanelU4.BackColor, PanelU4.BackColor, PanelU4.BackColor},
                                            {PanelU1.BackColor, PanelU1.BackColor, PanelU2.BackColor, PanelU2.BackColor, PanelU2.BackColor, PanelU2.BackColor, PanelU2.BackColor, PanelU2.BackColor, PanelU2.BackColor, PanelU2.BackColor},
                                            {PanelU1.BackColor, PanelU1.BackColor, PanelU2.BackColor, PanelU2.BackColor, PanelU2.BackColor, PanelU2.BackColor, PanelU2.BackColor, PanelU2.BackColor, PanelU2.BackColor, PanelU4.BackColor},
                                            {PanelU1.BackColor, PanelU1.BackColor, PanelU2.BackColor, PanelU2.BackColor, PanelU2.BackColor, PanelU2.BackColor, PanelU2.BackColor, PanelU2.BackColor, PanelU4.BackColor, PanelU4.BackColor},
                                            {PanelU1.BackColor, PanelU1.BackColor, PanelU2.BackColor, PanelU2.BackColor, PanelU2.BackColor, PanelU2.BackColor, PanelU2.BackColor, PanelU4.BackColor, PanelU4.BackColor, PanelU4.BackColor},
                                            {PanelU1.BackColor, PanelU1.BackColor, PanelU2.BackColor, PanelU2.BackColor, PanelU2.BackColor, PanelU2.BackColor, PanelU4.BackColor, PanelU4.BackColor, PanelU4.BackColor, PanelU4.BackColor}}

        ' Four rows, paired with the four rows of ErroriU2 for FT207 products.
        Dim ControlloPanelU3(,) As Object = {{PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor},
                                            {PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU4.BackColor},
                                            {PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU4.BackColor, PanelU4.BackColor},
                                            {PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU4.BackColor, PanelU4.BackColor, PanelU4.BackColor}}

        ' Five rows, paired with ErroriSAW; its first four rows match ControlloPanelU3 and the
        ' fifth gives channels 7 to 10 the PanelU4 colour.
        Dim ControlloPanelU4(,) As Object = {{PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor},
                                            {PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU4.BackColor},
                                            {PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU4.BackColor, PanelU4.BackColor},
                                            {PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU4.BackColor, PanelU4.BackColor, PanelU4.BackColor},
                                            {PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU4.BackColor, PanelU4.BackColor, PanelU4.BackColor, PanelU4.BackColor}}

        ' Same five rows as ControlloPanelU4, used by a different product branch with the same
        ' ErroriSAW table.
        Dim ControlloPanelU5(,) As Object = {{PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor},
                                            {PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU4.BackColor},
                                            {PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU4.BackColor, PanelU4.BackColor},
                                            {PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU4.BackColor, PanelU4.BackColor, PanelU4.BackColor},
                                            {PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU4.BackColor, PanelU4.BackColor, PanelU4.BackColor, PanelU4.BackColor}}

        ' Two rows, paired with ErroriU3 for the two exact SAW product names; channels 7 to 10
        ' take the PanelU4 colour in both.
        Dim ControlloPanelU6(,) As Object = {{PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU1.BackColor, PanelU4.BackColor, PanelU4.BackColor, PanelU4.BackColor, PanelU4.BackColor},
                                            {PanelU1.BackColor, PanelU1.BackColor, PanelU2.BackColor, PanelU2.BackColor, PanelU2.BackColor, PanelU2.BackColor, PanelU4.BackColor, PanelU4.BackColor, PanelU4.BackColor, PanelU4.BackColor}}

        ' Labels placed in the third and fourth output text boxes, read only by the ErroriU1
        ' table; the other tables use fixed strings.
        Dim ErroreImpostazioneX_U2, ErroreImpostazioneX_U3 As String

        ' The result only shifts the labels by one: these products show "U3" and "U4" where every
        ' other product shows "U2" and "U3".
        If My.Settings.PRODOTTO.Contains("AT40610") Or
            My.Settings.PRODOTTO.Contains("FT410") Then
            ErroreImpostazioneX_U2 = "U3"
            ErroreImpostazioneX_U3 = "U4"
        Else
            ErroreImpostazioneX_U2 = "U2"
            ErroreImpostazioneX_U3 = "U3"
        End If

        ' Columns 0 to 3 are the texts for TextBoxU1 to U4 and columns 4 to 7 the Visible flags of
        ' GroupBoxU1 to U4; in this table each flag is True exactly where its text is not "X".
        Dim ErroriU1(,) As Object = {{"U1", "X", "X", "X", True, False, False, False},   'uscita1
                                     {"U1", "X", "X", ErroreImpostazioneX_U3, True, False, False, True}, 'uscita 2
                                     {"U1", "X", ErroreImpostazioneX_U2, "X", True, False, True, False}, 'uscita3	
                                     {"U1", "X", ErroreImpostazioneX_U2, ErroreImpostazioneX_U3, True, False, True, True}, 'uscita4	
                                     {"U1", "X", ErroreImpostazioneX_U2, "X", True, False, True, False}, 'uscita5	
                                     {"U1", "X", ErroreImpostazioneX_U2, ErroreImpostazioneX_U3, True, False, True, True}, 'uscita6	   
                                     {"U1", "U2", "X", "X", True, True, False, False}, ' uscita7	
                                     {"U1", "U2", "X", ErroreImpostazioneX_U3, True, True, False, True},    'uscita 8
                                     {"U1", "U2", ErroreImpostazioneX_U2, "X", True, True, True, False}, 'uscita 9
                                     {"U1", "U2", ErroreImpostazioneX_U2, ErroreImpostazioneX_U3, True, True, True, True}, 'uscita 10					
                                     {"U1", "U2", ErroreImpostazioneX_U2, ErroreImpostazioneX_U3, True, True, True, True}, 'uscita 11 
                                     {"U1", "U2", ErroreImpostazioneX_U2, "X", True, True, True, False}} ' uscita 12

        ' Column 2 holds "nc" with its flag False, so GroupBoxU3 stays hidden; because "nc" is not
        ' "X", DomainUpDownU3 keeps its current selection for these rows.
        Dim ErroriV01(,) As Object = {{"U1", "X", "nc", "X", True, False, False, False},
                                     {"U1", "X", "nc", "U3", True, False, False, True},
                                     {"U1", "X", "nc", "U3", True, False, False, True},
                                     {"U1", "X", "nc", "U3", True, False, False, True},
                                     {"U1", "X", "nc", "U3", True, False, False, True},
                                     {"U1", "U2", "nc", "X", True, True, False, False},
                                     {"U1", "U2", "nc", "U3", True, True, False, True},
                                     {"U1", "U2", "nc", "U3", True, True, False, True},
                                     {"U1", "U2", "nc", "U3", True, True, False, True},
                                     {"U1", "U2", "nc", "U3", True, True, False, True}}

        ' Column 3 holds "b3" with its flag True, so GroupBoxU4 is shown with that text, while the
        ' third output is hidden as in ErroriV01.
        Dim ErroriU3(,) As Object = {{"U1", "X", "nc", "b3", True, False, False, True},
                                   {"U1", "U2", "nc", "b3", True, True, False, True}}

        ' Only the first, second and fourth columns vary; the fourth text box is labelled "U2"
        ' whenever it is shown, and the second and third stay hidden.
        Dim ErroriU2(,) As Object = {{"U1", "X", "X", "X", True, False, False, False},
                                     {"U1", "X", "X", "U2", True, False, False, True},
                                     {"U1", "X", "X", "U2", True, False, False, True},
                                     {"U1", "X", "X", "U2", True, False, False, True}}

        ' Same layout as ErroriU2 with one more row, giving five configurations; two product
        ' branches share it.
        Dim ErroriSAW(,) As Object = {{"U1", "X", "X", "X", True, False, False, False},
                                       {"U1", "X", "X", "U2", True, False, False, True},
                                       {"U1", "X", "X", "U2", True, False, False, True},
                                       {"U1", "X", "X", "U2", True, False, False, True},
                                       {"U1", "X", "X", "U2", True, False, False, True}}

        ' The arrays are typed Object, so .text, .backcolor and .visible below are resolved by
        ' late binding at run time; index n refers to the same channel or output across these
        ' arrays and the table columns.
        Dim PannelliLed() As Object = {ControlloPanelCH1, ControlloPanelCH2, ControlloPanelCH3, ControlloPanelCH4, ControlloPanelCH5, ControlloPanelCH6, ControlloPanelCH7, ControlloPanelCH8, ControlloPanelCH9, ControlloPanelCH10}
        Dim TextBoxErrori() As Object = {TextBoxU1, TextBoxU2, TextBoxU3, TextBoxU4}
        Dim DomainUpDownErrori() As Object = {DomainUpDownU1, DomainUpDownU2, DomainUpDownU3, DomainUpDownU4}
        Dim GroupBoxErrori() As Object = {GroupBoxU1, GroupBoxU2, GroupBoxU3, GroupBoxU4}

        'seleziona matrici di errori supportate
        Dim ErroriSupportati(,), PannelliLedSupportati(,) As Object

        ' Branches are tested in order and the first match wins, so a product code containing
        ' several of these substrings takes the earliest branch; one containing both "FT207" and
        ' "V01" uses ErroriU2.
        If My.Settings.PRODOTTO.Contains("FT207") Then
            ErroriSupportati = ErroriU2
            PannelliLedSupportati = ControlloPanelU3
        ElseIf My.Settings.PRODOTTO.Contains("AF40410") Or
                    My.Settings.PRODOTTO.Contains("FT210") Then
            ErroriSupportati = ErroriSAW
            PannelliLedSupportati = ControlloPanelU4
        ElseIf My.Settings.PRODOTTO.Contains("AF40406") Or
                    My.Settings.PRODOTTO.Contains("FT206") Or
                    My.Settings.PRODOTTO.Contains("AP406") Then
            ErroriSupportati = ErroriSAW
            PannelliLedSupportati = ControlloPanelU5
        ElseIf My.Settings.PRODOTTO.Contains("V01") And Not My.Settings.PRODOTTO.Contains("AF35510") And
            Not My.Settings.PRODOTTO.Contains("SAW") Then
            ' V01 codes that also contain AF35510 or SAW skip this branch and fall through to the
            ' exact-name test or the default tables.
            ErroriSupportati = ErroriU1
            PannelliLedSupportati = ControlloPanelU1
        ElseIf My.Settings.PRODOTTO = "ATV40SAW" Or My.Settings.PRODOTTO = "ATV450SAW" Then
            PannelliLedSupportati = ControlloPanelU6
            ErroriSupportati = ErroriU3

        Else
            ' Any product code that matched no earlier test uses the ten-row tables.
            PannelliLedSupportati = ControlloPanelU2
            ErroriSupportati = ErroriV01
        End If

        ' When SemaforoMaschera is True only CONFIGU.CFG changes; no control is touched and no
        ' table row is read.
        If SemaforoMaschera = False Then
            'verde:  MOTOR CONTROL 
            'arancio: MOTOR POWER
            For n = 0 To 3 'carica valore configurazione in errori supportati
                ' The Object cell is converted to the text box string at run time.
                TextBoxErrori(n).text = ErroriSupportati(ComboBoxCONFIG.SelectedIndex, n)
                ' Only "X" resets the selector to its first entry; texts such as "nc" or "b3"
                ' leave its current selection as it was.
                If TextBoxErrori(n).text = "X" Then DomainUpDownErrori(n).SelectedIndex = 0
                ' Column n + 4 holds the flag for output n. Row 3 of ErroriU1 for a default
                ' product gives TextBoxU2 "X", so DomainUpDownU2 goes to index 0 and GroupBoxU2 is
                ' hidden, while the other three boxes show "U1", "U2" and "U3".
                GroupBoxErrori(n).visible = ErroriSupportati(ComboBoxCONFIG.SelectedIndex, n + 4)
            Next
            For n = 0 To 9 'carica valore configurazione in pannello led errori e nasconde i led di quella specifica uscita
                ' The colours were copied from PanelU1 to PanelU4 when the matrices were built, so
                ' recolouring those palette panels later does not affect LEDs already set.
                PannelliLed(n).backcolor = PannelliLedSupportati(ComboBoxCONFIG.SelectedIndex, n)
            Next
        End If

    End Sub

End Class
