' Stand-in for mcHID.dll (part of): the DM204/DM202 4-encoder DVB-T/C modulator (product IDs &HFB06 DM204,
' &HFB07 DM202) on the simulated USB device. Its microcontroller keeps a configuration record ('R' read,
' 'W' write, 'E' output standard), serial number ('N'), DAC calibration ('Y' table, 'C' single value),
' video registers per encoder ('B' read, 'A' set one) and a firmware loader ("UPDT", then FormUpdate's
' 64-byte packets, each answered 'K' and summed, until the last one).
' 'P' frames carry a text command to the modulator's console; its reply (lines ended by CR, then the
' ">" prompt) comes back 63 characters per report, the first piece at once and each next one when the
' program sends an empty 'P' frame.

''' <summary>The DM204/DM202 answers.</summary>
Public Class DM204Family
    Implements ISimulatedFamily

    Private ReadOnly pending As New Queue(Of String)
    Private updating As Boolean

    Public Function Serves(pid As Integer) As Boolean Implements ISimulatedFamily.Serves
        Return pid = &HFB06 OrElse pid = &HFB07
    End Function

    Public Function Answer(frame As Byte(), memory As DeviceMemory) As List(Of Byte()) Implements ISimulatedFamily.Answer
        Dim out As New List(Of Byte())
        If frame Is Nothing Then
            ' Power-on: the loader waits for "UPDT" again, the console has nothing to say
            updating = False
            pending.Clear()
            If memory.Image(2) = 0 Then memory.Image = FactoryImage()
            Return out
        End If
        If updating Then
            updating = TakeUpdatePacket(memory, frame)
            out.Add(Reply(AscW("K"c)))
            Return out
        End If
        Dim image = memory.Image
        Dim r = Reply(frame(1))
        Select Case ChrW(frame(1))
            Case "U"c
                If frame(2) = AscW("P"c) AndAlso frame(3) = AscW("D"c) AndAlso frame(4) = AscW("T"c) Then
                    updating = True
                    memory("update") = "0"
                    memory("update_sum") = "0"
                End If
            Case "R"c
                Array.Copy(image, 2, r, 2, 45)
                Dim gp = Num(memory, "gpassword", 555)
                r(55) = CByte(gp >> 8) : r(56) = CByte(gp And 255)
                r(58) = CByte(Num(memory, "hw", 10)) : r(59) = CByte(Num(memory, "fw", 12))
                r(60) = CByte(memory.Serial And 255) : r(61) = CByte((memory.Serial >> 8) And 255)
            Case "W"c
                Array.Copy(frame, 2, image, 2, 45)
                memory.Image = image
                memory.Password = image(10) + image(11) * 256
            Case "E"c
                image(2) = frame(2)
                memory.Image = image
            Case "N"c
                memory.Serial = frame(2) + frame(3) * 256 + frame(4) * 65536
                memory("gpassword") = (frame(5) * 256 + frame(6)).ToString()
                r(2) = CByte(memory.Serial And 255) : r(3) = CByte((memory.Serial >> 8) And 255) : r(4) = CByte(memory.Serial >> 16)
            Case "Y"c, "C"c
                memory(If(frame(1) = AscW("Y"c), "dac", "dacsingle")) = String.Join(" ", frame.Skip(2).Take(If(frame(1) = AscW("Y"c), 8, 3)))
            Case "B"c
                Array.Copy(Video(memory), 0, r, 2, 28)
            Case "A"c
                Dim v = Video(memory)
                If frame(5) >= 1 AndAlso frame(5) <= 28 Then v(frame(5) - 1) = frame(4)
                memory("video") = String.Join(" ", v)
            Case "P"c
                If frame(2) <> 0 Then
                    pending.Clear()
                    Dim text = Console(CommandText(frame), memory)
                    For i = 0 To text.Length - 1 Step 63
                        pending.Enqueue(text.Substring(i, Math.Min(63, text.Length - i)))
                    Next
                End If
                Dim piece = If(pending.Count > 0, pending.Dequeue(), ">")
                For i = 0 To piece.Length - 1
                    r(2 + i) = CByte(AscW(piece(i)) And 255)
                Next
        End Select
        out.Add(r)
        Return out
    End Function

    ' A new device's record: DVB-T, E21, 64QAM, 8K, FEC 7/8, 1/32, 8 MHz, 0 dB, no password, Italian plan;
    ' encoder k: LCN 101+k, 50 Hz, 16:9, 192 kbps, stereo, CVBS
    Private Shared Function FactoryImage() As Byte()
        Dim img(63) As Byte
        Array.Copy(New Byte() {1, 21, 64, 8, 78, 32, 8}, 0, img, 2, 7)
        For k = 0 To 3
            Array.Copy(New Byte() {0, CByte(101 + k), 0, 0, 3, 9, 0, 1}, 0, img, 15 + 8 * k, 8)
        Next
        Return img
    End Function

    Private Shared Function Reply(cmd As Byte) As Byte()
        Dim r(64) As Byte
        r(1) = cmd
        Return r
    End Function

    Private Shared Function Num(memory As DeviceMemory, name As String, seed As Integer) As Integer
        If memory(name) = "" Then memory(name) = seed.ToString()
        Return CInt(memory(name))
    End Function

    ' The 7 video registers of each encoder: contrast, Cb/Cr saturation, Cb/Cr offset (128 = neutral),
    ' brightness, hue (signed, 0 = neutral)
    Private Shared Function Video(memory As DeviceMemory) As Byte()
        If memory("video") = "" Then
            memory("video") = String.Join(" ", Enumerable.Range(0, 28).Select(Function(i) If(i Mod 7 < 5, 128, 0)))
        End If
        Return memory("video").Split(" "c).Select(Function(s) CByte(s)).ToArray()
    End Function

    Private Shared Function CommandText(frame As Byte()) As String
        Dim sb As New Text.StringBuilder
        For i = 2 To frame.Length - 1
            If frame(i) = 0 OrElse frame(i) = 10 OrElse frame(i) = 13 Then Exit For
            sb.Append(ChrW(frame(i)))
        Next
        Return sb.ToString()
    End Function

    ' The modulator console: runs one command line and returns its output, the command echoed first
    Private Shared Function Console(line As String, memory As DeviceMemory) As String
        Dim sp = line.IndexOf(" "c)
        Dim cmd = If(sp < 0, line, line.Substring(0, sp))
        Dim args = If(sp < 0, "", line.Substring(sp + 1).Trim())
        Dim get_ = Function(n As String, seed As String) As String
                       If memory("flex." & n) = "" Then memory("flex." & n) = seed
                       Return memory("flex." & n)
                   End Function
        Dim lines As New List(Of String) From {line}
        ' Fields left empty in a set keep their value
        Dim merge = Sub(n As String, seed As String)
                        Dim old = get_(n, seed).Split(","c)
                        Dim nw = args.Split(","c)
                        For i = 0 To Math.Min(old.Length, nw.Length) - 1
                            If nw(i) <> "" Then old(i) = nw(i)
                        Next
                        memory("flex." & n) = String.Join(",", old)
                    End Sub
        Select Case cmd.ToLowerInvariant()
            Case "onid", "tsid"
                If args <> "" Then
                    memory("flex." & cmd) = args : lines.Add("Ok")
                Else
                    Dim v = get_(cmd, If(cmd = "onid", "8572", "101"))
                    lines.Add(cmd.ToUpperInvariant())
                    lines.Add(v & ",0x" & CInt(v).ToString("X4"))
                End If
            Case "privspec"
                If args <> "" Then
                    merge("privspec", "1,40") : lines.Add("Ok")
                Else
                    Dim v = get_("privspec", "1,40").Split(","c)
                    lines.Add("Private data specifier")
                    lines.Add("enabled " & v(0))
                    lines.Add(v(1) & ",0x" & CInt(v(1)).ToString("X8"))
                End If
            Case "nitparms"
                If args <> "" Then
                    merge("nitparms", "LEMNET,12289") : lines.Add("Ok")
                Else
                    Dim v = get_("nitparms", "LEMNET,12289").Split(","c)
                    lines.Add("NIT parameters")
                    lines.Add(v(0))
                    lines.Add(v(1) & ",")
                End If
            Case "serviceparms"
                If args <> "" Then
                    Dim k = args.Split(","c)(0)
                    Dim tail = args.Substring(args.IndexOf(","c) + 1)
                    Dim old = get_("service" & k, (11 + Val(k)) & "," & (101 + Val(k)) & ",CH" & (Val(k) + 1)).Split(","c)
                    Dim nw = tail.Split(","c)
                    For i = 0 To Math.Min(old.Length, nw.Length) - 1
                        If nw(i) <> "" Then old(i) = nw(i)
                    Next
                    memory("flex.service" & k) = String.Join(",", old)
                    lines.Add("Ok")
                Else
                    lines.Add("Service parameters")
                    For k = 0 To 3
                        Dim v = get_("service" & k, (11 + k) & "," & (101 + k) & ",CH" & (k + 1)).Split(","c)
                        lines.Add(v(0) & ",")
                        lines.Add(v(1) & ",")
                        lines.Add(v(2))
                    Next
                End If
            Case "getfwversion"
                lines.Add("FLEXMOD")
                lines.Add("build " & get_("build", "1"))
                lines.Add("FPGA v" & get_("fpga", "1.0"))
            Case "save"
                memory("flex.saved") = (Val(memory("flex.saved")) + 1).ToString()
                lines.Add("Ok")
            Case "carr", "const", "fec", "guard", "chbw", "freq", "spect", "power", "encbitrate", "encresolution",
                 "encdisabledmask", "lcnmode", "echo"
                If args <> "" Then memory("flex." & cmd.ToLowerInvariant()) = args
                lines.Add(If(args <> "", "Ok", get_(cmd.ToLowerInvariant(), "0")))
            Case "encvideostandard", "encaudioparms"
                Dim k = args.Split(","c)(0)
                Dim old = get_(cmd & k, ",,").Split(","c).ToList()
                Dim nw = args.Substring(args.IndexOf(","c) + 1).Split(","c)
                Do While old.Count < nw.Length : old.Add("") : Loop
                For i = 0 To nw.Length - 1
                    If nw(i) <> "" Then old(i) = nw(i)
                Next
                memory("flex." & cmd & k) = String.Join(",", old)
                lines.Add("Ok")
            Case Else
                lines.Add("Unknown command")
        End Select
        Return String.Join(vbCr, lines) & vbCr & ">"
    End Function
End Class
