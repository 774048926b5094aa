' Parses a service-list reply from the flex modulator, held in `risposta`, into the `SERVIZI_FLEX`
' slots. It turns on the LCN, low-priority and multi-language LEDs, then matches those slots
' against `SERVIZI_TROVATI` to build a four-branch TreeView of SD, HD, radio and data services.
' Clicking a child node toggles that service on the modulator with `addserv` commands, then
' patches the node text and both arrays in place. `LEGGI_SERVIZI_IN_FLEX` must run before
' `CREA_TABELLA2`, because the tree takes its LCNs, names and LowPriority/MultiAudio tags from the
' slots and flags set there. `SemaforoADV`, `SemaforoBuffer` and `SemaforoAssurdo` coordinate the
' selection handler with the timers and the click event.
Imports System.IO
Imports LEM_CONTROLS
Imports System.Threading
Imports Newtonsoft.Json
Imports System.Security.AccessControl
Imports System.Environment

Partial Public Class FormDTS300_Main
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Fills `SERVIZI_FLEX` slots 0..31 from fixed character columns of the reply pieces, plus slot
    ''' 32 when `SemaforoLanguageOK` is set, and refreshes the three status LEDs. `LEDLCN` and
    ''' `LEDPRI` start False and only turn True when a piece qualifies, so a reply without LCNs or a
    ''' low-priority PID leaves those LEDs grey.
    ''' </summary>
    Public Sub LEGGI_SERVIZI_IN_FLEX()

        ' Index of the `S`-split piece that carries the low-priority PID, written after a colon;
        ' the `I`-piece count below chooses between the two possible positions.
        Dim TVradio As UInt16 = 33
        Dim Len As UInt16
        Dim vir1 As UInt16
        Dim vir2 As UInt16
        Dim offset As Byte = 0
        Try

            ' `n` is a shared field rather than a local, so the Catch message can report which
            ' slot was being parsed when a piece was too short or missing.
            n = 0

            LEDLCN = False
            LEDPRI = False

            LowPriServ = 0

            ' Each split gives one piece per record, keyed by the letter that starts it. Piece 0
            ' is the text before the first marker, which is why slot `n` reads piece `n + 1`.
            rispostaSplit = risposta.Split("I")

            rispostaSplit_IDX = risposta.Split("I")

            rispostaSplit_LCN = risposta.Split("L")

            rispostaSplit_PIDs = risposta.Split("S")

            ' A reply with more than 100 `I` pieces is the longer format, where the low-priority
            ' entry sits at piece 129 instead of 33.
            If rispostaSplit_IDX.Length > 100 Then

                TVradio = 129
                offset = 1

            Else
                TVradio = 33
                offset = 0

            End If

            ' Takes the text strictly between the first ':' and the first ','. For "x:1234,y",
            ' vir1=1 and vir2=6, so Len=5 and Substring(2, 4) gives "1234".
            vir1 = rispostaSplit_PIDs(TVradio).IndexOf(":")
            vir2 = rispostaSplit_PIDs(TVradio).IndexOf(",")
                Len = vir2 - vir1

                LowPriServ = rispostaSplit_PIDs(TVradio).Substring(vir1 + 1, Len - 1)

                ' Zero means no low-priority service is set; any other number lights the PRI LED.
                If LowPriServ <> 0 Then

                    LEDPRI = True

                End If


                ' Each record has a fixed layout: the 5-character PID starts at column 11 of its
                ' `S` piece and the 3-character LCN at column 10 of its `L` piece. A shorter piece
                ' throws and lands in the Catch with the current `n`.
                For n = 0 To 31

                    SERVIZI_FLEX(n).PID = rispostaSplit_PIDs(n + 1).Substring(11, 5)

                    SERVIZI_FLEX(n).LCN = rispostaSplit_LCN(n + 1).Substring(10, 3)


                    ' "000" and "---" both mean no LCN. They are stored as "---" so
                    ' `CREA_TABELLA2` and the tree labels show one empty form.
                    If SERVIZI_FLEX(n).LCN <> "---" And SERVIZI_FLEX(n).LCN <> "000" Then

                        LEDLCN = True

                    Else
                        SERVIZI_FLEX(n).LCN = "---"

                    End If

                Next


                ' RICERCA LANG

                If SemaforoLanguageOK = True Then

                    ' The multi-language service lives in piece 128, outside the 32 regular slots,
                    ' and is kept in slot 32.
                    SERVIZI_FLEX(32).PID = rispostaSplit_PIDs(128).Substring(11, 5)

                    SERVIZI_FLEX(32).LCN = rispostaSplit_LCN(128).Substring(10, 3)


                    If SERVIZI_FLEX(32).LCN <> "---" And SERVIZI_FLEX(32).LCN <> "000" Then

                        LEDLCN = True

                    Else

                        SERVIZI_FLEX(32).LCN = "---"

                    End If

                    ' "-----" marks an empty PID slot. Any other value is taken as the numeric PID
                    ' of the multi-audio service, e.g. "00512" gives 512.
                    If SERVIZI_FLEX(32).PID <> "-----" Then

                        LEDLANG = True

                        MultiLangServ = Convert.ToInt32(SERVIZI_FLEX(32).PID)

                    Else

                        LEDLANG = False

                        MultiLangServ = 0

                    End If

                End If


                ' Each LED shows green when its flag was set above and grey otherwise, so every
                ' call redraws all three from the freshly parsed reply.
                If LEDLCN = True Then

                    PictureBoxLCN.Image = My.Resources.Resource1._1_Ledgreen

                Else

                    PictureBoxLCN.Image = My.Resources.Resource1._1_ledgrey


                End If

                If LEDPRI = True Then

                    PictureBoxPRI.Image = My.Resources.Resource1._1_Ledgreen

                Else

                    PictureBoxPRI.Image = My.Resources.Resource1._1_ledgrey


                End If

                If LEDLANG = True Then

                    PictureBoxLAN.Image = My.Resources.Resource1._1_Ledgreen

                Else

                    PictureBoxLAN.Image = My.Resources.Resource1._1_ledgrey


                End If

        Catch ex As Exception

            ' Any parse failure stops the fill midway. Slots already written keep their new
            ' values, and the LED images are not refreshed.
            MsgBox("errore lettura dati flexmod al passo " & CStr(n))

        End Try

    End Sub

    ''' <summary>
    ''' Fires when no reply arrived in time; shows the notice in the current UI language, falling
    ''' back to English.
    ''' </summary>
    Private Sub TimerTimeout_Tick(sender As Object, e As EventArgs) Handles TimerTimeout.Tick

        TimerTimeout.Stop()
        ' Clearing this ends the busy-wait in `TreeViewInput_AfterSelect`, so a missing reply
        ' cannot block the selection handler forever.
        SemaforoADV = False

        Select Case language
            Case "ITA"
                MsgBox("NESSUNA RISPOSTA", MsgBoxStyle.Exclamation, "")
            Case "SPA"
                MsgBox("Ninguna respuesta", MsgBoxStyle.Exclamation, "")
            Case "FRA"
                MsgBox("AUCUNE REPONSE", MsgBoxStyle.Exclamation, "")
            Case Else
                MsgBox("NO REPLY", MsgBoxStyle.Exclamation, "")

        End Select


    End Sub

    ''' <summary>
    ''' Marks each found service as present on the modulator or not, then rebuilds the tree: one
    ''' root per category, and one labelled child per matching entry of `SERVIZI_TROVATI`.
    ''' </summary>
    Public Sub CREA_TABELLA2()


        ' Inclusive upper bound for the slot scan: 32 also checks the language slot, 31 stops at
        ' the last regular slot.
        Dim lenght As Byte

        If SemaforoLanguageOK Then

            lenght = 32

        Else

            lenght = 31

        End If

        Dim i As Byte

        Dim Label As String


        Try

            If nServ > 0 Then

                'imposto semafori servizi presenti =true e assento = false
                '-----------------------------------------------------------------------------------

                For i = 0 To nServ - 1
                    For n = 0 To lenght

                        ' A match copies the modulator's LCN onto the found service and the found
                        ' service's name into the slot. "-----" is excluded so empty slots never
                        ' match.
                        If SERVIZI_FLEX(n).PID = SERVIZI_TROVATI(i).PID And SERVIZI_FLEX(n).PID <> "-----" Then

                            SERVIZI_TROVATI(i).trovato = True

                            SERVIZI_TROVATI(i).LCN = SERVIZI_FLEX(n).LCN

                            SERVIZI_FLEX(n).NAME = SERVIZI_TROVATI(i).NAME

                            Exit For

                        Else

                            ' Set on every non-matching slot, but the Exit For on a match stops
                            ' further resets. The flag ends True only if some slot matched.
                            SERVIZI_TROVATI(i).trovato = False


                        End If

                    Next
                Next

                'costruisco directory
                '------------------------------------------------------------------------------

                TreeViewInput.Nodes.Clear()

                ' Roots are added in a fixed order, SD=0, HD=1, RADIO=2, DATA=3, and the code
                ' below addresses them by those indices.
                node = TreeViewInput.Nodes.Add("TV SD", "   TV SD   ")

                TreeViewInput.Nodes.Item(0).NodeFont = TREEFONT

                TreeViewInput.Nodes.Item(0).ForeColor = Color.Green

                TreeViewInput.Nodes.Item(0).ImageIndex = 0


                'servizi tv
                '--------------------------------------------------------------------------------------

                i = 0

                ' `i` counts only the children added under the current root, so
                ' `node.Nodes.Item(i)` is the child just added.
                For n = 0 To nServ - 1

                    If SERVIZI_TROVATI(n).TYPE.Contains("TV") Then

                        ' Fixed layout "[PID=ppppp] [LCN=lll] name": the LCN occupies characters
                        ' 17..19 and the name starts at 22. `TreeViewInput_AfterSelect` patches
                        ' the text by these positions, so the layout must not change.
                        Label = "[PID=" & SERVIZI_TROVATI(n).PID & "] [LCN=" & SERVIZI_TROVATI(n).LCN & "] " & SERVIZI_TROVATI(n).NAME

                        ' Compared as integers so leading zeros don't matter: PID "00512" equals a
                        ' `LowPriServ` of 512.
                        If Convert.ToInt32(SERVIZI_TROVATI(n).PID) = Convert.ToInt32(LowPriServ) Then

                            Label = Label & " [LowPriority]"

                        End If

                        If Convert.ToInt32(SERVIZI_TROVATI(n).PID) = MultiLangServ Then

                            Label = Label & " [MultiAudio]"

                        End If


                        node.Nodes.Add(Label)

                        If Label.Contains("LowPriority") Or Label.Contains("MultiAudio") Then

                            ' Red marks services carrying a low-priority or multi-audio tag.
                            TreeViewInput.Nodes.Item(0).Nodes.Item(i).ForeColor = Color.Red

                        End If

                        ' Image 5 means the service is already on the modulator and image 4 that
                        ' it is not. `TreeViewInput_AfterSelect` uses this image to choose between
                        ' adding and removing.
                        If SERVIZI_TROVATI(n).trovato = True Then

                            node.Nodes.Item(i).ImageIndex = 5

                        Else

                            node.Nodes.Item(i).ImageIndex = 4


                        End If

                        i = i + 1

                    End If

                Next

                'servizi HD
                '----------------------------------------------------------------------------------------

                node = TreeViewInput.Nodes.Add("TV HD", "   TV HD   ")

                TreeViewInput.Nodes.Item(1).NodeFont = TREEFONT

                TreeViewInput.Nodes.Item(1).ForeColor = Color.Blue

                TreeViewInput.Nodes.Item(1).ImageIndex = 1

                i = 0

                For n = 0 To nServ - 1

                    ' Types are tested by substring, not exclusively. A TYPE containing both "TV"
                    ' and "HD" is listed under both the SD and HD roots.
                    If SERVIZI_TROVATI(n).TYPE.Contains("19") Or SERVIZI_TROVATI(n).TYPE.Contains("HD") Or SERVIZI_TROVATI(n).TYPE.Contains("00") Then

                        Label = "[PID=" & SERVIZI_TROVATI(n).PID & "] [LCN=" & SERVIZI_TROVATI(n).LCN & "] " & SERVIZI_TROVATI(n).NAME

                        If Convert.ToInt32(SERVIZI_TROVATI(n).PID) = Convert.ToInt32(LowPriServ) Then

                            Label = Label & " [LowPriority]"

                        End If

                        If Convert.ToInt32(SERVIZI_TROVATI(n).PID) = MultiLangServ Then

                            Label = Label & " [MultiAudio]"

                        End If

                        node.Nodes.Add(Label)

                        If Label.Contains("LowPriority") Or Label.Contains("MultiAudio") Then

                            TreeViewInput.Nodes.Item(1).Nodes.Item(i).ForeColor = Color.Red

                        End If

                        If SERVIZI_TROVATI(n).trovato = True Then

                            node.Nodes.Item(i).ImageIndex = 5

                        Else

                            node.Nodes.Item(i).ImageIndex = 4


                        End If

                        i = i + 1

                    End If

                Next


                'servizi radio
                '--------------------------------------------------------------------------------------

                node = TreeViewInput.Nodes.Add("RADIO", "   RADIO   ")

                TreeViewInput.Nodes.Item(2).NodeFont = TREEFONT

                TreeViewInput.Nodes.Item(2).ForeColor = Color.Red

                TreeViewInput.Nodes.Item(2).ImageIndex = 2

                i = 0

                For n = 0 To nServ - 1

                    ' Radio children follow the same labelling, tagging and image rules as the TV
                    ' branches.
                    If SERVIZI_TROVATI(n).TYPE.Contains("RD") Then

                        Label = "[PID=" & SERVIZI_TROVATI(n).PID & "] [LCN=" & SERVIZI_TROVATI(n).LCN & "] " & SERVIZI_TROVATI(n).NAME

                        If Convert.ToInt32(SERVIZI_TROVATI(n).PID) = Convert.ToInt32(LowPriServ) Then

                            Label = Label & " [LowPriority]"

                        End If


                        If Convert.ToInt32(SERVIZI_TROVATI(n).PID) = MultiLangServ Then

                            Label = Label & " [MultiAudio]"

                        End If

                        node.Nodes.Add(Label)

                        If Label.Contains("LowPriority") Or Label.Contains("MultiAudio") Then

                            TreeViewInput.Nodes.Item(2).Nodes.Item(i).ForeColor = Color.Red

                        End If

                        If SERVIZI_TROVATI(n).trovato = True Then

                            node.Nodes.Item(i).ImageIndex = 5

                        Else

                            node.Nodes.Item(i).ImageIndex = 4


                        End If

                        i = i + 1

                    End If

                Next

                'servizi dati
                '-------------------------------------------------------------------------

                node = TreeViewInput.Nodes.Add("DATA", "   DATA   ")

                TreeViewInput.Nodes.Item(3).NodeFont = TREEFONT

                TreeViewInput.Nodes.Item(3).ForeColor = Color.LightGray

                TreeViewInput.Nodes.Item(3).ImageIndex = 3

                i = 0

                For n = 0 To nServ - 1



                    ' DATA collects every type none of the other three branches takes, so each
                    ' service appears under at least one root.
                    If Not SERVIZI_TROVATI(n).TYPE.Contains("TV") And Not SERVIZI_TROVATI(n).TYPE.Contains("RD") And Not SERVIZI_TROVATI(n).TYPE.Contains("19") And Not SERVIZI_TROVATI(n).TYPE.Contains("HD") And Not SERVIZI_TROVATI(n).TYPE.Contains("00") Then

                        Label = "[PID=" & SERVIZI_TROVATI(n).PID & "] [LCN=" & SERVIZI_TROVATI(n).LCN & "] " & SERVIZI_TROVATI(n).NAME

                        If Convert.ToInt32(SERVIZI_TROVATI(n).PID) = Convert.ToInt32(LowPriServ) Then

                            Label = Label & " [LowPriority]"

                        End If

                        If Convert.ToInt32(SERVIZI_TROVATI(n).PID) = MultiLangServ Then

                            Label = Label & " [MultiAudio]"

                        End If

                        node.Nodes.Add(Label)

                        If Label.Contains("LowPriority") Or Label.Contains("MultiAudio") Then

                            TreeViewInput.Nodes.Item(3).Nodes.Item(i).ForeColor = Color.Red

                        End If

                        If SERVIZI_TROVATI(n).trovato = True Then

                            node.Nodes.Item(i).ImageIndex = 5

                        Else

                            node.Nodes.Item(i).ImageIndex = 4


                        End If

                        i = i + 1

                    End If

                Next


            Else
                ' With no found services, only the four empty roots are shown.
                AzzeraTabella2()
            End If


            ' Clearing the selection means the first user click raises AfterSelect even on a node
            ' that ExpandAll left current.
            TreeViewInput.ExpandAll()

            TreeViewInput.SelectedNode = Nothing


        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds just the four category roots with their colours and images, without the bold font
    ''' or any children.
    ''' </summary>
    Public Sub AzzeraTabella2()

        TreeViewInput.Nodes.Clear()

        node = TreeViewInput.Nodes.Add("TV SD", "TV SD")

        TreeViewInput.Nodes.Item(0).ForeColor = Color.Green


        TreeViewInput.Nodes.Item(0).ImageIndex = 0



        node = TreeViewInput.Nodes.Add("TV HD", "TV HD")

        TreeViewInput.Nodes.Item(1).ForeColor = Color.Blue

        TreeViewInput.Nodes.Item(1).ImageIndex = 1

        node = TreeViewInput.Nodes.Add("RADIO", "RADIO")

        TreeViewInput.Nodes.Item(2).ForeColor = Color.Red

        TreeViewInput.Nodes.Item(2).ImageIndex = 2


        node = TreeViewInput.Nodes.Add("DATA", "DATA")

        TreeViewInput.Nodes.Item(3).ForeColor = Color.LightGray

        TreeViewInput.Nodes.Item(3).ImageIndex = 3


    End Sub

    ''' <summary>
    ''' Toggles the clicked service on the modulator. An image-4 node is added with an `addserv`
    ''' command, otherwise its slot is cleared. The node text, `SERVIZI_FLEX` and `SERVIZI_TROVATI`
    ''' are then updated to match without rebuilding the tree.
    ''' </summary>
    Private Sub TreeViewInput_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles TreeViewInput.AfterSelect

        Dim Servizio_input(2) As String
        Dim Buffer As String
        Dim IndVirgola1 As String
        Dim IndVirgola2 As String
        Dim Key As String


        ' Raised for the whole handler and lowered at the end, together with stopping and
        ' restarting `TimerBuffer`, so periodic work does not overlap with the commands sent here.
        SemaforoBuffer = True

        ' Pumps messages until the pending command finishes or `TimerTimeout_Tick` gives up and
        ' clears `SemaforoADV`.
        While SemaforoADV
            Application.DoEvents()
        End While


        TimerBuffer.Stop()

        ' Acts only on selections that follow a real click, which sets `SemaforoAssurdo`.
        ' Selection changes made by code or before any click are ignored.
        If ConnectedDTS300V01 And SemaforoAssurdo Then


            ' Reset before each action, so without the LCN dialog the node text gets "---" in its
            ' LCN field.
            LCNimpostato = "---"

            ' Only child nodes have a path separator in FullPath; clicking a category root does
            ' nothing.
            If e.Node.FullPath.Contains("\") Then 'verifico se ho cliccato in 1° o 2° livello se 2 livello CONTIENE \

                ' The root texts contain no capital P, so piece 1 starts right after "[P".
                ' "ID=01234]..." gives the PID "01234" via Substring(3, 5).
                Servizio_input = e.Node.FullPath.Split("P")

                ' Image 4 means not yet on the modulator, so the click adds it. Any other image
                ' removes it.
                If e.Node.ImageIndex = 4 Then ' aggiungo servizio se e' selezionato

                    If LEDLCN = True Then

                        ' Shows the LCN form modelessly and disables this form, pumping messages
                        ' until the LCN form hides, which makes it behave as a modal dialog.
                        Me.Enabled = False
                        FormDTS300_LCN.Show()

                        While FormDTS300_LCN.Visible
                            Application.DoEvents()
                        End While

                        Me.Enabled = True

                        ' Sends "addserv PID,LCN" using `LCNimpostato` as it stands when the
                        ' dialog closes.
                        SEND2FLEX("addserv " & Servizio_input(1).Substring(3, 5) & "," & CStr(LCNimpostato), 80)


                    Else

                        SEND2FLEX("addserv " & Servizio_input(1).Substring(3, 5), 80)

                    End If

                    'AGGIORNO LCN ED IMPOSTO IL SEMAFORO SERVIZIO TROVATO

                    Buffer = CStr(e.Node.Text.Length)

                    ' Replaces the three LCN characters at 17..19 and keeps everything else.
                    ' `PadLeft(3)` turns "5" into "005" and leaves "---" as is.
                    e.Node.Text = e.Node.Text.Substring(0, 17) & LCNimpostato.PadLeft(3, "0") & e.Node.Text.Substring(20, Buffer - 20)


                    'AGGIORNO SERVIZI_FLEX E SERVIZI_TROVATI
                    '-------------------------------------------------------------------------------------------


                    'RILEVO POSIZIONE SERVIZIO
                    '------------------------------------------------------------------------
                    IndVirgola1 = risposta.IndexOf("(")

                    IndVirgola2 = risposta.IndexOf(")")

                    ' The slot number is read from between the first "(" and ")" of `risposta`.
                    ' Without a valid pair, the arrays and the node image stay unchanged.
                    If CInt(IndVirgola1) >= 0 And CInt(IndVirgola2) > CInt(IndVirgola1) Then

                        Buffer = risposta.Substring(IndVirgola1 + 1, IndVirgola2 - IndVirgola1 - 1)

                        ' `Buffer` holds the slot number as text and is converted implicitly to
                        ' the array index.
                        SERVIZI_FLEX(Buffer).PID = Servizio_input(1).Substring(3, 5).PadLeft(5, "0")

                        SERVIZI_FLEX(Buffer).LCN = LCNimpostato.PadLeft(3, "0")

                        ' Provisional name cut from the node label at the fixed offset 22; it is
                        ' replaced below if the PID is found in `SERVIZI_TROVATI`.
                        SERVIZI_FLEX(Buffer).NAME = e.Node.Text.Substring(22, e.Node.Text.Length - 22)

                        'trovo servizio in trovati e metto in semaforo trovato

                        For k = 0 To nServ - 1

                            If SERVIZI_TROVATI(k).PID = SERVIZI_FLEX(Buffer).PID Then

                                SERVIZI_TROVATI(k).LCN = LCNimpostato.PadLeft(3, "0")

                                SERVIZI_TROVATI(k).trovato = True

                                SERVIZI_FLEX(Buffer).NAME = SERVIZI_TROVATI(k).NAME

                                Exit For

                            End If

                        Next

                        e.Node.ImageIndex = 5

                    End If

                Else ' rimuovo servizio

                    'devo trovare PID nei flexmod e mettere "-----" cancellando tutti gli altri dati

                    Dim IndServInFlex As Byte

                    ' Finds the slot holding this PID among the 32 regular slots. If none matches,
                    ' the loop ends with the index at 32.
                    For IndServInFlex = 0 To 31

                        If SERVIZI_FLEX(IndServInFlex).PID = Servizio_input(1).Substring(3, 5) Then

                            Exit For

                        End If

                    Next


                    For k = 0 To nServ - 1

                        If SERVIZI_TROVATI(k).PID = Servizio_input(1).Substring(3, 5) Then

                            Exit For

                        End If

                    Next


                    ' The language slot is cleared through slot 127 and also resets the
                    ' multi-audio state and the LAN LED.
                    If SERVIZI_FLEX(32).PID = Servizio_input(1).Substring(3, 5) Then

                        SEND2FLEX("addserv 127,0,1000,0", 80)

                        LEDLANG = False

                        PictureBoxLAN.Image = My.Resources.Resources._1_ledgrey

                        MultiLangServ = 0

                        Key = 32

                        IndServInFlex = 32


                    Else

                        ' A regular slot is cleared by its own index. The slot to wipe locally is
                        ' then taken from the number in parentheses in `risposta`.
                        SEND2FLEX("addserv " & CStr(IndServInFlex) & ",0,1000,0", 80)

                        IndVirgola1 = risposta.IndexOf("(")

                        IndVirgola2 = risposta.IndexOf(")")

                        Key = risposta.Substring(IndVirgola1 + 1, IndVirgola2 - IndVirgola1 - 1)

                    End If


                    Buffer = CStr(e.Node.Text.Length)

                    ' These branches shorten the label by 12 or 13 characters from its end, where
                    ' `CREA_TABELLA2` placed the MultiAudio or LowPriority tag, and reset the red
                    ' colour.
                    If IndServInFlex = 32 Then

                        e.Node.Text = e.Node.Text.Substring(0, 17) & LCNimpostato.PadLeft(3, "0") & e.Node.Text.Substring(20, Buffer - 20 - 12)

                        e.Node.ForeColor = Color.Black

                    ElseIf SERVIZI_FLEX(IndServInFlex).PID = LowPriServ Then

                        ' Removing the low-priority service also resets that setting on the
                        ' modulator and locally.
                        LowPriServ = 0

                        SEND2FLEX("lowpriserv 0,0", 80)

                        e.Node.Text = e.Node.Text.Substring(0, 17) & LCNimpostato.PadLeft(3, "0") & e.Node.Text.Substring(20, Buffer - 20 - 13)

                        e.Node.ForeColor = Color.Black

                    Else

                        e.Node.Text = e.Node.Text.Substring(0, 17) & LCNimpostato.PadLeft(3, "0") & e.Node.Text.Substring(20, Buffer - 20)

                    End If

                    e.Node.ImageIndex = 4


                    'AGGIORNO SERVIZI_FLEX E SERVIZI_TROVATI
                    '-------------------------------------------------------------------------------------------
                    SERVIZI_FLEX(Key).PID = " "


                    SERVIZI_FLEX(Key).NAME = ""

                    ' The PID and name are cleared in slot `Key`, the LCN in slot `IndServInFlex`.
                    ' The matching found service goes back to no LCN and not present.
                    SERVIZI_FLEX(IndServInFlex).LCN = "---"

                    SERVIZI_TROVATI(k).LCN = "---"

                    SERVIZI_TROVATI(k).trovato = False

                End If

            End If
        End If

        ' Clearing the selection lets a second click on the same node raise AfterSelect again.
        TreeViewInput.SelectedNode = Nothing

        ' Consumed here, so the next AfterSelect is processed only after another click.
        SemaforoAssurdo = False

        SemaforoBuffer = False

        ' Periodic buffer work starts again only after the command and all updates above are done.
        TimerBuffer.Start()

    End Sub


    ''' <summary>
    ''' Arms `SemaforoAssurdo`, which `TreeViewInput_AfterSelect` requires before it sends any
    ''' command.
    ''' </summary>
    Private Sub TreeViewInput_Click(sender As Object, e As EventArgs) Handles TreeViewInput.Click

        SemaforoAssurdo = True


    End Sub



End Class
