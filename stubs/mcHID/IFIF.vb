' Stand-in for the IF/IF converter (SAT32, product ID FB20) behind mcHID.dll: it answers the frames
' FormIFIF_Main and FormIFIF_PWMs send (byte 1 = &HA0, byte 2 = command, +&H20 for a write) and keeps
' its 32 slots, 4 inputs, 2 outputs, thresholds, serial number and passwords in the device memory.
' Memory names: slotNN = "slot-number freq-in-code freq-out-code bw io-byte" (NN = 01..32),
' inN = input byte, outN = "slope-code level", thres = 37 hex bytes, global = global password,
' hardware, temperature (degrees C), adcN (counts), legacy, inputN (enable), en5520table (256 hex
' bytes), en5520fw (bytes and sum of the last flash image), pending (data packets still awaited),
' loader (packets and byte sum the microcontroller loader got since "UPDT"), loading (1 while it loads);
' the test page's pwm1..pwm5, agcN and pilotN (N = UB 0..31), atten10 (1 = the fixed -10 dB on).
' The uploaded table becomes the slots on the reboot that follows it.

Public Class IFIFFamily
    Implements ISimulatedFamily

    Public Function Serves(pid As Integer) As Boolean Implements ISimulatedFamily.Serves
        Return pid = &HFB20
    End Function

    Public Function Answer(frame As Byte(), memory As DeviceMemory) As List(Of Byte()) Implements ISimulatedFamily.Answer
        Dim replies As New List(Of Byte())
        If frame Is Nothing Then ' power-on: the firmware runs, the loader waits for "UPDT" again
            memory("loading") = ""
            Return replies
        End If
        Dim r = CType(frame.Clone(), Byte())
        replies.Add(r)

        ' Microcontroller loader: "UPDT" starts it, then each 64-byte packet is counted and summed; after
        ' the whole image (1008 packets) the new firmware runs.
        If memory("loading") = "1" Then
            Dim l = memory("loader").Split(" "c)
            memory("loader") = (CLng(l(0)) + 1) & " " & (CLng(l(1)) + frame.Skip(1).Take(64).Sum(Function(b) CLng(b)))
            If CLng(l(0)) + 1 = 1008 Then memory("loading") = ""
            Return replies
        ElseIf frame(1) = 85 AndAlso frame(2) = 80 AndAlso frame(3) = 68 AndAlso frame(4) = 84 Then
            memory("loader") = "0 0" : memory("loading") = "1"
            Return replies
        End If

        ' Data packets of a table or flash upload come raw (64 bytes from byte 1), after their start command.
        Dim pending = Val(memory("pending"))
        If pending > 0 Then
            Dim kind = memory("pendingkind")
            If kind = "table" Then
                Dim table = HexBytes(memory("en5520table"), 256)
                Array.Copy(frame, 1, table, CInt(4 - pending) * 64, 64)
                memory("en5520table") = String.Join(" ", table.Select(Function(b) b.ToString("X2")))
            Else
                Dim fw = memory("en5520fw").Split(" "c)
                Dim count = CLng(fw(0)) + 64, sum = CLng(fw(1))
                For i = 1 To 64 : sum += frame(i) : Next
                memory("en5520fw") = count & " " & sum
            End If
            memory("pending") = CStr(pending - 1)
            Return replies
        End If

        If frame(1) <> &HA0 Then Return replies
        Dim cmd = frame(2)
        Select Case cmd
            Case &H2, &H3, &H4, &H5, &H22, &H23, &H24, &H25
                Dim key = "slot" & frame(3).ToString("00")
                Dim s = Slot(memory, frame(3))
                Select Case cmd
                    Case &H22 : s(1) = (frame(4) And 7) * 256 + frame(5)
                    Case &H23 : s(2) = (frame(4) And 7) * 256 + frame(5)
                    Case &H24 : s(3) = frame(5)
                    Case &H25 : s(0) = frame(4) >> 3 : s(4) = frame(5)
                End Select
                memory(key) = String.Join(" ", s)
                Select Case cmd And &H1F
                    Case &H2 : r(4) = CByte((s(0) << 3) Or (s(1) >> 8)) : r(5) = CByte(s(1) And &HFF)
                    Case &H3 : r(4) = CByte((s(0) << 3) Or (s(2) >> 8)) : r(5) = CByte(s(2) And &HFF)
                    Case &H4 : r(4) = CByte(s(0) << 3) : r(5) = CByte(s(3))
                    Case &H5 : r(4) = CByte(s(0) << 3) : r(5) = CByte(s(4))
                End Select
            Case &H6, &H26
                Dim key = "out" & (frame(3) >> 4)
                If memory(key) = "" Then memory(key) = "128 10"
                If cmd = &H26 Then memory(key) = frame(4) & " " & frame(5)
                Dim o = memory(key).Split(" "c)
                r(4) = CByte(o(0)) : r(5) = CByte(o(1))
            Case &H7, &H27
                Dim key = "in" & frame(3)
                If cmd = &H27 Then memory(key) = CStr(frame(5))
                r(5) = CByte(Val(memory(key)))
            Case 8
                r(3) = CByte(memory.Serial And &HFF) : r(4) = CByte(memory.Serial >> 8)
                Dim g = GlobalPassword(memory)
                r(5) = CByte(g And &HFF) : r(6) = CByte(g >> 8)
            Case 9
                r(3) = CByte(memory.Password And &HFF) : r(4) = CByte(memory.Password >> 8)
                r(8) = Digits(If(memory("hardware") = "", "1.0", memory("hardware")))
                r(9) = Digits(memory.Firmware)
            Case 40
                memory.Serial = frame(3) + frame(4) * 256
                memory("global") = CStr(frame(5) + frame(6) * 256)
            Case 41
                memory.Password = frame(3) + frame(4) * 256
            Case &HB, &H14
                ' Start of a flash image (1024 packets) or of the EN5520 slot table (4 packets).
                memory("pending") = If(cmd = &HB, "1024", "4")
                memory("pendingkind") = If(cmd = &HB, "flash", "table")
                If cmd = &HB Then memory("en5520fw") = "0 0"
            Case 15
                Dim adc = CInt(Val(memory("adc" & frame(5))))
                r(11) = CByte(adc >> 8) : r(12) = CByte(adc And &HFF)
            Case 23, &H37
                Dim thres = HexBytes(memory("thres"), 37)
                If cmd = &H37 Then
                    Array.Copy(frame, 7, thres, 0, 37)
                    memory("thres") = String.Join(" ", thres.Select(Function(b) b.ToString("X2")))
                End If
                Array.Copy(thres, 0, r, 7, 37)
            Case 51
                memory("boots") = CStr(Val(memory("boots")) + 1)
                If memory("pendingkind") = "table" AndAlso memory("pending") = "0" Then
                    ' The reboot starts on the uploaded table: 8 bytes a slot (ID - 1, slot number, OUT MHz
                    ' high/low, bw, IF MHz high/low, io byte) into the slots the registers read.
                    Dim t = HexBytes(memory("en5520table"), 256)
                    For k = 0 To 255 Step 8
                        memory("slot" & (t(k) + 1).ToString("00")) = String.Join(" ", New Integer() {t(k + 1) - 1, t(k + 5) * 256 + t(k + 6) - 300, t(k + 2) * 256 + t(k + 3) - 200, t(k + 4), t(k + 7)})
                    Next
                    memory("pendingkind") = ""
                End If
            Case 53
                memory("legacy") = CStr(frame(3))
            Case 54
                Dim c = If(memory("temperature") = "", 35.0, Val(memory("temperature")))
                Dim v = CInt(Math.Round((c * 1.8 + 32) * 10)) + 32768
                r(11) = CByte(v And &HFF) : r(12) = CByte(v >> 8)
            Case 56
                memory("input" & frame(3)) = CStr(frame(4))
            Case 57 To 60 ' the test page's PWM n (byte 3), AGC and pilot of a UB (byte 3, 255 = all), -10 dB
                Dim name = {"pwm", "agc", "atten10", "pilot"}(cmd - 57)
                For Each u In If(frame(3) = 255, Enumerable.Range(0, 32), {CInt(frame(3))})
                    memory(name & If(cmd = 59, "", CStr(u))) = CStr(frame(5))
                Next
        End Select
        Return replies
    End Function

    ' A slot as {slot number - 1, freq-in code, freq-out code, bw, io byte}; a new device has slot k on
    ' user band k, IN1, OUT1, enabled, 36 MHz wide, spaced 40 MHz from 974 MHz out.
    Private Shared Function Slot(memory As DeviceMemory, id As Integer) As Integer()
        Dim v = memory("slot" & id.ToString("00"))
        If v = "" Then Return {id - 1, 1250 - 300 + 20 * id, 974 - 200 + 40 * (id - 1), 36, &H80}
        Return v.Split(" "c).Select(Function(x) CInt(x)).ToArray()
    End Function

    Private Shared Function GlobalPassword(memory As DeviceMemory) As Integer
        If memory("global") = "" Then
            memory("global") = CStr(Math.Abs(CInt(Math.Round(Math.Sin(memory.Serial) * 1000))))
        End If
        Return CInt(memory("global"))
    End Function

    ' "1.0" -> 10, as the window shows the byte as two digits.
    Private Shared Function Digits(version As String) As Byte
        Return CByte(Val(version.Replace(".", "")))
    End Function

    Private Shared Function HexBytes(text As String, size As Integer) As Byte()
        Dim b(size - 1) As Byte
        Dim parts = text.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
        For i = 0 To Math.Min(size, parts.Length) - 1
            b(i) = Convert.ToByte(parts(i), 16)
        Next
        Return b
    End Function
End Class
