Imports DORLANIX.RadioGestione


Partial Public Class FormIFIF_Main
    Inherits Form

    Public Sub FROM_FILE_TO_STRUCT(ByVal FileConfig As String)

        ReDim INPUTs(dCSS.N_INPUT)
        ReDim OUTPUTs(dCSS.N_OUTPUT)

        Dim Cont_NSlotsOUT1 As UShort = 0
        Dim Cont_NSlotsOUT2 As UShort = 0
        Dim i As Byte
        Dim WriteLine() As String
        Dim t() As String
        Dim e As Exception
        Try
            WriteLine = FileConfig.Split(vbNewLine)
            For i = 0 To dCSS.N_INPUT - 1 'varia da 0 a 9 (booster) oppure da 0 a 2 (BF e BFR) 
                ' Input i sits after all slot lines, at line N_SLOT+1+i. Field 0 is skipped.
                t = WriteLine(dCSS.N_SLOT + 1 + i).Split("#")
                INPUTs(i).Tipo = t(1)
                INPUTs(i).Banda = t(2)
                INPUTs(i).BandaWB = t(3)
                INPUTs(i).Telealim = CBool(t(4))
                ' This must run before the slot loop, because the slot loop compares each slot's
                ' OL with this OLloc.
                CalcolaOL_daIN(i) 'dovrò chiamare questa funzione ogni volta che cambio un ingresso
            Next i

            For i = 0 To dCSS.N_OUTPUT - 1 'varia da 0 a 3
                ' Each output line has its own Try, so a missing or malformed line leaves that
                ' output unchanged and the loop continues.
                Try
                    t = WriteLine(dCSS.N_SLOT + 1 + dCSS.N_INPUT + i).Split("#")
                    OUTPUTs(i).Slope = t(1)
                    OUTPUTs(i).Level = t(2)
                Catch e
                End Try
            Next i

            ' Clearing first stops a reload from appending duplicates.
            Slot_List.Clear()
            Slot_List_OUT1.Clear()
            Slot_List_OUT2.Clear()

            ' An error on any slot stops the remaining slots. The lists keep the slots added so
            ' far and are still sorted below.
            Try
                For i = 0 To dCSS.N_SLOT - 1 'varia da 0 a 19 (Booster)
                    'PARAMETRI DELLO SLOT
                    t = WriteLine(1 + i).Split("#")
                    'CREO ISTANZA NELL'ARRAY DI OGGETTI
                    With ElencoSlots(i)
                        ' Pads the ID to two digits, e.g. "3" becomes "03".
                        .ID = Convert.ToInt16(t(0)).ToString.PadLeft(2, "0")
                        .SlotNr = t(1).PadLeft(2, "0")
                        .InNr = t(2)
                        .FreqSAT = t(3)
                        .BW = t(4)
                        .FreqOUT = t(5)
                        .OutNr = t(6)
                        .Enabled = t(7)
                        CalcolaOL(i)
                        ' InNr such as "IN3" is trimmed to "3", so the index is 3-1=2.
                        If .OL <> INPUTs(.InNr.Trim("I").Trim("N") - 1).OLloc Then
                            .wrong = True
                        Else
                            .wrong = False
                        End If
                        ' Example: 11000000 - 9750000 = 1250000.
                        .FreqIN = .FreqSAT - .OL
                    End With

                    Slot_List.Add(ElencoSlots(i))
                    ' Any OutNr containing "1" goes to OUT1, and everything else goes to OUT2.
                    If ElencoSlots(i).OutNr.contains("1") Then
                        Slot_List_OUT1.Add(ElencoSlots(i))
                        Cont_NSlotsOUT1 += 1
                    Else
                        Slot_List_OUT2.Add(ElencoSlots(i))
                        Cont_NSlotsOUT2 += 1
                    End If

                Next i


            Catch e
                MsgBox("ERROR ON STEP " & i)
            End Try

            Slot_List.Sort()
            If Cont_NSlotsOUT1 > 0 Then Slot_List_OUT1.Sort()
            If Cont_NSlotsOUT2 > 0 Then Slot_List_OUT2.Sort()

        Catch e
            MsgBox("ERROR IN 'FROM_FILE_TO_STRUCT' FUNCTION")
        End Try

    End Sub


    'FUNZIONE CHE ASSEGNO IL VALORE DI OL IN BASE ALL'INGRESSO
    Public Sub CalcolaOL(ByVal ID As String)

        With ElencoSlots(CInt(ID))
            ' Below 11700000 the OL is 9750000, otherwise 10600000. A WB input then sets 10410000
            ' in either case.
            If .FreqSAT < 11700000 Then
                .OL = 9750000
            Else
                .OL = 10600000
            End If

            If INPUTs(.InNr.trim("I").trim("N") - 1).Tipo = "WB" Then
                If .FreqSAT < 11700000 Then
                    .OL = 10410000
                Else
                    .OL = 10410000
                End If
            End If
        End With

    End Sub

    Public Sub CalcolaOL_daIN(ByVal ID As String)
        With INPUTs(CInt(ID)) 'numerazione che va da 0 al massimo numero di ingressi ammesso per ogni tipologia
            If .Tipo = "WB" Then
                If .BandaWB = "V" Then
                    .OLloc = 10410000
                Else
                    .OLloc = 10410000
                End If
            Else
                ' Looks at the second character of Banda. For example, "VL" gives 9750000.
                If .Banda.Substring(1, 1) = "L" Then
                    .OLloc = 9750000
                Else
                    .OLloc = 10600000
                End If
            End If
        End With
    End Sub

End Class
