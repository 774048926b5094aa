' Drives a serial-connected device from the main form by writing a command plus a carriage return
' to SerialPortDTS. It then polls Application.DoEvents until the shared received flag or the
' timeout flag turns true, and the reply is left in the shared string risposta. TimerTimeout's
' tick sets the timeout flag. The read button chains the steps in order: a status query, parsing
' that reply into STATODTS200 and the input controls, an optional NETSCAN, reading 32 service
' slots into SERVIZI_FLEX, and rebuilding the service tree from SERVIZI_TROVATI. The shared flags
' errore, DTSconnected and OnlyRead gate later steps and decide whether combo box changes are
' sent.
Partial Public Class FormDTS200_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works in two phases: first it marks each of the nServ scanned services as found or not by
    ''' comparing its PID with the 32 SERVIZI_FLEX slots, copying the LCN of the matching slot. Then
    ''' it rebuilds TreeViewInput as four top-level groups. With nServ at zero it calls
    ''' AzzeraTabella instead, and the tree is still expanded and deselected at the end.
    ''' </summary>
    Public Sub CREA_TABELLA()
        Dim m As Byte
        Try
            If nServ > 0 Then
                For m = 0 To nServ - 1                              'ciclo per cercare se un servizio e' trovato o meno e aggiornare il relativo valore in TRUE/FALSE
                    n = 0
                    Do
                        ' Slots whose PID is "-----" are excluded, so they never count as a match
                        ' even if a scanned service carries the same text.
                        If SERVIZI_FLEX(n).PID = SERVIZI_TROVATI(m).PID And SERVIZI_FLEX(n).PID <> "-----" Then    'cerco match tra la bolla di servizio ricevuta dal dts (SERVIZI_FLEX) e il servizio trovato dal netscan (SERVIZI_TROVATI)
                            SERVIZI_TROVATI(m).trovato = True
                            SERVIZI_TROVATI(m).LCN = SERVIZI_FLEX(n).LCN
                            Exit Do
                        Else
                            ' trovato is reset on every slot that misses, but Exit Do stops at the
                            ' first hit, so it ends True only if some slot matched. Example: a
                            ' match at slot 5 sets False for slots 0–4, then True, and exits.
                            SERVIZI_TROVATI(m).trovato = False                  'NO MATCH
                        End If
                        ' Walks slots 0 through 31, the same fixed 32 entries that
                        ' LEGGI_SERVIZI_FLEX fills.
                        n = n + 1
                    Loop Until n > 31
                Next

                TreeViewInput.Nodes.Clear()                             'PULISCI TREEVIEW

                '#### TV SD ####
                node = TreeViewInput.Nodes.Add("TV SD", "   TV SD   ")
                ' The groups are addressed by index 0 to 3, which holds only because Clear runs
                ' first and the groups are added in this order.
                TreeViewInput.Nodes(0).NodeFont = TREEFONT
                TreeViewInput.Nodes(0).ForeColor = Color.Green
                TreeViewInput.Nodes(0).ImageIndex = 0

                ' m counts the children added to this group, so node.Nodes(m) is the child just
                ' added, while n walks SERVIZI_TROVATI. Image 5 marks a matched service and image
                ' 4 an unmatched one.
                m = 0                                                       'indice servizio tipo tv sd
                For n = 0 To nServ - 1
                    If SERVIZI_TROVATI(n).TYPE.Contains("TV") Then
                        node.Nodes.Add("[PID=" & SERVIZI_TROVATI(n).PID & "] [LCN=" & SERVIZI_TROVATI(n).LCN & "] " & SERVIZI_TROVATI(n).NAME)
                        If SERVIZI_TROVATI(n).trovato = True Then
                            node.Nodes(m).ImageIndex = 5
                        Else
                            node.Nodes(m).ImageIndex = 4
                        End If
                        m = m + 1
                    End If
                Next

                '#### TV HD ####
                node = TreeViewInput.Nodes.Add("TV HD", "   TV HD   ")
                TreeViewInput.Nodes(1).NodeFont = TREEFONT
                TreeViewInput.Nodes(1).ForeColor = Color.Blue
                TreeViewInput.Nodes(1).ImageIndex = 1

                m = 0                                                       'indice servizio tipo tv hd
                For n = 0 To nServ - 1
                    ' The group tests are independent, so a service can appear under more than one
                    ' group. Example: a TYPE of "TV HD" contains both "TV" and "HD" and is listed
                    ' under TV SD and under TV HD.
                    If SERVIZI_TROVATI(n).TYPE.Contains("19") Or SERVIZI_TROVATI(n).TYPE.Contains("HD") Then
                        node.Nodes.Add("[PID=" & SERVIZI_TROVATI(n).PID & "] [LCN=" & SERVIZI_TROVATI(n).LCN & "] " & SERVIZI_TROVATI(n).NAME)
                        If SERVIZI_TROVATI(n).trovato = True Then
                            node.Nodes(m).ImageIndex = 5
                        Else
                            node.Nodes(m).ImageIndex = 4
                        End If
                        m = m + 1
                    End If
                Next

                '#### RADIO ####
                node = TreeViewInput.Nodes.Add("RADIO", "   RADIO   ")
                TreeViewInput.Nodes(2).NodeFont = TREEFONT
                TreeViewInput.Nodes(2).ForeColor = Color.Red
                TreeViewInput.Nodes(2).ImageIndex = 2

                m = 0                                                       'indice servizio tipo radio
                For n = 0 To nServ - 1
                    ' Services whose TYPE contains "RD" go under RADIO, again with image 5 or 4 by
                    ' match state.
                    If SERVIZI_TROVATI(n).TYPE.Contains("RD") Then
                        node.Nodes.Add("[PID=" & SERVIZI_TROVATI(n).PID & "] [LCN=" & SERVIZI_TROVATI(n).LCN & "] " & SERVIZI_TROVATI(n).NAME)
                        If SERVIZI_TROVATI(n).trovato = True Then
                            node.Nodes(m).ImageIndex = 5
                        Else
                            node.Nodes(m).ImageIndex = 4
                        End If
                        m = m + 1
                    End If
                Next

                '#### DATA ####
                node = TreeViewInput.Nodes.Add("DATA", "   DATA   ")
                TreeViewInput.Nodes(3).NodeFont = TREEFONT
                TreeViewInput.Nodes(3).ForeColor = Color.LightGray
                TreeViewInput.Nodes(3).ImageIndex = 3

                m = 0                                                       'indice servizio tipo data
                For n = 0 To nServ - 1
                    ' Catches every service that matches none of the four substrings, so each
                    ' service appears under at least one group.
                    If Not SERVIZI_TROVATI(n).TYPE.Contains("TV") And Not SERVIZI_TROVATI(n).TYPE.Contains("RD") And Not SERVIZI_TROVATI(n).TYPE.Contains("19") And Not SERVIZI_TROVATI(n).TYPE.Contains("HD") Then
                        node.Nodes.Add("[PID=" & SERVIZI_TROVATI(n).PID & "] [LCN=" & SERVIZI_TROVATI(n).LCN & "] " & SERVIZI_TROVATI(n).NAME)
                        If SERVIZI_TROVATI(n).trovato = True Then
                            node.Nodes(m).ImageIndex = 5
                        Else
                            node.Nodes(m).ImageIndex = 4
                        End If
                        m = m + 1
                    End If
                Next
            Else
                AzzeraTabella()
            End If
            TreeViewInput.ExpandAll()
            TreeViewInput.SelectedNode = Nothing
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Waits twice after writing: the first wait consumes the echo and the second takes the actual
    ''' answer into risposta. The timeout is only reported after the second wait. If the first wait
    ''' times out, the second still runs with a restarted timer. Finally re-enables the form and
    ''' closes the wait form even after an exception.
    ''' </summary>
    Public Sub INVIA_AL_TUNER(ByVal COMANDO As String)
        Try
            FormDTS200_Wait.Show()                                  'visualizza form di attesa
            Me.Enabled = False                                      'disabilita form
            received = False                                        'inizializza risposta
            timeout = False
            risposta = ""
            ' The timer is started before each wait. TimerTimeout_Tick stops it and sets timeout,
            ' so each wait gets a fresh interval.
            TimerTimeout.Start()                                    'invia comando
            SerialPortDTS.Write(COMANDO + Chr(13))
            ' DoEvents keeps messages flowing, so the timer tick, and whatever sets received, can
            ' run while this loop polls the two flags.
            Do Until received = True Or timeout = True              'aspetta echo e risposta
                Application.DoEvents()
            Loop
            ' The flags and risposta are cleared again, so the echo already received is not taken
            ' as the answer.
            received = False                                        'inizializza risposta
            timeout = False
            risposta = ""
            TimerTimeout.Start()
            Do Until received = True Or timeout = True
                Application.DoEvents()
            Loop
            ' Shows the message in Italian when language is "ITA", otherwise in English.
            If timeout = True Then
                Select Case language
                    Case "ITA"
                        MsgBox("NESSUNA RISPOSTA." + Chr(13) + Chr(10) + "PROVARE A CAMBIARE COM.", vbCritical + vbOKOnly, "ERRORE")
                    Case Else
                        MsgBox("NO REPLY." + Chr(13) + Chr(10) + "TRY TO CHANGE COM.", vbCritical + vbOKOnly, "ERROR")
                End Select
            End If
        Catch ex As Exception
        Finally
            FormDTS200_Wait.Close()                                 'rimuovi form di attesa
            Me.Enabled = True                                       'abilita form
        End Try
    End Sub

    ''' <summary>
    ''' Sends "servlist" and cuts 32 PID/LCN pairs out of the reply at fixed character offsets. When
    ''' SwBolla is "1.52", the reply is split on 'I', with the PID at offset 37 (5 chars) and the
    ''' LCN at offset 61 (3 chars). Otherwise it is split on 'S' and on 'L' and read at offsets 11
    ''' and 10. Element n+1 is used because element 0 holds the text before the first delimiter. Any
    ''' exception, such as a reply too short for Substring, sets errore.
    ''' </summary>
    Public Sub LEGGI_SERVIZI_FLEX()
        Dim cLCN As Object
        Try
            If DTSconnected = True And errore = False Then
                ' cLCN becomes True as soon as any slot carries a real LCN, and it decides the LED
                ' and SemaforoLCN below.
                cLCN = False                                                    'inizializza checker lcn

                INVIA_AL_FLEX("servlist")                                       'carica lista servizi
                rispostaSplit = risposta.Split("I"c)

                If SwBolla <> "1.52" Then
                    rispostaSplit_IDX = risposta.Split("I"c)
                    rispostaSplit_LCN = risposta.Split("L"c)
                    rispostaSplit_PIDs = risposta.Split("S"c)

                    For n = 0 To 31
                        SERVIZI_FLEX(n).PID = rispostaSplit_PIDs(n + 1).Substring(11, 5)
                        SERVIZI_FLEX(n).LCN = rispostaSplit_LCN(n + 1).Substring(10, 3)
                        ' "000" is normalised to "---", so the tree shows one placeholder for
                        ' slots without an LCN.
                        If SERVIZI_FLEX(n).LCN <> "---" And SERVIZI_FLEX(n).LCN <> "000" Then
                            cLCN = True
                        Else
                            SERVIZI_FLEX(n).LCN = "---"
                        End If
                    Next
                Else
                    For n = 0 To 31
                        SERVIZI_FLEX(n).PID = rispostaSplit(n + 1).Substring(37, 5)
                        SERVIZI_FLEX(n).LCN = rispostaSplit(n + 1).Substring(61, 3)
                        If SERVIZI_FLEX(n).LCN <> "---" And SERVIZI_FLEX(n).LCN <> "000" Then
                            cLCN = True
                        Else
                            SERVIZI_FLEX(n).LCN = "---"
                        End If
                    Next
                End If

                ' A green LED means at least one of the 32 slots had an LCN other than "---" or
                ' "000"; otherwise the LED is orange.
                If cLCN Then
                    Me.PictureBoxLCN.BackgroundImage = My.Resources.Resource1._1_Ledgreen
                    SemaforoLCN = True
                Else
                    Me.PictureBoxLCN.BackgroundImage = My.Resources.Resource1._1_ledorange
                    SemaforoLCN = False
                End If
            End If
        Catch ex As Exception
            ' With errore set, later calls of this method and of AGGIORNA_MASCHERE_TUNER do
            ' nothing until the read button clears it.
            errore = True
        End Try
    End Sub

    Private Sub TimerTimeout_Tick(sender As System.Object, e As System.EventArgs) Handles TimerTimeout.Tick
        ' Stopping the timer makes each start a single-shot timeout.
        TimerTimeout.Stop()
        timeout = True
    End Sub

    ''' <summary>
    ''' Rebuilds the FEC list for the chosen standard and keeps the previous FEC if the new list
    ''' offers it, else picks the first item. Example: "9/10" under DVB-S2 (QPSK), then switching to
    ''' DVB-S, is not offered, so index 0 ("1/2") is chosen. The item order matters, because
    ''' AGGIORNA_MASCHERE_TUNER selects FEC by index.
    ''' </summary>
    Private Sub ComboBoxStandardIN_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxStandardIN.SelectedIndexChanged
        Dim prev As String
        prev = ComboBoxFECIN.SelectedItem
        ComboBoxFECIN.Items.Clear()
        Select Case ComboBoxStandardIN.SelectedItem
            Case "DVB-S"
                ComboBoxFECIN.Items.Add("1/2")
                ComboBoxFECIN.Items.Add("2/3")
                ComboBoxFECIN.Items.Add("3/4")
                ComboBoxFECIN.Items.Add("5/6")
                ComboBoxFECIN.Items.Add("7/8")
            Case "DVB-S2 (QPSK)"
                ComboBoxFECIN.Items.Add("1/2")
                ComboBoxFECIN.Items.Add("3/5")
                ComboBoxFECIN.Items.Add("2/3")
                ComboBoxFECIN.Items.Add("3/4")
                ComboBoxFECIN.Items.Add("4/5")
                ComboBoxFECIN.Items.Add("5/6")
                ComboBoxFECIN.Items.Add("8/9")
                ComboBoxFECIN.Items.Add("9/10")
            Case "DVB-S2 (8PSK)"
                ComboBoxFECIN.Items.Add("3/5")
                ComboBoxFECIN.Items.Add("2/3")
                ComboBoxFECIN.Items.Add("3/4")
                ComboBoxFECIN.Items.Add("5/6")
                ComboBoxFECIN.Items.Add("8/9")
                ComboBoxFECIN.Items.Add("9/10")
        End Select
        If ComboBoxFECIN.Items.Contains(prev) = True Then
            ComboBoxFECIN.SelectedItem = prev
        Else
            ComboBoxFECIN.SelectedIndex = 0
        End If
    End Sub

    Private Sub ButtonFreqIN_Click(sender As System.Object, e As System.EventArgs) Handles ButtonFreqIN.Click
        ' Show is not modal, so the loop below polls Visible with DoEvents while the main form
        ' stays disabled.
        FormDTS200_FreqIN.Show()
        Me.Enabled = False
        Do While FormDTS200_FreqIN.Visible = True
            Application.DoEvents()
        Loop
        Me.Enabled = True
        ' The frequency text is copied back only after the dialog has been hidden or closed.
        STATODTS200.FREQ1IF = TextBox1IF.Text
    End Sub

    ''' <summary>
    ''' Order matters. errore is cleared first so an earlier failure does not block this read. The
    ''' status is fetched and parsed before LOC is tested. NETSCAN runs only when the tuner is
    ''' locked; otherwise nServ is 0, and CREA_TABELLA then calls AzzeraTabella. The unlocked
    ''' message comes last, after all reads.
    ''' </summary>
    Private Sub PulsanteReadIN_EventoPulsantePremuto(ByVal sender As Object) Handles PulsanteReadIN.EventoPulsantePremuto
        If DTSconnected = True Then
            errore = False
            LEGGI_STATO_TUNER()
            AGGIORNA_MASCHERE_TUNER()
            PictureBoxPowerIN.Invalidate()
            PictureBoxCNIN.Invalidate()
            If STATODTS200.LOC Then
                NETSCAN()
            Else
                nServ = 0
            End If
            LEGGI_SERVIZI_FLEX()
            CREA_TABELLA()
            ' Selects the first top-level group, which assumes the tree has at least one node
            ' after CREA_TABELLA.
            TreeViewInput.SelectedNode = TreeViewInput.Nodes(0)
            LEGGI_STATO_FLEX()
            LEGGI_BITRATE_FLEX()
            If STATODTS200.LOC = 0 Then
                Select Case language
                    Case "ITA"
                        MsgBox("TUNER NON AGGANCIATO", vbInformation + vbOKOnly, "ERRORE")
                    Case Else
                        MsgBox("UNLOCKED TUNER", vbInformation + vbOKOnly, "ERROR")
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same echo-then-answer wait as INVIA_AL_TUNER with a fixed status query string. On
    ''' timeout, LOC is forced to 0 and errore is set, so AGGIORNA_MASCHERE_TUNER leaves the
    ''' controls untouched and the read button reports the tuner as unlocked.
    ''' </summary>
    Public Sub LEGGI_STATO_TUNER()
        Try
            FormDTS200_Wait.Show()                                  'visualizza form di attesa
            Me.Enabled = False                                      'disabilita form
            received = False                                        'inizializza risposta
            timeout = False
            risposta = ""
            TimerTimeout.Start()
            SerialPortDTS.Write("#####################>" + Chr(13))
            Do Until received = True Or timeout = True              'aspetta echo e risposta
                Application.DoEvents()
            Loop
            received = False                                        'inizializza risposta
            timeout = False
            risposta = ""
            TimerTimeout.Start()
            Do Until received = True Or timeout = True
                Application.DoEvents()
            Loop
            If timeout = True Then
                STATODTS200.LOC = 0
                Select Case language
                    Case "ITA"
                        MsgBox("NESSUNA RISPOSTA." + Chr(13) + Chr(10) + "PROVARE A CAMBIARE COM.", vbCritical + vbOKOnly, "ERRORE")
                    Case Else
                        MsgBox("NO REPLY." + Chr(13) + Chr(10) + "TRY TO CHANGE COM.", vbCritical + vbOKOnly, "ERROR")
                End Select
                errore = True
            End If
        Catch ex As Exception
            errore = True
        Finally
            FormDTS200_Wait.Close()                                 'rimuovi form di attesa
            Me.Enabled = True                                       'abilita form
        End Try
    End Sub

    ''' <summary>
    ''' Parses the '#'-separated reply. Field 0 is the frequency. Field 1 holds POL and TONO as
    ''' single characters. Field 2 gives the two-digit MODULAZ from offset 1, field 3 the SR, and
    ''' field 4 the TELEALIM character at offset 1. Field 5 gives LOC, POW and QUA at offsets 3, 7
    ''' and 11. Field 6 is the channel, and field 7 holds FW and HW. Any parse failure sets errore.
    ''' </summary>
    Public Sub AGGIORNA_MASCHERE_TUNER()
        If errore = False Then
            Try
                rispostaSplit = risposta.Split("#"c)
                STATODTS200.FREQ1IF = rispostaSplit(0)
                STATODTS200.POL = rispostaSplit(1).Substring(0, 1)
                STATODTS200.TONO = rispostaSplit(1).Substring(1, 1)
                STATODTS200.MODULAZ = rispostaSplit(2).Substring(1, 2)
                STATODTS200.SR = rispostaSplit(3)
                STATODTS200.TELEALIM = rispostaSplit(4).Substring(1, 1)
                STATODTS200.LOC = rispostaSplit(5).Substring(3, 1)
                ' Convert.ToByte of a Char yields its character code, not its digit value. For
                ' example, '5' gives 53.
                STATODTS200.POW = Convert.ToByte(rispostaSplit(5).Substring(7, 1).Chars(0))
                STATODTS200.QUA = rispostaSplit(5).Substring(11, 5)
                ' Trim removes only leading and trailing 'C' and 'H', and spaces then become
                ' zeros. Example: "CH 5" becomes " 5" and then "05".
                STATODTS200.CH = rispostaSplit(6).Trim("C"c, "H"c).Replace(" ", "0")
                ' If field 7 is missing, the catch path runs instead and strips '>', CR and LF
                ' from the channel, since field 6 is then the last piece of the reply.
                Try
                    STATODTS200.FW = Convert.ToByte(rispostaSplit(7).Substring(0, 1).Chars(0))
                    STATODTS200.HW = Convert.ToByte(rispostaSplit(7).Substring(1, 1).Chars(0))
                    Me.Text = "DTS200 GUI - FW v" & STATODTS200.FW.Substring(0, 1) & "." & STATODTS200.FW.Substring(1, 1) & " - HW v" & STATODTS200.HW.Substring(0, 1) & "." & STATODTS200.HW.Substring(1, 1) & " - FPGA v" & SwBolla
                Catch ex As Exception
                    STATODTS200.CH = STATODTS200.CH.Trim(">"c, ControlChars.Lf, ControlChars.Cr)
                End Try

                TextBox1IF.Text = STATODTS200.FREQ1IF + " MHz"

                If STATODTS200.POL = "V" Then
                    ComboBoxPolIN.SelectedIndex = 0
                Else
                    ComboBoxPolIN.SelectedIndex = 1
                End If

                If STATODTS200.TONO = "L" Then
                    ComboBox22KHZ.SelectedIndex = 0
                Else
                    ComboBox22KHZ.SelectedIndex = 1
                End If

                ' 27500 and 22000 sit at indexes 0 and 1. Any other rate is added to the list once
                ' and then selected.
                If STATODTS200.SR = "27500" Then
                    ComboBoxSRIN.SelectedIndex = 0
                ElseIf STATODTS200.SR = "22000" Then
                    ComboBoxSRIN.SelectedIndex = 1
                Else
                    If ComboBoxSRIN.Items.Contains(STATODTS200.SR) = False Then
                        ComboBoxSRIN.Items.Add(STATODTS200.SR)
                    End If
                    ComboBoxSRIN.SelectedItem = STATODTS200.SR
                End If

                ' TELEALIM is compared with the number 1 through VB's implicit string-to-number
                ' conversion.
                If STATODTS200.TELEALIM = 1 Then
                    ComboBoxTelealimIN.SelectedIndex = 0
                Else
                    ComboBoxTelealimIN.SelectedIndex = 1
                End If

                TextBoxCHOUT.Text = "E" + STATODTS200.CH
                ' The string CH is converted to a number here. Example: "25" gives 474 + 8*4 = 506
                ' MHz. "12" gives 177.5 + 7*7 = 226.5 MHz.
                If STATODTS200.CH >= 21 Then
                    TextBoxCHOUT.AppendText(" - " + CStr(474 + 8 * (STATODTS200.CH - 21)) + " MHz")
                Else
                    TextBoxCHOUT.AppendText(" - " + CStr(177.5 + 7 * (STATODTS200.CH - 5)) + " MHz")
                End If

                If STATODTS200.LOC = 1 Then
                    PictureBoxLockIN.Image = My.Resources.Resource1._1_Ledgreen
                Else
                    PictureBoxLockIN.Image = My.Resources.Resource1._1_ledorange
                End If

                ' Maps the code to a standard and an FEC index. Codes of 11 or less mean QPSK with
                ' index code−4, so 04 gives "1/2". Codes of 46 or more mean DVB-S with index
                ' code−46. Everything else means 8PSK with index code−12, so 13 gives "2/3".
                ' Setting the standard first fires its handler, which rebuilds the FEC list before
                ' the index is applied.
                Select Case STATODTS200.MODULAZ
                    Case Is <= 11
                        ComboBoxStandardIN.SelectedItem = "DVB-S2 (QPSK)"
                        ComboBoxFECIN.SelectedIndex = STATODTS200.MODULAZ - 4
                    Case Is >= 46
                        ComboBoxStandardIN.SelectedItem = "DVB-S"
                        ComboBoxFECIN.SelectedIndex = STATODTS200.MODULAZ - 46
                    Case Else
                        ComboBoxStandardIN.SelectedItem = "DVB-S2 (8PSK)"
                        ComboBoxFECIN.SelectedIndex = STATODTS200.MODULAZ - 12
                End Select
            Catch ex As Exception
                errore = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Unlike INVIA_AL_TUNER, this waits once, so the first thing received is taken as the reply in
    ''' risposta. Nothing is sent while DTSconnected is False.
    ''' </summary>
    Public Sub INVIA_AL_FLEX(ByVal COMANDO As String)
        If DTSconnected = True Then
            Try
                FormDTS200_Wait.Show()                              'visualizza form di attesa
                Me.Enabled = False                                  'disabilita form
                received = False                                    'inizializza risposta
                timeout = False
                risposta = ""
                TimerTimeout.Start()
                SerialPortDTS.Write(COMANDO + Chr(13))
                Do Until received = True Or timeout = True
                    Application.DoEvents()
                Loop
                If timeout = True Then
                    Select Case language
                        Case "ITA"
                            MsgBox("NESSUNA RISPOSTA." + Chr(13) + Chr(10) + "PROVARE A CAMBIARE COM.", vbCritical + vbOKOnly, "ERRORE")
                        Case Else
                            MsgBox("NO REPLY." + Chr(13) + Chr(10) + "TRY TO CHANGE COM.", vbCritical + vbOKOnly, "ERROR")
                    End Select
                End If
            Catch ex As Exception
            Finally
                FormDTS200_Wait.Close()                             'rimuovi form di attesa
                Me.Enabled = True                                   'abilita form
            End Try
        End If
    End Sub

    Private Sub ComboBoxCarrierOUT_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxCarrierOUT.SelectedIndexChanged
        ' The selection is always recorded in STATOFLEX. When OnlyRead is True, it is only
        ' recorded and no command is sent.
        STATOFLEX.CARRIERS = ComboBoxCarrierOUT.SelectedItem
        If OnlyRead = False Then
            Select Case ComboBoxCarrierOUT.SelectedItem
                Case "8K"
                    INVIA_AL_FLEX("carr 8")
                Case "2K"
                    INVIA_AL_FLEX("carr 2")
            End Select
        End If
    End Sub

    Private Sub ComboBoxConstOUT_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxConstOUT.SelectedIndexChanged
        ' Like the carrier handler, this records the constellation and sends its command only when
        ' OnlyRead is False.
        STATOFLEX.CONSTELL = ComboBoxConstOUT.SelectedItem
        If OnlyRead = False Then
            Select Case ComboBoxConstOUT.SelectedItem
                Case "QPSK"
                    INVIA_AL_FLEX("const 4")
                Case "16QAM"
                    INVIA_AL_FLEX("const 16")
                Case "64QAM"
                    INVIA_AL_FLEX("const 64")
            End Select
        End If
    End Sub

End Class
