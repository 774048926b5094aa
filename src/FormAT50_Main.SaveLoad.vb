' Loads and saves a channel-filter configuration as a plain text file, one value per line, and
' lets the user edit one channel at a time through a separate selection form. Loading splits the
' file into the shared VarGlobali.TestoSplit array and copies each line into three places: the
' Configurazione fields, the on-screen controls and the ElencoCFG byte array. Saving rebuilds the
' same line order from the controls, so a file written here can be read back by the load handler.
' Secondary forms are shown by hiding this form and pumping messages until the other form is no
' longer visible. ControllaOverlap is called after every change to the channel panels so overlap
' warnings stay current.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Windows.Forms.DataVisualization.Charting


Partial Public Class FormAT50_Main
    Inherits System.Windows.Forms.Form


    Private Sub PulsanteHELP_EventoPulsantePremuto(ByVal sender As System.Object) Handles PulsanteHELP.EventoPulsantePremuto
        ' Acts like a modal dialog. The main form is hidden, and Application.DoEvents keeps the
        ' help form responsive until it hides itself; only then is the main form shown again.
        Me.Visible = False
        FormAT50_HELPcom.Show()

        Do While FormAT50_HELPcom.Visible = True
            Application.DoEvents()
        Loop
        Me.Visible = True
    End Sub


#Region "   ..::::::::       OPEN SAVE + PULSANTE RESET           ::::::::....   "
    '--- apro finestra per effettuare caricamento configurazione\
    Private Sub PulsanteLOAD_EventoPulsantePremuto(ByVal sender As System.Object) Handles PulsanteLOAD.EventoPulsantePremuto

        Dim FinestraLetta As IO.StreamReader
        Dim VERS As String

        ' VERSIONE selects both the file extension in the dialog and the header text that the
        ' first line of the file must match further down.
        If VarGlobali.VERSIONE = "VALDANEX" Then
            OpenFileDialog1.Filter = "Config E ALB PROG|*.EAP"
            VERS = "EAP"
        Else
            OpenFileDialog1.Filter = "Config AT50|*.AT50"
            VERS = "AT50"
        End If


        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

            ' The whole file is read into the shared VarGlobali.testo before parsing, and the
            ' reader is closed straight away, so the file is not held open while the controls are
            ' updated.
            FinestraLetta = New IO.StreamReader(OpenFileDialog1.FileName)
            VarGlobali.testo = FinestraLetta.ReadToEnd()
            FinestraLetta.Close()
            FinestraLetta = Nothing

            ' Splitting on vbNewLine expects the same line separator that the save handler writes.
            ' A file with other line endings yields fewer elements, so it fails the header check
            ' or runs out of indices.
            VarGlobali.TestoSplit = Split(VarGlobali.testo, vbNewLine)

            ' Only the header line is checked. The code after it reads indices up to 43, so an
            ' accepted file needs at least 44 lines.
            If VarGlobali.TestoSplit(0) = VERS Then

                '/** ripristino configurazione del filtro **/
                Configurazione.header = VarGlobali.TestoSplit(0)
                ' The save handler always writes "0000" on this line.
                Configurazione.nserie = VarGlobali.TestoSplit(1)
                Configurazione.config = VarGlobali.TestoSplit(2)
                ComboBoxCONFIG.SelectedItem = VarGlobali.TestoSplit(2)
                Configurazione.AI = VarGlobali.TestoSplit(3)
                ' The number stored on this line is used directly as the item index. The save
                ' handler writes the dB value with its sign and unit removed, so loading "6"
                ' selects the item at index 6.
                DomainUpDownB1.SelectedIndex = VarGlobali.TestoSplit(3)
                Configurazione.AIII = VarGlobali.TestoSplit(4)
                DomainUpDownB3.SelectedIndex = VarGlobali.TestoSplit(4)
                Configurazione.AINT = VarGlobali.TestoSplit(5)
                DomainUpDownINTERS.SelectedIndex = VarGlobali.TestoSplit(5)
                Configurazione.AFULL = VarGlobali.TestoSplit(6)
                DomainUpDownU4.SelectedIndex = VarGlobali.TestoSplit(6)
                Configurazione.U1 = VarGlobali.TestoSplit(7)
                ' Any text other than "OFF" counts as supplied, which means the "ON" written by
                ' the save handler also lights the red LED.
                If VarGlobali.TestoSplit(7) = "OFF" Then
                    ControlloIN1.SUPPLYON = False
                    ControlloIN1.SFONDO_IMG = My.Resources.Resource1._1_ledgrey
                Else
                    ControlloIN1.SUPPLYON = True
                    ControlloIN1.SFONDO_IMG = My.Resources.Resource1.ledred

                End If

                Configurazione.U2 = VarGlobali.TestoSplit(8)
                If VarGlobali.TestoSplit(8) = "OFF" Then
                    ControlloIN2.SUPPLYON = False
                    ControlloIN2.SFONDO_IMG = My.Resources.Resource1._1_ledgrey
                Else
                    ControlloIN2.SUPPLYON = True
                    ControlloIN2.SFONDO_IMG = My.Resources.Resource1.ledred
                End If
                Configurazione.U3 = VarGlobali.TestoSplit(9)
                If VarGlobali.TestoSplit(9) = "OFF" Then
                    ControlloIN3.SUPPLYON = False
                    ControlloIN3.SFONDO_IMG = My.Resources.Resource1._1_ledgrey
                Else
                    ControlloIN3.SUPPLYON = True
                    ControlloIN3.SFONDO_IMG = My.Resources.Resource1.ledred
                End If
                Configurazione.U4 = VarGlobali.TestoSplit(10)
                If VarGlobali.TestoSplit(10) = "OFF" Then
                    ControlloIN4.SUPPLYON = False
                    ControlloIN4.SFONDO_IMG = My.Resources.Resource1._1_ledgrey
                Else
                    ControlloIN4.SUPPLYON = True
                    ControlloIN4.SFONDO_IMG = My.Resources.Resource1.ledred
                End If
                Configurazione.UI = VarGlobali.TestoSplit(11)
                If VarGlobali.TestoSplit(11) = "OFF" Then
                    ControlloINB1.SUPPLYON = False
                    ControlloINB1.SFONDO_IMG = My.Resources.Resource1._1_ledgrey
                Else
                    ControlloINB1.SUPPLYON = True
                    ControlloINB1.SFONDO_IMG = My.Resources.Resource1.ledred
                End If
                Configurazione.UIII = VarGlobali.TestoSplit(12)
                If VarGlobali.TestoSplit(12) = "OFF" Then
                    ControlloINB3.SUPPLYON = False
                    ControlloINB3.SFONDO_IMG = My.Resources.Resource1._1_ledgrey
                Else
                    ControlloINB3.SUPPLYON = True
                    ControlloINB3.SFONDO_IMG = My.Resources.Resource1.ledred
                End If
                Configurazione.TA = VarGlobali.TestoSplit(13)

                ' Only "12" selects 12V; any other value falls back to 24V. The save handler
                ' writes "12" or "24" by removing the trailing "V".
                If VarGlobali.TestoSplit(13) = "12" Then
                    ComboBoxTeleAlim.SelectedItem = "12V"
                Else
                    ComboBoxTeleAlim.SelectedItem = "24V"
                End If

                Configurazione.F1s = VarGlobali.TestoSplit(14)
                Configurazione.F1e = VarGlobali.TestoSplit(15)
                Configurazione.A1 = VarGlobali.TestoSplit(16)
                Configurazione.F2s = VarGlobali.TestoSplit(17)
                Configurazione.F2e = VarGlobali.TestoSplit(18)
                Configurazione.A2 = VarGlobali.TestoSplit(19)
                Configurazione.F3s = VarGlobali.TestoSplit(20)
                Configurazione.F3e = VarGlobali.TestoSplit(21)
                Configurazione.A3 = VarGlobali.TestoSplit(22)
                Configurazione.F4s = VarGlobali.TestoSplit(23)
                Configurazione.F4e = VarGlobali.TestoSplit(24)
                Configurazione.A4 = VarGlobali.TestoSplit(25)
                Configurazione.F5s = VarGlobali.TestoSplit(26)
                Configurazione.F5e = VarGlobali.TestoSplit(27)
                Configurazione.A5 = VarGlobali.TestoSplit(28)
                Configurazione.F6s = VarGlobali.TestoSplit(29)
                Configurazione.F6e = VarGlobali.TestoSplit(30)
                Configurazione.A6 = VarGlobali.TestoSplit(31)
                Configurazione.F7s = VarGlobali.TestoSplit(32)
                Configurazione.F7e = VarGlobali.TestoSplit(33)
                Configurazione.A7 = VarGlobali.TestoSplit(34)
                Configurazione.F8s = VarGlobali.TestoSplit(35)
                Configurazione.F8e = VarGlobali.TestoSplit(36)
                Configurazione.A8 = VarGlobali.TestoSplit(37)
                Configurazione.F9s = VarGlobali.TestoSplit(38)
                Configurazione.F9e = VarGlobali.TestoSplit(39)
                Configurazione.A9 = VarGlobali.TestoSplit(40)
                Configurazione.F10s = VarGlobali.TestoSplit(41)
                Configurazione.F10e = VarGlobali.TestoSplit(42)
                Configurazione.A10 = VarGlobali.TestoSplit(43)
                '*** fine ripristino configurazione del filetro  ***

                'attuazione modifiche
                '*** riempio le maschere ***
                Dim elencopulsanti() As Object = New Object() {ControlloPanelCH1, ControlloPanelCH2, ControlloPanelCH3, ControlloPanelCH4, ControlloPanelCH5, ControlloPanelCH6, ControlloPanelCH7, ControlloPanelCH8, ControlloPanelCH9, ControlloPanelCH10}
                Dim Elencopulsanticonf() As Object = New Object() {Configurazione.F1s, Configurazione.F1e, Configurazione.A1, Configurazione.F2s, Configurazione.F2e, Configurazione.A2, Configurazione.F3s, Configurazione.F3e, Configurazione.A3, Configurazione.F4s, Configurazione.F4e, Configurazione.A4, Configurazione.F5s, Configurazione.F5e, Configurazione.A5, Configurazione.F6s, Configurazione.F6e, Configurazione.A6, Configurazione.F7s, Configurazione.F7e, Configurazione.A7, Configurazione.F8s, Configurazione.F8e, Configurazione.A8, Configurazione.F9s, Configurazione.F9e, Configurazione.A9, Configurazione.F10s, Configurazione.F10e, Configurazione.A10}
                ' k walks the triplets in steps of 3, and n indexes the ten panels. Both are
                ' shared globals, so any other code that uses them is overwritten here.
                VarGlobali.k = 0 'contatore scorrimento array elencopulsanticonf
                VarGlobali.n = 0 'contatore elencopulsanti
                Do
                    ' The array slots are refilled from the same lines, so the checks below read
                    ' the file text rather than any value held in the Configurazione fields.
                    Elencopulsanticonf(VarGlobali.k) = VarGlobali.TestoSplit(14 + VarGlobali.k)
                    Elencopulsanticonf(VarGlobali.k + 1) = VarGlobali.TestoSplit(14 + VarGlobali.k + 1)
                    Elencopulsanticonf(VarGlobali.k + 2) = VarGlobali.TestoSplit(14 + VarGlobali.k + 2)
                    Try
                        ' Text that Convert.ToByte cannot parse, such as "OFF", throws and is
                        ' replaced with 71 for the start and end bytes and with 31 for the
                        ' attenuation byte.
                        ElencoCFG(VarGlobali.k) = Convert.ToByte(VarGlobali.TestoSplit(14 + VarGlobali.k))
                    Catch ex As Exception
                        ElencoCFG(VarGlobali.k) = 71
                    End Try
                    Try
                        ElencoCFG(VarGlobali.k + 1) = Convert.ToByte(VarGlobali.TestoSplit(14 + VarGlobali.k + 1))
                    Catch ex As Exception
                        ElencoCFG(VarGlobali.k + 1) = 71
                    End Try
                    Try
                        ElencoCFG(VarGlobali.k + 2) = Convert.ToByte(VarGlobali.TestoSplit(14 + VarGlobali.k + 2))
                    Catch ex As Exception
                        ElencoCFG(VarGlobali.k + 2) = 31
                    End Try

                    ' The attenuation text becomes the panel label. "6" becomes "-6dB", and "0"
                    ' first becomes "-0dB" and is then corrected to "0dB" on the next line.
                    If Elencopulsanticonf(VarGlobali.k + 2) = "OFF" Then
                        elencopulsanti(VarGlobali.n).gbat = "OFF"
                    Else
                        elencopulsanti(VarGlobali.n).gbat = "-" & Elencopulsanticonf(VarGlobali.k + 2) & "dB"
                        If elencopulsanti(VarGlobali.n).gbat = "-0dB" Then elencopulsanti(VarGlobali.n).gbat = "0dB"
                    End If
                    ' The channel label is built as "start-end". A start of "05" with an end of
                    ' "08" gives "05-08", and an end of "OFF" repeats the start as "05-05". A
                    ' start of "OFF" makes the whole channel "OFF" whatever the end says.
                    If Elencopulsanticonf(VarGlobali.k) <> "OFF" Then
                        If Elencopulsanticonf(VarGlobali.k + 1) <> "OFF" Then
                            elencopulsanti(VarGlobali.n).tbch = Elencopulsanticonf(VarGlobali.k) & "-" & Elencopulsanticonf(VarGlobali.k + 1)
                        Else
                            elencopulsanti(VarGlobali.n).tbch = Elencopulsanticonf(VarGlobali.k) & "-" & Elencopulsanticonf(VarGlobali.k)
                        End If
                    Else
                        elencopulsanti(VarGlobali.n).TbCh = "OFF"
                    End If
                    VarGlobali.k = VarGlobali.k + 3
                    VarGlobali.n += 1
                Loop While VarGlobali.n <= 9
                ' Overlap is checked once, after all ten panels hold their new ranges.
                ControllaOverlap()
            Else    'if TestoSplit=data

                'errore nessun segnalatore nel file
                Select Case VarGlobali.language
                    Case "ITA"
                        MsgBox("File non conforme", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "Errore")
                    Case "FRA"
                        MsgBox("Fichier non conforme", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "Erreur")
                    Case Else
                        MsgBox("File not valid", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "Error")
                End Select

            End If
        End If
    End Sub


    Private Sub PulsanteSAVE_EventoPulsantePremuto(ByVal sender As System.Object) Handles PulsanteSAVE.EventoPulsantePremuto

        ' The header written below uses the same VERSIONE test as the load handler, so a file is
        ' only accepted by a build with the same setting.
        If VarGlobali.VERSIONE = "VALDANEX" Then
            SaveFileDialog1.Filter = "Config E ALB PROG |*.EAP"
            SaveFileDialog1.FileName = "*.EAP"
        Else
            SaveFileDialog1.Filter = "Config AT50 |*.AT50"
            SaveFileDialog1.FileName = "*.AT50"
        End If
        If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

            'scrittura su file della configurazione

            VarGlobali.Filewriter = New IO.StreamWriter(SaveFileDialog1.FileName)
            If VarGlobali.VERSIONE = "VALDANEX" Then
                VarGlobali.Filewriter.Write("EAP" & vbNewLine)
            Else
                VarGlobali.Filewriter.Write("AT50" & vbNewLine)
            End If

            ' A fixed "0000" fills the line that the load handler copies into
            ' Configurazione.nserie.
            VarGlobali.Filewriter.Write("0000" & vbNewLine)
            VarGlobali.Filewriter.Write(ComboBoxCONFIG.SelectedItem & vbNewLine)
            Dim DomainUpDownCFG() As Object = New Object() {DomainUpDownB1, DomainUpDownB3, DomainUpDownINTERS, DomainUpDownU4}
            Dim testo2 As String
            Dim numero4 As Byte
            VarGlobali.n = 0
            Do
                ' The sign and the letters are replaced with spaces, and Convert.ToByte accepts
                ' the surrounding spaces. For example, "-12dB" becomes " 12  " and is written as
                ' 12, so only the size of the value is stored.
                testo2 = DomainUpDownCFG(VarGlobali.n).SelectedItem.ToString().Replace("-", " ")
                testo2 = testo2.Replace("d", " ")
                testo2 = testo2.Replace("B", " ")
                numero4 = Convert.ToByte(testo2)
                VarGlobali.Filewriter.Write(numero4.ToString & vbNewLine)
                VarGlobali.n += 1
            Loop While VarGlobali.n <= 3

            If ControlloIN1.SUPPLYON = True Then
                VarGlobali.Filewriter.Write("ON" & vbNewLine)
            Else
                VarGlobali.Filewriter.Write("OFF" & vbNewLine)
            End If

            If ControlloIN2.SUPPLYON = True Then
                VarGlobali.Filewriter.Write("ON" & vbNewLine)
            Else
                VarGlobali.Filewriter.Write("OFF" & vbNewLine)
            End If

            If ControlloIN3.SUPPLYON = True Then
                VarGlobali.Filewriter.Write("ON" & vbNewLine)
            Else
                VarGlobali.Filewriter.Write("OFF" & vbNewLine)
            End If

            If ControlloIN4.SUPPLYON = True Then
                VarGlobali.Filewriter.Write("ON" & vbNewLine)
            Else
                VarGlobali.Filewriter.Write("OFF" & vbNewLine)
            End If

            If ControlloINB1.SUPPLYON = True Then
                VarGlobali.Filewriter.Write("ON" & vbNewLine)
            Else
                VarGlobali.Filewriter.Write("OFF" & vbNewLine)
            End If

            If ControlloINB3.SUPPLYON = True Then
                VarGlobali.Filewriter.Write("ON" & vbNewLine)
            Else
                VarGlobali.Filewriter.Write("OFF" & vbNewLine)
            End If
            ' Removing the character at index 2 turns "24V" into "24", matching the load handler's
            ' check against "12".
            VarGlobali.Filewriter.Write(ComboBoxTeleAlim.SelectedItem.ToString.Remove(2, 1) & vbNewLine)

            'codice nuovo per ciclo repeat
            Dim elencopulsanti As Object() = New Object() {ControlloPanelCH1, ControlloPanelCH2, ControlloPanelCH3, ControlloPanelCH4, ControlloPanelCH5, ControlloPanelCH6, ControlloPanelCH7, ControlloPanelCH8, ControlloPanelCH9, ControlloPanelCH10}
            VarGlobali.n = 0
            Do
                ' A label such as "05-08" is split on "-" into separate start and end lines. This
                ' reuses VarGlobali.TestoSplit, replacing any loaded file text it still held. A
                ' label of "05-05" is saved with an end of "05", not "OFF".
                If elencopulsanti(VarGlobali.n).TBCH <> "OFF" Then
                    VarGlobali.TestoSplit = elencopulsanti(VarGlobali.n).tbch.ToString.Split("-")
                    VarGlobali.Filewriter.Write(VarGlobali.TestoSplit(0) & vbNewLine & VarGlobali.TestoSplit(1) & vbNewLine)
                Else
                    VarGlobali.Filewriter.Write("OFF" & vbNewLine & "OFF" & vbNewLine)
                End If
                ' "-6dB" becomes "6" and "0dB" becomes "0". "OFF" contains none of the replaced
                ' characters, so it stays unchanged and is written as "OFF".
                testo2 = elencopulsanti(VarGlobali.n).gbat.ToString.Replace("d", " ")
                testo2 = testo2.Replace("B", " ")
                testo2 = testo2.Replace("-", " ")
                If testo2 <> "OFF" Then
                    numero4 = Convert.ToByte(testo2) 'valore da memorizzare
                    VarGlobali.Filewriter.Write(numero4.ToString & vbNewLine)
                Else
                    VarGlobali.Filewriter.Write("OFF" & vbNewLine)
                End If
                VarGlobali.n += 1
            Loop While VarGlobali.n <= 9

            ' Closing flushes the buffered text to the file. Nothing is written to disk until this
            ' point.
            VarGlobali.Filewriter.Close()
            VarGlobali.Filewriter = Nothing
        End If
    End Sub

    ''' <summary>
    ''' After the mask is reset, overlap is checked again so the panels' warning state matches the
    ''' new settings.
    ''' </summary>
    Private Sub PulsanteResetMask_EventoPulsantePremuto(ByVal sender As System.Object) Handles PulsanteResetMask.EventoPulsantePremuto
        ResettaMaschera()
        ControllaOverlap()

    End Sub

#End Region

#Region "  **************           CHSEL    **************************   "
    Private Sub ControlloPanelCH_EventoPulsantePremuto(ByVal sender As System.Object) Handles ControlloPanelCH7.EventoPulsantePremuto, ControlloPanelCH8.EventoPulsantePremuto, ControlloPanelCH6.EventoPulsantePremuto, ControlloPanelCH5.EventoPulsantePremuto, ControlloPanelCH4.EventoPulsantePremuto, ControlloPanelCH3.EventoPulsantePremuto, ControlloPanelCH2.EventoPulsantePremuto, ControlloPanelCH1.EventoPulsantePremuto, ControlloPanelCH10.EventoPulsantePremuto, ControlloPanelCH9.EventoPulsantePremuto
        Dim offset As Byte
        ' The panel label is turned into a zero-based channel index by replacing "F" and
        ' converting the rest. For example, "F10" gives an offset of 9, and 3 * offset selects
        ' that channel's triplet in ElencoCFG.
        offset = sender.label.ToString.Replace("F", " ") - 1
        VarGlobali.ModificaOK = False
        ' Substring(1, 2) needs a label of at least three characters. "F10" gives "10", which is
        ' handed to the selection form.
        VarGlobali.ModificaF = sender.LABEL.substring(1, 2)
        ' The value 20 means OFF in the start and stop values exchanged with FormCHSEL. Otherwise
        ' TBCH must hold two-character fields on each side of "-", so "05-08" gives a start of 05
        ' and a stop of 08.
        If sender.TBCH = "OFF" Then
            VarGlobali.ModificaCHStart = 20
            VarGlobali.ModificaCHStop = 20
        Else
            VarGlobali.ModificaCHStart = sender.TBCH.substring(0, 2)
            VarGlobali.ModificaCHStop = sender.TBCH.substring(3, 2)
        End If

        ' This form stays hidden while FormCHSEL is visible. ModificaOK was cleared beforehand, so
        ' the selection form must set it for any change to be applied after it closes.
        FormCHSEL.Show()
        Do While FormCHSEL.Visible = True
            Me.Visible = False
            Application.DoEvents()
        Loop
        Me.Visible = True
        '***************************************
        '***    ATTUAZIONE CONFIGURAZIONE    ***
        '***************************************

        If VarGlobali.ModificaOK = True Then
            ' A start of 20 switches the channel off. Both range bytes get VOFF, and the
            ' attenuation byte in ElencoCFG keeps its old value even though the label is reset to
            ' 0dB.
            If VarGlobali.ModificaCHStart = 20 Then

                '*** IL CANALE DIVENTA OFF ***'
                sender.TBCH = "OFF"
                sender.GBAT = "0dB"
                ElencoCFG(3 * offset) = VarGlobali.VOFF
                ElencoCFG(3 * offset + 1) = VarGlobali.VOFF
                'ElencoCFG(3 * offset + 2) non lo tocco
            Else

                '*** IL CANALE DIVENTA ON ***'
                sender.TBCH = VarGlobali.ModificaCHStart & "-" & VarGlobali.ModificaCHStop
                ' The attenuation label is reset to 0dB here as well, while the attenuation byte
                ' at 3 * offset + 2 is left as it was.
                sender.GBAT = "0dB"
                ElencoCFG(3 * offset) = VarGlobali.ModificaCHStart
                ElencoCFG(3 * offset + 1) = VarGlobali.ModificaCHStop
            End If
            ControllaOverlap() 'cerco in tutto l'array se ci sono sovrapposizioni di canali, metto in warning quelli che sarebbero stoppati
        End If
    End Sub


#End Region

End Class
