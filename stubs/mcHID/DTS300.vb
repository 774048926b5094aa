' Stand-in for mcHID.dll (part of): the DTS300 transmodulator (product ID FB08) on the simulated USB device.
' A DVB-S/S2 tuner feeds a remultiplexer of 128 service slots (slot 127 = multi-audio service) and a
' DVB-T/C modulator. Text commands of the FLEX console come in frames [1]=80 'P', [2..]=text, CR; every
' answer ends with the prompt '>'. Binary commands: 'E' status, 'X' tuner (read, apply), tuner settings
' 'R' supply, 'L' polarity, 'K' 22 kHz, 'D' DiSEqC, 'F' FEC code, 'T' frequency, 'S' symbol rate,
' 'J' output standard (the modulator restarts), 'N' serial, 'Y' DAC table, 'C' single DAC value.
' The dish sees one transponder (1234.5 MHz IF, 27500 kBd, vertical, SAT A) with the services below; the
' tuner locks when its settings match it. At power-on the boot loader says "DTS3"; answering the same
' signature starts a firmware update of 1344 blocks of 64 bytes (fwblocks counts them, fwsum sums their bytes
' mod 65536). Settings live in the device memory; the tuner's FEC code is fecin, the modulator's fec.
Imports System.Globalization
Imports System.Text

Public Class DTS300Family
    Implements ISimulatedFamily

    ' The transponder: PID, type, name, rate (Mbit/s).
    Private Shared ReadOnly Transponder As (Pid As Integer, Kind As String, Name As String, Rate As Double)() = {
        (301, "TV", "News 24", 3.5), (302, "TV", "Movies One", 4.0), (303, "HD", "Sport HD", 8.0),
        (304, "TV", "Kids", 3.0), (401, "RD", "Music FM", 0.2), (501, "DAT", "Guide", 0.5)}
    Private Const Slots As Integer = 128
    Private Const FirmwareBlocks As Integer = 1344
    Private Shared restart, pacer As Threading.Timer
    Private Shared ReadOnly later As New Queue(Of Byte())

    Public Function Serves(pid As Integer) As Boolean Implements ISimulatedFamily.Serves
        Return pid = &HFB08
    End Function

    Public Function Answer(frame As Byte(), m As DeviceMemory) As List(Of Byte()) Implements ISimulatedFamily.Answer
        Dim r As New List(Of Byte())
        If frame Is Nothing Then
            ' Power-on: the boot loader greets, then the application prompt follows.
            m("update") = ""
            SyncLock later
                later.Clear()
            End SyncLock
            r.Add(Report(0, "DTS3"))
            r.AddRange(Text(80, "DTS300 FLEXMOD ready" & vbCrLf))
            Return Paced(r)
        End If
        If m("update") <> "" Then
            Dim blocks = CInt(m("update")) + 1
            m("update") = If(blocks >= FirmwareBlocks, "", CStr(blocks))
            m("fwblocks") = CStr(blocks)
            AddToSum(m, "fwsum", frame)
            r.Add(Report(6, ""))
            Return r
        End If
        If frame(1) = AscW("D"c) AndAlso frame(2) = AscW("T"c) AndAlso frame(3) = AscW("S"c) AndAlso frame(4) = AscW("3"c) Then
            m("update") = "0" : m("fwsum") = "0"
            r.Add(Report(0, "DTS3"))
            Return r
        End If
        Dim tipo = frame(1)
        Select Case tipo
            Case 80
                Dim cmd As New StringBuilder
                For i = 2 To 64
                    If frame(i) = 13 Then Exit For
                    cmd.Append(ChrW(frame(i)))
                Next
                r.AddRange(Text(80, Flex(cmd.ToString().Trim(), m)))
            Case 69 ' E: status
                Dim b(64) As Byte
                b(1) = tipo
                b(11) = CByte(Num(m, "hw", 20)) : b(12) = CByte(Num(m, "fw", 21))
                Dim q = If(Locked(m), 250, 0)
                b(21) = CByte(q And 255) : b(22) = CByte(q >> 8)
                b(23) = CByte(If(Locked(m), 230, 186))
                b(24) = CByte(Num(m, "country", 0))
                b(64) = 62
                r.Add(b)
            Case 88 ' X: tuner read / apply
                If frame(2) = AscW("R"c) Then
                    Dim b(64) As Byte
                    b(1) = tipo
                    b(2) = CByte(Num(m, "fecin", 14))
                    Dim f = Num(m, "freq", 1234500)
                    b(3) = CByte(f And 255) : b(4) = CByte((f >> 8) And 255) : b(5) = CByte((f >> 16) And 255)
                    Dim sr = Num(m, "sr", 27500)
                    b(7) = CByte(sr And 255) : b(8) = CByte(sr >> 8)
                    b(9) = CByte(Num(m, "supply", 1)) : b(10) = CByte(Num(m, "pol", 0))
                    b(11) = CByte(Num(m, "22k", 0)) : b(12) = CByte(Num(m, "dsq", 0))
                    b(64) = 62
                    r.Add(b)
                Else
                    m("tuned") = If(Locked(m), "1", "0")
                    r.AddRange(Text(tipo, "tuner " & If(m("tuned") = "1", "locked", "no carrier") & vbCrLf))
                End If
            Case 82, 76, 75, 68 ' R supply, L polarity, K 22 kHz, D DiSEqC: "W0"/"W1"
                Dim name = If(tipo = 82, "supply", If(tipo = 76, "pol", If(tipo = 75, "22k", "dsq")))
                m(name) = If(frame(3) = AscW("1"c), "1", "0")
                r.AddRange(Text(tipo, "Ok" & vbCrLf))
            Case 70 ' F: FEC code
                m("fecin") = CStr(frame(3))
                r.AddRange(Text(tipo, "Ok" & vbCrLf))
            Case 84 ' T: frequency kHz, 3 bytes high first
                m("freq") = CStr(frame(3) * 65536 + frame(4) * 256 + frame(5))
                r.AddRange(Text(tipo, "Ok" & vbCrLf))
            Case 83 ' S: symbol rate, 2 bytes high first
                m("sr") = CStr(frame(3) * 256 + frame(4))
                r.AddRange(Text(tipo, "Ok" & vbCrLf))
            Case 74 ' J: output standard 1 = DVB-T, 2 = DVB-C; the modulator restarts
                m("std") = If(frame(2) = AscW("2"c), "2", "1")
                r.AddRange(Text(tipo, "Ok" & vbCrLf))
                ' The prompt comes again once the modulator has restarted.
                restart = New Threading.Timer(Sub(s) SimulatedHid.Post(Text(80, "DTS300 FLEXMOD ready" & vbCrLf)(0)), Nothing, 1000, Threading.Timeout.Infinite)
            Case 78 ' N: serial number, 3 bytes low first, echoed back
                m.Serial = frame(3) + frame(4) * 256 + frame(5) * 65536
                Dim b(64) As Byte
                b(1) = tipo : b(2) = AscW("W"c)
                b(3) = frame(3) : b(4) = frame(4) : b(5) = frame(5)
                b(64) = 62
                r.Add(b)
            Case 89 ' Y: DAC table start/middle/end (low, high), correction, direction
                m("dac") = String.Join(",", New Integer() {frame(3) + frame(4) * 256, frame(5) + frame(6) * 256, frame(7) + frame(8) * 256, frame(9), frame(10)})
                r.AddRange(Text(tipo, "Ok" & vbCrLf))
            Case 67 ' C: single DAC value (low, high), direction
                m("dacsingle") = String.Join(",", New Integer() {frame(3) + frame(4) * 256, frame(5)})
                r.AddRange(Text(tipo, "Ok" & vbCrLf))
            Case Else
                r.AddRange(Text(tipo, "Unknown command" & vbCrLf))
        End Select
        Return Paced(r)
    End Function

    ' The console's text reaches USB at the pace of its serial link: the first report now, the others
    ' one every 20 ms.
    Private Shared Function Paced(r As List(Of Byte())) As List(Of Byte())
        SyncLock later
            For i = 1 To r.Count - 1
                later.Enqueue(r(i))
            Next
            If later.Count > 0 AndAlso pacer Is Nothing Then pacer = New Threading.Timer(AddressOf PostNext, Nothing, 20, 20)
        End SyncLock
        Return r.Take(1).ToList()
    End Function

    Private Shared Sub PostNext(state As Object)
        Dim b As Byte()
        SyncLock later
            If later.Count = 0 Then
                pacer.Dispose() : pacer = Nothing
                Return
            End If
            b = later.Dequeue()
        End SyncLock
        SimulatedHid.Post(b)
    End Sub

    ' One FLEX console command; returns the text before the prompt.
    Private Function Flex(cmd As String, m As DeviceMemory) As String
        Dim sp = cmd.IndexOf(" "c)
        Dim verb = If(sp < 0, cmd, cmd.Substring(0, sp)).ToLowerInvariant()
        Dim arg = If(sp < 0, "", cmd.Substring(sp + 1).Trim())
        Dim a() As String = arg.Split(","c)
        Dim o As New StringBuilder(cmd & vbCrLf)
        Dim terr = m("std") <> "2"
        Select Case verb
            Case "tsmon"
                Dim lk = Locked(m) AndAlso m("tuned") <> "0"
                Dim lines As New List(Of String) From {"Tuner        : " & If(lk, "LOCKED", "NO CARRIER")}
                If lk Then lines.Add("TS input     : DATA OK")
                Dim rate = OutRate(m), max = MaxRate(m)
                lines.Add("TS output    : " & If(Not lk, "NO DATA", If(rate <= max, "DATA OK", "OVERFLOW")))
                lines.Add("Frequency    : " & Num(m, "freq", 1234500) & " kHz")
                lines.Add("Symbol rate  : " & Num(m, "sr", 27500))
                lines.Add("Remux        : " & If(m("remux") = "0", "off", "on"))
                lines.Add("Services     : " & Running(m).Count)
                lines.Add("Output       : " & If(terr, "DVB-T", "DVB-C"))
                lines.Add("Temperature  : 45 C")
                While lines.Count < 14 + If(lk, 1, 0)
                    lines.Add("Reserved     : 0")
                End While
                lines.Add("Output rate : " & Mbit(If(lk, rate, 0)))
                lines.Add("Input rate  : " & Mbit(If(lk, 38.0, 0)))
                lines.Add("Max rate    :" & Mbit(max))
                o.Append(String.Join(vbCrLf, lines) & vbCrLf)
            Case "fwversion"
                o.Append("DTS300 FLEXMOD firmware " & Num(m, "fw", 21) \ 10 & "." & Num(m, "fw", 21) Mod 10 & vbCrLf)
                o.Append("Output " & If(terr, "Terrestrial", "Cable") & vbCrLf & "FPGA 3.10" & vbCrLf)
            Case "tsid", "onid", "privspec"
                Dim def = If(verb = "tsid", 1, If(verb = "onid", 8572, 40))
                If arg <> "" Then m(verb) = CStr(CInt(arg)) : o.Append("Ok" & vbCrLf) Else o.Append(verb.ToUpperInvariant() & " : " & Num(m, verb, def) & " (0x" & Num(m, verb, def).ToString("X4") & ")" & vbCrLf)
            Case "nitparm"
                If arg <> "" Then
                    m("nitname") = a(0) : m("nid") = a(1) : m("nitfreq") = a(2)
                    o.Append("Ok" & vbCrLf)
                Else
                    o.Append("Network Name  = """ & If(m("nitname") = "", "DTS300", m("nitname")) & """" & vbCrLf)
                    o.Append("Network ID    = " & Num(m, "nid", 12289) & vbCrLf & "Network Freq. = " & Num(m, "nitfreq", 80000000) & vbCrLf)
                End If
            Case "carr", "fec", "guard", "const"
                If arg <> "" Then
                    m(verb) = arg : o.Append("Ok" & vbCrLf)
                Else
                    Dim v = Param(m, verb)
                    Dim shown = If(verb = "carr", v & "k", If(verb = "fec", v(0) & "/" & v.Substring(1), If(verb = "guard", "1/" & v, If(v = "4", "QPSK", v & "QAM"))))
                    o.Append(verb & " : " & shown & vbCrLf)
                End If
            Case "symbolrate"
                o.Append(Num(m, "symbolrate", 6900) & vbCrLf)
            Case "netscan"
                Dim found = Transponder.Take(If(Locked(m), Transponder.Length, 0)).ToArray()
                o.Append("Scanning transponder" & vbCrLf & String.Format("{0,4} Services Found", found.Length) & vbCrLf)
                o.Append("  nr        pid   hex    typ name" & vbCrLf & New String("-"c, 40) & vbCrLf)
                For i = 0 To found.Length - 1
                    ' The first row comes out without the six-column slot prefix.
                    Dim head = If(i = 0, "#" & (i + 1).ToString().PadRight(5), ("#" & (i + 1)).PadRight(12))
                    o.Append(head & found(i).Pid.ToString().PadLeft(8) & " 0x" & found(i).Pid.ToString("X4") & found(i).Kind.PadRight(3) & found(i).Name & vbCrLf)
                Next
            Case "servlist"
                Dim sl = SlotList(m)
                For i = 0 To Slots - 1
                    Dim p = sl(i).Split(":"c)
                    o.Append("Slot " & i.ToString("000") & " id=" & If(p(0) = "0", "-----", p(0).PadLeft(5, "0"c)) & " Lcn number=" & If(p(1) = "1000", "---", p(1).PadLeft(3, "0"c)) & If(p(0) = "0", " Idle", " In use") & vbCrLf)
                Next
                Dim lp = Param(m, "lowpri").Split(","c)
                o.Append("Secondary (low priority) service:" & lp(0).PadLeft(5, "0"c) & "," & If(lp.Length > 1, lp(1), "0") & vbCrLf)
            Case "addserv"
                Dim sl = SlotList(m)
                Dim slot As Integer
                If a.Length >= 3 Then
                    slot = CInt(a(0))
                    sl(slot) = CInt(a(1)) & ":" & If(CInt(a(1)) = 0, 1000, Lcn(a(2)))
                Else
                    slot = Array.FindIndex(sl, Function(s) s.StartsWith("0:"))
                    If slot < 0 OrElse slot >= Slots - 1 Then Return o.Append("Error: no free slot" & vbCrLf).ToString()
                    sl(slot) = CInt(a(0)) & ":" & If(a.Length > 1, Lcn(a(1)), 1000)
                End If
                m("slots") = String.Join(";", sl)
                o.Append("Service " & sl(slot).Split(":"c)(0) & " in slot (" & slot & ")" & vbCrLf)
            Case "clearserv"
                m("slots") = "" : m("lowpri") = "0,0"
                o.Append("Ok" & vbCrLf)
            Case "runserv"
                m("running") = m("slots")
                o.Append("Ok" & vbCrLf)
            Case "lowpriserv"
                m("lowpri") = CInt(a(0)) & "," & If(a.Length > 1, CInt(a(1)), 0)
                o.Append("Ok" & vbCrLf)
            Case "remux", "sidremap", "power", "modflags", "flagsmatrix", "tsinselect", "tsinvalid", "tsinclock", "checktime", "tempalarm"
                If arg <> "" Then m(verb) = arg
                o.Append(verb & " " & m(verb) & vbCrLf)
            Case "save"
                m("saved") = String.Join("|", {m("slots"), m("tsid"), m("onid"), m("nitname"), m("std"), m("const")})
                o.Append("Configuration saved to permanent memory" & vbCrLf)
            Case Else
                o.Append("Unknown command" & vbCrLf)
        End Select
        Return o.ToString()
    End Function

    ' An LCN argument; anything but 1..999 means none (1000).
    Private Shared Function Lcn(s As String) As Integer
        Dim v As Integer
        Return If(Integer.TryParse(s.Trim(), v) AndAlso v > 0 AndAlso v < 1000, v, 1000)
    End Function

    Private Shared Function Num(m As DeviceMemory, name As String, def As Integer) As Integer
        Return If(m(name) = "", def, CInt(m(name)))
    End Function

    ' Modulator parameters as the console stores them (carr 8|2, fec 23, guard 32, const 64).
    Private Shared Function Param(m As DeviceMemory, name As String) As String
        If m(name) <> "" Then Return m(name)
        Select Case name
            Case "carr" : Return "8"
            Case "fec" : Return "23"
            Case "guard" : Return "32"
            Case "const" : Return "64"
            Case Else : Return "0,0"
        End Select
    End Function

    Private Shared Function Locked(m As DeviceMemory) As Boolean
        Return Num(m, "supply", 1) = 1 AndAlso Num(m, "pol", 0) = 0 AndAlso Num(m, "22k", 0) = 0 AndAlso Num(m, "dsq", 0) = 0 AndAlso
            Math.Abs(Num(m, "freq", 1234500) - 1234500) <= 2000 AndAlso Num(m, "sr", 27500) = 27500
    End Function

    Private Shared Function SlotList(m As DeviceMemory) As String()
        Dim s = If(m("slots") = "", New String() {}, m("slots").Split(";"c))
        Return Enumerable.Range(0, Slots).Select(Function(i) If(i < s.Length, s(i), "0:1000")).ToArray()
    End Function

    Private Shared Function Running(m As DeviceMemory) As List(Of Integer)
        Return m("running").Split(New Char() {";"c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(s) CInt(s.Split(":"c)(0))).Where(Function(p) p <> 0).ToList()
    End Function

    Private Shared Function OutRate(m As DeviceMemory) As Double
        If m("remux") = "0" Then Return 0
        Return 0.5 + Running(m).Sum(Function(p) Transponder.Where(Function(t) t.Pid = p).Select(Function(t) t.Rate).DefaultIfEmpty(0).First())
    End Function

    ' Useful bit rate of the modulator (Mbit/s).
    Private Shared Function MaxRate(m As DeviceMemory) As Double
        Dim c = CInt(Param(m, "const"))
        Dim bits = Math.Log(c, 2)
        If m("std") = "2" Then Return Num(m, "symbolrate", 6900) / 1000.0 * bits * 188 / 204
        Dim f = Param(m, "fec")
        Dim cr = CInt(f.Substring(0, 1)) / CInt(f.Substring(1))
        Return 27.14 * (bits / 6) * (cr / 0.75) * (33 / 32) / (1 + 1 / CInt(Param(m, "guard")))
    End Function

    Private Shared Function Mbit(v As Double) As String
        Return v.ToString("0.000", CultureInfo.InvariantCulture).PadLeft(14) & " Mbit/s"
    End Function

    Private Shared Function Report(tipo As Byte, s As String) As Byte()
        Dim b(64) As Byte
        b(1) = tipo
        For i = 0 To s.Length - 1
            b(1 + i) = AscW(s(i))
        Next
        If tipo <> 0 Then b(1) = tipo
        Return b
    End Function

    ' A text answer and its prompt, 63 characters per report from byte 2 (byte 1 = command type).
    Private Shared Function Text(tipo As Byte, s As String) As List(Of Byte())
        Dim all = s & ">"
        Dim r As New List(Of Byte())
        For p = 0 To all.Length - 1 Step 63
            Dim b(64) As Byte
            b(1) = tipo
            For i = 0 To Math.Min(63, all.Length - p) - 1
                b(2 + i) = AscW(all(p + i))
            Next
            r.Add(b)
        Next
        Return r
    End Function
End Class
