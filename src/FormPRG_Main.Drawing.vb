Imports LEM_Controls
' SECONDA PARTE DELLA PARTE I DELLA FORM PRINCIPALE:
'	LA PARTE I VIENE POI SUDDIVISA IN FUNZIONI, PROCEDURE E ROUTINES DI VARIO TIPO

Partial Public Class FormPRG_Main
    Inherits System.Windows.Forms.Form

#Region "ROUTINES (su eventi controlli, lanci di routines, ecc.)"


    ''' <summary>
    ''' INIZIALIZZA LA FORM INIZIALE
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub InizializzaForm()

        ' Inizializza la form
        ' Dichiara un array monodimensionale; gli elementi sono gli indici di ButtonLoad,Save etc etc...
        Dim dynarray() = {ButtonLoad, ButtonSave, ButtonRead, ButtonWrite, ButtonPsw, ButtonPrint, ButtonInfo, ButtonUpdate, ButtonBack, _
            ButtonExit, ButtonRESET}
        ' Carica le immagini su un array monodimensionale
        Dim imgarray() = {Immagini.IMG_LOAD, Immagini.IMG_SAVE, Immagini.IMG_IFIF_READ, Immagini.IMG_IFIF_WRITE, Immagini.IMG_LOCK, Immagini.IMG_PRINT, Immagini.IMG_INFO, Immagini.IMG_UPDATE, _
            Immagini.IMG_BACK, Immagini.IMG_EXIT, Immagini.IMG_RESET, Immagini.IMG_SWITCH}
        ' Only VERSIONE "LEM" shows the info button.
        If VERSIONE = "LEM" Then
            ButtonINFO.Visible = True
        Else
            ButtonINFO.Visible = False
        End If

        SemaforoControlloByte = False

        ' Any exception shows its message and skips every step after it, including loading the
        ' stored settings.
        Try

            ' INSERISCE LE IMMAGINI INIZIALI RELATIVE AI BUTTONLOAD,SAVE ETC..
            PictureBoxLogo.Image = FRONTLOGO
            ' Inserisce l'immagine in ciascun bottone e gli cancella il testo
            n = 0
            For Each element In dynarray
                ' n walks imgarray in step with dynarray, so each image goes to the button in the
                ' same position and both lists must keep the same order.
                element.image = imgarray(n)
                n = n + 1
                element.text = ""
                element.FlatStyle = FlatStyle.Flat
                element.FlatAppearance.BorderSize = 0
            Next
            ' Cancella testi
            TextBoxINFO.Text = ""
            GroupBoxCONN.Text = ""
            TextBoxDebug.Text = ">--- DEBUG VERSION ---<"
            TextBoxHWSW.Text = ""
            Text = ""
            ' Se la versione è 'DORDADEX', toglie gli sfondi ai bottoni
            If VERSIONE = "DORDADEX" Then
                Dim array() = {Me, ButtonSave, ButtonBack, ButtonExit, ButtonINFO, ButtonLoad, ButtonPrint, ButtonPsw, ButtonRead, ButtonRESET, ButtonSave, ButtonUpdate, ButtonWrite, TextBoxINFO}
                For Each element In array
                    element.backcolor = Immagini.BACK_COLOR
                Next
            End If

            ' SE MODALITA' DEBUG, MOSTRA UNA SERIE DI CONTROLLI... ALTRIMENTI NO!
            If DEBUG = True Then

                Dim dynarrayDebug() = {TextBoxM1, TextBoxM2, TextBoxM3, TextBoxM4, TextBoxM5, _
                                       TextBoxM1d, TextBoxM2d, TextBoxM3d, TextBoxM4d, TextBoxM5d, _
                                       TextBoxM1b, TextBoxM2b, TextBoxM3b, TextBoxM4b, TextBoxM5b, _
                                       ButtonSend, TextBoxDebug, CheckBoxM1, CheckBoxM2, CheckBoxM3, CheckBoxM4, _
                                       CheckBoxM5, TextBox4, ComboBoxXref, RichTextBoxError, _
                                       ButtonCreateSeq, GroupBoxDSQ, ComboBoxOptPos, TextBox6, GroupBoxUSB}
                ' Normal mode leaves these controls at their designer visibility.
                For Each element In dynarrayDebug
                    element.visible = True
                Next
            Else
                ' SE MODALITA NORMALE
                ' NASCONDE I TAB 'ID CHECK' E 'MWID' DEL TABCONTROLPROTOCOL
                '		LI AVEVI TENUTI SOLO NELLA MODALITA' DEBUG
                For Each element In TabControlCFG.TabPages(2).Controls
                    element.visible = False
                Next
                For Each element In TabControlProtocol.TabPages(4).Controls
                    element.visible = False
                Next
                For Each element In TabControlProtocol.TabPages(5).Controls
                    element.visible = False
                Next
                For Each element In TabControlProtocol.TabPages(2).Controls
                    element.visible = False
                Next
                For Each element In TabControlProtocol.TabPages(3).Controls
                    element.visible = False
                Next
                For Each element In TabControlProtocol.TabPages(1).Controls
                    element.visible = False
                Next

                ' Tab pages are picked by position, so reordering them in the designer changes
                ' which pages are emptied. The pages themselves stay, with no title and hidden
                ' contents.
                TabControlCFG.TabPages(2).Text = ""
                TabControlProtocol.TabPages(4).Text = ""
                TabControlProtocol.TabPages(5).Text = ""
                TabControlProtocol.TabPages(2).Text = ""
                TabControlProtocol.TabPages(3).Text = ""
                TabControlProtocol.TabPages(1).Text = ""
            End If

            Dim indice As Byte
            Dim ctrl As UserControlButtonUB

            ' This creates 32 buttons with IDs 0-31 and labels 1-32.
            For indice = 0 To &H1F
                ctrl = New UserControlButtonUB
                ctrl.ID = indice
                ctrl.TESTO = indice + 1
                GroupBoxUBs.Controls.Add(ctrl)
                If indice < &H10 Then
                    ' Controls.Item(indice) is the button just added only while GroupBoxUBs held
                    ' no other controls before this loop. Buttons 0-15 sit at y 15 and buttons
                    ' 16-31 at y 50, 30 pixels apart, so ID 17 lands at x 40, y 50.
                    GroupBoxUBs.Controls.Item(indice).Location = New Point(10 + 30 * indice, 15)
                    ctrl.COLORE = Color.Yellow
                Else
                    GroupBoxUBs.Controls.Item(indice).Location = New Point(10 + 30 * (indice - &H10), 50)
                    ctrl.COLORE = Color.Violet
                End If
            Next

            ' LEGGE DAL FILE .CONFIG LA COFIGURAZIONE TEMPORANEA
            Call FROM_FILE_TO_STRUCT(My.Resources.configPRG_Dynamic, True)

            ' AGGIORNA I CONTROLLI GRAFICI IN BASE ALLA VARIABILE DI CONFIG CFG_GLOBAL
            Call FROM_STRUCT_TO_GRAPHICS()

            '  CONTROLLA L'OVERLAP
            Call CHECK_OVERLAP()

            ' INIZIALIZZA DEI SEMAFORI
            semaforoRXDEC = False
            ' Permette il passaggio dal mws al msw
            semaforoPASS2MSW = True
            semaforoRXWR = False

            DimXXL = True

            ' CONTROLLA LE DIMENSIONI DELLO SCHERMO PER L'AUTOSCROLL
            Dim ScreenArea As Rectangle
            ScreenArea = System.Windows.Forms.Screen.PrimaryScreen.WorkingArea
            ' When the form is taller than the working area, the UB buttons are hidden, the grid
            ' and tab control lose 250 pixels, and the lower controls and the form move up 330.
            ' The form is then centred.
            If Size.Height > ScreenArea.Height Then
                DimXXL = False
                Me.AutoScroll = True
                GroupBoxUBs.Visible = False
                DataGridViewDCSS.Size = New Point(DataGridViewDCSS.Width, DataGridViewDCSS.Height - 250)
                TabControlCFG.Size = New Point(TabControlCFG.Width, TabControlCFG.Height - 250)
                ' TabControlCFG takes the place of the hidden GroupBoxUBs.
                TabControlCFG.Location = New Point(GroupBoxUBs.Location)
                Dim dynarraycheck() = {GroupBoxCONN, ButtonInfo, ButtonBack, ButtonExit}
                For Each element In dynarraycheck
                    element.location = New Point(element.location.x, element.location.y - 330)
                Next
                Me.Size = New Point(Me.Width, Me.Height - 330)
                RectangleShape1.Size = New Point(Me.Size.Width - 4, Me.Size.Height - 4)
                ' With a working area 1366 wide and a form 1000 wide, x is 183.
                Me.Location = New Point((ScreenArea.Width - Me.Width) / 2, (ScreenArea.Height - Me.Height) / 2)
            Else
                Me.AutoScroll = False
            End If

            ' This reports the sizes after any shrinking above.
            TextBoxHWSW.Text = "[Work Area " & System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Width & "x" & System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Height & "] - [GUI Area " & Me.Size.Width & "x" & Me.Size.Height & "]"
        Catch ex As Exception
            ' Gestione personale degli errori: mostra messaggio di errore
            Call MsgBox("ERROR IN 'InizializzaForm' FUNCTION: " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The grid columns follow CFG_GLOBAL.CORE.Modalita, not ComboBoxModalita, which is only set
    ''' after the table is built.
    ''' </summary>
    Public Sub FROM_STRUCT_TO_GRAPHICS()
        ' Impone la modalità 'SWS' nel ComboBox di TelSet
        ComboBoxOptPos.SelectedIndex = CFG_GLOBAL.CORE.OptionPosition
        ' Impone la modalità 'XREF' nel ComboBox di TelSet
        Select Case CFG_GLOBAL.CORE.bankXref(0) & CFG_GLOBAL.CORE.bankXref(1) & CFG_GLOBAL.CORE.bankXref(2) & CFG_GLOBAL.CORE.bankXref(3)
            ' The four bank entries are joined as text, so 3, 5, 1, 4 gives "3514". Only these
            ' four orders are accepted, and any other reports an error and selects item 0.
            Case "3514"
                ComboBoxXref.SelectedIndex = 0
            Case "1435"
                ComboBoxXref.SelectedIndex = 1
            Case "1453"
                ComboBoxXref.SelectedIndex = 2
            Case "1543"
                ComboBoxXref.SelectedIndex = 3
            Case Else
                ' ERRORE!!! 
                Call MsgBox("ERROR ON XREF")
                ComboBoxXref.SelectedIndex = 0
        End Select
        ' Impone la modalità di 'Enable 'nelle CheckBox di TelSet
        If CFG_GLOBAL.CORE.EnableOUT(0) = 0 Then
            ' Any nonzero value checks the box.
            CheckBoxOUT1on.Checked = False
        Else
            CheckBoxOUT1on.Checked = True
        End If
        If CFG_GLOBAL.CORE.EnableOUT(1) = 0 Then
            CheckBoxOUT2on.Checked = False
        Else
            CheckBoxOUT2on.Checked = True
        End If
        If CFG_GLOBAL.CORE.EnableLegacy(0) = 0 Then
            CheckBoxLegacy1on.Checked = False
        Else
            CheckBoxLegacy1on.Checked = True
        End If
        If CFG_GLOBAL.CORE.EnableLegacy(1) = 0 Then
            CheckBoxLegacy2on.Checked = False
        Else
            CheckBoxLegacy2on.Checked = True
        End If
        ' Chiama la subroutine che crea la tabella in GUI
        Call CREA_TABELLA()
        ' MODALITA'
        ComboBoxModalita.SelectedIndex = CFG_GLOBAL.CORE.Modalita
    End Sub

    Public Sub CREA_TABELLA()
        ' Crea la tabella DAC partendo da un file in memoria
        Dim i As Byte
        Dim k_ant As UInt32
        Dim k_ass As UInt32
        Dim x As Byte
        Dim y As Byte
        Dim cmbcolumn As DataGridViewComboBoxColumn
        Dim cmbcolumnantxref As DataGridViewComboBoxColumn
        Dim cmbcolumnserial As DataGridViewComboBoxColumn
        Dim cmbcolumnPolarX As DataGridViewComboBoxColumn
        Dim cmbcolumnPolarH As DataGridViewComboBoxColumn
        Dim cmbcolumnprotocol As DataGridViewComboBoxColumn
        Dim temp2 As Byte
        Dim temp3 As Byte
        Dim temp4 As Byte
        x = 0
        y = 0
        ' Cancella le righe precedenti
        DataGridViewDCSS.Rows.Clear()
        ' Settaggio colonne in base alla versione
        If CFG_GLOBAL.CORE.Modalita = 0 Then
            ' MODALITA RADIX
            DataGridViewDCSS.Columns(1).Visible = False
            ' Modalita 0 shows the RADIX column set and any other value shows the DCSS set.
            DataGridViewDCSS.Columns(7).Visible = True
            DataGridViewDCSS.Columns(2).Visible = False
            DataGridViewDCSS.Columns(4).Visible = True
            DataGridViewDCSS.Columns(10).Visible = True
            DataGridViewDCSS.Columns(9).Visible = False
            DataGridViewDCSS.Columns(6).Visible = False
        Else
            ' MODALITA DCSS
            DataGridViewDCSS.Columns(1).Visible = True
            DataGridViewDCSS.Columns(7).Visible = False
            DataGridViewDCSS.Columns(2).Visible = True
            DataGridViewDCSS.Columns(4).Visible = False
            DataGridViewDCSS.Columns(10).Visible = False
            DataGridViewDCSS.Columns(9).Visible = True
            DataGridViewDCSS.Columns(6).Visible = True
        End If
        ' Rows were cleared above, so row i is the one just added. CFG_GLOBAL.CSS must have at
        ' least as many entries as ListaUB.
        For i = 0 To ListaUB.Length - 1
            ' Crea la tabella DAC partendo da un file in memoria
            cmbcolumnantxref = DataGridViewDCSS.Columns(4)
            cmbcolumn = DataGridViewDCSS.Columns(5)
            cmbcolumnserial = DataGridViewDCSS.Columns(1)
            cmbcolumnPolarX = DataGridViewDCSS.Columns(8)
            cmbcolumnPolarH = DataGridViewDCSS.Columns(6)
            cmbcolumnprotocol = DataGridViewDCSS.Columns(7)
            ' Aggiunge una riga alla tabella
            DataGridViewDCSS.Rows.Add()
            DataGridViewDCSS.Rows.Item(i).Cells(0).Value = CFG_GLOBAL.CSS(i).id + 1
            ' ub is divided by 1000, so 1210000 gives 1210.
            DataGridViewDCSS.Rows.Item(i).Cells(3).Value = CFG_GLOBAL.CSS(i).ub / 1000
            ' DEFAULT PER IL DAC1 SE LEGACY
            k_ant = 9750
            ' Set valori in colonna ANT
            If CFG_GLOBAL.CSS(i).in_ass = NO_INPUT Then
                ' INGRESSO NON ASSEGNATO
                DataGridViewDCSS.Rows.Item(i).Cells(1).Value = cmbcolumnserial.Items(0)
            Else
                ' INGRESSO  ASSEGNATO
                DataGridViewDCSS.Rows.Item(i).Cells(1).Value = cmbcolumnserial.Items(CFG_GLOBAL.CSS(i).in_ass + 1)
                ' Inputs 1 and 3 use 10600 as the base. Every other input, and an unassigned one,
                ' uses 9750. The ASS cell is the base plus freqin/1000, so input 1 with freqin
                ' 1200000 gives 11800.
                If CFG_GLOBAL.CSS(i).in_ass = &H1 Or CFG_GLOBAL.CSS(i).in_ass = &H3 Then k_ant = 10600
            End If
            ' Set valori in colonna ASS
            DataGridViewDCSS.Rows.Item(i).Cells(2).Value = k_ant + CFG_GLOBAL.CSS(i).freqin / 1000
            ' Differenzazione Combobox per valore di BW
            k_ass = CFG_GLOBAL.CSS(i).bw / 1000
            ' bw/1000 is rounded to a whole number, so 36000 gives 36 and item 1. A bandwidth not
            ' listed falls back to item 0, the same as 30.
            Select Case k_ass
                Case 30
                    temp3 = 0
                Case 36
                    temp3 = 1
                Case 40
                    temp3 = 2
                Case 46
                    temp3 = 3
                Case 50
                    temp3 = 4
                Case 56
                    temp3 = 5
                Case 60
                    temp3 = 6
                Case 66
                    temp3 = 7
                Case 70
                    temp3 = 8
                Case 76
                    temp3 = 9
                Case 80
                    temp3 = 10
                Case 86
                    temp3 = 11
                Case Else
                    temp3 = 0
            End Select
            DataGridViewDCSS.Rows.Item(i).Cells(5).Value = cmbcolumn.Items(temp3)
            ' Seleziona il valore in PolarH
            If CFG_GLOBAL.CSS(i).agc <= 0 Then
                ' The index moves one step per 4 units of agc, and a higher agc gives a lower
                ' index: agc 0 gives 4, -1 or -4 gives 5, 4 gives 3, and 16 gives 0. A result
                ' below 0 does not fit the Byte and raises an error, so agc must stay under 20 and
                ' must not point past the last PolarH item.
                temp4 = 4 + Math.Abs(Math.Floor(CFG_GLOBAL.CSS(i).agc / 4))
            Else
                temp4 = 4 - Math.Floor(CFG_GLOBAL.CSS(i).agc / 4)
            End If
            DataGridViewDCSS.Rows.Item(i).Cells(6).Value = cmbcolumnPolarH.Items(temp4)
            ' Seleziona il valore in protocol
            Select Case CFG_GLOBAL.CSS(i).protocol
                Case 1
                    temp2 = 0
                Case 2
                    temp2 = 1
                Case 3
                    temp2 = 2
                Case 4
                    Call MsgBox("ERROR UB" & i)
                    temp2 = 0 ' abbiamo deciso di non intervenire
                Case 5
                    temp2 = 0
                Case 6
                    temp2 = 1
                Case 7
                    temp2 = 2
                Case Else
                    Call MsgBox("ERROR UB" & i)
                    temp2 = 0
            End Select
            DataGridViewDCSS.Rows.Item(i).Cells(7).Value = cmbcolumnprotocol.Items(temp2)
            ' Set valori in colonna DAC type (0=DAC1, 2=DAC2)
            If CFG_GLOBAL.CSS(i).out_ass = 0 Then
                DataGridViewDCSS.Rows.Item(i).Cells(8).Value = cmbcolumnPolarX.Items(0)
                DataGridViewDCSS.Rows.Item(i).DefaultCellStyle.BackColor = COLORE_DAC0
                x = x + 1
            ElseIf CFG_GLOBAL.CSS(i).out_ass = 2 Then
                DataGridViewDCSS.Rows.Item(i).Cells(8).Value = cmbcolumnPolarX.Items(1)
                DataGridViewDCSS.Rows.Item(i).DefaultCellStyle.BackColor = COLORE_DAC2
                y = y + 1
            End If
            ' ONOFF - SE OFF SE LA MANCO
            If CFG_GLOBAL.CSS(i).onoff = 0 Then
                DataGridViewDCSS.Rows.Item(i).Cells(9).Value = False
                ' --> solo se modalita DCCS
                If CFG_GLOBAL.CORE.Modalita = 1 Then
                    DataGridViewDCSS.Rows.Item(i).DefaultCellStyle.BackColor = COLORE_OFF
                End If
            Else
                DataGridViewDCSS.Rows.Item(i).Cells(9).Value = True
            End If
            ' Enabled
            If CFG_GLOBAL.CSS(i).enabled = 0 Then
                DataGridViewDCSS.Rows.Item(i).Cells(10).Value = False
                ' --> solo se modalita RADIX
                If CFG_GLOBAL.CORE.Modalita = 0 Then
                    DataGridViewDCSS.Rows.Item(i).DefaultCellStyle.BackColor = COLORE_OFF
                End If
            Else
                DataGridViewDCSS.Rows.Item(i).Cells(10).Value = True
            End If
            ' Seleziona il valore in 'BANK' = indice_ass
            DataGridViewDCSS.Rows.Item(i).Cells(4).Value = cmbcolumnantxref.Items(CFG_GLOBAL.CSS(i).indice_ass)
        Next
        ' loaded is False only while the selection is set to x, the number of rows on output 0,
        ' and it is True again afterwards.
        loaded = False
        ComboBoxUBtap1.SelectedIndex = x
        loaded = True
        Call Disegna_UBs()
        Call Disegna_MSW()
    End Sub

    Public Sub Disegna_UBs()
        Dim n As Byte
        Dim x As UInt16
        Dim y As UInt16
        Dim Ubs As UserControlButtonUB
        x = 0
        y = 0
        ' Disegna i bottoni DAC nella sezione SETUP
        For n = 0 To CFG_GLOBAL.CSS.Length - 1
            ' Every control in GroupBoxUBs must be a UserControlButtonUB, because the loop
            ' variable is typed and any other control fails the cast.
            For Each Ubs In GroupBoxUBs.Controls
                If Ubs.ID = n Then
                    ' Buttons are packed left to right by output, each row with its own slot
                    ' counter: output 0 fills the top row and any other out_ass value fills the
                    ' bottom row. The grid colours only out_ass 0 and 2.
                    If CFG_GLOBAL.CSS(n).out_ass = 0 Then
                        Ubs.COLORE = COLORE_DAC0
                        Ubs.Location = New Point(10 + 30 * x, 15)
                        x = x + 1
                    Else
                        Ubs.COLORE = COLORE_DAC2
                        Ubs.Location = New Point(10 + 30 * y, 50)
                        y = y + 1
                    End If
                    ' The OFF colour is set after the output colour so it wins. Modalita 1 tests
                    ' onoff and any other value tests enabled.
                    If CFG_GLOBAL.CORE.Modalita = 1 Then
                        ' se e' in modalita' DCSS
                        ' colora untility box con enabled off gia' all'avvio  - nella sezione SETUP
                        If CFG_GLOBAL.CSS(n).onoff = 0 Then
                            Ubs.COLORE = COLORE_OFF
                        End If
                    Else
                        ' se e' in modalita' RADIX
                        If CFG_GLOBAL.CSS(n).enabled = 0 Then
                            Ubs.COLORE = COLORE_OFF
                        End If
                    End If
                End If
            Next
        Next

    End Sub

    Public Sub Disegna_MSW()

    End Sub

#End Region

End Class
