' Drives the modulator output settings, the tuner input settings, service clearing and remux, and
' saving a configuration file, all from this form's controls. Commands go out through
' INVIA_AL_FLEX, and the code reads VarGlobali.risposta right after each call as that command's
' reply. VarGlobali.OnlyRead stops the combo handlers from sending commands while LEGGI_STATO_FLEX
' fills the combos from the device. VarGlobali.errore is cleared by each button handler before it
' runs, and it is set by a failed read so that later reads in the same chain are skipped. Settings
' are kept in STATOFLEX, STATODTS200 and the VarGlobali.SERVIZI_FLEX table, and SALVA_FILE reads
' them back when it writes the file.
Imports System.IO

Partial Public Class FormDTS200_Main
    Inherits System.Windows.Forms.Form

#Region "EVENTI TAB_OUT_COFDM"
    ''' <summary>
    ''' Stores the guard interval in STATOFLEX. Unless OnlyRead is set, it also sends the matching
    ''' command: "1/8" becomes "guard 8". Values set while reading from the device are stored
    ''' without being sent back. An item outside the four cases is stored but sends nothing.
    ''' </summary>
    Private Sub ComboBoxTgOUT_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxTgOUT.SelectedIndexChanged
        STATOFLEX.TG = ComboBoxTgOUT.SelectedItem
        If VarGlobali.OnlyRead = False Then
            Select Case ComboBoxTgOUT.SelectedItem
                Case "1/4"
                    INVIA_AL_FLEX("guard 4")
                Case "1/8"
                    INVIA_AL_FLEX("guard 8")
                Case "1/16"
                    INVIA_AL_FLEX("guard 16")
                Case "1/32"
                    INVIA_AL_FLEX("guard 32")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the code rate: the slash is dropped, so "2/3" sends "fec 23". STATOFLEX.FEC
    ''' is updated even when OnlyRead blocks the send.
    ''' </summary>
    Private Sub ComboBoxFECOUT_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxFECOUT.SelectedIndexChanged
        STATOFLEX.FEC = ComboBoxFECOUT.SelectedItem
        If VarGlobali.OnlyRead = False Then
            Select Case ComboBoxFECOUT.SelectedItem
                Case "1/2"
                    INVIA_AL_FLEX("fec 12")
                Case "2/3"
                    INVIA_AL_FLEX("fec 23")
                Case "3/4"
                    INVIA_AL_FLEX("fec 34")
                Case "5/6"
                    INVIA_AL_FLEX("fec 56")
                Case "7/8"
                    INVIA_AL_FLEX("fec 78")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Only mouse release is handled here. The preset sets the four combos, and each combo change
    ''' fires its own handler, so the device is reached through those handlers. The summary is
    ''' comma-joined: position 3 gives "8K,16QAM,2/3,1/16".
    ''' </summary>
    Private Sub TrackBarCOFDM_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackBarCOFDM.MouseUp
        ImpostaFlexDaTrackbar()
        TextBoxEasy.Text = ComboBoxCarrierOUT.SelectedItem & "," & ComboBoxConstOUT.SelectedItem & "," & ComboBoxFECOUT.SelectedItem & "," & ComboBoxTgOUT.SelectedItem
    End Sub

    ''' <summary>
    ''' Maps trackbar positions 1 to 6 to presets, all with 8K carriers, ranging from QPSK 1/2 to
    ''' 64QAM 7/8. Any other value leaves the combos as they are.
    ''' </summary>
    Public Sub ImpostaFlexDaTrackbar()
        Select Case TrackBarCOFDM.Value
            Case Is = 1
                ComboBoxCarrierOUT.SelectedItem = "8K"
                ComboBoxConstOUT.SelectedItem = "QPSK"
                ComboBoxFECOUT.SelectedItem = "1/2"
                ComboBoxTgOUT.SelectedItem = "1/8"
            Case Is = 2
                ComboBoxCarrierOUT.SelectedItem = "8K"
                ComboBoxConstOUT.SelectedItem = "QPSK"
                ComboBoxFECOUT.SelectedItem = "7/8"
                ComboBoxTgOUT.SelectedItem = "1/32"
            Case Is = 3
                ComboBoxCarrierOUT.SelectedItem = "8K"
                ComboBoxConstOUT.SelectedItem = "16QAM"
                ComboBoxFECOUT.SelectedItem = "2/3"
                ComboBoxTgOUT.SelectedItem = "1/16"
            Case Is = 4
                ComboBoxCarrierOUT.SelectedItem = "8K"
                ComboBoxConstOUT.SelectedItem = "16QAM"
                ComboBoxFECOUT.SelectedItem = "7/8"
                ComboBoxTgOUT.SelectedItem = "1/16"
            Case Is = 5
                ComboBoxCarrierOUT.SelectedItem = "8K"
                ComboBoxConstOUT.SelectedItem = "64QAM"
                ComboBoxFECOUT.SelectedItem = "5/6"
                ComboBoxTgOUT.SelectedItem = "1/4"
            Case Is = 6
                ComboBoxCarrierOUT.SelectedItem = "8K"
                ComboBoxConstOUT.SelectedItem = "64QAM"
                ComboBoxFECOUT.SelectedItem = "7/8"
                ComboBoxTgOUT.SelectedItem = "1/32"
        End Select
    End Sub

    ''' <summary>
    ''' Clears errore first so an earlier failure does not block this read. Settings are read before
    ''' the bitrate, so a failed settings read makes LEGGI_BITRATE_FLEX skip its work.
    ''' </summary>
    Private Sub PulsanteReadOUT_EventoPulsantePremuto(ByVal sender As Object) Handles PulsanteReadOUT.EventoPulsantePremuto
        If VarGlobali.DTSconnected = True Then
            VarGlobali.errore = False
            LEGGI_STATO_FLEX()
            LEGGI_BITRATE_FLEX()
            PictureBoxBandOUT.Invalidate()
        End If
    End Sub

    ''' <summary>
    ''' Queries carr, guard, const and fec in turn and parses each reply at fixed character offsets.
    ''' OnlyRead stays True while the combos are set, so their handlers store values without sending
    ''' them. An unrecognised field shows a message and stops, leaving the later combos unchanged;
    ''' Finally still clears OnlyRead. A reply too short for Substring throws, which sets errore.
    ''' </summary>
    Public Sub LEGGI_STATO_FLEX()
        If VarGlobali.errore = False Then
            Try
                VarGlobali.OnlyRead = True
                INVIA_AL_FLEX("carr")
                ' Characters 2 and 3 of the carr reply hold the carrier mode.
                If VarGlobali.risposta.Substring(2, 2) = "2K" Then
                    ComboBoxCarrierOUT.SelectedItem = "2K"
                ElseIf VarGlobali.risposta.Substring(2, 2) = "8K" Then
                    ComboBoxCarrierOUT.SelectedItem = "8K"
                Else
                    MsgBox("ERRORE LETTURA n° PORTANTI")
                    Exit Sub
                End If
                INVIA_AL_FLEX("guard")
                ' Two characters are taken at offset 11. A one-digit value arrives as the digit
                ' followed by a line feed, so "4" plus LF means 1/4, while 16 and 32 fill both
                ' characters.
                Select Case VarGlobali.risposta.Substring(11, 2)
                    Case Is = "4" & Chr(10)
                        ComboBoxTgOUT.SelectedItem = "1/4"
                    Case Is = "8" & Chr(10)
                        ComboBoxTgOUT.SelectedItem = "1/8"
                    Case Is = "16"
                        ComboBoxTgOUT.SelectedItem = "1/16"
                    Case Is = "32"
                        ComboBoxTgOUT.SelectedItem = "1/32"
                    Case Else
                        MsgBox("ERRORE LETTURA Tguard")
                        Exit Sub
                End Select
                INVIA_AL_FLEX("const")
                ' Only two characters are compared: "QP" selects QPSK, and "16" or "64" select the
                ' QAM modes.
                Select Case VarGlobali.risposta.Substring(17, 2)
                    Case Is = "QP"
                        ComboBoxConstOUT.SelectedItem = "QPSK"
                    Case Is = "16"
                        ComboBoxConstOUT.SelectedItem = "16QAM"
                    Case Is = "64"
                        ComboBoxConstOUT.SelectedItem = "64QAM"
                    Case Else
                        MsgBox("ERRORE LETTURA COSTELLAZIONE")
                        Exit Sub
                End Select
                INVIA_AL_FLEX("fec")
                ' Three characters at offset 7 already have the combo's format, such as "3/4".
                Select Case VarGlobali.risposta.Substring(7, 3)
                    Case Is = "1/2"
                        ComboBoxFECOUT.SelectedItem = "1/2"
                    Case Is = "2/3"
                        ComboBoxFECOUT.SelectedItem = "2/3"
                    Case Is = "3/4"
                        ComboBoxFECOUT.SelectedItem = "3/4"
                    Case Is = "5/6"
                        ComboBoxFECOUT.SelectedItem = "5/6"
                    Case Is = "7/8"
                        ComboBoxFECOUT.SelectedItem = "7/8"
                    Case Else
                        MsgBox("ERRORE LETTURA FEC")
                        Exit Sub
                End Select
                VarGlobali.OnlyRead = False
            Catch ex As Exception
                VarGlobali.errore = True
            Finally
                VarGlobali.OnlyRead = False
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Stops the blink timer first, so an earlier overflow display ends unless this read finds
    ''' overflow again. The tsmon reply is split on LF, and fields are taken from fixed line indexes
    ''' and offsets. SwBolla "1.52" uses a different layout, hence two branches. Any missing line,
    ''' short line or non-numeric value throws, and that sets errore.
    ''' </summary>
    Public Sub LEGGI_BITRATE_FLEX()
        TimerBlink.Stop()

        Try
            If VarGlobali.errore = False Then
                Dim bitrate As String
                Dim bitrate_max As String

                INVIA_AL_FLEX("tsmon")
                VarGlobali.rispostaSplit = VarGlobali.risposta.Split(Chr(10))
                '*********************BITRATE
                If VarGlobali.SwBolla <> "1.52" Then
                    If VarGlobali.rispostaSplit(1).Contains("NO CARRIER") Then
                        PictureBoxLockOUT.Image = My.Resources.Resource1._1_ledorange
                        bitrate_max = VarGlobali.rispostaSplit(17).Substring(13, 14)
                        bitrate = "NO CARRIER"
                        VarGlobali.efficienza_banda = 0
                    Else
                        PictureBoxLockOUT.Image = My.Resources.Resource1._1_Ledgreen
                        bitrate_max = VarGlobali.rispostaSplit(18).Substring(13, 14)
                        If VarGlobali.rispostaSplit(2).Contains("DATA OK") And VarGlobali.rispostaSplit(3).Contains("DATA OK") Then
                            bitrate = VarGlobali.rispostaSplit(16).Substring(14, 14)
                            ' Trim removes any of the characters space, M, b, i, t, / and s from
                            ' both ends, leaving the number. For example, 18.50 over 24.88 gives
                            ' 1850 / 24.88 = 74.36, which rounds to 74.
                            VarGlobali.efficienza_banda = Math.Round((CDbl(bitrate.Trim(" Mbit/s".ToCharArray())) * 100) / CDbl(bitrate_max.Trim(" Mbit/s".ToCharArray())), 0)
                        Else
                            bitrate = "OVERFLOW"
                            VarGlobali.efficienza_banda = 100
                            TimerBlink.Start()
                        End If
                    End If
                Else
                    If VarGlobali.rispostaSplit(1).Contains("NO CARRIER") Then
                        PictureBoxLockOUT.Image = My.Resources.Resource1._1_ledorange
                        bitrate_max = VarGlobali.rispostaSplit(16).Substring(13, 14)
                        bitrate = "NO CARRIER"
                        VarGlobali.efficienza_banda = 0
                    Else
                        PictureBoxLockOUT.Image = My.Resources.Resource1._1_Ledgreen
                        bitrate_max = VarGlobali.rispostaSplit(16).Substring(12, 15)
                        If VarGlobali.rispostaSplit(1).Contains("DATA OK") Then
                            bitrate = VarGlobali.rispostaSplit(14).Substring(13, 15)
                            VarGlobali.efficienza_banda = Math.Round((CDbl(bitrate.Trim(" Mbit/s".ToCharArray())) * 100) / CDbl(bitrate_max.Trim(" Mbit/s".ToCharArray())), 0)
                        Else
                            bitrate = "OVERFLOW"
                            VarGlobali.efficienza_banda = 100
                            TimerBlink.Start()
                        End If
                    End If
                End If

                ' The text is the bitrate, a CRLF, then the maximum. The copy in TestoSalvato is
                ' what TimerBlink restores.
                TextBoxBitrateOUT.Text = bitrate & Chr(13) + Chr(10) & " (MAX " & bitrate_max & ")"
                VarGlobali.TestoSalvato = TextBoxBitrateOUT.Text

                PictureBoxBandOUT.Invalidate()
            End If
        Catch ex As Exception
            VarGlobali.errore = True
        End Try
    End Sub

    ''' <summary>
    ''' Switches between empty and the saved text on each tick, so the bitrate flashes while
    ''' overflow keeps the timer running.
    ''' </summary>
    Private Sub TimerBlink_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerBlink.Tick
        If TextBoxBitrateOUT.Text = "" Then
            TextBoxBitrateOUT.Text = VarGlobali.TestoSalvato
        Else
            TextBoxBitrateOUT.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Shared painter for three bar gauges. It computes the bar width leva in pixels and fills from
    ''' the left edge with a horizontal gradient. The power and C/N bars run from OrangeRed to Lime;
    ''' the band bar is reversed, so high usage shows red.
    ''' </summary>
    Private Sub PictureBox_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBoxCNIN.Paint, PictureBoxBandOUT.Paint, PictureBoxPowerIN.Paint
        Dim leva As String = 1
        Dim COLOREDA As Color = Color.OrangeRed
        Dim COLOREA As Color = Color.Lime
        If sender Is PictureBoxPowerIN Then
            ' For example, POW 231 gives (231 - 186) * 2 = 90 pixels.
            leva = (STATODTS200.POW - 186) * 2  'da 90 a 190
        ElseIf sender Is PictureBoxCNIN Then
            ' For example, QUA 20 gives round(6) = 6 pixels.
            leva = Math.Round(STATODTS200.QUA * 3 / 10, 0)   'da 1 a 10
        ElseIf sender Is PictureBoxBandOUT Then
            COLOREDA = Color.Lime
            COLOREA = Color.OrangeRed
            ' The full bar is 90 pixels wide: 74% gives round(66.6) = 67.
            leva = Math.Round(90 * VarGlobali.efficienza_banda / 100, 0) '0-100%
        End If
        ' Only a width of exactly zero is raised to 1, so a sliver is always drawn; negative
        ' values pass through.
        If leva = 0 Then leva = 1
        Dim RETTANGOLO_LEVA As Rectangle = New Rectangle(0, 0, leva, 21)
        ' The gradient spans RETTANGOLO_TOT, not the filled rectangle. Each x position therefore
        ' keeps the same colour, and a short bar shows only the start colour.
        Using pennello As New System.Drawing.Drawing2D.LinearGradientBrush(RETTANGOLO_TOT, COLOREDA, COLOREA, Drawing2D.LinearGradientMode.Horizontal)
            e.Graphics.FillRectangle(pennello, RETTANGOLO_LEVA)
        End Using
        ' Centres the percentage by taking half of the width and height left over after measuring
        ' the text.
        If sender Is PictureBoxBandOUT Then
            Using carattere As New Font("Verdana", 8)
                e.Graphics.DrawString(VarGlobali.efficienza_banda & "%", carattere, Brushes.Black, New Point((PictureBoxBandOUT.ClientRectangle.Size.Width - e.Graphics.MeasureString(VarGlobali.efficienza_banda & "%", carattere).Width) / 2, (PictureBoxBandOUT.ClientRectangle.Size.Height - e.Graphics.MeasureString(VarGlobali.efficienza_banda & "%", carattere).Height) / 2))
            End Using
        End If

    End Sub

#End Region

#Region "EVENTI TAB_IN_TUNER"
    ''' <summary>
    ''' Only stores the state, with no command sent: "ON" gives 1 and anything else gives 0.
    ''' </summary>
    Private Sub ComboBoxTelealimIN_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxTelealimIN.SelectedIndexChanged
        If ComboBoxTelealimIN.SelectedItem = "ON" Then
            STATODTS200.TELEALIM = 1
        Else
            STATODTS200.TELEALIM = 0
        End If
    End Sub

    ''' <summary>
    ''' Index 0 means V and every other index means H. SALVA_FILE writes POL followed by TONO.
    ''' </summary>
    Private Sub ComboBoxPolIN_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxPolIN.SelectedIndexChanged
        If ComboBoxPolIN.SelectedIndex = 0 Then
            STATODTS200.POL = "V"
        Else
            STATODTS200.POL = "H"
        End If
    End Sub

    ''' <summary>
    ''' "OFF" gives L and any other item gives H.
    ''' </summary>
    Private Sub ComboBox22KHZ_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox22KHZ.SelectedIndexChanged
        If ComboBox22KHZ.SelectedItem = "OFF" Then
            STATODTS200.TONO = "L"
        Else
            STATODTS200.TONO = "H"
        End If
    End Sub

    ''' <summary>
    ''' For "MAN", the form disables itself and pumps messages until FormDTS200_SR is hidden, so
    ''' this method waits while both windows keep repainting. SelectedItem is read only after that
    ''' wait, then left-padded to 5 characters with zeros: "6111" becomes "06111".
    ''' </summary>
    Private Sub ComboBoxSRIN_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxSRIN.SelectedIndexChanged
        If ComboBoxSRIN.SelectedItem = "MAN" Then
            Me.Enabled = False
            FormDTS200_SR.Show()
            While FormDTS200_SR.Visible = True
                Application.DoEvents()
            End While
            Me.Enabled = True
        End If

        STATODTS200.SR = ComboBoxSRIN.SelectedItem.ToString.PadLeft(5, "0")
    End Sub

#End Region

#Region "EVENTI TAB_SETUP_FLEX"
    ''' <summary>
    ''' Clears the device's services, then reads the bitrate and the services and builds the table.
    ''' The local table is reset inside AZZERA_SERVIZI_FLEX before LEGGI_SERVIZI_FLEX refills it.
    ''' </summary>
    Private Sub PulsanteClear_EventoPulsantePremuto(ByVal sender As Object) Handles PulsanteClear.EventoPulsantePremuto
        If VarGlobali.DTSconnected = True Then
            VarGlobali.errore = False
            AZZERA_SERVIZI_FLEX()
            LEGGI_BITRATE_FLEX()
            LEGGI_SERVIZI_FLEX()
            CREA_TABELLA()
        End If
    End Sub

    ''' <summary>
    ''' Sends clearserv, runserv and remux 1 in that order, then resets the local table to match the
    ''' cleared device.
    ''' </summary>
    Public Sub AZZERA_SERVIZI_FLEX()
        INVIA_AL_FLEX("clearserv")
        INVIA_AL_FLEX("runserv")
        INVIA_AL_FLEX("remux 1")

        AZZERA_FLEX_VAR()
    End Sub

    ''' <summary>
    ''' Uses the shared VarGlobali.n as the loop counter, leaving it at 101 afterwards. Each of the
    ''' 32 entries gets the placeholders "---" and "-----", which SALVA_FILE turns into padded
    ''' zeros, and NUMBER equals its index. Only LCN is reset in SERVIZI_TROVATI entries 0 to 100.
    ''' </summary>
    Public Sub AZZERA_FLEX_VAR()
        For VarGlobali.n = 0 To 31
            VarGlobali.SERVIZI_FLEX(VarGlobali.n).LCN = "---"
            VarGlobali.SERVIZI_FLEX(VarGlobali.n).NAME = ""
            VarGlobali.SERVIZI_FLEX(VarGlobali.n).NUMBER = VarGlobali.n
            VarGlobali.SERVIZI_FLEX(VarGlobali.n).PID = "-----"
            VarGlobali.SERVIZI_FLEX(VarGlobali.n).trovato = False
            VarGlobali.SERVIZI_FLEX(VarGlobali.n).TYPE = ""
        Next
        For VarGlobali.n = 0 To 100
            VarGlobali.SERVIZI_TROVATI(VarGlobali.n).LCN = "---"
        Next

    End Sub

    ''' <summary>
    ''' Re-runs services and remux without clearing them, then refreshes the bitrate display.
    ''' </summary>
    Private Sub PulsanteRemux_EventoPulsantePremuto(ByVal sender As Object) Handles PulsanteRemux.EventoPulsantePremuto
        If VarGlobali.DTSconnected = True Then
            VarGlobali.errore = False
            INVIA_AL_FLEX("runserv")
            INVIA_AL_FLEX("remux 1")
            LEGGI_BITRATE_FLEX()
        End If
    End Sub

#End Region

#Region "EVENTI TAB_FILEIO"

    ''' <summary>
    ''' Asks in Italian or English depending on VarGlobali.language. The save command is sent only
    ''' on Yes.
    ''' </summary>
    Private Sub PulsanteSaveFLEX_EventoPulsantePremuto(ByVal sender As Object) Handles PulsanteSaveFLEX.EventoPulsantePremuto
        If VarGlobali.DTSconnected = True Then
            VarGlobali.errore = False
            Dim testo As String
            Select Case VarGlobali.language
                Case "ITA"
                    testo = "SALVA DATI?"
                Case Else
                    testo = "SAVE DATA?"
            End Select
            If MsgBox(testo, MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then
                INVIA_AL_FLEX("save")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads the tuner state and updates its fields before repainting both input gauges, so the
    ''' bars use the new POW and QUA.
    ''' </summary>
    Private Sub PulsanteRefreshIN_EventoPulsantePremuto(ByVal sender As Object) Handles PulsanteRefreshIN.EventoPulsantePremuto
        If VarGlobali.DTSconnected = True Then
            VarGlobali.errore = False
            LEGGI_STATO_TUNER()
            AGGIORNA_MASCHERE_TUNER()
            PictureBoxPowerIN.Invalidate()
            PictureBoxCNIN.Invalidate()
        End If
    End Sub

    Private Sub PulsanteRefreshOUT_EventoPulsantePremuto(ByVal sender As Object) Handles PulsanteRefreshOUT.EventoPulsantePremuto
        If VarGlobali.DTSconnected = True Then
            VarGlobali.errore = False
            LEGGI_BITRATE_FLEX()
            PictureBoxBandOUT.Invalidate()
        End If
    End Sub

    ''' <summary>
    ''' Hides this form while FormINFO is visible. The DoEvents loop keeps the program responsive
    ''' and returns once FormINFO is hidden.
    ''' </summary>
    Private Sub PulsanteAbout_EventoPulsantePremuto(ByVal sender As Object) Handles PulsanteAbout.EventoPulsantePremuto
        Me.Visible = False
        FormINFO.Show()
        While FormINFO.Visible = True
            Application.DoEvents()
        End While
        Me.Visible = True
    End Sub

    Private Sub PulsanteSAVE_EventoPulsantePremuto(ByVal sender As Object) Handles PulsanteSAVE.EventoPulsantePremuto
        SALVA_FILE()
    End Sub

    ''' <summary>
    ''' Builds a text configuration from the combos, STATODTS200 and SERVIZI_FLEX, then writes it to
    ''' a .dts file the user picks. An empty frequency shows a message and writes nothing. Any
    ''' exception shows error message 13.
    ''' </summary>
    Public Sub SALVA_FILE()
        Try
            If TextBox1IF.Text = "" Then
                Select Case VarGlobali.language
                    Case "ITA"
                        MsgBox("CONFIGURAZIONE INCOMPLETA.")
                    Case Else
                        MsgBox("OPEN FIELD.")
                End Select
                Exit Sub
            End If
            Dim CARRIER As String
            ' Each setting becomes a fixed-width code ending in '#'. An unmatched selection falls
            ' to the last case, so empty combos save 2K, 64QAM, 7/8 and 1/32.
            Select Case ComboBoxCarrierOUT.SelectedItem
                Case Is = "8K"
                    CARRIER = "8#"
                Case Else
                    CARRIER = "2#"
            End Select
            Dim [MOD] As String
            Select Case ComboBoxConstOUT.SelectedItem
                Case Is = "QPSK"
                    [MOD] = " 4#"
                Case Is = "16QAM"
                    [MOD] = "16#"
                Case Else
                    [MOD] = "64#"
            End Select
            Dim FEC As String
            Select Case ComboBoxFECOUT.SelectedItem
                Case Is = "1/2"
                    FEC = "12#"
                Case Is = "2/3"
                    FEC = "23#"
                Case Is = "3/4"
                    FEC = "34#"
                Case Is = "5/6"
                    FEC = "56#"
                Case Else
                    FEC = "78#"
            End Select
            Dim TG As String
            Select Case ComboBoxTgOUT.SelectedItem
                Case Is = "1/4"
                    TG = " 4#"
                Case Is = "1/8"
                    TG = " 8#"
                Case Is = "1/16"
                    TG = "16#"
                Case Else
                    TG = "32#"
            End Select
            ' Strips spaces and the characters M, H and z from both ends, then pads to 4 digits:
            ' "950 MHz" becomes "950", then "0950".
            Dim FREQ As String = TextBox1IF.Text.Trim({" "c, "M"c, "H"c, "z"c}).PadLeft(4, "0"c)
            Dim DTS As String = "E00#"
            Dim TESTO_ALFLEX As String
            ' The layout is a header line, then a tuner line (frequency, POL plus TONO, F plus
            ' MODULAZ, SR, S plus TELEALIM), then an output line (carrier, modulation, FEC, guard,
            ' E00), then the service entries.
            TESTO_ALFLEX = "TMCONFIG#" & Chr(13) + Chr(10) & "#" & FREQ & "#" & STATODTS200.POL & STATODTS200.TONO & "#F" & STATODTS200.MODULAZ & "#" & STATODTS200.SR & "#S" & STATODTS200.TELEALIM & "#" & Chr(13) + Chr(10) & "#" & CARRIER & [MOD] & FEC & TG & DTS & Chr(13) + Chr(10) & "#"
            ' Entries 0 to 30 are written, 31 in all, each as "PID,LCN#". The placeholders become
            ' "    0" and "  0", which keeps each field's width.
            For VarGlobali.k = 0 To 30
                Dim PID As String
                If VarGlobali.SERVIZI_FLEX(VarGlobali.k).PID = "-----" Then
                    PID = "    0"
                Else
                    PID = VarGlobali.SERVIZI_FLEX(VarGlobali.k).PID
                End If
                Dim LCN As String
                If VarGlobali.SERVIZI_FLEX(VarGlobali.k).LCN = "---" Then
                    LCN = "  0"
                Else
                    LCN = VarGlobali.SERVIZI_FLEX(VarGlobali.k).LCN
                End If
                TESTO_ALFLEX = TESTO_ALFLEX & PID & "," & LCN & "#"
            Next
            SaveFileDialog1.DefaultExt = "*.dts"
            SaveFileDialog1.Filter = "DTS Config (*.dts)|*.dts"
            SaveFileDialog1.FileName = "DTS200"
            If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                ' Creating the StreamWriter on a path overwrites any existing file. The shared
                ' field is cleared after Close so it does not keep a closed writer.
                VarGlobali.Filewriter = New StreamWriter(SaveFileDialog1.FileName)
                VarGlobali.Filewriter.Write(TESTO_ALFLEX)
                VarGlobali.Filewriter.Close()
                VarGlobali.Filewriter = Nothing
            End If
        Catch ex As Exception
            Select Case VarGlobali.language
                Case "ITA"
                    MsgBox("ERRORE DI COMUNICAZIONE (13)")
                Case Else
                    MsgBox("COMMUNICATION ERROR (13)")
            End Select
        End Try
    End Sub


#End Region




End Class
