' Form logic for a USB-connected device: it streams a test sequence in 64-byte packets, sends
' single commands, switches the window between a compact and an expanded layout, and chooses the
' USB product id that later writes use. Every device exchange follows one pattern. The shared
' toWrite buffer is filled with byte 0 left at zero, AttendiRiposta_uC is set to True, Write2USB
' is called with PID_USB_PSCD01, and the UI thread pumps messages until the flag is False again.
' The nested structures describe the configuration records: per-UB entries, a core block, legacy
' parameters and a global wrapper. Each can report its byte length, and all but the wrapper
' serialize themselves big-endian into a fixed-size array, with signed gains turned into
' two's-complement bytes through a hex-string round trip.
Partial Public Class FormPRG_Main
    Inherits System.Windows.Forms.Form

    'Radix Variable and Structurtes

    Sub ButtonUpgradeSEQ_Click(sender As Object, e As EventArgs) Handles ButtonUpgradeSEQ.Click
        Dim Ret As Boolean
        Try
            If DeviceConnesso = True Then

                'REUPDATE VALUES
                Ret = READ_CFG_PROGR()

                ' When READ_CFG_PROGR returns False, the Exit Sub further down ends the handler
                ' with no packets sent and no message shown.
                If Ret = True Then

                    ' Answering No leaves through the Exit Sub below with nothing sent and no
                    ' controls changed.
                    If MsgBox("WARNING!" & vbCrLf & "INTERNAL TEST SEQUENCE WILL BE UPDATED. " & "CONTINUE?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then


                        '############################################################################
                        ButtonDefaultSequence.Enabled = False
                        ' These controls are disabled while packets are in flight, so the user
                        ' cannot start a second transfer or edit the sequence mid-stream; the
                        ' enabling lines come after the final reply.
                        ButtonUpgradeSEQ.Enabled = False
                        TextBoxSEQ.Enabled = False

                        ' Divisore is the packet count rounded up and goes into the header;
                        ' RestoIntero is the number of full packets; RestoDecimale is what is left
                        ' for the last one. For 150 bytes: 150/64 = 2.34, so Divisore = 3,
                        ' RestoIntero = 2 and RestoDecimale = 150 - 128 = 22.
                        Dim Divisore As Byte = Math.Ceiling(byteArraySequence.Length / 64)
                        Dim RestoIntero As Byte = Math.Floor(byteArraySequence.Length / 64)
                        Dim RestoDecimale As UInt16 = byteArraySequence.Length - RestoIntero * 64

                        '# PACCHETTO GENERIC WRITING VARIABILI
                        toWrite(0) = 0
                        ' The header carries fixed bytes in positions 1 to 5 and the packet count
                        ' in position 6. Every later position is zeroed by the loop below, so no
                        ' bytes from an earlier exchange remain in it.
                        toWrite(1) = &H6F
                        toWrite(2) = 0
                        toWrite(3) = &H84 '"(132  register dec)"
                        toWrite(4) = &H0
                        toWrite(5) = &H0

                        toWrite(6) = Divisore '# Numero di packetti "SIZE HIGH"

                        For n = 7 To (toWrite.Length - 1)
                            toWrite(n) = &H0 '#
                        Next
                        '# SEND WRITING VARIABILI
                        AttendiRiposta_uC = True
                        ' The flag is raised before writing, so the wait below covers this
                        ' packet's reply and not an earlier one.
                        Call Write2USB(PID_USB_PSCD01)

                        ' The loop spins on the UI thread, and Application.DoEvents keeps the form
                        ' processing messages until AttendiRiposta_uC turns False; the next packet
                        ' is built only after that.
                        While AttendiRiposta_uC = True
                            '"(WAITING uC RESP)"
                            Application.DoEvents()
                        End While

                        Dim ByteTrasmessi As UInt16 = 0
                        ' Each pass sends one full packet. ByteTrasmessi is the sequence offset of
                        ' the packet's first byte, and the payload occupies toWrite positions 1 to
                        ' 64, hence the -1. In the second pass ByteTrasmessi is 64, so i = 1 reads
                        ' element 64. With fewer than 64 bytes RestoIntero is 0 and this loop does
                        ' not run.
                        For k As Byte = 1 To (RestoIntero)

                            '# PACCHETTI DI 64 BYTES
                            toWrite(0) = 0
                            For i As Byte = 1 To 64
                                toWrite((i)) = byteArraySequence((ByteTrasmessi + i) - 1)
                            Next

                            '# SEND WRITING VARIABILI
                            AttendiRiposta_uC = True
                            Call Write2USB(PID_USB_PSCD01)

                            While AttendiRiposta_uC = True
                                '"(WAITING uC RESP)"
                                Application.DoEvents()
                            End While


                            ' The offset advances by one packet only after the device has
                            ' answered, so the final packet starts right after the last byte
                            ' already acknowledged.
                            ByteTrasmessi = ByteTrasmessi + 64

                        Next

                        '# PACCHETTO FINALE DI L < 64 BYTES
                        toWrite(0) = 0
                        ' The last packet continues from ByteTrasmessi. For 150 bytes it copies
                        ' elements 128 to 149 into positions 1 to 22.
                        For j As Byte = 1 To RestoDecimale
                            toWrite(j) = byteArraySequence((ByteTrasmessi + j) - 1)

                        Next
                        'For remain from RestoDecimale to 64  
                        For w As Byte = RestoDecimale + 1 To 64
                            ' Positions after the remaining bytes, 23 to 64 in the 150-byte case,
                            ' are filled with &HBB rather than left holding bytes from the
                            ' previous full packet.
                            toWrite(w) = &HBB

                        Next


                        '# SEND WRITING VARIABILI
                        AttendiRiposta_uC = True
                        ' The final packet goes through the same raise-flag, write, wait handshake
                        ' as the others.
                        Call Write2USB(PID_USB_PSCD01)

                        While AttendiRiposta_uC = True
                            '"(WAITING uC RESP)"
                            Application.DoEvents()
                        End While

                        ButtonDefaultSequence.Enabled = True
                        TextBoxSEQ.Enabled = True
                        ButtonUpgradeSEQ.Enabled = True

                        ' This is reached only after the header and every data packet have each
                        ' been answered.
                        MsgBox("OPERATION EXECUTED", MsgBoxStyle.Information)

                    Else 'if YesNo
                        Exit Sub
                    End If

                    Exit Sub
                Else
                    Exit Sub

                End If

                '######
            Else 'DeviceConnect
                ' With no device connected nothing is sent, and the user sees the localized
                ' disconnected text.
                MsgBox(TestoLingua.T_DISCONNECTED, MsgBoxStyle.Information)
                Exit Sub
            End If
        Catch ex As Exception
            ' Any exception from the refresh, the Byte conversions of the packet counts, indexing
            ' or the USB write ends here, and its full text is shown.
            MsgBox("ERROR IN SEQUENCE DATA SEND" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Without a connected device the update window is never opened.
    ''' </summary>
    Private Sub ButtonUpdate_Click(sender As Object, e As EventArgs) Handles ButtonUpdate.Click
        If DeviceConnesso = True Then  'DeviceConnect

            '##########
            Me.Enabled = False
            ' FormUpdate is shown modelessly while this form is disabled. The loop pumps messages
            ' until FormUpdate is hidden, so this handler blocks as a modal dialog would, while
            ' FormUpdate still receives input.
            FormUpdate.Show()
            While FormUpdate.Visible = True
                Application.DoEvents()
            End While
            ' The main form is enabled again only after FormUpdate stops being visible.
            Me.Enabled = True
            '############
        Else 'DeviceConnect
            MsgBox(TestoLingua.T_DISCONNECTED, MsgBoxStyle.Exclamation)
            Exit Sub
        End If
    End Sub
    Private Sub ButtonExp_Click(sender As Object, e As EventArgs) Handles ButtonExp.Click


        ' DimXXL records whether the expanded layout is showing, and each click flips it. The
        ' reduce branch undoes the 330-pixel and 250-pixel offsets that the expand branch applies,
        ' so the layout stays consistent only while the flag matches the current geometry.
        If DimXXL = True Then
            'REDUCE

            DimXXL = False
            Dim screen As Rectangle = Windows.Forms.Screen.PrimaryScreen.WorkingArea

            Me.AutoScroll = True

            Dim items() = {GroupBoxCONN, GroupBoxDSQ, ButtonInfo, ButtonBack, ButtonExit}

            GroupBoxUBs.Visible = False  '3a
            ' When reducing, TabControlCFG takes over the position of the GroupBoxUBs it replaces.
            TabControlCFG.Location = GroupBoxUBs.Location     '2b

            ' The grid and the tab control shrink by the same 250 pixels, keeping the grid's
            ' height inside the tab's.
            DataGridViewDCSS.Size = New Point(DataGridViewDCSS.Width, DataGridViewDCSS.Height - 250)  '2a
            TabControlCFG.Size = New Point(TabControlCFG.Width, TabControlCFG.Height - 250)          '1

            ' The listed controls move up by the same 330 pixels the form loses below, so they
            ' keep their distance from the bottom edge.
            For Each element In items
                element.location = New Point(element.location.x, element.location.y - 330)
            Next

            Me.Size = New Point(Me.Width, Me.Height - 330)

            ' RectangleShape1 is kept 4 pixels smaller than the form in each direction to act as a
            ' frame inside it.
            RectangleShape1.Size = New Point(Size.Width - 4, Size.Height - 4)

            ' The form is centred in the primary working area. With a 1920x1040 working area and a
            ' 1000x700 form, the location is (460, 170).
            Me.Location = New Point((screen.Width - (Me.Width)) / 2, (screen.Height - (Me.Height)) / 2)


        Else
            'EXPAND
            Dim screen As Rectangle = Windows.Forms.Screen.PrimaryScreen.WorkingArea
            Me.AutoScroll = False

            Dim items() = {GroupBoxCONN, GroupBoxDSQ, ButtonInfo, ButtonBack, ButtonExit}


            GroupBoxUBs.Visible = True                                                     '4
            ' When expanding, TabControlCFG moves down by the height of GroupBoxUBs. Its new
            ' position matches the original only because reducing placed it at the group box's
            ' top-left.
            TabControlCFG.Location = New Point(TabControlCFG.Location.X, (TabControlCFG.Location.Y + GroupBoxUBs.Size.Height))    '3

            For Each element In items
                element.location = New Point(element.location.x, element.location.y + 330)
            Next


            DataGridViewDCSS.Size = New Point(DataGridViewDCSS.Width, DataGridViewDCSS.Height + 250)   '2
            TabControlCFG.Size = New Point(TabControlCFG.Width, TabControlCFG.Height + 250)   '1


            ' The form grows by the same 330 pixels the listed controls were moved down.
            Me.Size = New Point(Me.Width, Me.Height + 330)

            RectangleShape1.Size = New Point(Me.Size.Width - 4, Me.Size.Height - 4)

            'centramento form main
            Me.Location = New Point((screen.Width - (Me.Width)) / 2, (screen.Height - (Me.Height)) / 2)

            ' Here the flag is set after the resize, while the reduce branch clears it first; in
            ' both cases it has flipped before the handler returns.
            DimXXL = True

        End If

        ' The text box shows the working-area size and the resulting form size after either
        ' branch.
        TextBoxHWSW.Text = "[Work Area " & Windows.Forms.Screen.PrimaryScreen.WorkingArea.Width & "x" & Windows.Forms.Screen.PrimaryScreen.WorkingArea.Height & "] - [GUI Area " & Me.Size.Width & "x" & Me.Size.Height & "]"

    End Sub


    ''' <summary>
    ''' One handler serves both buttons, and byte 2 is the only difference: 1 for Button22KP and 0
    ''' for Button22KM.
    ''' </summary>
    Private Sub Button22KP_Click(sender As Object, e As EventArgs) Handles Button22KP.Click, Button22KM.Click

        toWrite(0) = 0
        toWrite(1) = &H70
        If sender Is Button22KP Then
            toWrite(2) = &H1
        Else
            toWrite(2) = &H0
        End If
        'GAUSE TIMEOUT
        TimerTimeout.Start()
        '# SEND WRITING VARIABILI
        AttendiRiposta_uC = True
        Call Write2USB(PID_USB_PSCD01)

        ' TimerTimeout runs only while this loop waits for the reply, and it is stopped once the
        ' flag is cleared.
        While AttendiRiposta_uC = True
            '"(WAITING uC RESP)"
            Application.DoEvents()
        End While
        'GAUSE TIMEOUT
        TimerTimeout.Stop()

        ' After each command the UI thread sleeps for PAUSA milliseconds, which spaces out
        ' repeated clicks of either button.
        System.Threading.Thread.Sleep(PAUSA)

    End Sub
    ''' <summary>
    ''' The five check boxes and text boxes are given one fixed set of values before TRASMETTI is
    ''' called with 101.
    ''' </summary>
    Private Sub Button2_Click_2(sender As Object, e As EventArgs) Handles Button2.Click

        CheckBoxM1.Checked = True
        CheckBoxM2.Checked = True
        CheckBoxM3.Checked = True
        CheckBoxM4.Checked = True
        CheckBoxM5.Checked = True
        TextBoxM1.Text = "DD"
        TextBoxM2.Text = "03"
        TextBoxM3.Text = "00"
        TextBoxM4.Text = "00"
        TextBoxM5.Text = "00"
        TRASMETTI(101)

    End Sub

    ''' <summary>
    ''' The same handler runs for all three radio buttons, so it fires for both the unchecking and
    ''' the checking event. The result depends only on which button ends up checked, and &amp;HFB21
    ''' is used when none is. PID_USB_PSCD01 is the product id that every Write2USB call in this
    ''' form passes.
    ''' </summary>
    Private Sub RadioButtonPSCD_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonPSCD.CheckedChanged, RadioButtonJIG1.CheckedChanged, RadioButtonJIG2.CheckedChanged
        If RadioButtonPSCD.Checked = True Then
            PID_USB_PSCD01 = &HFB21
        Else
            If RadioButtonJIG1.Checked = True Then
                PID_USB_PSCD01 = &HFB13
            Else
                If RadioButtonJIG2.Checked = True Then
                    PID_USB_PSCD01 = &HFB14
                Else
                    PID_USB_PSCD01 = &HFB21
                End If
            End If
        End If

    End Sub

    '.14 RELEASE CHECK
    '###########################################################################################################################################

    <Serializable()> _
    Structure LEM_UB
        Implements IComparable
        ''' <summary>
        ''' id is stored in the structure but PACK never writes it, so the packed record holds 19
        ''' bytes although the fields add up to 20.
        ''' </summary>
        Dim id As Byte                               '1 Byte
        Dim ub As UInt32                             '4 Byte
        Dim bw As UInt32                             '4 Byte
        Dim in_ass As Byte                           '1 Byte
        Dim out_ass As Byte                          '1 Byte
        Dim agc As SByte                             '1 Byte
        Dim onoff As Byte                            '1 Byte
        Dim protocol As Byte                         '1 Byte
        Dim freqin As UInt32                         '4 Byte
        Dim indice_ass As Byte                       '1 Byte
        Dim enabled As Byte                          '1 Byte

        Sub New(ByVal _id As Byte, _
                ByVal _ub As UInt32, _
                ByVal _bw As UInt32, _
                ByVal _in_ass As Byte, _
                ByVal _out_ass As Byte, _
                ByVal _agc As SByte, _
                ByVal _onoff As Byte, _
                ByVal _protocol As Byte, _
                ByVal _freqin As UInt32, _
                ByVal _indice_ass As Byte, _
                ByVal _enabled As Byte)

            id = _id
            ub = _ub
            bw = _bw
            in_ass = _in_ass
            out_ass = _out_ass
            agc = _agc
            onoff = _onoff
            protocol = _protocol
            freqin = _freqin
            indice_ass = _indice_ass
            enabled = _enabled
        End Sub

        ''' <summary>
        ''' The fixed 19 matches temp(0 To 18) in PACK. LEM_GLOBAL multiplies it by the entry count,
        ''' which is valid because every entry has this same length.
        ''' </summary>
        Function GetLenght() As UInt32
            Dim Len As UInt32 = 19 '4+4+1+1+1+1+1+4+1+1
            Return Len
        End Function

        ''' <summary>
        ''' Only ub is compared, so sorting an array of entries orders them by ub alone. An argument
        ''' that is not a LEM_UB makes CType throw InvalidCastException.
        ''' </summary>
        Public Function CompareTo(ByVal obj As Object) As Integer _
               Implements System.IComparable.CompareTo

            Dim other As LEM_UB = CType(obj, LEM_UB)
            Return ub.CompareTo(other.ub)

        End Function
        Function PACK() As Byte()
            Dim arr(GetLenght - 1) As Byte
            Dim i As Byte
            Dim temp(0 To 18) As Byte

            ' Multi-byte values are written most significant byte first; in VB >> binds tighter
            ' than And. For ub = 1,000,000 (&H000F4240) the bytes are 00 0F 42 40.
            temp(0) = Convert.ToByte(ub >> 24 And 255)
            temp(1) = Convert.ToByte(ub >> 16 And 255)
            temp(2) = Convert.ToByte(ub >> 8 And 255)
            temp(3) = Convert.ToByte(ub And 255)

            temp(4) = Convert.ToByte(bw >> 24 And 255)
            temp(5) = Convert.ToByte(bw >> 16 And 255)
            temp(6) = Convert.ToByte(bw >> 8 And 255)
            temp(7) = Convert.ToByte(bw And 255)


            temp(8) = out_ass

            ' agc is signed, so it goes through its hex text to reach its two's-complement byte:
            ' -5 becomes 251 and 5 becomes 5.
            temp(9) = ConvertiInByte(Hex(agc))

            ' In the packed layout in_ass comes after out_ass and agc. It uses the same
            ' INDEX_ENABLE slot constant as the other records, and onoff uses INDEX_OVERLAP.
            temp(INDEX_ENABLE) = in_ass
            temp(INDEX_OVERLAP) = onoff
            temp(12) = protocol

            temp(13) = Convert.ToByte(freqin >> 24 And 255)
            temp(14) = Convert.ToByte(freqin >> 16 And 255)
            temp(15) = Convert.ToByte(freqin >> 8 And 255)
            temp(16) = Convert.ToByte(freqin And 255)


            temp(17) = indice_ass
            temp(18) = enabled

            ' Copies temp into arr, whose length comes from GetLenght. The loop counter is a Byte,
            ' which caps the copy at 255 elements.
            For i = 0 To temp.Length - 1
                arr(i) = temp(i)
            Next

            Return arr
        End Function

        ''' <summary>
        ''' This converts a hex string of up to two digits back into a byte. PadLeft makes "5" into
        ''' "05", and Convert.ToByte of each Char gives its character code. Codes below &amp;H3A are
        ''' digits and lose &amp;H30; codes below &amp;H5B are uppercase letters and lose 55;
        ''' anything else is taken as lowercase and loses &amp;H57. For "FB": 70-55 = 15 and 66-55 =
        ''' 11, so 15*16 + 11 = 251. The parameter and result are untyped and are converted when
        ''' assigned into temp.
        ''' </summary>
        Private Function ConvertiInByte(ByVal numero)
            Dim byte1, byte2, byteresult As Byte
            byte1 = Convert.ToByte(numero.ToString.PadLeft(2, "0")(0))
            byte2 = Convert.ToByte(numero.ToString.PadLeft(2, "0")(1))

            If byte1 < &H3A Then
                byte1 = byte1 - &H30
            Else
                If (byte1 < &H5B) Then
                    byte1 = byte1 - 55
                Else
                    byte1 = byte1 - &H57
                End If
            End If

            If byte2 < &H3A Then
                byte2 = byte2 - &H30
            Else
                If (byte2 < &H5B) Then
                    byte2 = byte2 - 55
                Else
                    byte2 = byte2 - &H57
                End If
            End If

            byteresult = byte1 * 16 + byte2

            Return byteresult

        End Function
    End Structure


    <Serializable()> _
    Structure LEM_CORE

        Dim relHW As Byte               '1B
        Dim relFW As Byte               '1B
        Dim Modalita As Byte            '1B

        Dim bankXref() As Byte           '4B see BankConf Array Format


        Dim IngressoAbilitato() As Byte  '4B
        Dim EnableOUT() As Byte          '2B
        Dim EnableLegacy() As Byte       '2B
        Dim EnableBSKYB() As Byte        '2B
        Dim EN50494_ODUcfg() As Byte     '2B All value decimal
        Dim MAXUBxOUT_607 As Byte       '1B

        Dim AGClegacy() As SByte         '3B (01=5dB=-5dB) '"CASE"
        'SymbolRate PulseShap Roll Off(#0)
        'B7S . 5B-QPSK(#1)   ""=0.35    . 20db/s        """
        'B7S . 5B-PSK(#2)    ""=0.35    . 20db/s        """
        'B7S . 5B-BPSK(#3)   ""=0.35    . 20db/s        """
        'SymbolRate PulseShap Roll Off(#0)               
        'B7S . 3.3B-8PSK(#1) ""=0.25    . 3db/s+23dBHz  """
        'B7S . 3.3B-QPSK(#2) ""=0.25    . 13db/s+18dBHz """
        'B7S . 3.3B-BPSK(#3) ""=0.25    . 5.8db/s+5.5dB """
        Dim AGCscr() As SByte            '3B (01=5dB=-5dB) 'BPSK@10MHzBW MODTYPE QPKS PSK
        Dim OLwideband As UInt32          '4B (HZBW)
        Dim nSlotDAC0 As Byte           '1B
        Dim OptionPosition As Byte      '1B

        ''' <summary>
        ''' The arrays are stored as references, so this structure and the caller share the same
        ''' elements; a later change to the caller's array alters what PACK writes.
        ''' </summary>
        Sub New(ByVal _relHW As Byte, _
                ByVal _relFW As Byte, _
                ByVal _modalita As Byte, _
                ByVal _bankXref() As Byte, _
                ByVal _IngressoAbilitato() As Byte, _
                ByVal _EnableOUT() As Byte, _
                ByVal _EnableLegacy() As Byte, _
                ByVal _EnableBSKYB() As Byte, _
                ByVal _ODUcfg() As Byte, _
                ByVal _maxUBxOUT As Byte, _
                ByVal _agcleg() As SByte, _
                    ByVal _agcscr() As SByte, _
                ByVal _olwideband As UInt32, _
                ByVal _nslotdac0 As Byte, _
                ByVal _optionposition As Byte)

            relHW = _relHW
            relFW = _relFW
            Modalita = _modalita
            bankXref = _bankXref

            IngressoAbilitato = _IngressoAbilitato
            EnableOUT = _EnableOUT
            EnableLegacy = _EnableLegacy
            EnableBSKYB = _EnableBSKYB
            EN50494_ODUcfg = _ODUcfg
            MAXUBxOUT_607 = _maxUBxOUT
            AGClegacy = _agcleg
            AGCscr = _agcscr
            OLwideband = _olwideband
            nSlotDAC0 = _nslotdac0
            OptionPosition = _optionposition
        End Sub

        ''' <summary>
        ''' The result is the array lengths plus 10 scalar bytes: relHW, relFW and Modalita (3),
        ''' OLwideband (4), and MAXUBxOUT_607, nSlotDAC0 and OptionPosition (1 each). With arrays of
        ''' 4, 4, 2, 2, 2, 2, 3 and 3 elements the total is 32, matching temp(0 To 31).
        ''' </summary>
        Function GetLenght() As UInt32
            Dim Len As UInt32

            Len = AGClegacy.Length + AGCscr.Length + bankXref.Length + IngressoAbilitato.Length + EnableOUT.Length + EnableLegacy.Length + EnableBSKYB.Length _
                + EN50494_ODUcfg.Length + 3 + 4 + 1 + 1 + 1

            Return Len
        End Function

        Function PACK() As Byte()

            ' PACK reads fixed indices, so each array needs at least its listed size. GetLenght
            ' must also come to at least 32, or the copy loop runs past the end of arr.
            Dim arr(GetLenght - 1) As Byte
            Dim i As Byte
            Dim temp(0 To 31) As Byte  '32-1

            temp(0) = Me.relHW
            temp(1) = Me.relFW
            temp(2) = Me.Modalita

            temp(3) = Me.bankXref(0)
            temp(4) = Me.bankXref(1)
            temp(5) = Me.bankXref(2)
            temp(6) = Me.bankXref(3)

            temp(7) = IngressoAbilitato(0)
            temp(8) = IngressoAbilitato(1)
            temp(9) = IngressoAbilitato(2)
            temp(INDEX_ENABLE) = IngressoAbilitato(3)

            temp(INDEX_OVERLAP) = EnableOUT(0)  'ENABLE OUT A
            temp(12) = EnableOUT(1)    'ENABLE OUT B
            temp(13) = EnableLegacy(0) 'ENABLE LEGACY A
            temp(14) = EnableLegacy(1) 'ENABLE LEGACY B
            temp(15) = EnableBSKYB(0)  'ENABLE BSKYB A
            temp(16) = EnableBSKYB(1)  'ENABLE BSKYB B
            temp(17) = EN50494_ODUcfg(0)
            temp(18) = EN50494_ODUcfg(1)

            temp(19) = MAXUBxOUT_607

            ' Each signed gain goes through ConvertiInByte, so the device gets its
            ' two's-complement byte, as agc does in LEM_UB.
            temp(20) = ConvertiInByte(Hex(AGClegacy(0))) 'C-BAND
            temp(21) = ConvertiInByte(Hex(AGClegacy(1))) 'KU-BAND
            temp(22) = ConvertiInByte(Hex(AGClegacy(2))) 'KA-BAND

            temp(23) = ConvertiInByte(Hex(AGCscr(0))) 'C-BAND
            temp(24) = ConvertiInByte(Hex(AGCscr(1))) 'KU-BAND
            temp(25) = ConvertiInByte(Hex(AGCscr(2))) 'KA-BAND

            ' OLwideband is written big-endian in the last four value bytes, before the two
            ' single-byte settings.
            temp(26) = Convert.ToByte(OLwideband >> 24 And 255)
            temp(27) = Convert.ToByte(OLwideband >> 16 And 255)
            temp(28) = Convert.ToByte(OLwideband >> 8 And 255)
            temp(29) = Convert.ToByte(OLwideband And 255)
            temp(30) = nSlotDAC0
            temp(31) = OptionPosition


            For i = 0 To temp.Length - 1
                arr(i) = temp(i)
            Next

            Return arr
        End Function

        Private Function ConvertiInByte(ByVal numero)
            Dim byte1, byte2, byteresult As Byte
            byte1 = Convert.ToByte(numero.ToString.PadLeft(2, "0")(0))
            byte2 = Convert.ToByte(numero.ToString.PadLeft(2, "0")(1))

            If byte1 < &H3A Then
                byte1 = byte1 - &H30
            Else
                If (byte1 < &H5B) Then
                    byte1 = byte1 - 55
                Else
                    byte1 = byte1 - &H57
                End If
            End If

            If byte2 < &H3A Then
                byte2 = byte2 - &H30
            Else
                If (byte2 < &H5B) Then
                    byte2 = byte2 - 55
                Else
                    byte2 = byte2 - &H57
                End If
            End If

            byteresult = byte1 * 16 + byte2

            Return byteresult

        End Function
    End Structure

    <Serializable()> _
    Structure LEM_LEGACY
        Dim pin_to_test_pol_mask() As Byte '"@89UNTOUCH" '2 Byte
        Dim legacy_cf_in_khz() As UInt32 '"@91ELIMINA"  '4 Byte
        Dim legacy_cf_out_khz() As UInt32 '"@93ELIMINA" '4 Byte
        Dim pbo_delta_dB_bp2() As SByte '"@94ELIMINA"   '1 Byte
        Dim pin_legSCR_mask() As Byte '"@98ELIMINA"     '2 Byte

        Sub New(ByVal _pin_to_test_pol_mask() As Byte, _
                ByVal _legacy_cf_in_khz() As UInt32, _
                ByVal _legacy_cf_out_khz() As UInt32, _
                ByVal _pbo_delta_dB_bp2() As SByte, _
                ByVal _pin_legSCR_mask() As Byte)

            pin_to_test_pol_mask = _pin_to_test_pol_mask
            legacy_cf_in_khz = _legacy_cf_in_khz
            legacy_cf_out_khz = _legacy_cf_out_khz
            pbo_delta_dB_bp2 = _pbo_delta_dB_bp2
            pin_legSCR_mask = _pin_legSCR_mask
        End Sub

        ''' <summary>
        ''' With two entries in every array the length is 2 + 4*2 + 4*2 + 2 + 2 = 22, matching
        ''' temp(0 To 21). Longer arrays change this total, but PACK still writes only the first two
        ''' of each.
        ''' </summary>
        Function GetLenght() As UInt32
            Dim Len As UInt32

            Len = pin_to_test_pol_mask.Length + 4 * legacy_cf_in_khz.Length + 4 * legacy_cf_out_khz.Length + pbo_delta_dB_bp2.Length + pin_legSCR_mask.Length

            Return Len
        End Function

        Function PACK() As Byte()

            Dim arr(GetLenght - 1) As Byte
            Dim i As Byte
            Dim temp(0 To 21) As Byte

            temp(0) = pin_to_test_pol_mask(0)
            temp(1) = pin_to_test_pol_mask(1)

            ' Each UInt32 frequency is split big-endian. The two input frequencies occupy bytes 2
            ' to 9 and the two output frequencies bytes 10 to 17.
            temp(2) = Convert.ToByte(legacy_cf_in_khz(0) >> 24 And 255)
            temp(3) = Convert.ToByte(legacy_cf_in_khz(0) >> 16 And 255)
            temp(4) = Convert.ToByte(legacy_cf_in_khz(0) >> 8 And 255)
            temp(5) = Convert.ToByte(legacy_cf_in_khz(0) And 255)

            temp(6) = Convert.ToByte(legacy_cf_in_khz(1) >> 24 And 255)
            temp(7) = Convert.ToByte(legacy_cf_in_khz(1) >> 16 And 255)
            temp(8) = Convert.ToByte(legacy_cf_in_khz(1) >> 8 And 255)
            temp(9) = Convert.ToByte(legacy_cf_in_khz(1) And 255)

            temp(INDEX_ENABLE) = Convert.ToByte(legacy_cf_out_khz(0) >> 24 And 255)
            temp(INDEX_OVERLAP) = Convert.ToByte(legacy_cf_out_khz(0) >> 16 And 255)
            temp(12) = Convert.ToByte(legacy_cf_out_khz(0) >> 8 And 255)
            temp(13) = Convert.ToByte(legacy_cf_out_khz(0) And 255)

            temp(14) = Convert.ToByte(legacy_cf_out_khz(1) >> 24 And 255)
            temp(15) = Convert.ToByte(legacy_cf_out_khz(1) >> 16 And 255)
            temp(16) = Convert.ToByte(legacy_cf_out_khz(1) >> 8 And 255)
            temp(17) = Convert.ToByte(legacy_cf_out_khz(1) And 255)

            ' The two signed values become two's-complement bytes through ConvertiInByte, as the
            ' gains do in the other records.
            temp(18) = ConvertiInByte(Hex(pbo_delta_dB_bp2(0)))
            temp(19) = ConvertiInByte(Hex(pbo_delta_dB_bp2(1)))

            temp(20) = pin_legSCR_mask(0)
            temp(21) = pin_legSCR_mask(1)

            For i = 0 To temp.Length - 1
                arr(i) = temp(i)
            Next

            Return arr
        End Function

        Private Function ConvertiInByte(ByVal numero)
            Dim byte1, byte2, byteresult As Byte
            byte1 = Convert.ToByte(numero.ToString.PadLeft(2, "0")(0))
            byte2 = Convert.ToByte(numero.ToString.PadLeft(2, "0")(1))

            If byte1 < &H3A Then
                byte1 = byte1 - &H30
            Else
                If (byte1 < &H5B) Then
                    byte1 = byte1 - 55
                Else
                    byte1 = byte1 - &H57
                End If
            End If

            If byte2 < &H3A Then
                byte2 = byte2 - &H30
            Else
                If (byte2 < &H5B) Then
                    byte2 = byte2 - 55
                Else
                    byte2 = byte2 - &H57
                End If
            End If

            byteresult = byte1 * 16 + byte2

            Return byteresult

        End Function


    End Structure
    <Serializable()> _
    Partial Structure LEM_GLOBAL
        ''' <summary>
        ''' The global record groups one core block, one legacy block, the array of UB entries and a
        ''' trailing check byte.
        ''' </summary>
        Dim CORE As LEM_CORE               'CORE
        Dim LEGACY As LEM_LEGACY        'PARAMETRI LEGACY
        Dim CSS() As LEM_UB
        Dim checkByte As Byte                   '1 BUTE  CHECKSUM del file
        Sub New(ByVal _core As LEM_CORE, ByVal _legacy As LEM_LEGACY, ByVal _css() As LEM_UB, ByVal _checkbyte As Byte)
            CORE = _core
            LEGACY = _legacy
            CSS = _css
            checkByte = _checkbyte
        End Sub
        Function GetLenght() As UInt32
            ' The entry size is taken from CSS(0), so CSS must hold at least one element; the
            ' final 1 is for checkByte. With 8 entries the total is 32 + 22 + 8*19 + 1 = 207.
            Return CORE.GetLenght + LEGACY.GetLenght + (CSS.Length * CSS(0).GetLenght) + 1
        End Function


    End Structure

End Class
