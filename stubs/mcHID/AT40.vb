' Stand-in for the AT40-family devices (AT40/AF4xx/FT2xx-4xx programmable filter amplifiers and their SAW
' models) on the USB HID link, as FormAT40_Main and FormAT40_UpdateUC talk to them.
' Frames: [1] = command, [2..63] = data, [64] = XOR of [0..63].
'   'R' read: the configuration image (bytes 2..52 as written), versions, serial, password, autolevel reading.
'   'W' write: stores bytes 2..52 when the checksum holds;
'       a SAW device takes [49]/[50] as its new password. Answered 'W', [2] = 1 stored / 0 refused.
'   'g' autolevel: the device levels its output to the level in byte 48.   'j' ADC: output level in [11..12].
'   'l' measure channel [2]+21: levels in [10..25], reference in [26..28].  'm' level reference [11], [12..13].
' Boot loader: on power-on the device announces "AT40"; the signature "AT40" answered "OK" starts the
' update, then each 64-byte block is acknowledged ('B', block number) until the flash is full (BootLoader.vb).
' Memory: image, serial, password, firmware ("3.7"), hardware, input_level (dBuV at the input),
' lvlref_level/lvlref_value (the detector's reference), flash_blocks/flash_sum (last update).

''' <summary>The simulated AT40-family device.</summary>
Public Class AT40Family
    Implements ISimulatedFamily

    Private Shared ReadOnly Pids As Integer() = {&HFAB5, &HFABF, &HFADD, &HFAC9, &HFAD3, &HFAFB, &HFAF1, &HFB0F, &HFB19,
        &HFB23, &HFB2D, &HFB37, &HFB41, &HFB43, &HFB45, &HFB47, &HFB10, &HFB44, &HFB12}
    Private Shared ReadOnly SawPids As Integer() = {&HFB41, &HFB43, &HFB45, &HFB47, &HFB10, &HFB44, &HFB12}
    ' AT450SAW, ATV450SAW, AP406SAW: versions at 56/57, serial and password little-endian
    Private Shared ReadOnly NewLayoutPids As Integer() = {&HFB44, &HFB12, &HFB47}

    Private pid As Integer

    Public Function Serves(productId As Integer) As Boolean Implements ISimulatedFamily.Serves
        pid = productId
        Return Pids.Contains(productId)
    End Function

    Private ReadOnly Property Saw As Boolean
        Get
            Return SawPids.Contains(pid)
        End Get
    End Property

    Public Function Answer(frame As Byte(), memory As DeviceMemory) As List(Of Byte()) Implements ISimulatedFamily.Answer
        Dim replies As New List(Of Byte())
        Dim loader = BootLoader.Answer(frame, memory, "AT40", If(Saw, 528, 416))
        If loader IsNot Nothing Then
            replies.Add(loader)
            Return replies
        End If

        Dim image = Configuration(memory)
        Dim r = Report(frame(1))
        Select Case ChrW(frame(1))
            Case "R"c
                Array.Copy(image, 2, r, 2, 51)
                Dim pw = memory.Password, serial = memory.Serial
                Dim hw = Digits(If(memory("hardware") = "", "3.0", memory("hardware")))
                Dim fw = Digits(memory.Firmware)
                If NewLayoutPids.Contains(pid) Then
                    r(49) = pw And 255 : r(50) = pw >> 8
                    r(56) = hw : r(57) = fw
                    r(58) = serial And 255 : r(59) = serial >> 8
                    Dim adc = Val(memory("autolev_adc"))
                    r(60) = image(48) : r(61) = adc And 255 : r(62) = adc >> 8
                    r(63) = 1
                Else
                    r(49) = pw >> 8 : r(50) = pw And 255
                    r(55) = hw : r(56) = fw
                    Dim s = serial.ToString("000000")
                    For d = 0 To 5
                        r(62 - d) = AscW(s(d)) - AscW("0"c)
                    Next
                End If
            Case "W"c
                Dim x As Byte = 0
                For i = 0 To 63
                    x = x Xor frame(i)
                Next
                If x = frame(64) Then
                    Array.Copy(frame, 2, image, 2, 51)
                    memory.Image = image
                    If Saw Then
                        memory.Password = If(NewLayoutPids.Contains(pid), frame(49) + frame(50) * 256, frame(49) * 256 + frame(50))
                    End If
                    r(2) = 1
                End If
            Case "g"c
                ' The device sets its output to the level asked in byte 48 and keeps the detector reading.
                memory("autolev_adc") = Detector(memory, image(48)).ToString()
            Case "j"c
                Dim adc = Detector(memory, OutputLevel(memory, image))
                r(11) = adc And 255 : r(12) = adc >> 8
            Case "l"c
                Dim adc = Detector(memory, OutputLevel(memory, image))
                For i = 10 To 24 Step 2
                    r(i) = adc And 255 : r(i + 1) = adc >> 8
                Next
                Dim ref = Val(memory("lvlref_value"))
                r(26) = ref And 255 : r(27) = ref >> 8
                r(28) = Val(memory("lvlref_level"))
            Case "m"c
                memory("lvlref_level") = frame(11).ToString()
                memory("lvlref_value") = (frame(12) + frame(13) * 256).ToString()
                r(11) = frame(11) : r(12) = frame(12) : r(13) = frame(13)
            Case Else
                Return replies
        End Select
        Dim c As Byte = 0
        For i = 0 To 63
            c = c Xor r(i)
        Next
        r(64) = c
        replies.Add(r)
        Return replies
    End Function

    ' The stored configuration, or the factory one (CFG 1, every cell off) on a new device.
    Private Function Configuration(memory As DeviceMemory) As Byte()
        Dim image = memory.Image
        If memory("configured") = "" Then
            memory("configured") = "1"
            If memory("lvlref_level") = "" Then memory("lvlref_level") = "115"
            If memory("lvlref_value") = "" Then memory("lvlref_value") = "322"
            If memory("input_level") = "" Then memory("input_level") = "110"
            image(8) = 1
            For i = 0 To 9
                Dim off = If((pid = &HFB10 Or pid = &HFB12) And i > 5, 14, If(Saw, 62, 71))
                image(18 + i) = off : image(28 + i) = off : image(38 + i) = 0
            Next
            memory.Image = image
        End If
        Return image
    End Function

    ' dBuV at the output: the input level less the U1 attenuator and the lowest attenuation of the cells in use.
    Private Function OutputLevel(memory As DeviceMemory, image As Byte()) As Integer
        Dim att = -1
        For i = 0 To 9
            Dim off = If((pid = &HFB10 Or pid = &HFB12) And i > 5, 14, If(Saw, 62, 71))
            If image(18 + i) <> off AndAlso (att < 0 OrElse image(38 + i) < att) Then att = image(38 + i)
        Next
        If att < 0 Then Return 0
        Return CInt(Val(memory("input_level"))) - image(10) - att
    End Function

    ' The detector reading for a level, 8 steps per dB around the reference (322 at 115 dBuV).
    Private Function Detector(memory As DeviceMemory, level As Integer) As Integer
        If level <= 0 Then Return 0
        Return Math.Max(0, Math.Min(65535, CInt(Val(memory("lvlref_value")) + 8 * (level - Val(memory("lvlref_level"))))))
    End Function

    ' "3.7" is sent as the two digits 37.
    Private Function Digits(version As String) As Byte
        Return CByte(Val(version.Replace(".", "")) Mod 100)
    End Function

    Private Function Report(ParamArray data As Integer()) As Byte()
        Dim r(64) As Byte
        For i = 0 To data.Length - 1
            r(1 + i) = CByte(data(i))
        Next
        Return r
    End Function
End Class
