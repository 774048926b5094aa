' Stand-in for mcHID.dll (part of): the AT50SAW family of SAW-filter amplifiers on the simulated USB device
' (product IDs &HFB22 AT50SAW5510, &HFB24 AT50SAW556, &HFB4A ATS50SAW, &HFB4B AT50SAW, &HFB4C AGIL,
' &HFB48 ATN406SAW, &HFB46 AT407SAW, &HFB50 CAP510SAW). Its microcontroller keeps the configuration record
' ('R' read, 'W' write: supplies, layout, attenuators, ten filters, output level, SAT, band), the user
' password, the serial number (the global password follows from it), the hardware/firmware version and
' the DAC divider of the level meter ('f' calibration mode, 'k' channel and divider). 'g' levels the
' filters itself: each active filter's attenuation brings the input level (memory "input", dBuV) down to
' the output level of the record; 'j' measures the output level (ADC counts). "UPDT" starts the firmware
' loader, which takes FormUpdate's 64-byte packets, counting them in memory "update" and summing their bytes
' (modulo 65536) in "update_sum", and runs the firmware again after the last one. Every frame is answered.

''' <summary>The AT50SAW family's answers.</summary>
Public Class AT50SAWFamily
    Implements ISimulatedFamily

    Private updating As Boolean
    Private pid As Integer

    Public Function Serves(pid As Integer) As Boolean Implements ISimulatedFamily.Serves
        Me.pid = pid
        Return {&HFB22, &HFB24, &HFB4A, &HFB4B, &HFB4C, &HFB48, &HFB46, &HFB50}.Contains(pid)
    End Function

    Public Function Answer(frame As Byte(), memory As DeviceMemory) As List(Of Byte()) Implements ISimulatedFamily.Answer
        Dim out As New List(Of Byte())
        Dim image = memory.Image
        If image(8) = 0 Then image = Factory(If(pid = &HFB4C, 0, 1)) ' a layout of 0 does not exist: a blank device
        If frame Is Nothing Then
            updating = False
            memory.Image = image
            Return out
        End If
        Dim r(64) As Byte
        r(1) = frame(1)
        If updating Then
            updating = TakeUpdatePacket(memory, frame)
            r(1) = AscW("K"c)
            out.Add(r)
            Return out
        End If
        Select Case ChrW(frame(1))
            Case "U"c
                If frame(2) = AscW("P"c) AndAlso frame(3) = AscW("D"c) AndAlso frame(4) = AscW("T"c) Then
                    updating = True
                    memory("update") = "0"
                    memory("update_sum") = "0"
                End If
            Case "R"c
                Array.Copy(image, 2, r, 2, 62)
                r(49) = CByte(memory.Password And 255) : r(50) = CByte(memory.Password >> 8)
                Dim g = GlobalPassword(memory.Serial)
                r(51) = CByte(g And 255) : r(52) = CByte(g >> 8)
                Dim v = memory.Firmware.Split("."c)
                r(56) = CByte(Num(memory, "hw", 21)) : r(57) = CByte(Val(v(0)) * 10 + Val(v(1)))
                r(58) = CByte(memory.Serial And 255) : r(59) = CByte((memory.Serial >> 8) And 255)
                r(60) = CByte(Num(memory, "dacch", 100))
                Dim d = Num(memory, "divider", 400)
                r(61) = CByte(d And 255) : r(62) = CByte(d >> 8)
            Case "W"c
                ' 2..48 supplies..output level, 53..55 SAT and AUX; the global password (51..52) and the
                ' identity (56..59, sent as 255) stay; the band (63) only comes with the longer record
                For i = 2 To 55
                    If i < 49 OrElse i > 52 Then image(i) = frame(i)
                Next
                memory.Password = frame(49) + frame(50) * 256
                If frame(60) = 255 AndAlso frame(61) = 255 AndAlso frame(62) = 255 Then image(63) = frame(63)
            Case "g"c
                Dim off = Voff(image(63))
                For i = 0 To 9
                    If image(18 + i) < off - 1 Then image(38 + i) = CByte(Math.Max(0, Math.Min(30, Num(memory, "input", 125) - image(48))))
                Next
            Case "j"c
                Dim off = Voff(image(63))
                Dim lvl = 0
                For i = 0 To 9
                    If image(18 + i) < off - 1 Then lvl = Math.Max(lvl, Num(memory, "input", 125) - image(10) - image(38 + i))
                Next
                lvl *= 7
                r(11) = CByte(lvl And 255) : r(12) = CByte(lvl >> 8)
            Case "f"c
                memory("calibration") = "1"
            Case "k"c
                memory("dacch") = frame(60).ToString()
                memory("divider") = (frame(61) + frame(62) * 256).ToString()
        End Select
        memory.Image = image
        out.Add(r)
        Return out
    End Function

    ' The channel value meaning "off" for the band: 0 = 21..69, 1 = 21..60 (4G), 2 = 21..48 (5G)
    Private Shared Function Voff(lte As Byte) As Integer
        Return If(lte = 0, 71, If(lte = 2, 50, 62))
    End Function

    ' As the factory leaves it: layout 1, 12 V, no attenuation, filters off, 115 dBuV, the band (AGIL 21..69,
    ' the others 21..60)
    Private Shared Function Factory(lte As Byte) As Byte()
        Dim img(63) As Byte
        img(8) = 1
        For i = 0 To 9
            img(18 + i) = CByte(Voff(lte)) : img(28 + i) = CByte(Voff(lte)) : img(38 + i) = 31
        Next
        img(48) = 115
        img(63) = lte
        Return img
    End Function

    ' abs(round(sin(serial rad) x 1000)), 555 outside 1..999
    Private Shared Function GlobalPassword(serial As Integer) As Integer
        Dim g = CInt(Math.Abs(Math.Round(Math.Sin(serial) * 1000)))
        Return If(g < 1 OrElse g > 999, 555, g)
    End Function

    Private Shared Function Num(memory As DeviceMemory, name As String, seed As Integer) As Integer
        If memory(name) = "" Then memory(name) = seed.ToString()
        Return CInt(memory(name))
    End Function
End Class
