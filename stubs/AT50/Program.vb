' Stands in for the AT50 programmable filter amplifier on its RS-232 link in 'PC-P' mode, as
' FormAT50_Main talks to it: "Zp" is answered with 'p' and the 42 configuration bytes; "ZP" starts a
' write, and the device echoes the 'P' and each of the 42 bytes that follow, keeping them. It opens
' the device end of a pseudo-terminal pair (socat). The 43-byte record (header and 42 bytes) lives in
' memory and in the state file (43 decimal numbers), read at start and written after each write.
'   usage: mono AT50Sim.exe [pty path, default /tmp/ttyAT50SIM] [state file, default /tmp/at50-state.txt]
Module AT50Sim

    ' Record layout: 1 configuration (1-based), 2 supply 12/24V, 3-8 supplies, 9-28 ten start/stop
    ' channel pairs ('G' = off), 29-38 ten filter attenuations (31 = off), 39-42 four attenuators.
    Dim Record(42) As Byte
    ' Read and write go through two streams: one FileStream doing both on a pty sends read bytes back out
    Dim Ingresso, Uscita As FileStream
    Dim FileStato As String

    Sub Main(args As String())
        Dim pty As String = If(args.Length > 0, args(0), "/tmp/ttyAT50SIM")
        FileStato = If(args.Length > 1, args(1), "/tmp/at50-state.txt")
        Record(0) = Asc("P") : Record(1) = 1
        For n = 9 To 28 : Record(n) = Asc("G") : Next
        If File.Exists(FileStato) Then
            Dim v = File.ReadAllText(FileStato).Split({" "c, vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
            For n = 0 To 42 : Record(n) = CByte(v(n)) : Next
        End If
        Ingresso = New FileStream(pty, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1)
        Uscita = New FileStream(pty, FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 1)
        Console.WriteLine("AT50 stand-in on " & pty)
        Do
            If Leggi() <> Asc("Z") Then Continue Do
            Select Case Leggi()
                Case Asc("p")
                    Console.WriteLine("< Zp (read)")
                    Dim risposta(42) As Byte
                    Array.Copy(Record, risposta, 43)
                    risposta(0) = Asc("p")
                    Uscita.Write(risposta, 0, 43) : Uscita.Flush()
                Case Asc("P")
                    Console.WriteLine("< ZP (write)")
                    Scrivi(Asc("P"))
                    Dim nuovo(42) As Byte
                    nuovo(0) = Asc("P")
                    For n = 1 To 42
                        nuovo(n) = Leggi()
                        Scrivi(nuovo(n))
                    Next
                    Record = nuovo
                    File.WriteAllText(FileStato, String.Join(" ", Record))
                    Console.WriteLine("  kept " & String.Join(" ", Record))
            End Select
        Loop
    End Sub

    ' One byte from the line (waits for it)
    Function Leggi() As Byte
        Dim b(0) As Byte
        Do While Ingresso.Read(b, 0, 1) = 0
            Threading.Thread.Sleep(5)
        Loop
        Return b(0)
    End Function

    Sub Scrivi(b As Byte)
        Uscita.Write({b}, 0, 1) : Uscita.Flush()
    End Sub

End Module
