' Runs the tuner and service controls of the main form. A timer polls the device for stream
' status, versions, signal power and quality, while button handlers write or read the satellite
' input settings, clear or rebuild the service list, and save the configuration to a text file.
' Each handler that talks to the device sets SemaforoBuffer, waits with DoEvents until SemaforoADV
' clears, and stops TimerBuffer. It then issues its commands, clears the flag and restarts the
' timer. Replies are read from VarGlobali.risposta, rispostaSplit and BufferIn right after each
' SEND2FLEX call, so every command and the parsing of its reply must stay paired and in order.
Imports CSJLabelLib
Imports LEM_Controls.FindMyPort
Imports System.Convert
Imports LEM_Controls
Imports Microsoft.Win32
Imports Newtonsoft.Json
Imports System.Web.Script.Serialization
Partial Public Class FormDTS300_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Polls status only when the device is connected and neither flag is set. Any parsing failure
    ''' resets both flags and shows fallback gauge values.
    ''' </summary>
    Private Sub TimerBuffer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerBuffer.Tick

        ' With debug mode and the test checkbox both on, the tick does nothing and no polling
        ' traffic is sent.
        If VarGlobali.DEBUG = True And FormDTS300_Collaudo.CheckBoxTest.Checked = True Then

        Else
            ' While a button handler holds the buffer this tick is skipped, and polling resumes
            ' on a later tick once the buffer is free.
            If VarGlobali.SemaforoBuffer = True Then
                Exit Sub
            End If

            TimerBuffer.Enabled = True

            ' SemaforoADV set by other code also suspends polling here, but without leaving the
            ' sub early.
            If VarGlobali.SemaforoBuffer = False And ConnectedDTS300V01 = True And VarGlobali.SemaforoADV = False Then
                If TimerBuffer.Enabled Then
                    If VarGlobali.SemaforoBuffer = False Then
                        ' The tsmon reply is used as lines in rispostaSplit, and the parsing below
                        ' depends on fixed line indexes and fixed character columns, so any change
                        ' in the reply layout lands in the catch.
                        SEND2FLEX("tsmon", 80)

                        'Analisi risposta
                        Dim OVFL As String
                        Dim BWMAX As String
                        Try

                            If VarGlobali.rispostaSplit(1).Contains("NO CARRIER") Or VarGlobali.rispostaSplit(2).Contains("NO CARRIER") Then
                                BWMAX = VarGlobali.rispostaSplit(17).Substring(13, 14)
                                OVFL = "NO CARRIER"
                                VarGlobali.efficienza_banda = 0
                                Me.PictureBoxLockIN.Image = My.Resources._1_ledgrey
                            Else
                                BWMAX = VarGlobali.rispostaSplit(18).Substring(13, 14)
                                Me.PictureBoxLockIN.Image = My.Resources._1_Ledgreen
                                If VarGlobali.rispostaSplit(2).Contains("DATA OK") And VarGlobali.rispostaSplit(3).Contains("DATA OK") Then
                                    OVFL = VarGlobali.rispostaSplit(16).Substring(14, 14)
                                    ' Trim strips the characters of "Mbit/s" from both ends so
                                    ' CDbl sees the number. The result is the rounded percentage
                                    ' of used over maximum, e.g. 30 of 40 Mbit/s gives 75.
                                    VarGlobali.efficienza_banda = Math.Round(CDbl(OVFL.Trim("Mbit/s")) * 100 / CDbl(BWMAX.Trim("Mbit/s")), 0)
                                Else
                                    OVFL = "OVERFLOW"
                                    VarGlobali.efficienza_banda = 100
                                End If

                            End If

                            SEND2FLEX("fwversion", 80)
                            ' Takes the four characters ending three before the end of the reply,
                            ' e.g. characters 13 to 16 of a 20-character reply. A version starting
                            ' with 1 or 2 clears SemaforoLanguageOK, and any other sets it.
                            Me.TextBoxFPGA.Text = VarGlobali.risposta.Substring(VarGlobali.risposta.Length - 7, 4)

                            If Me.TextBoxFPGA.Text.Substring(0, 1) = "1" Or Me.TextBoxFPGA.Text.Substring(0, 1) = "2" Then
                                VarGlobali.SemaforoLanguageOK = False
                            Else
                                VarGlobali.SemaforoLanguageOK = True
                            End If

                            SEND2FLEX("R", 69)

                            ' After this read BufferIn byte 23 is the power, and bytes 21 and 22
                            ' form a 16-bit quality with the low byte first, e.g. 52 and 18 give
                            ' 52 + 18 * 256 = 4660.
                            VarGlobali.DTS300_Power = ToByte(BufferIn(23))

                            VarGlobali.DTS300_Quality = ToByte(BufferIn(21)) + ToByte(BufferIn(22)) * 256
                            Me.TextBoxOVFL.Text = OVFL
                            VarGlobali.risposta = ""
                            ' The three gauge boxes are invalidated so they repaint after the
                            ' power, quality and efficiency values change.
                            Me.PictureBoxBandOUT.Invalidate()
                            Me.PictureBoxCNIN.Invalidate()
                            Me.PictureBoxPowerIN.Invalidate()

                            ' The decimal digits of the byte become "major.minor", so 10 shows as
                            ' "1.0". A value below 10 is padded, so 5 shows as "0.5".
                            Me.TextBoxHW.Text = Convert.ToString(BufferIn(11)).PadLeft(2, "0"c).Substring(0, 1) & "." & Convert.ToString(BufferIn(11)).PadLeft(2, "0"c).Substring(1, 1)
                            Me.TextBoxFW.Text = Convert.ToString(BufferIn(12)).PadLeft(2, "0"c).Substring(0, 1) & "." & Convert.ToString(BufferIn(12)).PadLeft(2, "0"c).Substring(1, 1)


                            ' Firmware major 1 on hardware 1.0 disables the output standard
                            ' controls, and nothing in these methods enables them again.
                            If Me.TextBoxFW.Text.Substring(0, 1) = "1" And Me.TextBoxHW.Text = "1.0" Then
                                Me.ButtonStandardOUT.Enabled = False
                                Me.ComboBoxStandardOUT.Enabled = False
                            End If

                        Catch ex As Exception
                            ' Reached when a reply is too short for an index or Substring, or when
                            ' a number fails to convert. The power fallback is a fixed 186.
                            VarGlobali.SemaforoADV = False
                            VarGlobali.SemaforoBuffer = False
                            VarGlobali.DTS300_Power = 186
                            VarGlobali.DTS300_Quality = 0
                            VarGlobali.efficienza_banda = 0
                            Me.PictureBoxBandOUT.Invalidate()
                            Me.PictureBoxCNIN.Invalidate()
                            Me.PictureBoxPowerIN.Invalidate()
                            Me.TextBoxOVFL.Text = ""

                        End Try

                    End If 'semafoRIN

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows a message box each time PictureBoxPRI gets a new background image.
    ''' </summary>
    Private Sub PictureBoxPRI_BackgroundImageChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBoxPRI.BackgroundImageChanged
        MsgBox("ok")
    End Sub

    ''' <summary>
    ''' Sends remux 0, runserv, remux 1 and save in that order while polling is held off.
    ''' </summary>
    Private Sub XButtonRemux_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRemux.Click
        Try
            If ConnectedDTS300V01 = True Then
                VarGlobali.SemaforoBuffer = True
                ' This loop ends only when SemaforoADV clears. Timer ticks that fire meanwhile
                ' leave early because SemaforoBuffer is already set.
                Do While VarGlobali.SemaforoADV = True
                    Application.DoEvents()
                Loop
                TimerBuffer.Stop()
                Me.Cursor = Cursors.WaitCursor
                FormDTS300_Wait.Show()
                ' The 20000 ms interval is set before the long command sequence and is not
                ' restored afterwards here.
                TimerTimeout.Interval = 20000

                SEND2FLEX("remux 0", 80)
                SEND2FLEX("runserv", 80)
                SEND2FLEX("remux 1", 80)
                SEND2FLEX("save", 80)

                FormDTS300_Wait.Close()
                Me.Cursor = Cursors.Default
                VarGlobali.SemaforoBuffer = False
                TimerBuffer.Start()
            Else
                MsgBox(TESTO_unconnected, MsgBoxStyle.Information, "")
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Asks for confirmation in the current language, then clears every service on the device,
    ''' rebuilds and saves. It also resets the local service table and the low-priority and
    ''' multi-language indicators before calling CREA_TABELLA2.
    ''' </summary>
    Private Sub XButtonClearServ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClearServ.Click
        Dim TESTOSTART As String = ""

        Select Case VarGlobali.language
            Case "ITA"
                TESTOSTART = "RIMUOVERE TUTTI I SERVIZI?"
            Case "FRA"
                TESTOSTART = "SUPPRIMER TOUS LES SERVICES?"
            Case "SPA"
                TESTOSTART = "¿Retire todos los servicios?"
            Case Else
                TESTOSTART = "REMOVE ALL SERVICES?"

        End Select

        Try
            If ConnectedDTS300V01 = True Then
                VarGlobali.SemaforoBuffer = True
                Do While VarGlobali.SemaforoADV = True
                    Application.DoEvents()
                Loop
                TimerBuffer.Stop()
                ' The question is asked with polling already stopped. A No answer skips everything
                ' below but still releases the flag and restarts the timer.
                If MsgBox(TESTOSTART, MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then


                    Me.Cursor = Cursors.WaitCursor
                    FormDTS300_Wait.Show()
                    TimerTimeout.Interval = 20000

                    SEND2FLEX("clearserv", 80)
                    SEND2FLEX("remux 0", 80)
                    SEND2FLEX("runserv", 80)
                    SEND2FLEX("remux 1", 80)
                    SEND2FLEX("save", 80)


                    ' Entries 0 to 32 are reset, including entry 32, which SALVA_SU_FILE writes
                    ' separately. The placeholders "---" and "-----" are the ones SALVA_SU_FILE
                    ' turns into zeros, and NUMBER gets its own index as text.
                    For VarGlobali.n = 0 To 32
                        VarGlobali.SERVIZI_FLEX(VarGlobali.n).LCN = "---"
                        VarGlobali.SERVIZI_FLEX(VarGlobali.n).NAME = ""
                        VarGlobali.SERVIZI_FLEX(VarGlobali.n).NUMBER = CStr(VarGlobali.n)
                        VarGlobali.SERVIZI_FLEX(VarGlobali.n).PID = "-----"
                        VarGlobali.SERVIZI_FLEX(VarGlobali.n).trovato = False
                        VarGlobali.SERVIZI_FLEX(VarGlobali.n).TYPE = ""
                    Next

                    Me.LowPriServ = 0
                    Me.MultiLangServ = 0
                    Me.LEDPRI = False
                    Me.LEDLANG = False
                    Me.PictureBoxLAN.Image = My.Resources._1_ledgrey
                    Me.PictureBoxPRI.Image = My.Resources._1_ledgrey

                    CREA_TABELLA2()

                    FormDTS300_Wait.Close()
                    Me.Cursor = Cursors.Default

                End If

                VarGlobali.SemaforoBuffer = False
                TimerBuffer.Start()

            Else
                MsgBox(TESTO_unconnected, MsgBoxStyle.Information, "")
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Sends the input settings one command each: supply, polarity, 22 kHz tone, FEC code,
    ''' frequency, symbol rate and the SAT selection, then a final command. It needs a non-empty
    ''' frequency.
    ''' </summary>
    Private Sub XButtonWRITEin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonWRITEin.Click
        Try
            If ConnectedDTS300V01 = True Then
                If Me.TextBoxFreq.Text <> "" Then
                    VarGlobali.SemaforoBuffer = True
                    Do While VarGlobali.SemaforoADV = True
                        Application.DoEvents()
                    Loop
                    TimerBuffer.Stop()
                    Me.Cursor = Cursors.WaitCursor
                    FormDTS300_Wait.Show()

                    ' Only the item "ON" sends W1, and any other item or no selection sends W0.
                    If Me.ComboBoxSupply.SelectedItem = "ON" Then
                        SEND2FLEX("W1", 82)
                    Else
                        SEND2FLEX("W0", 82)
                    End If
                    ' A polarity item containing 13V sends W0 and any other sends W1. With no
                    ' selection, calling contains on Nothing throws and the catch shows ERROR (1).
                    If Me.ComboBoxPol.SelectedItem.contains("13V") Then

                        SEND2FLEX("W0", 76)

                    Else

                        SEND2FLEX("W1", 76)

                    End If
                    If Me.ComboBox22KHz.SelectedItem = "ON" Then
                        SEND2FLEX("W1", 75)
                    Else
                        SEND2FLEX("W0", 75)
                    End If

                    ' The FEC code is the FEC index plus a base per standard: 46 for DVB-S, 4 for
                    ' DVB-S2 QPSK and 12 for DVB-S2 8PSK. For example, 8PSK with FEC index 2 sends
                    ' 14. With no standard chosen the base stays 0.
                    Dim offset_STD As UInteger = 0
                    Select Case Me.ComboBoxStandard.SelectedItem
                        Case "DVB-S"
                            offset_STD = 46
                        Case "DVB-S2 (QPSK)"
                            offset_STD = 4
                        Case "DVB-S2 (8PSK)"
                            offset_STD = 12
                    End Select

                    Dim acmdINlg As UInteger = ComboBoxFECin.SelectedIndex + offset_STD
                    ' Each number is sent as a single character whose code is that number.
                    SEND2FLEX("W" & ToChar(acmdINlg), 70)

                    ' MHz text times 1000 gives kHz, which is split high byte first, e.g. 1234.5
                    ' gives 1234500, which is sent as 18, 214, 68. The high part is not masked, so
                    ' 16777216 kHz or more gives a value above 255.
                    Dim valINuintFREQ As UInteger = Me.TextBoxFreq.Text * 1000.0       'kHz
                    Dim valINHighFREQ As UShort = valINuintFREQ >> 16
                    Dim valINMidFREQ As UShort = (valINuintFREQ >> 8) And 255
                    Dim valINLowFREQ As UShort = valINuintFREQ And 255

                    SEND2FLEX("W" & ToChar(valINHighFREQ) & ToChar(valINMidFREQ) & ToChar(valINLowFREQ), 84)

                    ' The symbol rate is sent high byte first, e.g. 27500 is sent as 107, 108.
                    ' TUNER_READ reads it back low byte first.
                    Dim valINuintSR As UInteger = Me.ComboBoxSR.SelectedItem
                    Dim valINHighSR As UShort = (valINuintSR >> 8) And 255
                    Dim valINLowSR As UShort = valINuintSR And 255
                    SEND2FLEX("W" & ToChar(valINHighSR) & ToChar(valINLowSR), 83)

                    If ComboBoxDSQ.SelectedItem.ToString.Contains("SAT A") Then
                        SEND2FLEX("W0", 68)
                    Else
                        SEND2FLEX("W1", 68)
                    End If
                    ' Value 15 is sent with the same command number that TUNER_READ uses to read
                    ' the settings back.
                    SEND2FLEX("W" & ToChar(15), 88)

                    FormDTS300_Wait.Close()
                    Me.Cursor = Cursors.Default

                    VarGlobali.SemaforoBuffer = False
                    TimerBuffer.Start()
                Else
                    MsgBox(TESTO_noFreqIN, MsgBoxStyle.Information, "")
                End If
            Else
                MsgBox(TESTO_unconnected, MsgBoxStyle.Information, "")
            End If
        Catch ex As Exception
            ' Commands sent before the failure stay applied. The wait form, cursor and polling are
            ' restored before the message.
            FormDTS300_Wait.Close()
            Me.Cursor = Cursors.Default
            VarGlobali.SemaforoBuffer = False
            TimerBuffer.Start()
            MsgBox("ERROR (1)", MsgBoxStyle.Exclamation, "")
        End Try
    End Sub

    Private Sub XButtonREADin_Click(sender As Object, e As EventArgs) Handles ButtonREADin.Click
        Me.TUNER_READ()
    End Sub
    ''' <summary>
    ''' Fills the input controls from one R reply. Bytes 9 and 10 select the second item only when
    ''' they equal 1, while bytes 11 and 12 select it for any non-zero value.
    ''' </summary>
    Public Sub TUNER_READ()

        Dim valoreSR As String

        Try
            If ConnectedDTS300V01 = True Then
                VarGlobali.SemaforoBuffer = True
                Do While VarGlobali.SemaforoADV = True
                    Application.DoEvents()
                Loop
                TimerBuffer.Stop()
                Me.Cursor = Cursors.WaitCursor
                FormDTS300_Wait.Show()

                SEND2FLEX("R", 88)

                If BufferIn(9) = 1 Then
                    Me.ComboBoxSupply.SelectedIndex = 1
                Else
                    Me.ComboBoxSupply.SelectedIndex = 0
                End If
                If BufferIn(10) = 1 Then
                    Me.ComboBoxPol.SelectedIndex = 1
                Else
                    Me.ComboBoxPol.SelectedIndex = 0
                End If

                If BufferIn(11) = 0 Then
                    Me.ComboBox22KHz.SelectedIndex = 0
                Else
                    Me.ComboBox22KHz.SelectedIndex = 1
                End If
                If BufferIn(12) = 0 Then
                    Me.ComboBoxDSQ.SelectedIndex = 0
                Else
                    Me.ComboBoxDSQ.SelectedIndex = 1
                End If


                ' The symbol rate arrives low byte first, e.g. 108 and 107 give 27500. A value not
                ' found in the list is appended before it is selected.
                valoreSR = BufferIn(7) + BufferIn(8) * 256

                If Me.ComboBoxSR.Items.Contains(valoreSR) Then
                    Me.ComboBoxSR.SelectedItem = valoreSR
                Else
                    Me.ComboBoxSR.Items.Add(valoreSR)
                    Me.ComboBoxSR.SelectedItem = valoreSR
                End If

                Dim offset As Byte

                ' Reverses the write mapping. Codes below 12 are QPSK with base 4, 12 to 45 are
                ' 8PSK with base 12, and 46 and up are DVB-S with base 46. Code 14 thus gives
                ' standard index 2 and FEC index 2.
                If BufferIn(2) < 12 Then
                    offset = 4
                    Me.ComboBoxStandard.SelectedIndex = 1
                ElseIf BufferIn(2) < 46 Then
                    offset = 12
                    Me.ComboBoxStandard.SelectedIndex = 2
                Else
                    offset = 46
                    Me.ComboBoxStandard.SelectedIndex = 0
                End If

                Me.ComboBoxFECin.SelectedIndex = BufferIn(2) - offset

                ' Frequency bytes arrive low first, in bytes 3 to 5, e.g. 68, 214, 18 give 1234500
                ' kHz, which shows as 1234.5.
                Me.TextBoxFreq.Text = (BufferIn(3) + BufferIn(4) * 256 + BufferIn(5) * 65536) / 1000.0

                FormDTS300_Wait.Close()
                Me.Cursor = Cursors.Default

                VarGlobali.SemaforoBuffer = False
                TimerBuffer.Start()

            Else
                MsgBox(TESTO_unconnected, MsgBoxStyle.Information, "")
            End If
        Catch ex As Exception
            FormDTS300_Wait.Close()
            Me.Cursor = Cursors.Default
            VarGlobali.SemaforoBuffer = False
            TimerBuffer.Start()
            MsgBox("ERROR (lettura)", MsgBoxStyle.Exclamation, "")
        End Try
    End Sub

    Private Sub ButtonSAVE_Click(sender As Object, e As EventArgs) Handles ButtonSAVE.Click
        Me.SALVA_SU_FILE()
    End Sub
    ''' <summary>
    ''' Writes the configuration to a chosen .DT3 text file as '#'-separated lines. The lines are a
    ''' header, the tuner settings, 32 PID,LCN pairs, the low-priority service, the output settings,
    ''' the region with IDs and name, and entry 32. Nothing is sent to the device and the polling
    ''' flags are not touched.
    ''' </summary>
    Public Sub SALVA_SU_FILE()

        Dim TESTOSTART As String
        Dim valoreOUTstd As Byte

        If TextBoxFreq.Text <> "" Then

            'PRIMA RIGA
            Select Case Me.ComboBoxStandard.SelectedItem
                Case "DVB-S"
                    valoreOUTstd = 46
                Case "DVB-S2 (QPSK)"
                    valoreOUTstd = 4
                Case "DVB-S2 (8PSK)"
                    valoreOUTstd = 12
            End Select
            ' This uses the same base mapping as the write handler, so the stored FEC code matches
            ' what the device receives.
            Dim valoreOUTfec As Byte = Me.ComboBoxFECin.SelectedIndex + valoreOUTstd

            ' First line fields in order: four selection indexes, the FEC code padded to two
            ' digits (4 becomes 04), the symbol rate padded to five and the frequency text padded
            ' to four.
            Dim objSalva() As Object = {Me.ComboBoxSupply.SelectedIndex,
                                        Me.ComboBoxPol.SelectedIndex,
                                        Me.ComboBox22KHz.SelectedIndex,
                                        Me.ComboBoxDSQ.SelectedIndex,
                                        valoreOUTfec.ToString.PadLeft(2, "0"),
                                        Me.ComboBoxSR.SelectedItem.ToString.PadLeft(5, "0"),
                                        Me.TextBoxFreq.Text.PadLeft(4, "0")}

            Me.SaveFileDialog1.Filter = "Config *.DT3|*.DT3"
            Me.SaveFileDialog1.FileName = "*.DT3"


            TESTOSTART = 0
            Select Case VarGlobali.language
                Case "ITA"
                    TESTOSTART = "Salvare come 'DTS300.DT3' per update su SD Card."
                Case "FRA"
                    TESTOSTART = "Sauvegarder 'DTS300.DT3' pour SD Card."
                Case "SPA"
                    TESTOSTART = "Guardar como 'DTS300.DT3' para SD card."
                Case Else
                    TESTOSTART = "Save as 'DTS300.DT3' for Secure Digital Card update."

            End Select
            MsgBox(TESTOSTART, MsgBoxStyle.Information, "")

            ' The hint names the file expected for the card update, but whatever name the user
            ' chooses is used as is.
            If Me.SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

                Application.DoEvents()
                Dim FILE_ENU As System.IO.StreamWriter
                Try

                    FILE_ENU = New System.IO.StreamWriter(Me.SaveFileDialog1.FileName)

                    FILE_ENU.Write("#CONFIG DTS300v2.0#" & vbNewLine)
                    For jj As Byte = 0 To objSalva.Length - 1
                        FILE_ENU.Write(objSalva(jj) & "#")
                    Next
                    FILE_ENU.Write(vbNewLine)

                    'SECONDA RIGA
                    Dim stringa As String = ""
                    Dim PIDstring As String
                    Dim LCNstring As String

                    ' Entries 0 to 31 become PID,LCN#. Placeholders turn into 00000 and 000, and
                    ' real values are space-padded, e.g. PID 101 and LCN 5 give "  101,  5#".
                    For VarGlobali.k = 0 To 31
                        If VarGlobali.SERVIZI_FLEX(VarGlobali.k).PID = "-----" Then
                            PIDstring = "00000"
                        Else
                            PIDstring = VarGlobali.SERVIZI_FLEX(VarGlobali.k).PID.PadLeft(5, " ")
                        End If

                        If VarGlobali.SERVIZI_FLEX(VarGlobali.k).LCN = "---" Then
                            LCNstring = "000"
                        Else
                            LCNstring = VarGlobali.SERVIZI_FLEX(VarGlobali.k).LCN.PadLeft(3, " ")
                        End If

                        stringa = stringa & PIDstring & "," & LCNstring & "#"
                    Next
                    FILE_ENU.Write(stringa)

                    FILE_ENU.Write(vbNewLine)

                    ' LowPriServ gets its own line, trimmed and zero-padded to five characters.
                    stringa = LowPriServ.Trim(" ")
                    FILE_ENU.Write(stringa.PadLeft(5, "0"))
                    FILE_ENU.Write(vbNewLine)
                    ' Output line: the standard item, the first character of the carrier item,
                    ' then the constellation right-aligned in three characters (64QAM gives "
                    ' 64"). An unlisted constellation adds nothing between the separators.
                    stringa = ComboBoxStandardOUT.SelectedItem & "#" & ComboBoxCarr.SelectedItem.ToString.Chars(0) & "#"
                    Select Case ComboBoxConst.SelectedItem
                        Case "QPSK"
                            stringa = stringa & "  4"
                        Case "16QAM"
                            stringa = stringa & " 16"
                        Case "32QAM"
                            stringa = stringa & " 32"
                        Case "64QAM"
                            stringa = stringa & " 64"
                        Case "128QAM"
                            stringa = stringa & "128"
                        Case "256QAM"
                            stringa = stringa & "256"
                    End Select

                    ' The ComboBoxTg item loses its first two characters and is zero-padded to
                    ' two.
                    stringa = stringa & "#" & ComboBoxFECout.SelectedItem.ToString & "#" & ComboBoxTg.SelectedItem.ToString.Substring(2, (ComboBoxTg.SelectedItem.ToString.Length - 2)).PadLeft(2, "0")

                    FILE_ENU.Write(stringa)

                    FILE_ENU.Write(vbNewLine)
                    ' The first checked region button wins. With none checked, no code is written
                    ' and the ID fields follow directly.
                    If Me.RadioButtonIT.Checked = True Then
                        FILE_ENU.Write("IT#")
                    ElseIf Me.RadioButtonFR.Checked = True Then
                        FILE_ENU.Write("FR#")
                    ElseIf Me.RadioButtonEN.Checked = True Then
                        FILE_ENU.Write("EN#")
                    ElseIf Me.RadioButtonAU.Checked = True Then
                        FILE_ENU.Write("AU#")
                    End If
                    ' TSID, ONID and NID must be numbers within the UInt16 range (up to 65535), or
                    ' ToUInt16 throws and the catch shows ERROR. The name is padded to 16
                    ' characters but never shortened.
                    FILE_ENU.Write(ToUInt16(Me.TextBoxTSID.Text).ToString.PadLeft(5, " ") & "#" & ToUInt16(Me.TextBoxONID.Text).ToString.PadLeft(5, " ") & "#" & ToUInt16(Me.TextBoxNID.Text).ToString.PadLeft(5, " ") & "#" & Me.TextBoxName.Text.Trim(" ").PadRight(16, " "))

                    'SERVIZIO BANDA BASSA

                    If VarGlobali.SERVIZI_FLEX(32).PID Is Nothing Then
                        ' Entry 32 is written as flag#PID,LCN, with flag 1 only when its PID is
                        ' set and is neither placeholder. Otherwise the fixed zero line is
                        ' written.
                        FILE_ENU.Write(vbNewLine & "0#00000,000")
                    ElseIf VarGlobali.SERVIZI_FLEX(32).PID <> "00000" And VarGlobali.SERVIZI_FLEX(32).PID <> "-----" Then
                        FILE_ENU.Write(vbNewLine & "1#" & VarGlobali.SERVIZI_FLEX(32).PID.PadLeft(5, " ") & "," & VarGlobali.SERVIZI_FLEX(32).LCN.PadLeft(3, " "))
                    Else
                        FILE_ENU.Write(vbNewLine & "0#00000,000")
                    End If
                    FILE_ENU.Close()
                    FILE_ENU = Nothing
                Catch ex As Exception
                    ' A partly written file is closed and stays on disk, and the footer is not
                    ' updated.
                    If FILE_ENU IsNot Nothing Then FILE_ENU.Close()
                    FILE_ENU = Nothing
                    MsgBox("ERROR")
                    Exit Sub
                End Try

                ' Spanish has no case here, so it gets the English footer.
                Select Case VarGlobali.language
                    Case "ITA"
                        Me.TextBoxFOOT.Text = "SALVATA IN " & "'" & Me.SaveFileDialog1.FileName & "'"
                    Case "FRA"
                        Me.TextBoxFOOT.Text = "SAUVEE DANS " & "'" & Me.SaveFileDialog1.FileName & "'"
                    Case Else
                        Me.TextBoxFOOT.Text = "'" & Me.SaveFileDialog1.FileName & "'" & " SAVED"
                End Select
                Application.DoEvents()

            End If

        Else
            Select Case VarGlobali.language
                Case "ITA"
                    MsgBox("CONFIGURAZIONE INCOMPLETA.", MsgBoxStyle.Information, "")
                Case "FRA"
                    MsgBox("CONFIGURATION NON COMPLETE.", MsgBoxStyle.Information, "")
                Case "SPA"
                    MsgBox("Configuración incompleta.", MsgBoxStyle.Information, "")
                Case Else
                    MsgBox("INCOMPLETE CONFIGURATION.", MsgBoxStyle.Information, "")
            End Select
        End If


    End Sub

End Class
