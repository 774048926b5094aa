' Stand-in for mcHID.dll (part of): the BCM4554 DSP board (product ID FB30, as the production test
' script's header names it) on the simulated USB device. Frames: [1]=&H40, [2]=command, [3..4]=payload
' length (low byte first), payload from [5]. The board's microcontroller answers each frame with one
' report [1]=&H40, [2]=command, values after; a flash read answers with the data, 64 bytes a report
' from [1]. Commands: &H01 identity ([2] HW, [3] FW), &H04 read flash (address, length+4), &H05 write
' flash (address, length+4, then packets of 64 bytes), &H0E erase 4 KB, &H08 serial + global password,
' &H09 user password, &H0A temperature, &H0C X1..X4, &H0D level of a user band, &H15 ADC (supply,
' output current and voltage), &H16 PWM, &H18 thresholds, &H19/&H1A AGC of an input / a user band,
' &H1C pilot (powers the outputs), &H1F pre-attenuator, &H21 PWM of the microcontroller, &H26 a data
' byte of its configuration. The flash is kept in the device memory, one "flash_<sector>" value per
' 4 KB sector (hexadecimal, the erased FF bytes at its end left off).
Public Class BCM4554Family
    Implements ISimulatedFamily

    Public Function Serves(pid As Integer) As Boolean Implements ISimulatedFamily.Serves
        Return pid = &HFB30
    End Function

    Public Function Answer(frame As Byte(), m As DeviceMemory) As List(Of Byte()) Implements ISimulatedFamily.Answer
        Dim r As New List(Of Byte())
        If frame Is Nothing Then Return r
        Dim b(64) As Byte
        r.Add(b)
        b(1) = &H40
        ' The packets of a flash write under way: "address,bytes left"
        If m("writing") <> "" Then
            Dim w = m("writing").Split(","c)
            Dim addr = CLng(w(0)), left = CInt(w(1))
            WriteFlash(m, addr, frame.Skip(1).Take(Math.Min(64, left)).ToArray())
            m("writing") = If(left > 64, (addr + 64) & "," & (left - 64), "")
            b(2) = 5
            Return r
        End If
        Dim cmd = frame(2)
        b(2) = cmd
        Dim w16 = Function(i As Integer) frame(i) + frame(i + 1) * 256
        Dim a32 = Function(i As Integer) CLng(w16(i)) + CLng(w16(i + 2)) * 65536
        Dim pilot = Num(m, "pilot", 1) = 1
        Select Case cmd
            Case &H1
                b(2) = Num(m, "hw", 12) : b(3) = Num(m, "fw", 10)
            Case &H4
                Dim n = w16(9) - 4
                Dim data = ReadFlash(m, a32(5), n)
                r.Clear()
                For p = 0 To n - 1 Step 64
                    Dim d(64) As Byte
                    Array.Copy(data, p, d, 1, Math.Min(64, n - p))
                    r.Add(d)
                Next
            Case &H5
                m("writing") = a32(5) & "," & (w16(3) - 4)
            Case &HE
                m("flash_" & Hex(a32(5) >> 12)) = ""
            Case &H8
                m.Serial = w16(5) : m("globalpassword") = CStr(w16(7))
            Case &H9
                m.Password = w16(5)
            Case &HA
                b(3) = Num(m, "temperature", 41)
            Case &HC
                m("x") = String.Join(",", frame.Skip(5).Take(4))
            Case &HD ' user band [5], samples [6..7]: the level falls with the pre-attenuator
                b(5) = If(pilot, Math.Max(0, Num(m, "level" & frame(5), 95) - Num(m, "preatten", 0)), 0)
            Case &H15 ' channel [5]: its supply reading; output current and voltage while the pilot powers the outputs
                Put16(b, 3, Num(m, "adc" & frame(5), 775))
                Put16(b, 5, If(pilot, 310, 6))
                Put16(b, 7, If(pilot, 931, 0))
            Case &H16
                m("pwm" & frame(5)) = CStr(w16(6))
            Case &H18
                m("thresholds") = String.Join(",", New Integer() {w16(5), w16(7), w16(9), w16(11)})
            Case &H19
                m("agcin" & frame(5)) = CStr(a32(6))
            Case &H1A
                m("agcub" & frame(5) & "_" & frame(6)) = a32(7) & "," & a32(11)
            Case &H1C
                m("pilot") = CStr(frame(5))
            Case &H1F
                m("preatten") = CStr(frame(5))
            Case &H21 ' PWM number [3], all [4], value [5]
                m("pwmuc" & frame(3)) = CStr(frame(5))
            Case &H26 ' which [4], value [5]
                m("data" & frame(4)) = CStr(frame(5))
            Case Else
                b(3) = &HFF
        End Select
        Return r
    End Function

    Private Shared Function Num(m As DeviceMemory, name As String, def As Integer) As Integer
        Return If(m(name) = "", def, CInt(m(name)))
    End Function

    Private Shared Sub Put16(b As Byte(), i As Integer, v As Integer)
        b(i) = CByte(v And 255) : b(i + 1) = CByte(v >> 8)
    End Sub

    Private Shared Function Sector(m As DeviceMemory, s As Long) As Byte()
        Dim h = m("flash_" & Hex(s))
        Dim d = Enumerable.Repeat(CByte(&HFF), 4096).ToArray()
        For i = 0 To h.Length \ 2 - 1
            d(i) = Convert.ToByte(h.Substring(2 * i, 2), 16)
        Next
        Return d
    End Function

    Private Shared Function ReadFlash(m As DeviceMemory, addr As Long, n As Integer) As Byte()
        Return Enumerable.Range(0, n).Select(Function(i) Sector(m, (addr + i) >> 12)((addr + i) And &HFFF)).ToArray()
    End Function

    ' Flash bits can only be cleared by writing: a byte takes old And new.
    Private Shared Sub WriteFlash(m As DeviceMemory, addr As Long, data As Byte())
        For i = 0 To data.Length - 1
            Dim s = (addr + i) >> 12
            Dim d = Sector(m, s)
            d((addr + i) And &HFFF) = d((addr + i) And &HFFF) And data(i)
            Dim last = Array.FindLastIndex(d, Function(x) x <> &HFF)
            m("flash_" & Hex(s)) = BitConverter.ToString(d, 0, last + 1).Replace("-", "")
        Next
    End Sub
End Class
