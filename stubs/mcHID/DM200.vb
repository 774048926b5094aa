' Stand-in for the DM200 (single-channel encoder/DVB-T modulator, PID FB05) on the USB HID link, as
' FormDM200_Main and FormAT40_UpdateUC talk to it. Frames: [1] = command.
'   'R' read: the configuration image (bytes 2..50 as written), password [11..12] little-endian,
'       hardware/firmware [56]/[57] as two decimal digits, serial [58..63] as ASCII digits.
'   'W' write: stores bytes 2..50 and the password from [11..12]; answered 'W'.
'   'N' serial: serial [58..63] ASCII, calibration offset [54] with sign [55] (1 = minus), unlock code
'       [52..53] big-endian; answered 'N' with the serial stored.
'   'P' passthrough: a console text line from [2] (ended by LF/CR). The answer is 'P', then the
'       lines (CR LF) echo, "Ok" or "Error", and the values of a read: TSID, ONID -> the value;
'       NITPARMS -> name, nid; SERVICEPARMS 0 -> sid, lcn, name; getfwversion -> model, "fpga,vX.Y".
'       gettemp answers the single line "temp = NN C". Sets (tsid, onid, nitparms name,nid,
'       serviceparms 0,sid,lcn,name - empty fields keep their value -, const, carr, fec, guard,
'       channelbw, power, enc...) store their numbers; save keeps them.
' Boot loader: on power-on the device announces "DM20"; the signature "DM20" answered "OK" starts the
' update, then each 64-byte block is acknowledged ('B', block number) until the 512 blocks are in (BootLoader.vb).
' Memory: image, serial, password, firmware ("1.0"), hardware, fpga, offset, unlock, temperature and the
' console values (tsid, onid, nitname, nid, sid, lcn, sname, ...); flash_blocks/flash_sum (last update).

''' <summary>The simulated DM200.</summary>
Public Class DM200Family
    Implements ISimulatedFamily

    Public Function Serves(productId As Integer) As Boolean Implements ISimulatedFamily.Serves
        Return productId = &HFB05
    End Function

    Public Function Answer(frame As Byte(), memory As DeviceMemory) As List(Of Byte()) Implements ISimulatedFamily.Answer
        Dim replies As New List(Of Byte())
        Dim loader = BootLoader.Answer(frame, memory, "DM20", 512)
        If loader IsNot Nothing Then
            replies.Add(loader)
            Return replies
        End If

        Dim image = Configuration(memory)
        Dim r = Report(ChrW(frame(1)))
        Select Case ChrW(frame(1))
            Case "R"c
                Array.Copy(image, 2, r, 2, 49)
                r(11) = CByte(memory.Password And 255) : r(12) = CByte(memory.Password >> 8)
                r(56) = Digits(If(memory("hardware") = "", "1.0", memory("hardware")))
                r(57) = Digits(memory.Firmware)
                Dim s = memory.Serial.ToString("000000")
                For d = 0 To 5
                    r(58 + d) = CByte(AscW(s(d)))
                Next
            Case "W"c
                Array.Copy(frame, 2, image, 2, 49)
                memory.Image = image
                memory.Password = frame(11) + frame(12) * 256
            Case "N"c
                memory.Serial = CInt(Val(Text(frame, 58, 6)))
                memory("offset") = (If(frame(55) = 1, -1, 1) * frame(54)).ToString()
                memory("unlock") = (frame(52) * 256 + frame(53)).ToString()
                Array.Copy(frame, 52, r, 52, 12)
            Case "P"c
                r = Report("P" & Reply(Text(frame, 2, 63), memory))
            Case Else
                Return replies
        End Select
        replies.Add(r)
        Return replies
    End Function

    ' The console: the answer lines to one command line.
    Private Function Reply(line As String, memory As DeviceMemory) As String
        Dim cut = line.IndexOfAny({ChrW(10), ChrW(13), ChrW(0)})
        If cut >= 0 Then line = line.Substring(0, cut)
        Dim sp = line.IndexOf(" "c)
        Dim cmd = If(sp < 0, line, line.Substring(0, sp)).ToLowerInvariant()
        Dim args = If(sp < 0, "", line.Substring(sp + 1)).Split(","c)
        Dim values As String() = {}
        Dim ok = True
        Select Case cmd
            Case "gettemp"
                Return "temp = " & Val(If(memory("temperature") = "", "27", memory("temperature"))).ToString("00") & " C" & vbCrLf
            Case "getfwversion"
                values = {"DM200", "fpga," & "v" & If(memory("fpga") = "", "1.0", memory("fpga"))}
            Case "tsid", "onid"
                If sp < 0 Then
                    values = {Value(memory, cmd, If(cmd = "tsid", "100", "8572"))}
                Else
                    ok = args(0).Trim() <> "" AndAlso Store(memory, cmd, args(0))
                End If
            Case "nitparms"
                If sp < 0 Then
                    values = {Value(memory, "nitname", "DiGMuX1"), Value(memory, "nid", "12289") & ","}
                Else
                    If args(0).Trim() <> "" Then memory("nitname") = args(0).Trim()
                    ok = args.Length < 2 OrElse Store(memory, "nid", args(1))
                End If
            Case "serviceparms"
                If args(0).Trim() <> "0" Then
                    ok = False
                ElseIf args.Length = 1 Then
                    values = {Value(memory, "sid", "11"), Value(memory, "lcn", "100"), Value(memory, "sname", "DiGMoD1")}
                Else
                    ok = Store(memory, "sid", args(1)) AndAlso (args.Length < 3 OrElse Store(memory, "lcn", args(2)))
                    If ok AndAlso args.Length > 3 AndAlso args(3).Trim() <> "" Then memory("sname") = args(3).Trim()
                End If
            Case "const", "carr", "fec", "guard", "channelbw", "power", "encresolution", "encbitrate"
                ok = Store(memory, cmd, args(0))
            Case "encvideosource", "encvideostandard", "encaudioparms"
                ' encoder 0, then its fields; empty fields keep their value
                ok = args(0).Trim() = "0"
                For i = 1 To args.Length - 1
                    ok = ok AndAlso Store(memory, cmd & i, args(i))
                Next
            Case "save"
                memory("saved") = "1"
            Case Else
                ok = False
        End Select
        Dim echo = If(line.Length > 36, line.Substring(0, 36), line)
        Return echo & vbCrLf & If(ok, "Ok", "Error") & vbCrLf & String.Join("", values.Select(Function(v) v & vbCrLf))
    End Function

    ' Stores a number (an empty field keeps the value); False when it is not a number.
    Private Function Store(memory As DeviceMemory, name As String, v As String) As Boolean
        v = v.Trim()
        If v = "" Then Return True
        Dim n As Integer
        If Not Integer.TryParse(v, n) OrElse n < 0 OrElse n > 65535 Then Return False
        memory(name) = n.ToString()
        Return True
    End Function

    Private Function Value(memory As DeviceMemory, name As String, factory As String) As String
        Return If(memory(name) = "", factory, memory(name))
    End Function

    ' The stored configuration, or the factory one on a new device: E21, 64QAM, 8K, 7/8, 1/32, 8 MHz,
    ' 720x576, power 0, source 1, IT, LCN 100, audio 192 kbit/s stereo.
    Private Function Configuration(memory As DeviceMemory) As Byte()
        Dim image = memory.Image
        If memory("configured") = "" Then
            memory("configured") = "1"
            image(2) = 21 : image(3) = 64 : image(4) = 8 : image(5) = 78 : image(6) = 32 : image(7) = 8
            image(10) = 1 : image(17) = 100 : image(31) = 9
            memory.Image = image
        End If
        Return image
    End Function

    Private Function Text(frame As Byte(), start As Integer, count As Integer) As String
        Dim sb As New System.Text.StringBuilder
        For i = start To Math.Min(frame.Length - 1, start + count - 1)
            sb.Append(ChrW(frame(i)))
        Next
        Return sb.ToString()
    End Function

    ' "1.0" is sent as the two digits 10.
    Private Function Digits(version As String) As Byte
        Return CByte(Val(version.Replace(".", "")) Mod 100)
    End Function
End Class
