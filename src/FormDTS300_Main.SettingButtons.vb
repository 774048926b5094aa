' Sends receiver settings from the form's controls to the connected device through SEND2FLEX, one
' click handler per setting. Every handler first checks ConnectedDTS300V01. It then raises
' SemaforoBuffer, waits for SemaforoADV to clear, stops TimerBuffer and shows the wait form before
' sending. Afterwards it undoes those steps in reverse. Two command styles are used. "W" payloads
' go with a numeric second argument and are followed by "W" plus Convert.ToChar(15) with 88. Text
' commands go with 80 and are followed by "save". The NID and network-name handlers first send a
' bare "nitparm" and parse the shared risposta field before building their own command.
Imports System.Threading
Imports System.Net.Sockets
Imports System.Drawing
Imports System.Convert
Imports System.Runtime.InteropServices
Imports System.Math
Imports System.Object
Imports System.EventArgs
Imports System.Windows.Forms.Application

Partial Public Class FormDTS300_Main
    Inherits System.Windows.Forms.Form


    'RICEZIONE
#Region "RICEZIONE"

#Region "RICEZIONE - 22 KHz"
    ''' <summary>
    ''' Sends the 22 kHz ON/OFF choice: "W1" when the combo shows "ON", "W0" for any other item,
    ''' including no selection.
    ''' </summary>
    Private Sub Button22KHZ_Click(sender As Object, e As EventArgs) Handles Button22KHZ.Click
        Try
            If ConnectedDTS300V01 = True Then
                ' SemaforoBuffer is raised before the wait loop. The loop pumps messages with
                ' DoEvents until SemaforoADV clears, so the window stays responsive and other
                ' handlers can run meanwhile. TimerBuffer is stopped only after the wait ends.
                SemaforoBuffer = True
                While SemaforoADV = True
                    Application.DoEvents()
                End While
                TimerBuffer.Stop()
                Me.Cursor = Cursors.WaitCursor
                FormDTS300_Wait.Show()

                If ComboBox22KHz.SelectedItem = "ON" Then
                    SEND2FLEX("W1", 75)
                Else
                    SEND2FLEX("W0", 75)
                End If

                ' The same closing "W" plus char 15 with 88 follows every "W" command in this
                ' file, so a new "W" setting should keep this second send.
                SEND2FLEX(("W" + Convert.ToChar(15)), 88)

                ' Teardown mirrors the setup: close the wait form, restore the cursor, lower
                ' SemaforoBuffer, then restart TimerBuffer.
                FormDTS300_Wait.Close()
                Me.Cursor = Cursors.Default   'cambio il puntatore del mouse con quello originale
                SemaforoBuffer = False
                TimerBuffer.Start()
            Else
                MsgBox(TESTO_unconnected, MsgBoxStyle.Information, "")
            End If

        Catch ex As Exception
            MsgBox("ERROR (1)", MsgBoxStyle.Exclamation, "")
        End Try
    End Sub
#End Region

#Region "RICEZIONE - DiSEqC"
    ''' <summary>
    ''' Selects the DiSEqC input: any item containing "SAT A" sends "W0", and every other item sends
    ''' "W1". The polarity is the reverse of the 22 kHz mapping, where ON gives "W1".
    ''' </summary>
    Private Sub ButtonDSQ_Click(sender As Object, e As EventArgs) Handles ButtonDSQ.Click
        Try
            If ConnectedDTS300V01 = True Then
                SemaforoBuffer = True
                While SemaforoADV = True
                    Application.DoEvents()
                End While
                TimerBuffer.Stop()
                Me.Cursor = Cursors.WaitCursor
                FormDTS300_Wait.Show()

                If ComboBoxDSQ.SelectedItem.ToString.Contains("SAT A") = True Then
                    SEND2FLEX("W0", 68)
                Else
                    SEND2FLEX("W1", 68)
                End If

                SEND2FLEX(("W" + Convert.ToChar(15)), 88)

                FormDTS300_Wait.Close()
                Me.Cursor = Cursors.Default   'cambio il puntatore del mouse con quello originale
                SemaforoBuffer = False
                TimerBuffer.Start()
            Else
                MsgBox(TESTO_unconnected, MsgBoxStyle.Information, "")
            End If

        Catch ex As Exception
            ' The catch repeats the normal teardown, so a failed send does not leave the buffer
            ' timer stopped or SemaforoBuffer raised.
            MsgBox("ERROR (1)", MsgBoxStyle.Exclamation, "")
            FormDTS300_Wait.Close()
            Me.Cursor = Cursors.Default   'cambio il puntatore del mouse con quello originale
            SemaforoBuffer = False
            TimerBuffer.Start()
        End Try
    End Sub
#End Region

#Region "RICEZIONE - STANDARD - FEC - IN"
    ''' <summary>
    ''' Handles both the standard button and the FEC-in button, and always sends the combination of
    ''' both combos as one code byte.
    ''' </summary>
    Private Sub ButtonStandardIN_Click(sender As Object, e As EventArgs) Handles ButtonStandardIN.Click, ButtonFECin.Click
        Try
            If ConnectedDTS300V01 = True Then
                SemaforoBuffer = True
                While SemaforoADV = True
                    Application.DoEvents()
                End While
                TimerBuffer.Stop()
                Me.Cursor = Cursors.WaitCursor
                FormDTS300_Wait.Show()

                Dim Offset As UInteger
                Dim ComByte As UInteger

                ' Each standard has a base offset, and the FEC index is added to it. For example,
                ' "DVB-S2 (8PSK)" with the third FEC entry (index 2) gives 12 + 2 = 14. An
                ' unmatched or empty standard leaves Offset at 0.
                Select Case ComboBoxStandard.SelectedItem
                    Case "DVB-S"
                        Offset = 46
                    Case "DVB-S2 (QPSK)"
                        Offset = 4
                    Case "DVB-S2 (8PSK)"
                        Offset = 12
                End Select

                ' An empty FEC selection is refused here. Otherwise -1 would be added to the
                ' offset and a different code, or an overflow, would result.
                If ComboBoxFECin.SelectedIndex < 0 Then Throw New InvalidOperationException("FEC")
                ComByte = ComboBoxFECin.SelectedIndex + Offset

                ' The code byte travels as a single character after "W", so the combined value
                ' must stay within the character range.
                SEND2FLEX(("W" + Convert.ToChar(ComByte)), 70)
                SEND2FLEX(("W" + Convert.ToChar(15)), 88)

                FormDTS300_Wait.Close()
                Me.Cursor = Cursors.Default   'cambio il puntatore del mouse con quello originale
                SemaforoBuffer = False
                TimerBuffer.Start()
            Else
                MsgBox(TESTO_unconnected, MsgBoxStyle.Information, "")
            End If

        Catch ex As Exception
            MsgBox("ERROR (1)", MsgBoxStyle.Exclamation, "")
            FormDTS300_Wait.Close()
            Me.Cursor = Cursors.Default   'cambio il puntatore del mouse con quello originale
            SemaforoBuffer = False
            TimerBuffer.Start()
        End Try
    End Sub
#End Region

#Region "RICEZIONE - SR"
    Private Sub ButtonSR_Click(sender As Object, e As EventArgs) Handles ButtonSR.Click
        Try
            If ConnectedDTS300V01 = True Then
                SemaforoBuffer = True
                While SemaforoADV = True
                    Application.DoEvents()
                End While
                TimerBuffer.Stop()
                Me.Cursor = Cursors.WaitCursor
                FormDTS300_Wait.Show()

                Dim SRTot As UInteger
                Dim SRH As UShort
                Dim SRL As UShort

                ' The selected item is converted implicitly to UInteger, so a non-numeric item
                ' throws into the catch below.
                SRTot = ComboBoxSR.SelectedItem
                ' Splits the symbol rate into high and low bytes, high first. For example, 27500 =
                ' 0x6B6C gives SRH 107 and SRL 108. Bits above 16 are dropped by the mask.
                SRH = ((SRTot >> 8) And (&HFF))
                SRL = (SRTot And &HFF)

                SEND2FLEX(("W" + Convert.ToChar(SRH) + Convert.ToChar(SRL)), 83)
                SEND2FLEX(("W" + Convert.ToChar(15)), 88)

                FormDTS300_Wait.Close()
                Me.Cursor = Cursors.Default   'cambio il puntatore del mouse con quello originale
                SemaforoBuffer = False
                TimerBuffer.Start()
            Else
                MsgBox(TESTO_unconnected, MsgBoxStyle.Information, "")
            End If

        Catch ex As Exception
            MsgBox("ERROR (1)", MsgBoxStyle.Exclamation, "")
            FormDTS300_Wait.Close()
            Me.Cursor = Cursors.Default   'cambio il puntatore del mouse con quello originale
            SemaforoBuffer = False
            TimerBuffer.Start()
        End Try
    End Sub
#End Region

#Region "RICEZIONE - Freq"
    Private Sub ButtonFreq_Click(sender As Object, e As EventArgs) Handles ButtonFreq.Click
        Try
            If ConnectedDTS300V01 = True Then
                SemaforoBuffer = True
                While SemaforoADV = True
                    Application.DoEvents()
                End While
                TimerBuffer.Stop()
                Me.Cursor = Cursors.WaitCursor
                FormDTS300_Wait.Show()

                Dim FreqUInt As UInteger
                Dim FreqUSH, FreqUSM, FreqUSL As UShort

                ' The text is converted implicitly with the current culture's number format and
                ' scaled by 1000. For example, "1234.5" gives 1234500. Empty or non-numeric text
                ' throws into the catch.
                FreqUInt = TextBoxFreq.Text * 1000
                ' Splits into three bytes, most significant first. 1234500 = 0x12D644 gives
                ' FreqUSH 18, FreqUSM 214 and FreqUSL 68. Only FreqUSH is left unmasked, so it
                ' stays a single byte only for values below 16,777,216.
                FreqUSH = (FreqUInt >> 16)
                FreqUSM = ((FreqUInt >> 8) And (&HFF))
                FreqUSL = (FreqUInt And (&HFF))

                SEND2FLEX(("W" + Convert.ToChar(FreqUSH) + Convert.ToChar(FreqUSM) + Convert.ToChar(FreqUSL)), 84)

                'aggiorna il flex  (spedendo l'ultima riga 15)
                SEND2FLEX(("W" + Convert.ToChar(15)), 88)

                FormDTS300_Wait.Close()
                Me.Cursor = Cursors.Default   'cambio il puntatore del mouse con quello originale
                SemaforoBuffer = False
                TimerBuffer.Start()
            Else
                MsgBox(TESTO_unconnected, MsgBoxStyle.Information, "")
            End If

        Catch ex As Exception
            MsgBox("ERROR (1)", MsgBoxStyle.Exclamation, "")
            FormDTS300_Wait.Close()
            Me.Cursor = Cursors.Default   'cambio il puntatore del mouse con quello originale
            SemaforoBuffer = False
            TimerBuffer.Start()
        End Try
    End Sub
#End Region

#Region "RICEZIONE - Carr"
    ''' <summary>
    ''' Sends "carr" with the selected item minus every "K", such as "125K" becoming "carr 125",
    ''' then "save". When the combo is disabled nothing is sent and no message is shown.
    ''' </summary>
    Private Sub ButtonCarr_Click(sender As Object, e As EventArgs) Handles ButtonCarr.Click
        Try

            If ConnectedDTS300V01 = True Then        'se collegato a DTS300  e' un DVB-S

                If ComboBoxCarr.Enabled = True Then
                    SemaforoBuffer = True
                    While SemaforoADV = True
                        Application.DoEvents()
                    End While
                    TimerBuffer.Stop()
                    Me.Cursor = Cursors.WaitCursor
                    FormDTS300_Wait.Show()

                    Try

                        ' A missing selection makes SelectedItem.ToString throw here, and the
                        ' inner catch handles it.
                        Dim comString As String = "carr " + ComboBoxCarr.SelectedItem.ToString.Replace("K", "")
                        SEND2FLEX(comString, 80)
                        SEND2FLEX("save", 80)


                    Catch ex As Exception
                        ' The inner catch restores the wait form, cursor, flag and timer itself
                        ' and leaves. The outer catch below only shows a message.
                        MsgBox("ERROR carr", MsgBoxStyle.Information, "")
                        FormDTS300_Wait.Close()
                        Me.Cursor = Cursors.Default   'cambio il puntatore del mouse con quello originale
                        SemaforoBuffer = False
                        TimerBuffer.Start()
                        Exit Sub
                    End Try


                    'chiudo subito le freccine
                    FormDTS300_Wait.Close()
                    Me.Cursor = Cursors.Default   'cambio il puntatore del mouse con quello originale
                    SemaforoBuffer = False
                    TimerBuffer.Start()
                End If


            Else
                MsgBox(TESTO_unconnected, MsgBoxStyle.Information, "")
            End If

        Catch ex As Exception
            MsgBox("ERROR (1)", MsgBoxStyle.Exclamation, "")
        End Try
    End Sub
#End Region

#Region "RICEZIONE - Const"
    ''' <summary>
    ''' Sends "const" followed by the constellation size. It does nothing while ComboBoxConst is
    ''' disabled.
    ''' </summary>
    Private Sub ButtonConst_Click(sender As Object, e As EventArgs) Handles ButtonConst.Click
        Try

            If ConnectedDTS300V01 = True Then        'se collegato a DTS300 e' un DVB-S2

                If ComboBoxConst.Enabled = True Then
                    'se la combo e' attiva imposto const

                    SemaforoBuffer = True
                    While SemaforoADV = True
                        Application.DoEvents()
                    End While
                    TimerBuffer.Stop()
                    Me.Cursor = Cursors.WaitCursor
                    FormDTS300_Wait.Show()

                    Try
                        Dim comString As String

                        ' Any item mentioning QPSK maps to 4. Other items keep their text minus
                        ' "QAM", so "16QAM" gives "const 16".
                        If ComboBoxConst.SelectedItem.ToString.Contains("QPSK") Then
                            comString = "const 4"
                        Else
                            comString = "const " + ComboBoxConst.SelectedItem.ToString.Replace("QAM", "")
                        End If

                        SEND2FLEX(comString, 80)
                        SEND2FLEX("save", 80)


                    Catch ex As Exception
                        MsgBox("ERROR const", MsgBoxStyle.Information, "")
                        FormDTS300_Wait.Close()
                        Me.Cursor = Cursors.Default   'cambio il puntatore del mouse con quello originale
                        SemaforoBuffer = False
                        TimerBuffer.Start()
                        Exit Sub
                    End Try


                    'chiudo subito le freccine
                    FormDTS300_Wait.Close()
                    Me.Cursor = Cursors.Default   'cambio il puntatore del mouse con quello originale
                    SemaforoBuffer = False
                    TimerBuffer.Start()
                End If


            Else
                MsgBox(TESTO_unconnected, MsgBoxStyle.Information, "")
            End If

        Catch ex As Exception
            MsgBox("ERROR (1)", MsgBoxStyle.Exclamation, "")
        End Try
    End Sub
#End Region

#Region "RICEZIONE - FEC - OUT (DVB-S)"
    ''' <summary>
    ''' Sends the outer FEC ratio with the slash removed, so "3/4" becomes "fec 34", then "save". It
    ''' does nothing while the combo is disabled.
    ''' </summary>
    Private Sub ButtonFECout_Click(sender As Object, e As EventArgs) Handles ButtonFECout.Click
        Try

            If ConnectedDTS300V01 = True Then        'se collegato a DTS300 e' un DVB-S (FEC_OUT)

                If ComboBoxFECout.Enabled = True Then
                    'se la combo e' attiva imposto fec

                    SemaforoBuffer = True
                    While SemaforoADV = True
                        Application.DoEvents()
                    End While
                    TimerBuffer.Stop()
                    Me.Cursor = Cursors.WaitCursor
                    FormDTS300_Wait.Show()

                    Try
                        Dim comString As String = "fec " + ComboBoxFECout.SelectedItem.ToString.Replace("/", "")
                        SEND2FLEX(comString, 80)
                        SEND2FLEX("save", 80)


                    Catch ex As Exception
                        MsgBox("ERROR fec", MsgBoxStyle.Information, "")
                        FormDTS300_Wait.Close()
                        Me.Cursor = Cursors.Default   'cambio il puntatore del mouse con quello originale
                        SemaforoBuffer = False
                        TimerBuffer.Start()
                        Exit Sub
                    End Try


                    'chiudo subito le freccine
                    FormDTS300_Wait.Close()
                    Me.Cursor = Cursors.Default   'cambio il puntatore del mouse con quello originale
                    SemaforoBuffer = False
                    TimerBuffer.Start()

                End If



            Else
                MsgBox(TESTO_unconnected, MsgBoxStyle.Information, "")
            End If

        Catch ex As Exception
            MsgBox("ERROR (1)", MsgBoxStyle.Exclamation, "")
        End Try
    End Sub
#End Region

#Region "RICEZIONE - Tg"
    ''' <summary>
    ''' Sends the guard value as the digits after the slash of the selected item, then "save". It
    ''' does nothing while the combo is disabled.
    ''' </summary>
    Private Sub ButtonTg_Click(sender As Object, e As EventArgs) Handles ButtonTg.Click
        Try

            If ConnectedDTS300V01 = True Then        'se collegato a DTS300 e' un DVB-S2 (Tg)

                If ComboBoxTg.Enabled = True Then           'se la combo e' attiva allora? imposto Tg

                    SemaforoBuffer = True
                    While SemaforoADV = True
                        Application.DoEvents()
                    End While
                    TimerBuffer.Stop()
                    Me.Cursor = Cursors.WaitCursor
                    FormDTS300_Wait.Show()

                    Try

                        ' The index is held in a Byte, so an item without a slash (IndexOf returns
                        ' -1) overflows. That failure lands in the inner "ERROR tg" catch.
                        Dim posizioneslash As Byte = ComboBoxTg.SelectedItem.ToString.IndexOf("/")
                        Dim comString As String

                        'compone il comando a seconda della lunghezza
                        If ComboBoxTg.SelectedIndex > 1 Then
                            ' Which branch runs depends on the combo order, not on the text.
                            ' Indexes 0 and 1 take two digits after the slash (for example "1/32"
                            ' gives "32"). Later indexes take one (for example "1/4" gives "4").
                            comString = "guard " + ComboBoxTg.SelectedItem.ToString.Substring(posizioneslash + 1, 1)     'la combo e' attiva e la stringa ha una sola cifra dopo lo slash
                        Else
                            comString = "guard " + ComboBoxTg.SelectedItem.ToString.Substring(posizioneslash + 1, 2)     'la combo e' attiva e la stringa ha due cifre dopo lo slash
                        End If

                        SEND2FLEX(comString, 80)
                        SEND2FLEX("save", 80)


                    Catch ex As Exception
                        MsgBox("ERROR tg", MsgBoxStyle.Information, "")
                        FormDTS300_Wait.Close()
                        Me.Cursor = Cursors.Default   'cambio il puntatore del mouse con quello originale
                        SemaforoBuffer = False
                        TimerBuffer.Start()
                        Exit Sub
                    End Try


                    'chiudo subito le freccine
                    FormDTS300_Wait.Close()
                    Me.Cursor = Cursors.Default   'cambio il puntatore del mouse con quello originale
                    SemaforoBuffer = False
                    TimerBuffer.Start()
                End If

            Else
                MsgBox(TESTO_unconnected, MsgBoxStyle.Information, "")
            End If

        Catch ex As Exception
            MsgBox("ERROR (1)", MsgBoxStyle.Exclamation, "")
        End Try
    End Sub
#End Region

#Region "RICEZIONE - TSID"
    Private Sub ButtonTSID_Click(sender As Object, e As EventArgs) Handles ButtonTSID.Click
        CAMBIA_TSID()
    End Sub

    ''' <summary>
    ''' Public so code outside the button can resend the TSID. The same locking and teardown apply
    ''' whatever the caller.
    ''' </summary>
    Public Sub CAMBIA_TSID()
        Try
            If ConnectedDTS300V01 = True Then
                SemaforoBuffer = True
                While SemaforoADV = True
                    Application.DoEvents()
                End While
                TimerBuffer.Stop()
                Me.Cursor = Cursors.WaitCursor
                FormDTS300_Wait.Show()

                'dimensiona il campo TSID - limitato 0000
                Try
                    ' The text is compared as a number, so non-numeric text throws into the inner
                    ' catch. A number outside 0 to 65535 sends nothing, but the wait form still
                    ' closes normally. The raw text, not the parsed number, is what gets sent.
                    If TextBoxTSID.Text >= 0 And TextBoxTSID.Text <= 65535 Then
                        Dim comString As String = "tsid " + TextBoxTSID.Text
                        SEND2FLEX(comString, 80)
                        SEND2FLEX("save", 80)
                    End If

                Catch ex As Exception
                    MsgBox("ERROR tsid", MsgBoxStyle.Information, "")
                    FormDTS300_Wait.Close()
                    Me.Cursor = Cursors.Default   'cambio il puntatore del mouse con quello originale
                    SemaforoBuffer = False
                    TimerBuffer.Start()
                    Exit Sub
                End Try

                'chiudo subito le freccine
                FormDTS300_Wait.Close()
                Me.Cursor = Cursors.Default   'cambio il puntatore del mouse con quello originale
                SemaforoBuffer = False
                TimerBuffer.Start()

            Else
                MsgBox(TESTO_unconnected, MsgBoxStyle.Information, "")
            End If

        Catch ex As Exception
            MsgBox("ERROR (1)", MsgBoxStyle.Exclamation, "")
        End Try
    End Sub

#End Region

#Region "RICEZIONE - ONID"
    Private Sub ButtonONID_Click(sender As Object, e As EventArgs) Handles ButtonONID.Click
        Try
            If ConnectedDTS300V01 = True Then
                SemaforoBuffer = True
                While SemaforoADV = True
                    Application.DoEvents()
                End While
                TimerBuffer.Stop()
                Me.Cursor = Cursors.WaitCursor
                FormDTS300_Wait.Show()

                'dimensiona il campo ONID - limitato 0000
                Try
                    ' Same range check as TSID: non-numeric text goes to the inner catch, and
                    ' out-of-range values are skipped without a message.
                    If TextBoxONID.Text >= 0 And TextBoxONID.Text <= 65535 Then
                        Dim comString As String = "onid " + TextBoxONID.Text
                        SEND2FLEX(comString, 80)
                        SEND2FLEX("save", 80)
                    End If

                Catch ex As Exception
                    MsgBox("ERROR onid", MsgBoxStyle.Information, "")

                    FormDTS300_Wait.Close()
                    Me.Cursor = Cursors.Default   'cambio il puntatore del mouse con quello originale
                    SemaforoBuffer = False
                    TimerBuffer.Start()
                    Exit Sub
                End Try

                'chiudo subito le freccine
                FormDTS300_Wait.Close()
                Me.Cursor = Cursors.Default   'cambio il puntatore del mouse con quello originale
                SemaforoBuffer = False
                TimerBuffer.Start()

            Else
                MsgBox(TESTO_unconnected, MsgBoxStyle.Information, "")
            End If

        Catch ex As Exception
            MsgBox("ERROR (1)", MsgBoxStyle.Exclamation, "")
        End Try
    End Sub
#End Region

#Region "RICEZIONE - NID"
    ''' <summary>
    ''' Reads the current network parameters with a bare "nitparm" first. It then sends a new
    ''' "nitparm" with the cleaned name from TextBoxName and the NID typed in TextBoxNID.
    ''' </summary>
    Private Sub ButtonNID_Click(sender As Object, e As EventArgs) Handles ButtonNID.Click
        Try
            If ConnectedDTS300V01 = True Then
                SemaforoBuffer = True
                While SemaforoADV = True
                    Application.DoEvents()
                End While
                TimerBuffer.Stop()
                Me.Cursor = Cursors.WaitCursor
                FormDTS300_Wait.Show()

                Dim comString As String


                ' The parsing below relies on risposta holding the device's answer once this call
                ' returns. The answer must split on '=' into at least three fields, or the
                ' indexing throws to the outer catch.
                SEND2FLEX("nitparm", 80)

                'compongo Name, NID e Frequency
                rispostaSplit = risposta.Split("="c)
                ' Strips the "Network ID" label and the quote characters from the second field,
                ' and the frequency label from the third.
                rispostaSplit(1) = rispostaSplit(1).Replace("Network ID    ", "")
                rispostaSplit(1) = rispostaSplit(1).Replace("""", "")

                rispostaSplit(2) = rispostaSplit(2).Replace("Network Freq.", "")

                ' The name is trimmed and its last two characters are removed. A name shorter than
                ' two characters after trimming makes Remove throw, which goes to the outer catch.
                Dim Name As String = rispostaSplit(1).Replace("""", "_")

                'toglie gli spazi dalla fine di name
                Name = Name.Trim(" "c)
                'ripulisce n. di serie
                Name = Name.Remove(Name.Length - 2, 2)

                'rimuove gli spazi
                Try
                    ' The length is held in a Byte, so a name longer than 255 characters overflows
                    ' into the inner catch.
                    Dim lName As Byte = TextBoxName.TextLength
                    Dim newName As String = ""

                    For n = 0 To lName - 1
                        ' Keeps only characters above '!', so spaces, control characters and '!'
                        ' itself are dropped. For example, "My Net 1" becomes "MyNet1".
                        If TextBoxName.Text.Chars(n) > "!"c Then newName = newName + TextBoxName.Text.Chars(n)
                    Next

                    ' The command is "nitparm name,NID,80000000". The last field is always the
                    ' same fixed text, whatever the device reported.
                    comString = "nitparm " + newName + "," + TextBoxNID.Text + ",80000000"

                    SEND2FLEX(comString, 80)
                    SEND2FLEX("save", 80)
                Catch ex As Exception
                    MsgBox("ERROR nit", MsgBoxStyle.Information, "")

                    FormDTS300_Wait.Close()
                    Me.Cursor = Cursors.Default   'cambio il puntatore del mouse con quello originale
                    SemaforoBuffer = False
                    TimerBuffer.Start()
                    Exit Sub
                End Try

                'chiudo subito le freccine
                FormDTS300_Wait.Close()
                Me.Cursor = Cursors.Default   'cambio il puntatore del mouse con quello originale
                SemaforoBuffer = False
                TimerBuffer.Start()

            Else
                MsgBox(TESTO_unconnected, MsgBoxStyle.Information, "")
            End If

        Catch ex As Exception
            ' Unlike the Carr, Const, FEC and Tg handlers, this outer catch also restores the wait
            ' form, cursor, flag and timer. A parsing failure before the inner Try therefore
            ' leaves no stopped timer.
            MsgBox("ERROR (1)", MsgBoxStyle.Exclamation, "")
            FormDTS300_Wait.Close()
            Me.Cursor = Cursors.Default   'cambio il puntatore del mouse con quello originale
            SemaforoBuffer = False
            TimerBuffer.Start()
        End Try
    End Sub
#End Region

#Region "RICEZIONE - NameN"
    ''' <summary>
    ''' Changes only the network name. The NID is taken back from the device's own "nitparm" answer
    ''' rather than from TextBoxNID, so the network ID currently stored is resent unchanged.
    ''' </summary>
    Private Sub ButtonNameN_Click(sender As Object, e As EventArgs) Handles ButtonNameN.Click
        Try
            If ConnectedDTS300V01 = True Then
                SemaforoBuffer = True
                While SemaforoADV = True
                    Application.DoEvents()
                End While
                TimerBuffer.Stop()
                Me.Cursor = Cursors.WaitCursor
                FormDTS300_Wait.Show()

                Dim comString As String

                SEND2FLEX("nitparm", 80)

                'compongo Name, NID e Frequency
                rispostaSplit = risposta.Split("="c)

                ' The third '='-field, with the "Network Freq." label removed, is parsed as UInt16
                ' and sent in the slot the NID button fills from TextBoxNID. Anything that does
                ' not parse as UInt16 throws into the outer handler.
                rispostaSplit(2) = rispostaSplit(2).Replace("Network Freq.", "")

                Dim Nid As String = Convert.ToUInt16(rispostaSplit(2))

                'rimuove gli spazi
                Try
                    ' Same cleanup as the NID handler: characters at or below '!' are dropped, and
                    ' names over 255 characters overflow the Byte counter into the inner catch.
                    Dim lName As Byte = TextBoxName.TextLength
                    Dim newName As String = ""

                    For n = 0 To lName - 1
                        If TextBoxName.Text.Chars(n) > "!"c Then newName = newName + TextBoxName.Text.Chars(n)
                    Next

                    ' The parsed UInt16 was stored in a String, so Nid holds its plain decimal
                    ' form with no label or padding. The last field is the same fixed "80000000"
                    ' the NID handler sends.
                    comString = "nitparm " + newName + "," + Nid + ",80000000"

                    SEND2FLEX(comString, 80)
                    SEND2FLEX("save", 80)
                Catch ex As Exception
                    MsgBox("ERROR nit", MsgBoxStyle.Information, "")

                    FormDTS300_Wait.Close()
                    Me.Cursor = Cursors.Default   'cambio il puntatore del mouse con quello originale
                    SemaforoBuffer = False
                    TimerBuffer.Start()
                    Exit Sub
                End Try

                'chiudo subito le freccine
                FormDTS300_Wait.Close()
                Me.Cursor = Cursors.Default   'cambio il puntatore del mouse con quello originale
                SemaforoBuffer = False
                TimerBuffer.Start()

            Else
                MsgBox(TESTO_unconnected, MsgBoxStyle.Information, "")
            End If

        Catch ex As Exception
            ' Covers failures from the "nitparm" read and from the UInt16 parse. The same teardown
            ' runs, so the buffer timer restarts even when the name is not sent.
            MsgBox("ERROR (1)", MsgBoxStyle.Exclamation, "")
            FormDTS300_Wait.Close()
            Me.Cursor = Cursors.Default   'cambio il puntatore del mouse con quello originale
            SemaforoBuffer = False
            TimerBuffer.Start()
        End Try
    End Sub

#End Region

#End Region

End Class
