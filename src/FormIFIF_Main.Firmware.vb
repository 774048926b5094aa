' Handles the main window's buttons and grid events for a USB-connected device. It reads and sends
' configuration through SendReceiveCFG, loads and saves .SCD configuration text, and transfers
' either a firmware image or a 32-slot table to the device. Each device exchange follows one
' pattern: start TimerTimeout, call Write2USB, set the reply-wait flag, then pump messages until
' the flag clears or TimerTimeout_Tick sets SemaforoTimeOut. Secondary forms are shown while this
' form is hidden or disabled, with a DoEvents loop waiting on their visibility or a shared flag.
' Grid handlers limit frequency cells to digits and lock the output-frequency column in automatic
' frequency mode.
Option Explicit On
Imports System
Imports System.Threading
Imports System.IO
Imports System.Windows.Forms.DataVisualization.Charting
Imports Newtonsoft.Json


Partial Public Class FormIFIF_Main
    Inherits System.Windows.Forms.Form

    Private Sub ButtonRead_Click(sender As Object, e As EventArgs) Handles ButtonRead.Click
        ' Unchecking first runs CheckBoxAutoFreq_CheckedChanged's unchecked branch, making the
        ' output-frequency cells editable again before device values arrive; 255 is passed in
        ' every index position rather than one slot, input or output.
        CheckBoxAutoFreq.Checked = False
        SendReceiveCFG(0, True, 255, True, 255, True, 255, False, False, True)
    End Sub

    Private Sub TimerTimeout_Tick(sender As Object, e As EventArgs) Handles TimerTimeout.Tick
        ' Clearing the wait flag and raising SemaforoTimeOut together is what ends the DoEvents
        ' wait loops in UPDATE_EN5520, which check both.
        VarGlobali.AttendiRiposta_uC = False
        '...and Flag Change - Reading Error
        SemaforoTimeOut = True
        TimerTimeout.Stop()
        MsgBox("USB ERROR", MsgBoxStyle.Exclamation, "")
    End Sub

    Private Sub ButtonLoad_Click(sender As Object, e As EventArgs) Handles ButtonLoad.Click
        ' The dialog starts in IFIF_CFGs if that folder exists, else CFG_SAT32, else the program
        ' folder itself.
        Dim path As String = Application.StartupPath.ToString
        If (Directory.Exists(path & "\IFIF_CFGs")) Then
            path = path & "\IFIF_CFGs"
        ElseIf (Directory.Exists(path & "\CFG_SAT32")) Then
            path = path & "\CFG_SAT32"
        End If
        OpenFileDialog1.InitialDirectory = path
        OpenFileDialog1.Filter = "Config *.SCD|*.SCD"
        OpenFileDialog1.FileName = "*.SCD"

        Try
            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim readBin As StreamReader = New StreamReader(OpenFileDialog1.FileName)
                Dim Stringa As String
                Stringa = readBin.ReadToEnd()
                readBin.Close()
                readBin = Nothing
                ' Only text containing the "IFIF_V0" marker is parsed; anything else gets the
                ' file-type message and changes nothing.
                If Stringa.Contains("IFIF_V0") Then
                    CheckBoxAutoFreq.Checked = False
                    ' The text is parsed into the shared structures first and the screen is
                    ' redrawn from them afterwards, so the order matters; a throw from either
                    ' call, or from the read, lands in the ERR X7 handler.
                    FROM_FILE_TO_STRUCT(Stringa)
                    FROM_STRUCT_TO_GRAPHICS()
                Else
                    MsgBox(TestoLingua.T_FILE, MsgBoxStyle.Information, "")
                End If
            End If
        Catch ex As Exception
            MsgBox("ERR X7: BAD CONFIG LOADED DATA", MsgBoxStyle.Exclamation, "")
        End Try
    End Sub

    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click
        Dim path As String = Application.StartupPath.ToString
        ' Unlike loading, saving always starts in IFIF_CFGs, with no fallback folder.
        path = path & "\IFIF_CFGs"
        SaveFileDialog1.InitialDirectory = path
        SaveFileDialog1.Filter = "Config *.SCD|*.SCD"
        SaveFileDialog1.FileName = "*.SCD"

        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                Dim ReadWriteTXT As New StreamWriter(SaveFileDialog1.FileName)
                ' FROM_STRUCT_TO_FILE has to run before the write because it fills
                ' dCSS.Config_String, which is the text written to the file.
                FROM_STRUCT_TO_FILE()
                ReadWriteTXT.Write(dCSS.Config_String)
                ReadWriteTXT.Close()
                ReadWriteTXT = Nothing
            Catch ex As Exception
                MsgBox("ERR X8: BAD CONFIG SAVED DATA", MsgBoxStyle.Exclamation, "")
            End Try
        End If
    End Sub

    Private Sub ButtonS1_MouseDown_1(sender As Object, e As MouseEventArgs) Handles ButtonS1.MouseDown, ButtonS2.MouseDown, ButtonS3.MouseDown, ButtonS4.MouseDown, ButtonS5.MouseDown, ButtonS6.MouseDown, ButtonS7.MouseDown, ButtonS8.MouseDown, ButtonS9.MouseDown, ButtonS10.MouseDown, ButtonS11.MouseDown, ButtonS12.MouseDown, ButtonS13.MouseDown, ButtonS14.MouseDown, ButtonS15.MouseDown, ButtonS16.MouseDown, ButtonS17.MouseDown, ButtonS18.MouseDown, ButtonS19.MouseDown, ButtonS20.MouseDown, ButtonS21.MouseDown, ButtonS22.MouseDown, ButtonS23.MouseDown, ButtonS24.MouseDown, ButtonS25.MouseDown, ButtonS26.MouseDown, ButtonS27.MouseDown, ButtonS28.MouseDown, ButtonS29.MouseDown, ButtonS30.MouseDown, ButtonS31.MouseDown, ButtonS32.MouseDown
        Dim Comando As Byte
        ' A right click sends command 0 and any other button sends &H20, the same rule as for the
        ' input and output buttons.
        If (e.Button = Windows.Forms.MouseButtons.Right) Then
            Comando = &H0
        Else
            Comando = &H20
        End If
        Dim slot As Byte
        ' The button caption is the 1-based slot number; caption "5" gives slot index 4.
        slot = Convert.ToByte(sender.text) - 1
        SendReceiveCFG(Comando, True, slot, False, 0, False, 0, False, False, True)
    End Sub

    Private Sub ButtonIN_Click(sender As Object, e As MouseEventArgs) Handles ButtonIN1.MouseDown, ButtonIN2.MouseDown, ButtonIN3.MouseDown, ButtonIN4.MouseDown
        Dim Comando As Byte
        If (e.Button = Windows.Forms.MouseButtons.Right) Then
            Comando = &H0
        Else
            Comando = &H20
        End If
        Dim Input As Byte
        ' Trimming "I" and then "N" reduces the caption "IN3" to "3", so Input becomes 2.
        Input = Convert.ToByte(sender.text.trim("I").trim("N")) - 1
        SendReceiveCFG(Comando, False, 0, True, Input, False, 0, False, False, True)
    End Sub

    Private Sub ButtonOUT1_MouseDown(sender As Object, e As MouseEventArgs) Handles ButtonOUT1.MouseDown, ButtonOUT2.MouseDown
        Dim Comando As Byte
        If (e.Button = Windows.Forms.MouseButtons.Right) Then
            Comando = &H0
        Else
            Comando = &H20
        End If
        Dim Output As Byte
        Try
            ' "OUT2" loses O, U and T to leave "2", and the late-bound subtraction gives 1; if the
            ' caption does not convert, the catch falls back to output 0.
            Output = Convert.ToByte(sender.text.trim("O").trim("U").trim("T") - 1)
        Catch ex As Exception
            Output = 0
        End Try
        SendReceiveCFG(Comando, False, 0, False, 0, True, Output, False, False, True)
    End Sub

    Private Sub ButtonInfo_Click(sender As Object, e As EventArgs) Handles ButtonInfo.Click
        ' The main window stays hidden while FormINFO is visible, and DoEvents keeps both windows
        ' responsive until FormINFO closes.
        FormINFO.Show()
        While (FormINFO.Visible)
            Me.Visible = False
            Application.DoEvents()
        End While
        Me.Visible = True
    End Sub

    Private Sub ButtonPsw_Click(sender As Object, e As EventArgs) Handles ButtonPsw.Click
        SendReceiveCFG(&H20, False, 0, False, 0, False, 0, True, False, True)
    End Sub

    Private Sub ButtonUpdate_Click(sender As Object, e As EventArgs) Handles ButtonUpdate.Click
        If (VarGlobali.DeviceConnesso) Then
            ' The form is disabled and both flags are cleared before FormUpdateSelect opens; the
            ' loop then waits until other code sets semaforoEsciDaCiclo, and only a set
            ' semaforoUpdateEN5520 starts the firmware transfer.
            Me.Enabled = False
            dCSS.semaforoEsciDaCiclo = False
            dCSS.semaforoUpdateEN5520 = False
            FormUpdateSelect.Show()
            While (dCSS.semaforoEsciDaCiclo = False)
                Application.DoEvents()
            End While
            If dCSS.semaforoUpdateEN5520 Then
                UPDATE_EN5520(0)
            End If
            Me.Enabled = True

        Else
            MsgBox(TestoLingua.T_DISCONNECTED, MsgBoxStyle.Information, "")
        End If
    End Sub

    ''' <summary>
    ''' With CosaAggiorno 0 a .b32 file is sent, and with any other value a table built from
    ''' ElencoSlots; in both cases the data goes out in 64-byte USB packets after a single command
    ''' packet.
    ''' </summary>
    Public Sub UPDATE_EN5520(ByVal CosaAggiorno As Byte)
        '0 - SW UPDate
        '1 - Tabelle SLOT
        Dim ContatoreBytes As UInteger
        Dim ContatoreBytes3 As UInt32
        ' The buffer holds 65537 bytes, and firmware mode sends 1024 packets of 64, which is 65536
        ' bytes, read from the start of this buffer.
        Dim FileUpd(65536) As Byte
        Dim ToInvio As Byte
        Dim byte1, byte2 As UInt32
        Dim ByteLetti As UInt32
        Dim CiclTrasm As UInt16
        Dim TrasmOK As Boolean
        Dim FreqINH, FreqOUTH As UInt16
        Dim FreqINL, TypeOut, TypeIn As Byte
        'width of packets 
        If CosaAggiorno = 0 Then
            ToInvio = &HB
            byte2 = 1024
            CiclTrasm = 1024
        Else
            ToInvio = &H14
            byte2 = 5
            CiclTrasm = 4
        End If

        TrasmOK = False
        If CosaAggiorno = 0 Then
            OpenFileDialog1.Filter = "Upgrade File (*.b32)|*.b32"
            OpenFileDialog1.FileName = "*.b32"
            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Using FileLetto As BinaryReader = New BinaryReader(File.Open(OpenFileDialog1.FileName, FileMode.Open))
                    Dim lung, contatore4 As Int32
                    Dim HexNR0 As Byte
                    Dim errore As Exception
                    contatore4 = 0
                    lung = CType(FileLetto.BaseStream.Length, Integer)
                    ByteLetti = lung
                    ' The buffer is pre-filled with &HFF, so any part of the 65536 bytes beyond
                    ' the end of a shorter file goes out as &HFF.
                    For contatore4 = 0 To FileUpd.Length - 1
                        FileUpd(contatore4) = &HFF
                    Next
                    contatore4 = 0
                    While contatore4 < lung
                        Try
                            HexNR0 = FileLetto.ReadByte()
                            FileUpd(contatore4) = HexNR0
                            contatore4 = contatore4 + 1
                        Catch errore
                            ' A failed read reports the byte index reached and returns before
                            ' anything is sent to the device.
                            MsgBox("CONVERSION ERROR STEP " & contatore4)
                            Return
                        End Try
                    End While
                End Using
                TrasmOK = True
            End If
        End If
        ' Slot mode leaves TrasmOK True without any file dialog; in firmware mode, cancelling the
        ' dialog leaves it False and nothing is sent.
        If CosaAggiorno = 1 Then
            '... transform IN SLOTs
            byte1 = 0
            ContatoreBytes = 0
            Do
                ' Frequencies are stored divided by 1000 as 16-bit values, split high then low;
                ' 1550000 gives 1550, which is &H06 and &H0E.
                FreqOUTH = ElencoSlots(ContatoreBytes).FreqOUT / 1000
                FreqINH = ElencoSlots(ContatoreBytes).FreqIN / 1000
                ' The output number minus 1 is shifted left three bits and added to the input
                ' number minus 1. For OUT2 and IN3 this gives 8 + 2 = 10, and an enabled slot adds
                ' &H80 to make 138.
                TypeOut = Convert.ToByte((ElencoSlots(ContatoreBytes).OutNr.trim("O").trim("U").trim("T") - 1) << 3)
                TypeIn = Convert.ToByte((ElencoSlots(ContatoreBytes).InNr.trim("I").Trim("N") - 1))
                FreqINL = TypeOut + TypeIn
                'ON Device
                If (ElencoSlots(ContatoreBytes).Enabled = True) Then
                    FreqINL = FreqINL + &H80
                End If

                ' Each slot fills 8 bytes: ID minus 1, slot number, output frequency high and low,
                ' BW, input frequency high and low, then the packed type byte.
                FileUpd(byte1) = Convert.ToByte(ElencoSlots(ContatoreBytes).ID - 1)
                FileUpd(byte1 + 1) = Convert.ToByte(ElencoSlots(ContatoreBytes).SlotNr)
                FileUpd(byte1 + 2) = Convert.ToByte(FreqOUTH >> 8)
                FileUpd(byte1 + 3) = Convert.ToByte(FreqOUTH And &HFF)
                FileUpd(byte1 + 4) = Convert.ToByte(ElencoSlots(ContatoreBytes).BW)
                FileUpd(byte1 + 5) = Convert.ToByte(FreqINH >> 8)
                FileUpd(byte1 + 6) = Convert.ToByte(FreqINH And &HFF)
                FileUpd(byte1 + 7) = Convert.ToByte(FreqINL)
                byte1 = byte1 + 8
                ContatoreBytes = ContatoreBytes + 1
            Loop While ContatoreBytes <= 31
            TrasmOK = True
        End If
        If TrasmOK = True Then
            '.... sending command
            toWrite(0) = 0
            ' The command packet carries &HA0 with &HB for firmware or &H14 for slots; the data
            ' packets below overwrite bytes 1 to 64 of the same buffer.
            toWrite(1) = &HA0
            toWrite(2) = Convert.ToByte(ToInvio + &H0)
            TimerTimeout.Start()
            Write2USB(&HFB20US)
            AttendiRiposta_uC = True
            SemaforoTimeOut = False
            ' The loop waits until the wait flag is cleared elsewhere or TimerTimeout_Tick sets
            ' SemaforoTimeOut.
            While AttendiRiposta_uC And (SemaforoTimeOut = False)
                Application.DoEvents()
            End While
            TimerTimeout.Stop()
            '.... verify if the uCode answer
            If (SemaforoTimeOut) Then
                Return
            Else
                If CosaAggiorno = 1 Then
                    FormWait.Show()
                    FormWait.ProgressBar1.Minimum = 0
                    FormWait.ProgressBar1.Maximum = byte2
                    FormWait.TextBoxStep.TextAlign = HorizontalAlignment.Left
                    FormWait.TextBoxStep.Visible = True
                    FormWait.TextBoxStep.Size = New Point(112, 28)
                    FormWait.TextBoxStep.Text = "SLOTs"
                Else
                    FormProgressBar.Show()
                    FormProgressBar.ProgressBar1.Minimum = 0
                    FormProgressBar.ProgressBar1.Maximum = byte2
                    FormProgressBar.ProgressBar1.Value = 0
                    FormProgressBar.TextBoxBytes.Text = ByteLetti & " bytes"
                End If
                SemaforoTimeOut = False
                For ContatoreBytes = 0 To CiclTrasm - 1
                    ' A timeout on the previous packet is only acted on here, at the start of the
                    ' next one: the progress form is closed and the transfer is abandoned.
                    If (SemaforoTimeOut) Then
                        If CosaAggiorno = 1 Then
                            FormWait.Close()
                            Return
                        Else
                            FormProgressBar.Close()
                            Return
                        End If
                    End If
                    '.... sending all bytes of each packet
                    For byte1 = 1 To 64
                        ' Packet n takes buffer bytes 64*n to 64*n+63; with n = 2 and byte1 = 1
                        ' the index is 128.
                        ContatoreBytes3 = 64 * ContatoreBytes + byte1 - 1
                        toWrite(byte1) = FileUpd(ContatoreBytes3)
                    Next
                    '.... sending command x Send ALL bytes
                    TimerTimeout.Start()
                    Write2USB(&HFB20US)
                    AttendiRiposta_uC = True
                    While AttendiRiposta_uC And (SemaforoTimeOut = False)
                        Application.DoEvents()
                    End While
                    TimerTimeout.Stop()
                    ' The 100 ms pause after every packet makes a firmware transfer take at least
                    ' about 102 s for its 1024 packets, plus the time spent waiting for replies.
                    Thread.Sleep(100)
                    If CosaAggiorno = 1 Then
                        FormWait.ProgressBar1.Value += 1
                        FormWait.Update()
                    Else
                        FormProgressBar.ProgressBar1.Value += 1
                        FormProgressBar.TextBoxStep.Text = FormProgressBar.ProgressBar1.Value & "/" & CiclTrasm
                        FormProgressBar.Update()
                    End If

                Next
                ' After the last firmware packet the progress bar counts 26 one-second steps
                ' before closing; slot mode skips this wait.
                If CosaAggiorno = 0 Then
                    FormProgressBar.ProgressBar1.Value = 0
                    FormProgressBar.ProgressBar1.Maximum = 26
                    FormProgressBar.TextBoxStep.Text = "Finalizing..."
                    For ContatoreBytes = 0 To 25
                        Thread.Sleep(1000)
                        FormProgressBar.ProgressBar1.Value += 1
                        FormProgressBar.Update()
                    Next
                End If
                FormProgressBar.Close()
            End If

        End If

    End Sub

    Private Sub ButtonPrint_Click(sender As Object, e As EventArgs) Handles ButtonPrint.Click
        FormIFIF_Print.Show()
        ' The main window stays hidden while the print form is visible, in the same way as the
        ' info form above.
        While (FormIFIF_Print.Visible)
            Me.Visible = False
            Application.DoEvents()
        End While
        Me.Visible = True
    End Sub

    Private Sub CheckBoxDebugs_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxDebugs.CheckedChanged
        If (CheckBoxDebugs.Checked) Then
            debugs = True
        Else
            debugs = False
        End If
    End Sub

    Private Sub CheckBoxON1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxON1.CheckedChanged, CheckBoxON2.CheckedChanged, CheckBoxON3.CheckedChanged, CheckBoxON4.CheckedChanged
        Dim SensCon() As Object = New Object() {CheckBoxON1, CheckBoxON2, CheckBoxON3, CheckBoxON4}
        ' Nothing is done until loaded is True; after that, the box's position in SensCon, 0 to 3,
        ' selects the INPUTs entry whose Telealim flag follows the box.
        If (loaded = True) Then
            For k = 0 To SensCon.Length - 1
                If sender Is SensCon(k) Then
                    If (sender.checked) Then
                        sender.text = "ON"
                        sender.forecolor = Color.LightGreen
                        INPUTs(k).Telealim = True
                    Else
                        sender.text = "OFF"
                        sender.forecolor = Color.Red
                        INPUTs(k).Telealim = False
                    End If

                End If
            Next
        End If
    End Sub

    Private Sub ButtonPWM_Click(sender As Object, e As EventArgs) Handles ButtonPWM.Click
        FormIFIF_PWMs.Show()
    End Sub


    Private Sub DataGridViewDCSS_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DataGridViewDCSS.EditingControlShowing
        If (DataGridViewDCSS.CurrentCell.ColumnIndex = COL_SAT) Or (DataGridViewDCSS.CurrentCell.ColumnIndex = COL_FreqOUT) Then
            ' Only TextBox editors in the satellite and output-frequency columns get the key
            ' filter.
            AddHandler CType(e.Control, TextBox).KeyPress, AddressOf Me.FunctionKeyPress
        End If
    End Sub

    Private Sub FunctionKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Digits pass, along with CR, LF, Backspace, ChrW(24), Escape and ChrW(127); any other key
        ' is marked handled and never reaches the cell.
        If Not (Char.IsDigit(CType(e.KeyChar, String)) Or e.KeyChar = ControlChars.Cr Or _
            e.KeyChar = ControlChars.Lf Or e.KeyChar = ControlChars.Back Or _
            e.KeyChar = ChrW(24) Or e.KeyChar = ChrW(27) Or e.KeyChar = ChrW(127)) Then
            e.Handled = True
        End If
    End Sub

    Private Sub CheckBoxAutoFreq_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxAutoFreq.CheckedChanged
        Dim n As UInt16 = DataGridViewDCSS.Rows.Count()
        Dim i As UInt16
        Dim style1, style2 As DataGridViewCellStyle
        Dim f1, f2 As System.Drawing.Font

        style1 = New DataGridViewCellStyle
        style2 = New DataGridViewCellStyle
        f1 = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
        f2 = New Font("Microsoft Sans Serif", 8, FontStyle.Italic)
        style1.Font = f1
        style1.ForeColor = Color.Black
        style2.Font = f2
        style2.ForeColor = Color.Gray

        If (CheckBoxAutoFreq.Checked = True) Then
            If (MsgBox(TestoLingua.T_AUTOQUESTION, MsgBoxStyle.OkCancel, "") = MsgBoxResult.Ok) Then
                ' Rows start at index 1, so the first row's output frequency stays editable while
                ' the rest go grey, italic and read-only before RICALCOLA_FREQ recalculates them.
                For i = 1 To n - 1
                    DataGridViewDCSS.Rows.Item(i).Cells.Item(COL_FreqOUT).ReadOnly = True
                    DataGridViewDCSS.Rows.Item(i).Cells.Item(COL_FreqOUT).Style = style2
                Next
                RICALCOLA_FREQ()
            Else
                ' On Cancel, unchecking the box runs this handler again through the unchecked
                ' branch, which restores the normal editable style.
                CheckBoxAutoFreq.Checked = False
            End If
        Else
            For i = 1 To n - 1
                DataGridViewDCSS.Rows.Item(i).Cells.Item(COL_FreqOUT).ReadOnly = False
                DataGridViewDCSS.Rows.Item(i).Cells.Item(COL_FreqOUT).Style = style1
            Next
        End If
    End Sub

End Class
