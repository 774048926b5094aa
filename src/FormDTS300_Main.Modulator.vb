' Handles the modulator settings page of the main form, reading, writing and switching the output
' standard of a connected device through SEND2FLEX commands. Every device action follows the same
' order: raise SemaforoBuffer, wait with DoEvents until SemaforoADV is False, stop TimerBuffer and
' show the wait form, run the commands, then undo those four steps. Replies are parsed from
' risposta or BufferIn right after each call, so each parse relies on the preceding call's reply.
' Changing ComboBoxStandardOUT repopulates the constellation list, and the language radio buttons
' load default identifiers, so the order of steps in the read and write handlers matters.
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.IO.Ports
Imports System.Threading
Imports System.Web.Script.Serialization
Imports Newtonsoft.Json


Partial Public Class FormDTS300_Main
    Inherits System.Windows.Forms.Form

    Private Sub ComboBoxStandardOUT_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxStandardOUT.SelectedIndexChanged
        Dim constSAT() As Object = {"256QAM", "128QAM", "64QAM", "32QAM", "16QAM"}
        Dim constDVBT() As Object = {"64QAM", "16QAM", "QPSK"}
        Dim costellazione As String
        ' Runs only once loaded is True. It then rebuilds the constellation list for the chosen
        ' standard and tries to keep the current choice.
        If loaded Then
            costellazione = ComboBoxConst.SelectedItem
            ComboBoxConst.Items.Clear()
            ' Index 0 uses the short list and enables FEC, carrier and guard; any other index uses
            ' the long list and shows the symbol rate box instead.
            If ComboBoxStandardOUT.SelectedIndex = 0 Then
                ComboBoxConst.Items.AddRange(constDVBT)
                ComboBoxFECout.Enabled = True
                ComboBoxCarr.Enabled = True
                ComboBoxTg.Enabled = True
                TextBoxKSS.Visible = False
            Else
                ComboBoxConst.Items.AddRange(constSAT)
                ComboBoxFECout.Enabled = False
                ComboBoxCarr.Enabled = False
                ComboBoxTg.Enabled = False
                TextBoxKSS.Visible = True
            End If

            ' The previous choice is restored only if the new list also offers it. For example,
            ' 256QAM switched to index 0 falls back to 64QAM, which both lists contain, so a valid
            ' item is always selected.
            If ComboBoxConst.Items.Contains(costellazione) = True Then
                ComboBoxConst.SelectedItem = costellazione
            Else
                ComboBoxConst.SelectedItem = "64QAM"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Reads the device state into the form. The language code comes first because checking a radio
    ''' button fires RadioButtonIT_CheckedChanged, which fills the identifier boxes with defaults.
    ''' The device values read afterwards then overwrite those defaults.
    ''' </summary>
    Private Sub XButtonREADout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonREADout.Click
        Dim risp As Byte
        Dim i, j As Byte

        Try
            If ConnectedDTS300V01 = True Then
                ' Raising SemaforoBuffer before the wait loop, and stopping TimerBuffer only after
                ' it, stops the periodic reads from starting a new exchange during this one.
                SemaforoBuffer = True
                Do While SemaforoADV = True
                    Application.DoEvents()
                Loop
                TimerBuffer.Stop() 'Timer lettura metered param + Modbus
                Me.Cursor = Cursors.WaitCursor
                FormDTS300_Wait.Show()
                '-------LETTURA STATO------
                SEND2FLEX("R", Asc("E"))
                ' Byte 24 of the 'E' reply holds the language code. Values 0 to 3 select a radio
                ' button, and any other value leaves them as they are.
                risp = Convert.ToByte(BufferIn(24))
                Select Case risp
                    Case 0 'Italiano
                        RadioButtonIT.Checked = True
                    Case 1 'inglese
                        RadioButtonEN.Checked = True
                    Case 2 'francese
                        RadioButtonFR.Checked = True
                    Case 3 'australia
                        RadioButtonAU.Checked = True
                End Select

                '-------LETTURA TSID------
                SEND2FLEX("tsid", Asc("P"))
                ' The value is the text between ':' and '('. Because i and j are Bytes, a missing
                ' character (IndexOf returns -1) or a position above 255 throws. The Catch then
                ' restores the form state.
                j = risposta.IndexOf(":")
                i = risposta.IndexOf("(")
                TextBoxTSID.Text = risposta.Substring(j + 1, i - j - 1)

                '-------LETTURA ONID------
                SEND2FLEX("onid", Asc("P"))
                j = risposta.IndexOf(":")
                i = risposta.IndexOf("(")
                TextBoxONID.Text = risposta.Substring(j + 1, i - j - 1)

                '-------LETTURA PDSD------
                SEND2FLEX("privspec", Asc("P"))
                j = risposta.IndexOf(":")
                i = risposta.IndexOf("(")
                TextBoxPDSD.Text = risposta.Substring(j + 1, i - j - 1)

                '-------NIT OTHER PARAMETERS
                SEND2FLEX("nitparm", Asc("P"))
                ' Piece 1 after '=' is the network name, with the label, quotes and all spaces
                ' removed, and the line end trimmed. Piece 2 is the NID.
                rispostaSplit = risposta.Split("=")
                ' A reply with fewer than three '=' pieces makes the index access throw, which
                ' ends the read through the Catch.
                rispostaSplit(1) = rispostaSplit(1).Replace("Network ID    ", "")
                rispostaSplit(1) = rispostaSplit(1).Replace("""", "")
                TextBoxName.Text = rispostaSplit(1).Replace(" ", "").Trim()

                rispostaSplit(2) = rispostaSplit(2).Replace("Network Freq.", "")
                ' UInt16 accepts surrounding spaces and the full 16-bit range; the
                ' write side sends the NID with no range check.
                TextBoxNID.Text = Convert.ToUInt16(rispostaSplit(2))

                '---LETTURA PARAMETRI----
                SEND2FLEX("fwversion", Asc("P"))

                ' The fwversion reply decides the branch. Text containing "Terrestrial" selects
                ' index 0, and anything else selects index 1. Either assignment may fire
                ' ComboBoxStandardOUT_SelectedIndexChanged and rebuild the constellation list.
                If risposta.Contains("Terrestrial") Then
                    ComboBoxStandardOUT.SelectedIndex = 0
                    '-------LETTURA CARRIER-------
                    SEND2FLEX("carr", Asc("P"))
                    ' Only a 2k or 2K mention selects 2K. Every other reply, including an
                    ' unexpected one, selects 8K.
                    If risposta.Contains("2k") Or risposta.Contains("2K") Then
                        ComboBoxCarr.SelectedItem = "2K"
                    Else
                        ComboBoxCarr.SelectedItem = "8K"
                    End If

                    '-------LETTURA FEC------
                    SEND2FLEX("fec", Asc("P"))
                    j = risposta.IndexOf(":")
                    i = risposta.IndexOf(">")
                    ' Keeps the text between ':' and '>' without spaces. The first combo item it
                    ' contains is then selected, so the item order decides ties, and no match
                    ' leaves the selection unchanged.
                    risposta = risposta.Substring(j + 1, i - j - 1)
                    risposta = risposta.Replace(" ", "")
                    For Each StringToFind In ComboBoxFECout.Items
                        If risposta.Contains(StringToFind) Then
                            ComboBoxFECout.SelectedItem = StringToFind
                            Exit For
                        End If
                    Next StringToFind
                    '-------LETTURA TG-------
                    SEND2FLEX("guard", Asc("P"))
                    j = risposta.IndexOf(":")
                    i = risposta.IndexOf(">")
                    ' Same parsing as the FEC reply, against the guard interval items.
                    risposta = risposta.Substring(j + 1, i - j - 1)
                    risposta = risposta.Replace(" ", "")
                    For Each StringToFind In ComboBoxTg.Items
                        If risposta.Contains(StringToFind) Then
                            ComboBoxTg.SelectedItem = StringToFind
                            Exit For
                        End If
                    Next StringToFind

                Else
                    ComboBoxStandardOUT.SelectedIndex = 1

                    SEND2FLEX("symbolrate", Asc("P"))
                    ' The prompt and the command echo become spaces, and Convert.ToUInt32 accepts
                    ' the surrounding whitespace. For example, "symbolrate 6900000>" gives 6900000
                    ' and the box shows "6900000 Symb/s".
                    risposta = risposta.Replace(">", " ")
                    risposta = risposta.Replace("symbolrate", " ")
                    TextBoxKSS.Text = Convert.ToUInt32(risposta) & " Symb/s"

                    ' The symbol rate box is shown only when TextBoxEasy1 is hidden.
                    If TextBoxEasy1.Visible = True Then
                        TextBoxKSS.Visible = False
                    Else
                        TextBoxKSS.Visible = True
                    End If

                End If

                '-------LETTURA costella------
                SEND2FLEX("const", Asc("P"))

                ' Runs after the standard was set, so the list already holds the right items. The
                ' first matching test wins, so "QPSK" is checked before any number. A value
                ' missing from the current list leaves nothing selected.
                If risposta.Contains("QPSK") Then
                    ComboBoxConst.SelectedItem = "QPSK"
                ElseIf risposta.Contains("16") Then
                    ComboBoxConst.SelectedItem = "16QAM"
                ElseIf risposta.Contains("32") Then
                    ComboBoxConst.SelectedItem = "32QAM"
                ElseIf risposta.Contains("64") Then
                    ComboBoxConst.SelectedItem = "64QAM"
                ElseIf risposta.Contains("128") Then
                    ComboBoxConst.SelectedItem = "128QAM"
                ElseIf risposta.Contains("256") Then
                    ComboBoxConst.SelectedItem = "256QAM"
                End If

                FormDTS300_Wait.Close()
                Me.Cursor = Cursors.Default
                SemaforoBuffer = False
                TimerBuffer.Start() 'Timer lettura metered param + Modbus
            Else
                MsgBox(TESTO_unconnected, MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            MsgBox("ERROR (lettura)", MsgBoxStyle.Exclamation)
            FormDTS300_Wait.Close()
            Me.Cursor = Cursors.Default
            SemaforoBuffer = False
            TimerBuffer.Start() 'Timer lettura metered param + Modbus
        End Try
    End Sub

    ''' <summary>
    ''' Writes the form values to the device and saves them. It refuses to run when the selected
    ''' standard differs from the one the device reports.
    ''' </summary>
    Private Sub XButtonWRITEout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonWRITEout.Click
        Dim stringa As String
        Dim messaggio As String = ""
        Dim i, j As Byte
        Dim NWstring As String

        ' Only ITA, FRA and SPA have their own text; any other language gets the English message.
        Select Case language
            Case "ITA"
                messaggio = "Prima cambiare solo lo standard di modulazione!"

            Case "FRA"  'Francese
                messaggio = "Avant changez la modulation!"

            Case "SPA"  'spagnolo
                messaggio = "Antes cambiar el estándar de modulación"

            Case Else
                messaggio = "Change modulation standard only first!"
        End Select

        '-------LETTURA ROUTING------
        Try
            If ConnectedDTS300V01 = True Then
                SemaforoBuffer = True
                Do While SemaforoADV = True
                    Application.DoEvents()
                Loop
                TimerBuffer.Stop() 'Timer lettura metered param + Modbus
                Me.Cursor = Cursors.WaitCursor
                FormDTS300_Wait.Show()
                SEND2FLEX("fwversion", Asc("P"))
                ' A Terrestrial device with DVB-C selected, or a Cable device with DVB-T selected,
                ' stops here. The standard must first be changed through CAMBIA_DVB before the
                ' other values are written.
                If (risposta.Contains("Terrestrial") And ComboBoxStandardOUT.SelectedItem = "DVB-C") Or (risposta.Contains("Cable") And ComboBoxStandardOUT.SelectedItem = "DVB-T") Then
                    MsgBox(messaggio, MsgBoxStyle.Exclamation)
                    FormDTS300_Wait.Close()
                    Me.Cursor = Cursors.Default
                    SemaforoBuffer = False
                    TimerBuffer.Start() 'Timer lettura metered param + Modbus
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            MsgBox("ERROR (lettura)", MsgBoxStyle.Exclamation)
            FormDTS300_Wait.Close()
            Me.Cursor = Cursors.Default
            SemaforoBuffer = False
            TimerBuffer.Start() 'Timer lettura metered param + Modbus
            Exit Sub
        End Try


        '-------LETTURA TRIBUTARIO IN------
        Try
            ' This block repeats the lock and wait steps. When the first block passed, they are
            ' already set, so repeating them changes nothing. When the device is disconnected,
            ' this block's Else shows the message.
            If ConnectedDTS300V01 = True Then
                SemaforoBuffer = True
                Do While SemaforoADV = True
                    Application.DoEvents()
                Loop
                TimerBuffer.Stop() 'Timer lettura metered param + Modbus
                Me.Cursor = Cursors.WaitCursor
                FormDTS300_Wait.Show()


                '-------SCRITURA TSID------
                Try
                    ' VB converts the text to a number for the comparison. Non-numeric text throws
                    ' and ends the write in the Catch. A number outside 0 to 65535 is silently not
                    ' sent, and the later steps still run.
                    If TextBoxTSID.Text >= 0 And TextBoxTSID.Text <= 65535 Then
                        stringa = "tsid " & TextBoxTSID.Text
                        SEND2FLEX(stringa, Asc("P"))
                    End If
                Catch ex As Exception
                    MsgBox("ERROR tsid", MsgBoxStyle.Information)
                    FormDTS300_Wait.Close()
                    Me.Cursor = Cursors.Default
                    SemaforoBuffer = False
                    TimerBuffer.Start() 'Timer lettura metered param + Modbus
                    Exit Sub
                End Try

                '-------SCRITURA ONID------
                Try
                    If TextBoxONID.Text >= 0 And TextBoxONID.Text <= 65535 Then
                        stringa = "onid " & TextBoxONID.Text
                        SEND2FLEX(stringa, Asc("P"))
                    End If
                Catch ex As Exception
                    MsgBox("ERROR onid", MsgBoxStyle.Information)
                    FormDTS300_Wait.Close()
                    Me.Cursor = Cursors.Default
                    SemaforoBuffer = False
                    TimerBuffer.Start() 'Timer lettura metered param + Modbus
                    Exit Sub
                End Try

                '-------SCRITURA pdsd------
                Try
                    If TextBoxPDSD.Text >= 0 And TextBoxPDSD.Text <= 65535 Then
                        ' Any text equal to zero, such as "00", is sent as the plain "privspec 0".
                        If TextBoxPDSD.Text = 0 Then
                            stringa = "privspec 0"
                        Else
                            stringa = "privspec " & TextBoxPDSD.Text
                        End If
                        SEND2FLEX(stringa, Asc("P"))
                    End If
                Catch ex As Exception
                    MsgBox("ERROR pdsd", MsgBoxStyle.Information)
                    FormDTS300_Wait.Close()
                    Me.Cursor = Cursors.Default
                    SemaforoBuffer = False
                    TimerBuffer.Start() 'Timer lettura metered param + Modbus
                    Exit Sub
                End Try


                '-------SCRITURA NIT OTHER PARAMETERS------
                Try
                    ' j is a Byte, so a name longer than 255 characters throws and reports "ERROR
                    ' nit".
                    j = TextBoxName.TextLength
                    NWstring = ""
                    For n = 0 To j - 1
                        ' Keeps only characters above '!', dropping spaces, '!' and control
                        ' characters. For example, "My Net!" becomes "MyNet", and with NID 12289
                        ' the command is "nitparm MyNet,12289,80000000".
                        If TextBoxName.Text.Chars(n) > "!"c Then
                            NWstring = NWstring & TextBoxName.Text.Chars(n)
                        End If
                    Next n
                    stringa = "nitparm " & NWstring & "," & TextBoxNID.Text & ",80000000"
                    SEND2FLEX(stringa, Asc("P"))
                Catch ex As Exception
                    MsgBox("ERROR nit", MsgBoxStyle.Information)
                    FormDTS300_Wait.Close()
                    Me.Cursor = Cursors.Default
                    SemaforoBuffer = False
                    TimerBuffer.Start() 'Timer lettura metered param + Modbus
                    Exit Sub
                End Try

                '-------SCRITURA COSTELLAZIONE------
                Try

                    ' QPSK is sent as 4, and the QAM sizes as their number alone, so "64QAM"
                    ' becomes "const 64". With no item selected, ToString throws and "ERROR const"
                    ' is shown.
                    If ComboBoxConst.SelectedItem.ToString.Contains("QPSK") Then
                        stringa = "const " & "4"
                    Else
                        stringa = "const " & ComboBoxConst.SelectedItem.ToString.Replace("QAM", "")
                    End If

                    SEND2FLEX(stringa, Asc("P"))
                Catch ex As Exception
                    MsgBox("ERROR const", MsgBoxStyle.Information)
                    FormDTS300_Wait.Close()
                    Me.Cursor = Cursors.Default
                    SemaforoBuffer = False
                    TimerBuffer.Start() 'Timer lettura metered param + Modbus
                    Exit Sub
                End Try

                ' The standard is queried again so that carrier, FEC and guard are sent only to a
                ' Terrestrial device. Setting SelectedIndex may rebuild the constellation list,
                ' and that handler keeps the current choice.
                SEND2FLEX("fwversion", Asc("P"))
                If risposta.Contains("Terrestrial") Then
                    ComboBoxStandardOUT.SelectedIndex = 0
                    '-------SCRITURA CARRIER-------
                    Try
                        ' "8K" is sent as "carr 8" and "2K" as "carr 2".
                        stringa = "carr " & ComboBoxCarr.SelectedItem.ToString.Replace("K", "")
                        SEND2FLEX(stringa, Asc("P"))
                    Catch ex As Exception
                        MsgBox("ERROR carr", MsgBoxStyle.Information)
                        FormDTS300_Wait.Close()
                        Me.Cursor = Cursors.Default
                        SemaforoBuffer = False
                        TimerBuffer.Start() 'Timer lettura metered param + Modbus
                        Exit Sub
                    End Try

                    '-------SCRITURA FEC-------
                    Try
                        ' The slash is removed, so "2/3" is sent as "fec 23".
                        stringa = "fec " & ComboBoxFECout.SelectedItem.ToString.Replace("/", "")
                        SEND2FLEX(stringa, Asc("P"))
                    Catch ex As Exception
                        MsgBox("ERROR fec", MsgBoxStyle.Information)
                        FormDTS300_Wait.Close()
                        Me.Cursor = Cursors.Default
                        SemaforoBuffer = False
                        TimerBuffer.Start() 'Timer lettura metered param + Modbus
                        Exit Sub
                    End Try

                    '-------SCRITURA TG-------
                    Try
                        ' Takes the digits after '/'. Indexes 0 and 1 take two characters and
                        ' higher indexes take one. For example, "1/32" sends "guard 32" and "1/8"
                        ' sends "guard 8", so the two-digit items must stay at indexes 0 and 1.
                        i = ComboBoxTg.SelectedItem.ToString.IndexOf("/")
                        If ComboBoxTg.SelectedIndex > 1 Then 'tg 1/64
                            stringa = "guard " & ComboBoxTg.SelectedItem.ToString.Substring(i + 1, 1)
                        Else
                            stringa = "guard " & ComboBoxTg.SelectedItem.ToString.Substring(i + 1, 2)
                        End If

                        SEND2FLEX(stringa, Asc("P"))
                    Catch ex As Exception
                        MsgBox("ERROR tg", MsgBoxStyle.Information)
                        FormDTS300_Wait.Close()
                        Me.Cursor = Cursors.Default
                        SemaforoBuffer = False
                        TimerBuffer.Start() 'Timer lettura metered param + Modbus
                        Exit Sub
                    End Try
                Else
                    ComboBoxStandardOUT.SelectedIndex = 1
                End If


                '-------SAVE DATA------
                Try
                    ' A failed save only shows a message. The cleanup below still runs, so the
                    ' form is restored either way.
                    SEND2FLEX("save", Asc("P"))
                Catch ex As Exception
                    MsgBox("ERROR save", MsgBoxStyle.Information)
                End Try


                FormDTS300_Wait.Close()
                Me.Cursor = Cursors.Default
                SemaforoBuffer = False
                TimerBuffer.Start() 'Timer lettura metered param + Modbus
            Else
                MsgBox(TESTO_unconnected, MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            MsgBox("ERROR (lettura)", MsgBoxStyle.Exclamation)
        End Try

    End Sub


    ''' <summary>
    ''' All four radio buttons share this handler. It fires for the button being unchecked as well
    ''' as the one being checked, and only the checked one's defaults are written. RadioButtonAU has
    ''' no defaults, so selecting it leaves the boxes unchanged.
    ''' </summary>
    Private Sub RadioButtonIT_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonFR.CheckedChanged, RadioButtonEN.CheckedChanged, RadioButtonIT.CheckedChanged, RadioButtonAU.CheckedChanged
        If RadioButtonIT.Checked = True Then
            TextBoxONID.Text = "8572"
            TextBoxNID.Text = "12289"
            TextBoxTSID.Text = "33"
            TextBoxPDSD.Text = "40"
        End If
        If RadioButtonEN.Checked = True Then
            TextBoxONID.Text = "9018"
            TextBoxNID.Text = "12290"
            TextBoxTSID.Text = "1"
            TextBoxPDSD.Text = "9018"
        End If
        If RadioButtonFR.Checked = True Then
            TextBoxONID.Text = "8442"
            TextBoxNID.Text = "8442"
            TextBoxTSID.Text = "10"
            TextBoxPDSD.Text = "40"
        End If
    End Sub

    Private Sub ButtonStandardOUT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonStandardOUT.Click
        CAMBIA_DVB()
    End Sub

    ''' <summary>
    ''' Switches the device's modulation standard after the user confirms. It waits for the device
    ''' to come back and then sends a fixed set of settings followed by save.
    ''' </summary>
    Public Sub CAMBIA_DVB()
        Dim stringa As String = ""
        '-------LETTURA STANDARD ROUTING------
        Try
            If ConnectedDTS300V01 = True Then

                '-------SCRITURA STANDARD ROUTING------
                'LETTURA LINGUA + switch standard
                Select Case language
                    Case "ITA" 'Italiano
                        stringa = "ATTENZIONE!" & vbCrLf & _
                        "Se si cambia modulazione, i dati non verranno persi." & vbCrLf & vbCrLf & _
                        "Proseguire?"
                    Case "FRA" 'Francese
                        stringa = "ATTENTION!" & vbCrLf & "SI VOUS CHANGEZ DE MODULATION, LES DONNEES NE SERONT PAS PERDUES." & vbCrLf & vbCrLf & "Continuer?"
                    Case Else 'Inglese
                        stringa = "WARNING!" & vbCrLf & _
                        "If you change modulation, all data will not be lost." & vbCrLf & vbCrLf & _
                         "Continue?"
                End Select

                ' Answering No leaves before any lock is taken, so there is nothing to restore.
                If MsgBox(stringa, MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

                SemaforoBuffer = True
                Do While SemaforoADV = True
                    Application.DoEvents()
                Loop
                TimerBuffer.Stop() 'Timer lettura metered param + Modbus
                Me.Cursor = Cursors.WaitCursor
                FormDTS300_Wait.Show()
                ' The standard is sent as the combo index plus one, so index 0 sends "1" and index
                ' 1 sends "2".
                SEND2FLEX(Convert.ToString(ComboBoxStandardOUT.SelectedIndex + 1), Asc("J"))

                ' Setting SemaforoADV and then waiting on it means the loop ends only when
                ' SemaforoADV is cleared outside this method. TimerTimeout runs with a 20000 ms
                ' interval during the wait and is set back to 15000 ms afterwards.
                SemaforoADV = True
                TimerTimeout.Interval = 20000
                TimerTimeout.Start()
                Do While SemaforoADV = True
                    Application.DoEvents()
                Loop
                TimerTimeout.Stop()
                TimerTimeout.Interval = 15000
                ' Adds a fixed 2 second pause after the wait before the first settings command.
                Thread.Sleep(2000)

                ' These defaults are sent the same way for both standards, and the final save
                ' comes after all of them.
                SEND2FLEX("power 180", Asc("P"))
                SEND2FLEX("modflags 1", Asc("P"))                'modflags 1
                SEND2FLEX("flagsmatrix 2,3,4,0,1,5,6,7", Asc("P"))
                SEND2FLEX("tsinselect 0", Asc("P"))
                SEND2FLEX("tsinvalid 1", Asc("P"))
                SEND2FLEX("tsinclock 1", Asc("P"))
                SEND2FLEX("checktime 30", Asc("P"))
                SEND2FLEX("tempalarm 85", Asc("P"))
                SEND2FLEX("save", Asc("P"))

                FormDTS300_Wait.Close()
                Me.Cursor = Cursors.Default
                SemaforoBuffer = False
                TimerBuffer.Start() 'Timer lettura metered param + Modbus
            Else
                MsgBox(TESTO_unconnected, MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            MsgBox("ERROR (lettura)", MsgBoxStyle.Exclamation)
            FormDTS300_Wait.Close()
            Me.Cursor = Cursors.Default
            SemaforoBuffer = False
            TimerBuffer.Start() 'Timer lettura metered param + Modbus
        End Try

    End Sub

    Private Sub ButtonSupply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSupply.Click
        CAMBIA_REMOTESUPPLY()
    End Sub

    ''' <summary>
    ''' Sends the remote supply state, "W1" for ON and "W0" for any other selection, with command
    ''' letter 'R'. It then sends the 'X' command with character 15.
    ''' </summary>
    Public Sub CAMBIA_REMOTESUPPLY()
        Try
            If ConnectedDTS300V01 = True Then
                SemaforoBuffer = True
                Do While SemaforoADV = True
                    Application.DoEvents()
                Loop
                TimerBuffer.Stop() 'Timer lettura metered param + Modbus
                Me.Cursor = Cursors.WaitCursor
                FormDTS300_Wait.Show()

                If ComboBoxSupply.SelectedItem = "ON" Then
                    SEND2FLEX("W1", Asc("R"))
                Else
                    SEND2FLEX("W0", Asc("R"))
                End If

                ' The 'X' command follows the supply command here and the polarity command in
                ' ButtonPol_Click, in both cases after the setting is sent.
                SEND2FLEX("W" & Convert.ToChar(15), Asc("X")) 'Riconnetto no driver

                FormDTS300_Wait.Close()
                Me.Cursor = Cursors.Default
                SemaforoBuffer = False
                TimerBuffer.Start() 'Timer lettura metered param + Modbus
            Else
                MsgBox(TESTO_unconnected, MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            MsgBox("ERROR (1)", MsgBoxStyle.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' A selection containing "13V" sends "W0" with command letter 'L', and any other selection
    ''' sends "W1". With no item selected, the late-bound contains call throws, and the Catch
    ''' restores the form state.
    ''' </summary>
    Private Sub ButtonPol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPol.Click
        Try
            If ConnectedDTS300V01 = True Then
                SemaforoBuffer = True
                Do While SemaforoADV = True
                    Application.DoEvents()
                Loop
                TimerBuffer.Stop() 'Timer lettura metered param + Modbus
                Me.Cursor = Cursors.WaitCursor
                FormDTS300_Wait.Show()

                If ComboBoxPol.SelectedItem.contains("13V") Then
                    SEND2FLEX("W0", Asc("L"))
                Else 'R18
                    SEND2FLEX("W1", Asc("L"))
                End If

                SEND2FLEX("W" & Convert.ToChar(15), Asc("X")) 'Riconnetto no driver

                FormDTS300_Wait.Close()
                Me.Cursor = Cursors.Default
                SemaforoBuffer = False
                TimerBuffer.Start() 'Timer lettura metered param + Modbus
            Else
                MsgBox(TESTO_unconnected, MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            MsgBox("ERROR (1)", MsgBoxStyle.Exclamation)
            FormDTS300_Wait.Close()
            Me.Cursor = Cursors.Default
            SemaforoBuffer = False
            TimerBuffer.Start() 'Timer lettura metered param + Modbus
        End Try
    End Sub

End Class
