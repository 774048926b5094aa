' Stands in for the DTS200 transmodulator on its RS-232 link (the FLEX modulator's text commands and the
' satellite tuner's "#...#" strings), as FormDTS200_Main and its dialogs send and parse them. It opens the
' device end of a pseudo-terminal pair (socat) and answers each CR-terminated command with text that ends
' in CR '>'. Settings and the 32-slot service list live in memory; "save" writes them to the state file,
' which is read back at start. A small simulated sky gives the tuner something to lock on.
'   usage: mono DTS200Sim.exe [pty path, default /tmp/ttyDTS200SIM] [state file, default /tmp/dts200-state.txt]
Imports System.Globalization

Module DTS200Sim

    Class Servizio
        Public SID As Integer, Tipo As String, Nome As String
        Sub New(s As Integer, t As String, n As String)
            SID = s : Tipo = t : Nome = n
        End Sub
    End Class

    Class Transponder
        Public Freq As Integer, Pol As String, SR As String, Servizi As Servizio()
    End Class

    ' The simulated sky, as the IF frequencies the LNB gives.
    ReadOnly Cielo As Transponder() = {
        New Transponder With {.Freq = 1250, .Pol = "V", .SR = "27500", .Servizi = {
            New Servizio(1001, "TV", "ALPHA ONE"), New Servizio(1002, "TV", "BETA NEWS"), New Servizio(1003, "HD", "GAMMA HD"),
            New Servizio(1004, "RD", "RADIO DELTA"), New Servizio(1005, "DT", "EPG DATA"), New Servizio(1006, "TV", "ZETA KIDS")}},
        New Transponder With {.Freq = 1400, .Pol = "H", .SR = "22000", .Servizi = {
            New Servizio(2001, "TV", "OMEGA TV"), New Servizio(2002, "RD", "RADIO SIGMA")}}}

    ' Settings (what the device keeps)
    Dim Imp As New Dictionary(Of String, String) From {
        {"freq", "0950"}, {"pol", "V"}, {"tone", "L"}, {"mod", "46"}, {"sr", "27500"}, {"supply", "1"},
        {"carr", "8"}, {"const", "64"}, {"guard", "4"}, {"fec", "23"}, {"onid", "318"}, {"tsid", "1"},
        {"nid", "12345"}, {"netname", "DTS200 NET"}, {"ch", "45"}, {"fw", "23"}, {"hw", "11"}, {"swver", "1.60"}}
    Dim SlotSID(31), SlotLCN(31) As Integer

    ' Read and write go through two streams: one FileStream doing both on a pty sends read bytes back out
    Dim Ingresso, Uscita As FileStream
    Dim FileStato As String
    Dim Enc As Text.Encoding = Text.Encoding.Default
    Dim BlocchiUpdate As Integer = -1, BloccoAttuale As Integer
    Dim Immagine As New List(Of Byte)

    Sub Main(args As String())
        Dim pty As String = If(args.Length > 0, args(0), "/tmp/ttyDTS200SIM")
        FileStato = If(args.Length > 1, args(1), "/tmp/dts200-state.txt")
        For i = 0 To 31 : SlotSID(i) = -1 : Next
        CaricaStato()
        Ingresso = New FileStream(pty, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1)
        Uscita = New FileStream(pty, FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 1)
        Console.WriteLine("DTS200 stand-in on " & pty)
        Dim riga As New Text.StringBuilder
        Dim b(0) As Byte
        Do
            If Ingresso.Read(b, 0, 1) = 0 Then Threading.Thread.Sleep(10) : Continue Do
            If b(0) = 13 Then
                Dim cmd = riga.ToString() : riga.Clear()
                Console.WriteLine("< " & cmd)
                Try
                    Rispondi(cmd)
                Catch ex As Exception
                    Scrivi(Prompt("error"))
                End Try
            ElseIf b(0) <> 10 Then
                riga.Append(ChrW(b(0)))
            End If
        Loop
    End Sub

    Sub Scrivi(testo As String)
        Dim bytes = Enc.GetBytes(testo)
        Uscita.Write(bytes, 0, bytes.Length)
        Uscita.Flush()
    End Sub

    Function Prompt(testo As String) As String
        Return vbCrLf & testo & vbLf & vbCr & ">"
    End Function

    Sub Rispondi(cmd As String)
        If BlocchiUpdate >= 0 Then Aggiorna(cmd) : Return
        If cmd.StartsWith("#") Then
            ' The tuner first echoes the command, then answers with its status.
            If cmd <> "#####################>" Then ImpostaTuner(cmd)
            Scrivi(cmd & vbCr & ">")
            Threading.Thread.Sleep(200)
            Scrivi(StatoTuner())
            Return
        End If
        Dim parola = cmd.Split(" "c)(0)
        Dim arg = If(cmd.Length > parola.Length, cmd.Substring(parola.Length + 1), "")
        Select Case parola
            Case "swver" : Scrivi(Prompt("FLEX sw " & Imp("swver")))
            Case "carr", "const", "guard", "fec"
                If arg <> "" Then
                    Dim validi = New Dictionary(Of String, String()) From {{"carr", {"2", "8"}}, {"const", {"4", "16", "64"}},
                        {"guard", {"4", "8", "16", "32"}}, {"fec", {"12", "23", "34", "56", "78"}}}(parola)
                    If Not validi.Contains(arg) Then Scrivi(Prompt("bad value")) : Return
                    Imp(parola) = arg : Scrivi(Prompt("ok")) : Return
                End If
                Select Case parola
                    Case "carr" : Scrivi(Prompt(Imp("carr") & "K carriers"))
                    Case "guard" : Scrivi(Prompt("Guard: 1/" & Imp("guard")))
                    Case "const" : Scrivi(Prompt("Constellation: " & If(Imp("const") = "4", "QPSK", Imp("const") & "QAM")))
                    Case "fec" : Scrivi(Prompt("FEC: " & Imp("fec")(0) & "/" & Imp("fec")(1)))
                End Select
            Case "tsmon" : Scrivi(Tsmon())
            Case "netscan" : Scrivi(Netscan())
            Case "servlist" : Scrivi(Servlist())
            Case "addserv" : Scrivi(Addserv(arg))
            Case "clearserv"
                For i = 0 To 31 : SlotSID(i) = -1 : SlotLCN(i) = 0 : Next
                Scrivi(Prompt("services cleared"))
            Case "runserv", "remux" : Scrivi(Prompt("ok"))
            Case "save" : SalvaStato() : Scrivi(Prompt("saved"))
            Case "onid", "tsid"
                If arg <> "" Then Imp(parola) = CInt(arg).ToString : Scrivi(Prompt("ok")) : Return
                Scrivi(Prompt(parola.ToUpper & ":" & Imp(parola) & "(0x" & CInt(Imp(parola)).ToString("X4") & ")"))
            Case "nitparm"
                If arg <> "" Then
                    Dim p = arg.Split(","c)
                    Imp("netname") = p(0) : Imp("nid") = CInt(p(1)).ToString
                    Scrivi(Prompt("ok")) : Return
                End If
                Scrivi(Prompt("NIT name=""" & Imp("netname") & """ id=" & Imp("nid")))
            Case "fwupdate"
                BlocchiUpdate = CInt(arg) : BloccoAttuale = 0 : Immagine.Clear()
                Scrivi(Prompt("READY"))
            Case Else : Scrivi(Prompt("unknown command"))
        End Select
    End Sub

    ' "#<IF MHz>#<pol><tone>#F<mod>#<SR>#S<supply>"
    Sub ImpostaTuner(cmd As String)
        Dim f = cmd.Split("#"c)
        Imp("freq") = f(1).PadLeft(4, "0"c)
        Imp("pol") = f(2).Substring(0, 1) : Imp("tone") = f(2).Substring(1, 1)
        Imp("mod") = f(3).Substring(1).PadLeft(2, "0"c)
        Imp("sr") = f(4).PadLeft(5, "0"c)
        Imp("supply") = f(5).Substring(1, 1)
    End Sub

    ' The transponder the tuner is locked on (the LNB needs its supply), or Nothing.
    Function Agganciato() As Transponder
        If Imp("supply") <> "1" Then Return Nothing
        Return Cielo.FirstOrDefault(Function(t) Math.Abs(t.Freq - CInt(Imp("freq"))) <= 3 AndAlso t.Pol = Imp("pol") AndAlso t.SR = Imp("sr"))
    End Function

    Function StatoTuner() As String
        Dim t = Agganciato()
        Dim lock = If(t Is Nothing, "0", "1")
        Dim pow = If(t Is Nothing, 188, 226)
        Dim qua = If(t Is Nothing, "0", "250")
        Return Imp("freq") & "#" & Imp("pol") & Imp("tone") & "#F" & Imp("mod") & "#" & Imp("sr") & "#S" & Imp("supply") &
            "#LK=" & lock & " P=" & ChrW(pow) & " Q=" & qua.PadLeft(5) & "#CH" & Imp("ch").PadLeft(2, "0"c) &
            "#" & ChrW(CInt(Imp("fw"))) & ChrW(CInt(Imp("hw"))) & vbCr & ">"
    End Function

    Function Netscan() As String
        Dim t = Agganciato()
        Dim servizi = If(t Is Nothing, New Servizio() {}, t.Servizi)
        Dim s As New Text.StringBuilder(vbCrLf)
        s.Append(" " & servizi.Length.ToString.PadLeft(3) & " Services Found" & vbCrLf)
        s.Append("transponder " & Imp("freq") & " MHz " & Imp("pol") & vbCrLf & vbCrLf)
        s.Append("   #          sid       type name" & vbCrLf)
        For i = 0 To servizi.Length - 1
            Dim r = ((i + 1).ToString.PadLeft(4) & New String(" "c, 8) & servizi(i).SID.ToString.PadLeft(8) & New String(" "c, 7) &
                     servizi(i).Tipo.PadRight(3) & servizi(i).Nome)
            ' The first service line comes 6 characters short, the way the window expects it.
            If i = 0 Then r = r.Remove(1, 6)
            s.Append(r & vbCrLf)
        Next
        Return s.ToString & vbCr & ">"
    End Function

    Function Servlist() As String
        Dim s As New Text.StringBuilder(vbCrLf)
        For i = 0 To 31
            Dim pid = If(SlotSID(i) < 0, "-----", SlotSID(i).ToString.PadLeft(5, "0"c))
            Dim lcn = If(SlotSID(i) < 0, "---", SlotLCN(i).ToString.PadLeft(3, "0"c))
            s.Append("I" & i.ToString("00") & " Serviceid = " & pid & " Lcn number=" & lcn & vbCrLf)
        Next
        Return s.ToString & vbCr & ">"
    End Function

    ' "addserv SID[,LCN]" enables a service in the first free slot (or its own); "addserv n,0,0,0,0" empties slot n.
    Function Addserv(arg As String) As String
        Dim p = arg.Split(","c)
        Dim slot As Integer
        If p.Length >= 5 Then
            slot = CInt(p(0))
            SlotSID(slot) = -1 : SlotLCN(slot) = 0
            Return Prompt("service removed (" & slot & ")")
        End If
        Dim sid = CInt(p(0).Trim)
        slot = Array.IndexOf(SlotSID, sid)
        If slot < 0 Then slot = Array.IndexOf(SlotSID, -1)
        If slot < 0 Then Return Prompt("no free slot")
        SlotSID(slot) = sid
        SlotLCN(slot) = If(p.Length > 1, CInt(Val(p(1).Trim)), 0)
        Return Prompt("service added (" & slot & ")")
    End Function

    ' Output status: the DVB-T net bitrate of the modulation against what the enabled services need.
    Function Tsmon() As String
        Dim bit = If(Imp("const") = "4", 2, If(Imp("const") = "16", 4, 6))
        Dim cr = CInt(Imp("fec")(0).ToString) / CInt(Imp("fec")(1).ToString)
        Dim max = 6048 * bit * cr * (188 / 204) / (896 * (1 + 1 / CInt(Imp("guard"))))
        Dim usato = SlotSID.Count(Function(x) x >= 0) * 3.5
        Dim ok = If(usato <= max, "DATA OK", "DATA LOST")
        ' The window reads 14 characters that end at the "M" of "Mbit/s".
        Dim f = Function(v As Double) (v.ToString("0.000", CultureInfo.InvariantCulture) & " M").PadLeft(14) & "bit/s"
        Dim righe As New List(Of String) From {"", If(Agganciato() Is Nothing, "NO CARRIER", "carrier locked"), "input: " & ok, "output: " & ok}
        For i = 4 To 15 : righe.Add(".") : Next
        righe.Add("Used bitrate: " & f(usato))
        righe.Add("Max bitrate: " & f(max))
        righe.Add("Max bitrate: " & f(max))
        Return String.Join(vbCrLf, righe) & vbCrLf & vbCr & ">"
    End Function

    ' Firmware update: "fwupdate N", then N blocks of 64 bytes as 128 hex digits, each acknowledged.
    Sub Aggiorna(riga As String)
        For i = 0 To riga.Length - 2 Step 2
            Immagine.Add(Convert.ToByte(riga.Substring(i, 2), 16))
        Next
        BloccoAttuale += 1
        If BloccoAttuale >= BlocchiUpdate Then
            File.WriteAllBytes(FileStato & ".fw", Immagine.ToArray())
            BlocchiUpdate = -1
        End If
        Scrivi(Prompt("OK " & BloccoAttuale))
    End Sub

    Sub CaricaStato()
        If Not File.Exists(FileStato) Then Return
        For Each r In File.ReadAllLines(FileStato)
            Dim kv = r.Split({"="c}, 2)
            If kv(0) = "slot" Then
                Dim p = kv(1).Split(","c)
                SlotSID(CInt(p(0))) = CInt(p(1)) : SlotLCN(CInt(p(0))) = CInt(p(2))
            ElseIf kv.Length = 2 Then
                Imp(kv(0)) = kv(1)
            End If
        Next
    End Sub

    Sub SalvaStato()
        Dim righe = Imp.Select(Function(kv) kv.Key & "=" & kv.Value).ToList()
        For i = 0 To 31
            righe.Add("slot=" & i & "," & SlotSID(i) & "," & SlotLCN(i))
        Next
        File.WriteAllLines(FileStato, righe)
    End Sub

End Module
