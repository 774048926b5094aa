' The boot loader that FormAT40_UpdateUC updates, shared by the devices that carry it (AT40 family, DM200):
' on power-on it announces its signature; the same signature sent back is answered "OK" and starts the
' update; then each 64-byte block (frame [1..64]) is summed into flash_sum and acknowledged 'B' with the
' block number (low, high byte) until the flash holds all its blocks.
' Memory: boot ("announced", the next block, or "" when no update runs), flash_blocks, flash_sum.
Friend Module BootLoader

    ''' <summary>The loader's reply to frame (Nothing: power on), or Nothing when the frame is not the loader's.</summary>
    Function Answer(frame As Byte(), memory As DeviceMemory, signature As String, blocks As Integer) As Byte()
        If frame Is Nothing Then
            memory("boot") = "announced"
            Return Report(signature)
        End If
        Select Case memory("boot")
            Case "announced"
                memory("boot") = ""
                If System.Text.Encoding.ASCII.GetString(frame, 1, signature.Length) = signature Then
                    memory("boot") = "0"
                    memory("flash_sum") = "0"
                    Return Report("OK")
                End If
            Case ""
            Case Else
                Dim block = CInt(memory("boot"))
                AddToSum(memory, "flash_sum", frame)
                block += 1
                memory("boot") = If(block >= blocks, "", block.ToString())
                memory("flash_blocks") = block.ToString()
                Dim b = Report("B")
                b(2) = CByte(block And 255) : b(3) = CByte(block >> 8)
                Return b
        End Select
        Return Nothing
    End Function

    ''' <summary>Adds the bytes of a 64-byte block (frame [1..64]) to the sum kept in memory(name), modulo 65536.</summary>
    Sub AddToSum(memory As DeviceMemory, name As String, frame As Byte())
        memory(name) = ((CLng(Val(memory(name))) + frame.Skip(1).Take(64).Sum(Function(b) CLng(b))) Mod 65536).ToString()
    End Sub

    ' The firmware packets FormUpdate sends (products list upgstep 1007, packets 0..1007)
    Const UpdatePackets As Integer = 1008

    ''' <summary>FormUpdate's loader (DM204, AT50SAW) takes a packet: counted in memory "update", summed in
    ''' "update_sum"; True while more packets are awaited, False after the last one (the firmware runs).</summary>
    Function TakeUpdatePacket(memory As DeviceMemory, frame As Byte()) As Boolean
        memory("update") = (Val(memory("update")) + 1).ToString()
        AddToSum(memory, "update_sum", frame)
        Return CInt(memory("update")) < UpdatePackets
    End Function

    ''' <summary>A report whose bytes from [1] are the text's characters.</summary>
    Function Report(data As String) As Byte()
        Dim r(64) As Byte
        For i = 0 To Math.Min(data.Length, 64) - 1
            r(1 + i) = CByte(AscW(data(i)) And 255)
        Next
        Return r
    End Function
End Module
