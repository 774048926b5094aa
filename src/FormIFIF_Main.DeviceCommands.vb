' Holds the device-side actions of the main form: slot output-frequency recalculation, USB
' commands to the device, and export of the input and slot configuration to a binary .SD file.
' Each USB command fills the shared toWrite buffer, sends it with Write2USB(&HFB20UI) and then
' spins on AttendiRiposta_uC while TimerTimeout runs, so only one command can be outstanding at a
' time. GET_EN5520_TEMP reads its answer from ModuleUSB.BufferIn after that wait ends.
' RICALCOLA_FREQ rewrites ElencoSlots and pushes the result through the file round trip into the
' graphics, and ButtonSD_Click serialises INPUTs and ElencoSlots.
Partial Public Class FormIFIF_Main
    Inherits System.Windows.Forms.Form

    ' Indica l'elenco degli slots attivo sul dispositivo

    'Indica par: N_INPUT,MESSAGE_START,MESSAGE_DESTINATION,PSW_LOCAL, PSW_REMOTE
    ' l'ultima catena utilizzata


    'PER IL CALCOLO DELLE FREQUENZE 1 è QUELLO USATO PER IL GUI e 2 FREQUENZE MIGLIORI
    'LE FREQUENZE DEBBONO ESSERE ORDINATE PRIMA DI ESEGUIRE IL CALCOLO
    Public Sub RICALCOLA_FREQ()
        Try
            ' Snapshot of the slot list, put back into ElencoSlots if any step of the
            ' recalculation throws.
            Dim TEMP_ELENCOSLOT As Object() = New Object(ElencoSlots.Length - 1) {}
            For I As Integer = 0 To ElencoSlots.Length - 1
                TEMP_ELENCOSLOT(I) = ElencoSlots(I)
            Next

            Try
                Dim A As UInt16
                Dim B As Byte
                Dim FREQ_STOP As UInt32
                ' An empty list makes ElencoSlots(0) throw, so the catch below restores the
                ' snapshot and shows the error message.
                A = ElencoSlots.Length
                FREQ_STOP = ElencoSlots(0).FreqOUT
                Dim Freqcalcolata As UInt32 = FREQ_STOP
                ' Slot 0 keeps its own FreqOUT as the anchor, and every later slot is placed
                ' relative to the one before it.
                ElencoSlots(0).enabled = True
                For B = 1 To A - 1
                    ' Adjacent slots are spaced by half of each bandwidth, scaled by 1000; for
                    ' example, anchor 950000 with BW 36 and 36 puts slot 1 at 950000 + 36000 =
                    ' 986000.
                    Freqcalcolata += Convert.ToUInt32((ElencoSlots(B - 1).BW / 2 + ElencoSlots(B).BW / 2) * 1000)
                    ' Past the 2150000 ceiling the slot is pinned at the ceiling and disabled;
                    ' later slots then also start above the ceiling, so they are pinned and
                    ' disabled too.
                    If Freqcalcolata > 2150000 Then
                        Freqcalcolata = 2150000
                        ElencoSlots(B).FreqOUT = Freqcalcolata
                        ElencoSlots(B).enabled = False
                    Else
                        ElencoSlots(B).FreqOUT = Freqcalcolata
                        ElencoSlots(B).enabled = True
                    End If

                Next
                ' The edited structures are written to the configuration, parsed back from
                ' dCSS.Config_String and redrawn, so the graphics show the parsed values.
                FROM_STRUCT_TO_FILE()
                FROM_FILE_TO_STRUCT(dCSS.Config_String)
                FROM_STRUCT_TO_GRAPHICS()
                Exit Sub
            Catch ex As Exception
                ElencoSlots = TEMP_ELENCOSLOT
                MsgBox("ERROR ON UPDATE PROCEDURE", MsgBoxStyle.Critical, "")
                Exit Sub
            End Try

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Command 51 with no parameters; the call blocks, pumping UI events, until AttendiRiposta_uC
    ''' is cleared, and TimerTimeout runs for that whole wait.
    ''' </summary>
    Public Sub REBOOT()
        If DeviceConnesso Then
            toWrite(0) = 0
            toWrite(1) = &HA0
            toWrite(2) = 51
            toWrite(3) = 0
            toWrite(4) = 0
            toWrite(5) = 0
            TimerTimeout.Start()
            Call Write2USB(&HFB20UI)
            AttendiRiposta_uC = True
            While AttendiRiposta_uC
                Application.DoEvents()
            End While
            TimerTimeout.Stop()
        Else
            MsgBox(T_DISCONNECTED, MsgBoxStyle.Information)
        End If

    End Sub


    ''' <summary>
    ''' Command 53 carries the band number in byte 3, and it waits for the device the same way as
    ''' REBOOT.
    ''' </summary>
    Public Sub SWITCH_TO_LEGACY(ByVal Banda As Byte)
        If DeviceConnesso Then
            toWrite(0) = 0
            toWrite(1) = &HA0
            toWrite(2) = 53
            toWrite(3) = Banda
            toWrite(4) = 0
            toWrite(5) = 0
            TimerTimeout.Start()
            Call Write2USB(&HFB20UI)
            AttendiRiposta_uC = True
            While AttendiRiposta_uC
                Application.DoEvents()
            End While
            TimerTimeout.Stop()
        Else
            MsgBox(T_DISCONNECTED, MsgBoxStyle.Information)
        End If
    End Sub


    ''' <summary>
    ''' Command 54; the reply's bytes 11 and 12 hold the temperature reading, low byte first.
    ''' </summary>
    Public Sub GET_EN5520_TEMP()
        Dim tempcurr As Decimal

        If DeviceConnesso Then
            toWrite(0) = 0
            toWrite(1) = &HA0
            toWrite(2) = 54
            toWrite(3) = 0
            toWrite(4) = 0
            toWrite(5) = 0
            TimerTimeout.Start()
            Call Write2USB(&HFB20UI)
            AttendiRiposta_uC = True
            While AttendiRiposta_uC
                Application.DoEvents()
            End While
            TimerTimeout.Stop()

            ' The 16-bit value is offset by 32768 and divided by 10, then converted with (F - 32)
            ' / 1.8; for example, low 2 and high 131 give 33538, then 77.0, then 25 °C.
            tempcurr = Convert.ToDecimal((((ModuleUSB.BufferIn(11) + ModuleUSB.BufferIn(12) * 256) - 32768) / 10 - 32) / 1.8)
            FormIFIF_PWMs.TextBoxTemp.Text = Math.Round(tempcurr, 2) & "°C"
            FormIFIF_PWMs.TextBoxLow.Text = ModuleUSB.BufferIn(11)
            FormIFIF_PWMs.TextBoxHigh.Text = ModuleUSB.BufferIn(12)
        Else
            MsgBox(T_DISCONNECTED, MsgBoxStyle.Information)
        End If

    End Sub

    ''' <summary>
    ''' Direzione is added to the base command code 23, so it selects which command is sent.
    ''' </summary>
    Public Sub SET_THRES(ByVal Direzione)

        Dim OBJ_ARRAY() As Object = {FormIFIF_PWMs.TextBox0db, FormIFIF_PWMs.TextBox1db, FormIFIF_PWMs.TextBox2db, _
                FormIFIF_PWMs.TextBox3db, FormIFIF_PWMs.TextBox4db, FormIFIF_PWMs.TextBox5db, _
                FormIFIF_PWMs.TextBox6db, FormIFIF_PWMs.TextBox7db, FormIFIF_PWMs.TextBox8db, FormIFIF_PWMs.TextBox9db, _
                FormIFIF_PWMs.TextBox10db, FormIFIF_PWMs.TextBox11db, FormIFIF_PWMs.TextBox12db, FormIFIF_PWMs.TextBox13db, _
                FormIFIF_PWMs.TextBox14db, FormIFIF_PWMs.TextBox15db, FormIFIF_PWMs.TextBox16db, FormIFIF_PWMs.TextBox17db, _
                FormIFIF_PWMs.TextBox18db, FormIFIF_PWMs.TextBox19db, FormIFIF_PWMs.TextBox20db, FormIFIF_PWMs.TextBox21db, _
                FormIFIF_PWMs.TextBox22db, FormIFIF_PWMs.TextBox23db, FormIFIF_PWMs.TextBox24db, FormIFIF_PWMs.TextBox25db, _
                FormIFIF_PWMs.TextBox26db, FormIFIF_PWMs.TextBox27db, FormIFIF_PWMs.TextBox28db, FormIFIF_PWMs.TextBox29db, _
                FormIFIF_PWMs.TextBox30db}

        Dim ATT_ARRAY() As Object = {My.Settings.A0DB, My.Settings.A1DB, My.Settings.A2DB, My.Settings.A3DB, My.Settings.A4DB, My.Settings.A5DB, _
                                     My.Settings.A6DB, My.Settings.A7DB, My.Settings.A8DB, My.Settings.A9DB, My.Settings.A10DB, _
                                     My.Settings.A11DB, My.Settings.A12DB, My.Settings.A13DB, My.Settings.A14DB, My.Settings.A15DB, My.Settings.A16DB, My.Settings.A17DB, My.Settings.A18DB, My.Settings.A19DB, My.Settings.A20DB, _
                                     My.Settings.A21DB, My.Settings.A22DB, My.Settings.A23DB, My.Settings.A24DB, My.Settings.A25DB, My.Settings.A26DB, My.Settings.A27DB, My.Settings.A28DB, My.Settings.A29DB, My.Settings.A30DB}
        Dim L15H_L15L_SW As Object() = {FormIFIF_PWMs.TextBox15low, FormIFIF_PWMs.TextBox15high, FormIFIF_PWMs.TextBoxOvercurrent}
        Dim TEMP_L15H_L15L_SW As Object() = {My.Settings.THR_15L, My.Settings.THR_15H}
        ' Payload layout: bytes 3 to 5 are zero, byte 6 is 255, three 16-bit values (low, high)
        ' fill bytes 7 to 12, and the 31 dB values fill bytes 13 to 43.
        If DeviceConnesso Then
            toWrite(0) = 0
            toWrite(1) = &HA0
            toWrite(2) = 23 + Direzione
            toWrite(3) = 0
            toWrite(4) = 0
            toWrite(5) = 0
            toWrite(6) = 255
            Dim index As UInt16 = 0
            Dim ITER As UInt16

            Try
                For ITER = 0 To L15H_L15L_SW.Length - 1
                    ' Text must parse as Int16; a negative value shifts to a negative high byte and
                    ' ToByte throws, which ends in the error message below when writing.
                    toWrite(7 + 2 * ITER) = Convert.ToByte(Convert.ToInt16(L15H_L15L_SW(ITER).text) And &HFF)
                    toWrite(7 + 2 * ITER + 1) = Convert.ToByte(Convert.ToInt16(L15H_L15L_SW(ITER).text) >> 8)
                    index += 2
                Next
                ' index is 6 after the first loop, so entry 0 of OBJ_ARRAY lands at byte 13; each
                ' text must fit in 0 to 255.
                For ITER = 0 To OBJ_ARRAY.Length - 1
                    toWrite(7 + index + ITER) = Convert.ToByte(OBJ_ARRAY(ITER).text)
                Next
            Catch ex As Exception
                ' A parse failure aborts only when Direzione is nonzero; with 0, the command is
                ' sent with whatever bytes were filled before the failure.
                If Direzione <> 0 Then
                    MsgBox("ERROR ON THRESHOLD VALUES", MsgBoxStyle.Critical, "")
                    Exit Sub
                End If
            End Try
            TimerTimeout.Start()
            Call Write2USB(&HFB20UI)
            AttendiRiposta_uC = True
            While AttendiRiposta_uC
                Application.DoEvents()
            End While
            TimerTimeout.Stop()
        Else
            MsgBox(T_DISCONNECTED, MsgBoxStyle.Information)
        End If

    End Sub

    ''' <summary>
    ''' ingresso is mapped through ING (0 to 3, 1 to 1, 2 to 5, 3 to 4) before it is sent, so values
    ''' above 3 throw IndexOutOfRangeException.
    ''' </summary>
    Public Sub ENABLE_A_INPUT(ByVal ingresso As Byte, ByVal attiva As Byte)
        If DeviceConnesso Then
            Dim ING As Byte() = {3, 1, 5, 4}
            toWrite(0) = 0
            toWrite(1) = &HA0
            toWrite(2) = 56
            toWrite(3) = ING(ingresso)
            toWrite(4) = attiva
            TimerTimeout.Start()
            Call Write2USB(&HFB20UI)
            AttendiRiposta_uC = True
            While AttendiRiposta_uC
                Application.DoEvents()
            End While
            TimerTimeout.Stop()
        Else
            MsgBox(T_DISCONNECTED, MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub ButtonSD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSD.Click
        ' The save dialog opens in the IFIF_CFGs folder under the application directory.
        Dim Path = Application.StartupPath.ToString
        Path += "\IFIF_CFGs"
        SaveFileDialog1.InitialDirectory = Path


        SaveFileDialog1.Filter = "SAT32evo *.SD|*.SD"
        SaveFileDialog1.FileName = "SAT32evo.SD"
        If SaveFileDialog1.ShowDialog = DialogResult.OK Then
            Dim i As UInt16
            Dim POS As UInt16 = 0
            ' The buffer is a fixed 261 bytes and is written whole, so bytes after the last slot
            ' stay zero.
            Dim ArraySD(260) As Byte
            Dim TempVal_Input As Byte

            Try
                ' One byte per input comes first: bit 7 is remote power, 0x20 marks WB, 0x10 marks
                ' QUATTRO, and bits 0 and 1 hold the UNIV band; for example, UNIV HL with remote
                ' power gives 0x82.
                For i = 0 To N_INPUT - 1
                    TempVal_Input = 0
                    With INPUTs(i)
                        'TELEALIMENTAZIONE
                        If .Telealim Then
                            TempVal_Input += &H80
                        End If

                        'CONFIGURAZIONE INPUT
                        Select Case .Tipo
                            Case "UNIV"
                                'TIPO ATTIVO
                                TempVal_Input += &H0
                                'BANDA UNIVERSALE ATTIVA
                                Select Case .Banda
                                    Case "VL"
                                        TempVal_Input += &H0
                                    Case "VH"
                                        TempVal_Input += &H1
                                    Case "HL"
                                        TempVal_Input += &H2
                                    Case "HH"
                                        TempVal_Input += &H3
                                End Select
                            Case "WB"
                                'TIPO PASSIVO
                                TempVal_Input += &H20
                                'BANDA UNIVERSALE PASSIVA
                                TempVal_Input += &H0
                            Case "QUATTRO"
                                TempVal_Input += &H10
                                'BANDA UNIVERSALE PASSIVA
                                TempVal_Input += &H0
                        End Select

                        ArraySD(POS) = TempVal_Input
                    End With
                    POS += 1
                Next

                ' Each slot then takes 8 bytes: ID-1, SlotNr-1, FreqOUT/1000 low and high, BW,
                ' FreqIN/1000 low and high, and the mux byte.
                For i = 0 To N_SLOT - 1
                    With ElencoSlots(i)
                        ArraySD(POS) = Convert.ToByte(.ID - 1)
                        POS += 1
                        ArraySD(POS) = Convert.ToByte(.SlotNr - 1)
                        POS += 1

                        'Secondo byte = 8 bit bassi valore FC
                        ArraySD(POS) = Convert.ToByte((.FreqOut / 1000) And &HFF)
                        POS += 1
                        'Terzo byte = 8 bit alti   valore FC
                        ArraySD(POS) = Convert.ToByte((.FreqOUT / 1000) >> 8)
                        POS += 1
                        'Quarto byte = 8 bit Banda in MHz
                        ArraySD(POS) = Convert.ToByte(.BW)
                        POS += 1
                        'Quinto byte = 8 bit bassi valore Ferma
                        ArraySD(POS) = Convert.ToByte((.FreqIN / 1000) And &HFF)
                        POS += 1
                        'Sesto byte = 8 bit alti  valore Ferma
                        ArraySD(POS) = Convert.ToByte((.FreqIN / 1000) >> 8)
                        POS += 1
                        'Settimo byte = 3 bit bassi INPUT MUX, 4 bit (MSB) OUTPUT MUX , 1 bit Bypass (LSB)
                        ArraySD(POS) = Convert.ToByte((CDbl(.InNr.ToString.Replace("IN", "")) - 1) + (((CDbl(.OutNr.ToString.Replace("OUT", "")) - 1) << 3)))

                        'OTTAVO BYTE BIT 0-2 IN MUX 0-4 OUTMUX
                        If .enabled Then
                            ' Bit 7 flags an enabled slot, so the IN2/OUT3 example becomes 145.
                            ArraySD(POS) += 128
                        End If
                        POS += 1
                    End With
                Next
                IO.File.WriteAllBytes(SaveFileDialog1.FileName, ArraySD)
            Catch ex As Exception
                ' POS shows the offset reached when the failure happened, which identifies the
                ' byte that could not be converted.
                MsgBox("ERROR ON SD FILE CALC STEP " & POS, MsgBoxStyle.OkOnly)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' One frequency slot; BW is kept as text and is converted to a number wherever it is used in
    ''' arithmetic.
    ''' </summary>
    Public Structure Slot_Struct
        Implements IComparable

        Public ID As String
        Public SlotNr As String
        Public InNr As String
        Public FreqSAT As UInt32
        Public FreqIN As UInt32
        Public BW As String
        Public FreqOUT As UInt32
        Public OutNr As String
        Public Enabled As Boolean
        Public OL As UInt32
        Public wrong As Boolean

        ''' <summary>
        ''' Comparison uses only FreqOUT, so sorting an array of slots puts them in ascending output
        ''' frequency, which is the order RICALCOLA_FREQ relies on.
        ''' </summary>
        Public Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo
            Return FreqOUT.CompareTo(CType(obj, Slot_Struct).FreqOUT)
        End Function
    End Structure

    ''' <summary>
    ''' ButtonSD_Click reads Tipo as "UNIV", "WB" or "QUATTRO" and, for UNIV, Banda as "VL", "VH",
    ''' "HL" or "HH"; any other value adds no type or band bits.
    ''' </summary>
    Public Structure Ingresso_Struct
        Public Tipo As String
        Public Banda As String
        Public BandaWB As String
        Public OLloc As UInt32
        Public Telealim As Boolean
    End Structure

    Public Structure Output_Struct
        Public Slope As String
        Public Level As String
    End Structure

    Public Structure Serial_and_PSW_Struct
        Public SerialNr As UInt16
        Public PSW_Local As UInt16
        Public PSW_Global As UInt16
        Public RelHW As Byte
        Public RelFW As Byte
    End Structure

End Class
