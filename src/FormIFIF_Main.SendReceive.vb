' Reads or writes the device configuration over USB, one fixed-format request per parameter,
' moving values between the microcontroller and the INPUTs, ElencoSlots and OUTPUTs arrays. Each
' request fills VarGlobali.toWrite (two header bytes, then command, target and two data bytes),
' calls Write2USB, then pumps the message loop until VarGlobali.AttendiRiposta_uC turns False and
' decodes the reply from BufferIn. Inputs are handled before slots, so the OLloc values refreshed
' for inputs are in place when slot reads compute FreqSAT. SemaforoTimeOut is shared by every
' step: once it is True, all remaining requests are skipped.
Imports System.Drawing.Drawing2D
Imports Microsoft.Win32


Partial Public Class FormIFIF_Main
    Inherits Form

    ''' <summary>
    ''' Direction 0 means read: replies are decoded into the arrays. Any other value means write.
    ''' Direction is added to every base command byte, so reading inputs sends &amp;H7 and Direction
    ''' 32 sends &amp;H27. A which value of 255 selects every item of its group; any other value
    ''' selects only that index. The Finally block runs on every exit path, including the password
    ''' and disconnected early exits.
    ''' </summary>
    Public Sub SendReceiveCFG(ByVal Direction As Byte, ByVal EnableUB As Boolean, ByVal whichUB As Byte, ByVal EnableIN As Boolean, ByVal whichIN As Byte, ByVal EnableOUT As Boolean, ByVal whichOUT As Byte, ByVal SetPSWrequest As Boolean, ByVal SetSerialRequest As Boolean, ByVal ChiediPassword As Boolean)
        Dim IN_reg As Byte = 0
        Dim j As Byte = Direction
        Dim i As Byte
        ' Cleared once per call, so a timeout left over from an earlier call does not skip this
        ' call's requests.
        SemaforoTimeOut = False 'resetto il semaforo
        Try
            If VarGlobali.DeviceConnesso Then
                If ChiediPassword Then
                    ' A True result aborts before any UI change or transfer; the Finally block
                    ' still closes FormWait and re-enables the form.
                    If VERIFICA_SE_PASSWORD(SetPSWrequest, SetSerialRequest) Then Exit Sub
                End If
                FormWait.Show()
                ' The form is disabled because DoEvents in the wait loops keeps processing
                ' messages, and the user must not start another exchange on this form meanwhile.
                Me.Enabled = False
                CheckBoxAutoFreq.Checked = False
                ' Header bytes 0 and 1 are set once here and shared by every request below; only
                ' bytes 2 to 5 change per request.
                VarGlobali.toWrite(0) = &H0
                VarGlobali.toWrite(1) = &HA0
                FormWait.ProgressBar1.Style = ProgressBarStyle.Continuous
                ' The maximum starts at one tick per item of all three groups. Each group that is
                ' disabled or limited to one item then gives back N-1 ticks, leaving it one tick,
                ' which keeps the per-item increments within the maximum.
                FormWait.ProgressBar1.Maximum = dCSS.N_SLOT + dCSS.N_INPUT + dCSS.N_OUTPUT
                FormWait.TextBoxStep.TextAlign = HorizontalAlignment.Left
                FormWait.TextBoxStep.Visible = True
                FormWait.TextBoxStep.Size = New Point(112, 28) ' SET PROGRESSBAR FIT TO TEXT
                FormWait.ProgressBar1.Value = 0
                If EnableUB Then
                    If whichUB <> 255 Then FormWait.ProgressBar1.Maximum -= (dCSS.N_SLOT - 1)
                Else
                    FormWait.ProgressBar1.Maximum -= (dCSS.N_SLOT - 1)
                End If
                If EnableOUT Then
                    If whichOUT <> 255 Then FormWait.ProgressBar1.Maximum -= (dCSS.N_OUTPUT - 1)
                Else
                    FormWait.ProgressBar1.Maximum -= (dCSS.N_OUTPUT - 1)
                End If
                If EnableIN Then
                    If whichIN <> 255 Then FormWait.ProgressBar1.Maximum -= (dCSS.N_INPUT - 1) 'sottrai 3 in cui non devo fare letture
                Else
                    FormWait.ProgressBar1.Maximum -= (dCSS.N_INPUT - 1)
                End If

                'INPUTS
                If EnableIN Then
                    ' The "all" case covers indexes 0 to N_INPUT-1. A single index is used as
                    ' given, with no range check against INPUTs.
                    If whichIN = 255 Then
                        i = 0
                        j = dCSS.N_INPUT - 1 'non leggo nulla dell' IF loc
                    Else
                        i = whichIN
                        j = whichIN
                    End If
                    For IN_reg = i To j
                        With INPUTs(IN_reg)
                            FormWait.ProgressBar1.Value += 1
                            FormWait.TextBoxStep.Text = "IN " & IN_reg + 1
                            ' Data byte layout: band in bits 0-1, type in bits 4-5, remote power
                            ' in bit 7. For example HL + WB + Telealim gives 2 + &H20 + &H80 =
                            ' &HA2. An unmatched Banda or Tipo string adds nothing, so it encodes
                            ' as VL or UNIV.
                            VarGlobali.toWrite(2) = Convert.ToByte(&H7 + Direction)
                            VarGlobali.toWrite(3) = IN_reg '... ID
                            VarGlobali.toWrite(4) = &H0
                            VarGlobali.toWrite(5) = &H0 'reset data byte
                            Select Case INPUTs(IN_reg).Banda
                                Case "VL"
                                    VarGlobali.toWrite(5) += &H0
                                Case "VH"
                                    VarGlobali.toWrite(5) += &H1
                                Case "HL"
                                    VarGlobali.toWrite(5) += &H2
                                Case "HH"
                                    VarGlobali.toWrite(5) += &H3
                            End Select
                            Select Case INPUTs(IN_reg).Tipo
                                Case "UNIV"
                                    VarGlobali.toWrite(5) += &H0
                                Case "QUATTRO"
                                    VarGlobali.toWrite(5) += &H10
                                Case "WB"
                                    VarGlobali.toWrite(5) += &H20
                            End Select
                            If INPUTs(IN_reg).Telealim Then VarGlobali.toWrite(5) += &H80
                            ' Every request below is guarded the same way, so after a timeout the
                            ' loops still advance the progress bar but send nothing.
                            If Not SemaforoTimeOut Then
                                TimerTimeout.Start()
                                Write2USB(&HFB20)
                                ' The busy-wait ends only when AttendiRiposta_uC becomes False.
                                ' DoEvents lets the USB and timer events run in the meantime.
                                VarGlobali.AttendiRiposta_uC = True
                                While VarGlobali.AttendiRiposta_uC
                                    System.Windows.Forms.Application.DoEvents()
                                End While
                                TimerTimeout.Stop()
                                If Direction = 0 Then
                                    Try 'converto i dati letti su uC in stringhe
                                        Dim Elenco() As String = {"VL", "VH", "HL", "HH"}
                                        Dim Elenco1() As String = {"UNIV", "QUATTRO", "WB"}
                                        ' A reply byte of 255 is treated as an unconfigured input:
                                        ' only a warning is shown and Telealim, Banda and Tipo
                                        ' keep their old values.
                                        If BufferIn(5) <> 255 Then
                                            If (BufferIn(5) And &H80) = &H80 Then
                                                INPUTs(IN_reg).Telealim = True
                                            Else
                                                INPUTs(IN_reg).Telealim = False
                                            End If
                                            ' Decoding &HA2: bit 7 is set, so Telealim is True.
                                            ' Masking gives &H22; the low nibble 2 selects "HL"
                                            ' and the high nibble 2 selects "WB". A nibble past
                                            ' the end of Elenco or Elenco1 throws and is reported
                                            ' as ERR X0.
                                            BufferIn(5) = BufferIn(5) And &H7F 'tolgo bit 7, non importante per la banda
                                            INPUTs(IN_reg).Banda = Elenco(((BufferIn(5) And &HF)))
                                            INPUTs(IN_reg).Tipo = Elenco1(((BufferIn(5) And &HF0) >> 4))
                                        Else
                                            MsgBox("CONFIG_IO.INPARAM[" & IN_reg & "] = 255", MsgBoxStyle.Exclamation, "")
                                        End If
                                        ' Runs even when the reply was 255 or when Telealim was
                                        ' decoded, so OLloc is recomputed from whatever Banda and
                                        ' Tipo the input now holds.
                                        CalcolaOL_daIN(IN_reg)
                                        If debugs Then MsgBox("*INPUTS*" & vbCrLf & "Letto da uC:" & vbCrLf & "IN " & IN_reg + 1 & ": " & INPUTs(IN_reg).Tipo & ", " & INPUTs(IN_reg).Banda & vbCrLf & "OLloc: " & INPUTs(IN_reg).OLloc)
                                    Catch ex As Exception
                                        MsgBox("ERR X0: DATA RECEIVED ERROR ON STEP " & IN_reg, MsgBoxStyle.Exclamation, "")
                                    End Try
                                Else
                                    If debugs Then MsgBox("SCRITTO*INPUTS*" & vbCrLf & "IN" & IN_reg + 1 & ": banda= " & INPUTs(IN_reg).Banda & ", tipo= " & INPUTs(IN_reg).Tipo)
                                End If
                            End If
                        End With
                    Next
                End If

                'SLOT UBASS
                If EnableUB Then
                    ' The slot range comes from whichUB. The extra request below depends on
                    ' whichIN and Direction instead.
                    If whichUB = 255 Then
                        i = 0
                        j = dCSS.N_SLOT - 1
                    Else
                        i = whichUB
                        j = whichUB
                    End If

                    ' With all inputs selected and Direction 32, one &H30 request is sent before
                    ' the slot loop, with bytes 3 to 5 still holding the last values written
                    ' above.
                    If whichIN = 255 Then
                        If Direction = 32 Then
                            'forzo a leggere on line config, per avere almeno la validita dei parametri letto qlc a monte (in/out) e le freq già corrette
                            VarGlobali.toWrite(2) = Convert.ToByte(&H10 + Direction)
                            If Not SemaforoTimeOut Then
                                TimerTimeout.Start()
                                Write2USB(&HFB20)
                                VarGlobali.AttendiRiposta_uC = True
                                While VarGlobali.AttendiRiposta_uC
                                    System.Windows.Forms.Application.DoEvents()
                                End While
                                TimerTimeout.Stop()
                            End If
                        End If
                    End If
                    For IN_reg = i To j
                        With ElencoSlots(IN_reg)
                            FormWait.ProgressBar1.Value += 1
                            FormWait.TextBoxStep.Text = TestoLingua.T_SLOT & " " & ElencoSlots(IN_reg).ID
                            Dim Elenco_IN As Byte() = {&H0, &H1, &H2, &H3}
                            ' Each slot makes four exchanges in a fixed order: output frequency,
                            ' I/O routing, bandwidth, then input frequency. The last one depends
                            ' on InNr as set by the second.
                            VarGlobali.toWrite(2) = Convert.ToByte(&H3 + Direction)
                            VarGlobali.toWrite(3) = Convert.ToByte(.ID)
                            Dim FreqStep As Int16 = 200 'risoluzione VCO, solo nel caso di write
                            ' Frequencies are sent as FreqOUT/1000 minus a 200 offset, split into
                            ' 11 bits: the top 3 bits share byte 4 with SlotNr << 3, and byte 5
                            ' holds the low 8. For example FreqOUT 1,000,000 gives 800 = &H320, so
                            ' byte 4 = 3 + (2 << 3) = 19 for slot "02", and byte 5 = &H20.
                            VarGlobali.toWrite(4) = Convert.ToByte((.FreqOUT / 1000 - FreqStep) >> 8) + (Convert.ToByte(.SlotNr) << 3)
                            VarGlobali.toWrite(5) = Convert.ToByte(((.FreqOUT / 1000 - FreqStep)) And (&HFF))
                            If Not SemaforoTimeOut Then
                                TimerTimeout.Start()
                                Write2USB(&HFB20)
                                VarGlobali.AttendiRiposta_uC = True
                                While VarGlobali.AttendiRiposta_uC
                                    System.Windows.Forms.Application.DoEvents()
                                End While
                                TimerTimeout.Stop()
                                If Direction = 0 Then 'leggo FreqOUT
                                    Try
                                        ' The reverse of the encoding: (3 * 256 + &H20 + 200) *
                                        ' 1000 = 1,000,000. Only the low 3 bits of byte 4 are
                                        ' used, so the slot bits in the reply are ignored here.
                                        .FreqOUT = (((BufferIn(4) And &H7) * 256 + BufferIn(5) + FreqStep) * 1000)
                                        If debugs Then MsgBox("*FREQ UB*" & vbCrLf & "SLOT " & IN_reg & " FREQ = " & .FreqOUT)
                                    Catch ex As Exception
                                        MsgBox("ERR X3: DATA RECEIVED ERROR ON STEP " & IN_reg, MsgBoxStyle.Exclamation, "")
                                    End Try
                                Else
                                    If debugs Then MsgBox("SCRITTO*FREQ UB*" & vbCrLf & "UB" & IN_reg & ": freqUB= " & .FreqOUT)
                                End If
                            End If


                            'scrivo slot I/O
                            VarGlobali.toWrite(2) = Convert.ToByte(&H5 + Direction)
                            VarGlobali.toWrite(3) = Convert.ToByte(.ID)
                            ' Unlike the frequency commands, the routing and bandwidth commands
                            ' carry SlotNr - 1 in bits 3 and up, so slot "02" gives 8.
                            VarGlobali.toWrite(4) = Convert.ToByte((.SlotNr - 1) << 3)
                            ' "IN3".Trim("I").Trim("N") leaves "3", which is implicitly converted
                            ' to a number. Input index 2 goes in bits 0-2, output index in bits
                            ' 3-5, and Enabled in bit 7. For example IN3, OUT2, enabled gives 2 +
                            ' 8 + &H80 = &H8A. Elenco_IN holds only four entries, so an input
                            ' number above 4 throws.
                            VarGlobali.toWrite(5) = Convert.ToByte(Elenco_IN(.InNr.Trim("I").trim("N") - 1)) + Convert.ToByte((.OutNr.Trim("O").Trim("U").Trim("T") - 1) << 3)
                            If .Enabled Then VarGlobali.toWrite(5) += &H80
                            If Not SemaforoTimeOut Then
                                TimerTimeout.Start()
                                Write2USB(&HFB20)
                                VarGlobali.AttendiRiposta_uC = True
                                While VarGlobali.AttendiRiposta_uC
                                    System.Windows.Forms.Application.DoEvents()
                                End While
                                TimerTimeout.Stop()
                                If Direction = 0 Then 'converto i dati letti su uC in stringhe
                                    Try
                                        ' On read, ID is rebuilt from the loop index rather than
                                        ' taken from the reply, for example index 0 becomes "01".
                                        .ID = System.Convert.ToString(IN_reg + 1).PadLeft(2, "0")
                                        .SlotNr = System.Convert.ToString((BufferIn(4) >> 3) + 1).PadLeft(2, "0")
                                        ' Decoding &H8A: &H8A And 7 = 2, giving "IN3"; (&H8A And
                                        ' &H38) >> 3 = 1, giving "OUT2"; bit 7 sets Enabled. Reply
                                        ' values 4 to 7 in the low bits fall outside Elenco_IN and
                                        ' are reported as ERR X4.
                                        .InNr = "IN" & Elenco_IN(BufferIn(5) And &H7) + 1
                                        .OutNr = "OUT" & ((BufferIn(5) And &H38) >> 3) + 1
                                        If (BufferIn(5) And &H80) = &H80 Then
                                            .Enabled = True
                                        Else
                                            .Enabled = False
                                        End If
                                        If debugs Then MsgBox("*SLOT I/O*" & vbCrLf & "SLOT " & IN_reg + 1 & vbCrLf & "FreqOUT: " & .FreqOUT & vbCrLf & "BW: " & .BW & vbCrLf & "SlotNR: " & .SlotNr & vbCrLf & .InNr & ", " & .OutNr & vbCrLf & "Enabled: " & .Enabled)
                                    Catch ex As Exception
                                        MsgBox("ERR X4: DATA RECEIVED ERROR ON STEP " & IN_reg, MsgBoxStyle.Exclamation, "")
                                    End Try
                                Else
                                    If debugs Then MsgBox("SCRITTO*UB I/O*" & vbCrLf & "UB" & .ID & ": in= " & .InNr & ", out= " & .OutNr & ", UBass= " & .SlotNr)
                                End If
                            End If


                            'modifica del 11/07/2013 per leggere la banda passante (sul read)
                            VarGlobali.toWrite(2) = Convert.ToByte(&H4 + Direction)
                            VarGlobali.toWrite(3) = Convert.ToByte(.ID)
                            ' Bandwidth travels as a single raw byte in byte 5, so BW must fit 0
                            ' to 255 or Convert.ToByte throws into the outer handler.
                            VarGlobali.toWrite(4) = Convert.ToByte(.SlotNr - 1) << 3
                            VarGlobali.toWrite(5) = Convert.ToByte(.BW)
                            If Not SemaforoTimeOut Then
                                TimerTimeout.Start()
                                Write2USB(&HFB20)
                                VarGlobali.AttendiRiposta_uC = True
                                While VarGlobali.AttendiRiposta_uC
                                    System.Windows.Forms.Application.DoEvents()
                                End While
                                TimerTimeout.Stop()
                                If Direction = 0 Then
                                    ' This read has no inner Try, so a failure here lands in the
                                    ' outer ERR X6 handler and ends the whole transfer.
                                    .BW = BufferIn(5)
                                    If debugs Then MsgBox("*BW*" & vbCrLf & "SLOT " & IN_reg & " BW = " & .BW)
                                Else
                                    If debugs Then MsgBox("SCRITTO*BW*" & vbCrLf & "UB" & IN_reg & ": BW= " & .BW)
                                End If
                            End If
                            'fine mod 11/07/2013


                            'scrivo frequenze di TW X ora PASSATA SU USART!!!
                            VarGlobali.toWrite(2) = Convert.ToByte(&H2 + Direction)
                            VarGlobali.toWrite(3) = Convert.ToByte(.ID)
                            ' Input frequency uses the same 11-bit split with a 300 offset. For
                            ' example FreqIN 1,200,000 gives 900 = &H384: byte 4 carries 3 plus
                            ' the slot bits, and byte 5 carries &H84.
                            FreqStep = 300 'risoluzione VCO,  solo nel caso di write
                            VarGlobali.toWrite(4) = Convert.ToByte((.FreqIN / 1000 - FreqStep) >> 8) + (Convert.ToByte(.SlotNr) << 3)
                            VarGlobali.toWrite(5) = Convert.ToByte(((.FreqIN / 1000 - FreqStep)) And (&HFF))
                            If Not SemaforoTimeOut Then
                                TimerTimeout.Start()
                                Write2USB(&HFB20)
                                VarGlobali.AttendiRiposta_uC = True
                                While VarGlobali.AttendiRiposta_uC
                                    System.Windows.Forms.Application.DoEvents()
                                End While
                                TimerTimeout.Stop()
                                If Direction = 0 Then 'converto i dati letti su uC in stringhe
                                    Try
                                        FreqStep = 300 'risoluzione VCO,  solo nel caso di write
                                        ' (3 * 256 + &H84 + 300) * 1000 = 1,200,000.
                                        .FreqIN = (((BufferIn(4) And &H7) * 256 + BufferIn(5) + FreqStep) * 1000)
                                        CalcolaOL(IN_reg) 'aggiorna l'OL in base alla freq IN e all'IN a cui è inviata
                                        ' InNr was set by the routing exchange of this same slot,
                                        ' so OL comes from the input the slot is currently routed
                                        ' to. FreqSAT is then FreqIN plus that OL.
                                        .OL = INPUTs(.InNr.trim("I").trim("N") - 1).OLloc
                                        .FreqSAT = .FreqIN + .OL
                                        If debugs Then MsgBox("*FREQ_IN*" & vbCrLf & "SLOT: " & IN_reg + 1 & vbCrLf & "OL: " & ElencoSlots(IN_reg).OL & vbCrLf & "OLloc: " & INPUTs(ElencoSlots(IN_reg).InNr.trim("I").trim("N") - 1).OLloc & vbCrLf & "Fsat: " & .FreqSAT & vbCrLf & "Fin (from USB): " & .FreqIN)
                                    Catch ex As Exception
                                        MsgBox("ERR X2: DATA RECEIVED ERROR ON STEP " & IN_reg, MsgBoxStyle.Exclamation, "")
                                    End Try
                                Else
                                    If debugs Then MsgBox("SCRITTO*FREQ TW*" & vbCrLf & "UB" & IN_reg & ": freqTW= " & .FreqIN)
                                End If
                            End If
                        End With
                    Next
                End If

                'OUTPUTS
                If EnableOUT Then
                    If whichOUT = 255 Then
                        i = 0
                        j = dCSS.N_OUTPUT - 1
                    Else
                        i = whichOUT
                        j = whichOUT
                    End If
                    For IN_reg = i To j
                        With OUTPUTs(IN_reg)
                            FormWait.ProgressBar1.Value += 1
                            If VarGlobali.DEBUG = False Then
                                FormWait.TextBoxStep.Text = "OUT"
                            Else
                                FormWait.TextBoxStep.Text = "OUT " & IN_reg + 1
                            End If
                            ' The target index goes in the high nibble of byte 3, so output 1 is
                            ' sent as &H10.
                            VarGlobali.toWrite(2) = Convert.ToByte(&H6 + Direction)
                            VarGlobali.toWrite(3) = IN_reg << 4
                            ' Slope is a string such as "+5", converted implicitly and added to
                            ' &H80, giving &H85. "-5" gives &H7B. Level is sent as one raw byte.
                            VarGlobali.toWrite(4) = Convert.ToByte(&H80 + OUTPUTs(IN_reg).Slope)
                            VarGlobali.toWrite(5) = Convert.ToByte(OUTPUTs(IN_reg).Level)
                            If Not SemaforoTimeOut Then
                                TimerTimeout.Start()
                                Write2USB(&HFB20)
                                VarGlobali.AttendiRiposta_uC = True
                                While VarGlobali.AttendiRiposta_uC
                                    System.Windows.Forms.Application.DoEvents()
                                End While
                                TimerTimeout.Stop()
                                If Direction = 0 Then 'converto i dati letti su uC in stringhe
                                    Try
                                        ' The reply slope byte is &H80 plus the slope in dB,
                                        ' mapped back to the strings the UI uses.
                                        Select Case BufferIn(4)
                                            Case &H7B
                                                OUTPUTs(IN_reg).Slope = "-5"
                                            Case &H80
                                                OUTPUTs(IN_reg).Slope = "0"
                                            Case &H82
                                                OUTPUTs(IN_reg).Slope = "+2"
                                            Case &H84
                                                OUTPUTs(IN_reg).Slope = "+4"
                                            Case &H85
                                                OUTPUTs(IN_reg).Slope = "+5"
                                            Case &H86
                                                OUTPUTs(IN_reg).Slope = "+6"
                                            Case &H87
                                                OUTPUTs(IN_reg).Slope = "+7"
                                            Case &H88
                                                OUTPUTs(IN_reg).Slope = "+8"
                                            Case &H89
                                                OUTPUTs(IN_reg).Slope = "+9"
                                            Case &H8A
                                                OUTPUTs(IN_reg).Slope = "+10"
                                            ' Any byte not listed, including &H81 and &H83, is
                                            ' read back as "+5".
                                            Case Else
                                                OUTPUTs(IN_reg).Slope = "+5"
                                        End Select
                                        OUTPUTs(IN_reg).Level = CStr(BufferIn(5))
                                        If debugs Then MsgBox("*OUTPUTS*" & vbCrLf & "LETTO DA uC:" & vbCrLf & "OUT " & IN_reg + 1 & ": " & OUTPUTs(IN_reg).Slope & ", " & OUTPUTs(IN_reg).Level)
                                    Catch ex As Exception
                                        MsgBox("ERR X1: DATA RECEIVED ERROR ON STEP " & IN_reg, MsgBoxStyle.Exclamation, "")
                                    End Try
                                Else
                                    If debugs Then MsgBox("SCRITTO*OUPUTS*" & vbCrLf & "OUT" & IN_reg + 1 & ": slope= " & OUTPUTs(IN_reg).Slope & ", level= " & OUTPUTs(IN_reg).Level)
                                End If
                            End If
                        End With
                    Next
                End If

                ' Only after a read: the three calls run in this order inside one Try, and a
                ' failure in any of them is reported as ERR X5 without undoing the values already
                ' stored in the arrays.
                If Direction = 0 Then
                    Try
                        FROM_STRUCT_TO_FILE()
                        FROM_FILE_TO_STRUCT(dCSS.Config_String)
                        FROM_STRUCT_TO_GRAPHICS()
                    Catch ex As Exception
                        MsgBox("ERR X5: ERROR ON GRAPHICS UPDATE", MsgBoxStyle.Exclamation, "")
                    End Try
                End If
            Else
                MsgBox(TestoLingua.T_DISCONNECTED, MsgBoxStyle.Information, "")
                Exit Sub
            End If
        Catch ex As Exception
            ' IN_reg and the progress value show where the transfer stopped. IN_reg is the index
            ' within whichever group was being processed.
            MsgBox("ERR X6: CONVERSION ERROR ON WRITE CLICK EVENT (STEP " & IN_reg & ")" & vbCrLf & "PROGRESS STEP " & FormWait.ProgressBar1.Value)
        Finally
            ' Runs on every path, so the form is always re-enabled, even after an early Exit Sub.
            FormWait.Close()
            Me.Enabled = True
        End Try
    End Sub


End Class
