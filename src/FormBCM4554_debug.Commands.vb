' A debug form that sends single command packets to a USB device and shows the raw reply. Every
' command follows one pattern. It fills the shared toWrite buffer with byte 0 = 0, byte 1 = &H40,
' byte 2 = command code, byte 3 = payload length and byte 4 = 0, then puts the payload from byte 5
' on. It sets AttendiRiposta_uC, calls Write2USB, and pumps UI events until that flag clears or
' DeviceConnesso drops. Only then does it read BufferIn and dump all of it with BytesUSB. The PWM
' example path packs a 16-bit table into bytes, then erases and writes a flash region.
Imports GUI_LOCALE.TestoLingua
Imports DORLANIX.Module_BCM4554

Partial Public Class FormBCM4554_debug
    Inherits System.Windows.Forms.Form


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTemp.Click

        '--------------------MISURE---------------------
        Try
            ' Command &HA carries no payload, so byte 3 is 0. The reply is read only after the
            ' wait loop ends. Any exception is swallowed silently.
            If DeviceConnesso = True Then
                toWrite(0) = &H0
                toWrite(1) = &H40
                toWrite(2) = &HA
                toWrite(3) = 0
                toWrite(4) = 0
                AttendiRiposta_uC = True
                Call Write2USB(FormBCM4554_Main.local_PID_USB)
                ' The loop exits either when AttendiRiposta_uC clears or when DeviceConnesso
                ' becomes false. In the second case BufferIn may still hold an older reply.
                While AttendiRiposta_uC = True AndAlso DeviceConnesso
                    Application.DoEvents()
                End While

                'Temperature
                TextBoxT.Text = BufferIn(3) + BufferIn(4)
                ' The shown figure is reply bytes 3 and 4 added together, not combined as a 16-bit
                ' value.
                TextBoxT.AppendText(" °C")
                Call BytesUSB()
            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Sub BytesUSB()
        TextBoxFoot.Text = ""
        ' Dumps all 64 reply bytes as "index:value" lines in decimal, replacing earlier text.
        For i As Byte = 0 To 63
            TextBoxFoot.AppendText(i & ":" & BufferIn(i) & vbCrLf)
        Next
    End Sub


    Private Sub Buttonsetpswserial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonsetpswserial.Click
        Try
            If DeviceConnesso = True Then
                Call SET_NSERIE(FormBCM4554_Main.local_PID_USB)
            Else
                MsgBox("ATTENZIONE. DEVICE NON CONNESSO", MsgBoxStyle.Exclamation, "")
            End If
        Catch ex As Exception
            MsgBox("ATTENZIONE. " & ex.Message, MsgBoxStyle.Exclamation, "")
        End Try
    End Sub
    Public Sub SET_NSERIE(ByVal PIDUSB As UInt32)

        ' CDbl throws on empty or non-numeric text. The exception reaches the caller's Catch,
        ' which shows its message. Accepted serials are 1 to 65535, so the UInt16 conversion below
        ' cannot overflow.
        If CDbl(TextBoxserial.Text) < 1 Or CDbl(TextBoxserial.Text) > 65535 Then
            MsgBox("ATTENZIONE. N di SERIE NON VALIDO", MsgBoxStyle.Exclamation, "")
            Exit Sub
        End If

        Dim t1 As UInt16 = Convert.ToUInt16(TextBoxserial.Text)
        ' The global password box is kept at 999 or less by TextBoxserial_TextChanged, so this
        ' conversion fits in UInt16.
        Dim t2 As UInt16 = Convert.ToUInt16(TextBoxpswglobal.Text)


        toWrite(0) = &H0
        toWrite(1) = &H40

        ' Command 8 with a 4-byte payload: the serial, then the password, each little-endian. For
        ' example, serial 1000 (&H03E8) becomes bytes &HE8, &H03.
        toWrite(2) = &H8
        toWrite(3) = &H4
        toWrite(4) = 0

        toWrite(5) = Convert.ToByte(t1 And &HFF)
        toWrite(6) = Convert.ToByte((t1 >> 8) And &HFF)

        toWrite(7) = Convert.ToByte(t2 And &HFF)
        toWrite(8) = Convert.ToByte((t2 >> 8) And &HFF)

        AttendiRiposta_uC = True
        Call Write2USB(PIDUSB)
        While AttendiRiposta_uC = True AndAlso DeviceConnesso
            Application.DoEvents()
        End While

        Call BytesUSB()
    End Sub
    Private Sub TextBoxserial_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxserial.TextChanged
        If TextBoxserial.Text <> "" Then
            ' Derives the global password from the serial as |round(sin(serial radians) × 1000)|,
            ' padded to three digits. Serial 1 gives sin 1 = 0.8415, so 841. Serial 0 gives "000".
            ' Serial 65535 and anything above it map to 555.
            If CDbl(TextBoxserial.Text) <> 65535 Then
                If CDbl(TextBoxserial.Text) > 65535 Then
                    ' Assigning the text raises TextChanged again. The nested call takes the 65535
                    ' branch and also sets 555.
                    TextBoxserial.Text = 65535
                    TextBoxpswglobal.Text = 555
                Else
                    TextBoxpswglobal.Text = Math.Abs(Math.Round((Math.Sin(Convert.ToUInt16(TextBoxserial.Text)) * 1000), 0)).ToString.PadLeft(3, "0")
                    ' The rounded value can reach 1000 when |sin| is 0.9995 or more, so it is
                    ' capped to 999.
                    If CDbl(TextBoxpswglobal.Text) > 999 Then TextBoxpswglobal.Text = 999
                End If
            Else
                TextBoxpswglobal.Text = 555
            End If

        End If
    End Sub
    Private Sub TextBoxserial_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxserial.KeyPress, TextBoxpswglobal.KeyPress
        ' Lets through only backspace (code 8) and the digits 0 to 9. Both serial and global
        ' password boxes share this filter.
        If Asc(e.KeyChar) <> 8 Then
            If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then e.Handled = True
        End If
    End Sub
    Private Sub ButtonSetUserPsw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSetUserPsw.Click
        Try
            If DeviceConnesso = True Then
                ' Values above 999 are rejected before anything is sent. Non-numeric text throws
                ' and is reported by the Catch.
                If CDbl(TextBoxpswuser.Text) > 999 Then
                    MsgBox("ATTENZIONE. PASSWORD UTENTE NON VALIDA", MsgBoxStyle.Exclamation, "")
                    Exit Sub
                End If
                Dim val2 As UInt16 = Convert.ToUInt16(TextBoxpswuser.Text)
                toWrite(0) = &H0
                toWrite(1) = &H40
                ' Command 9 with a 2-byte payload: the user password, little-endian.
                toWrite(2) = &H9
                toWrite(3) = &H2
                toWrite(4) = 0

                toWrite(5) = Convert.ToByte(val2 And &HFF)
                toWrite(6) = Convert.ToByte((val2 >> 8) And &HFF)
                AttendiRiposta_uC = True
                Call Write2USB(FormBCM4554_Main.local_PID_USB)
                While AttendiRiposta_uC = True AndAlso DeviceConnesso
                    Application.DoEvents()
                End While
                Call BytesUSB()
            Else
                MsgBox("ATTENZIONE. DEVICE NON CONNESSO", MsgBoxStyle.Exclamation, "")
            End If
        Catch ex As Exception
            MsgBox("ATTENZIONE. " & ex.Message, MsgBoxStyle.Exclamation, "")
        End Try

    End Sub

    Private Sub TextBoxpswuser_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Clamps the user password text to 999. Empty text makes CDbl throw.
        If CDbl(TextBoxpswuser.Text) > 999 Then TextBoxpswuser.Text = 999
    End Sub


    Private Sub ButtonReadCFG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonReadCFG.Click
        ' The configuration read runs before the connection check and outside the Try. Any failure
        ' in it is not caught here.
        FormBCM4554_Main.Read_CFG_From_BCM4554(FormBCM4554_Main.BCM_CONFIG.GetLenght, False)

        ' kk is declared outside the Try so the Catch can report how far the dump got.
        Dim kk As UInt16
        Try

            If DeviceConnesso = True Then
                TextBoxFoot.Text = ""

                For kk = 0 To FormBCM4554_Main.BCM_CONFIG.GetLenght() - 1
                    ' Each line shows the index, the decimal value and a two-digit hex form. Index
                    ' 10 holding 10 prints "10: 10 (0x0A)".
                    TextBoxFoot.AppendText(kk.ToString.PadLeft(2, "0") & ": " & FormBCM4554_Main.bBuffer_BCM4554(kk) & " (0x" & Hex(FormBCM4554_Main.bBuffer_BCM4554(kk)).ToString.PadLeft(2, "0") & ")" & vbCrLf)
                Next
            End If

        Catch ex As Exception

            MsgBox("ERRORE AL PASSO " & kk)
        End Try
    End Sub

    Private Sub ButtonCLEAR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCLEAR.Click
        TextBoxFoot.Text = ""

    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            If DeviceConnesso = True Then
                ' The send goes ahead only if the user password text is 999 or less.
                If CDbl(TextBoxpswuser.Text) > 999 Then
                    MsgBox("ATTENZIONE. PASSWORD UTENTE NON VALIDA", MsgBoxStyle.Exclamation, "")
                    Exit Sub
                End If
                Dim valpsw As UInt16 = Convert.ToUInt16(TextBoxpswuser.Text)
                toWrite(0) = &H0
                toWrite(1) = &H40
                ' Command &HC sends four single bytes taken from TextBoxX1 to TextBoxX4. Text
                ' above 255 makes Convert.ToByte throw, and the Catch reports it.
                toWrite(2) = &HC
                toWrite(3) = &H4
                toWrite(4) = 0

                toWrite(5) = Convert.ToByte(TextBoxX1.Text)
                toWrite(6) = Convert.ToByte(TextBoxX2.Text)
                toWrite(7) = Convert.ToByte(TextBoxX3.Text)
                toWrite(8) = Convert.ToByte(TextBoxX4.Text)
                AttendiRiposta_uC = True
                Call Write2USB(FormBCM4554_Main.local_PID_USB)
                While AttendiRiposta_uC = True AndAlso DeviceConnesso
                    Application.DoEvents()
                End While
                Call BytesUSB()
            Else
                MsgBox("ATTENZIONE. DEVICE NON CONNESSO", MsgBoxStyle.Exclamation, "")
            End If
        Catch ex As Exception
            MsgBox("ATTENZIONE. " & ex.Message, MsgBoxStyle.Exclamation, "")
        End Try
    End Sub

    Private Sub ButtonLevel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonLevel.Click
        Try
            If DeviceConnesso = True Then
                toWrite(0) = &H0
                toWrite(1) = &H40
                ' Command &HD with 3 bytes: one byte from TextBoxUB, then the sample count
                ' little-endian. For example, 1000 samples become &HE8, &H03.
                toWrite(2) = &HD
                toWrite(3) = &H3
                toWrite(4) = 0
                toWrite(5) = Convert.ToByte(TextBoxUB.Text)
                toWrite(6) = Convert.ToByte(Convert.ToUInt16(TextBoxNsamples.Text) And &HFF)
                toWrite(7) = Convert.ToByte((Convert.ToUInt16(TextBoxNsamples.Text) And &HFF00) >> 8)

                AttendiRiposta_uC = True
                Call Write2USB(FormBCM4554_Main.local_PID_USB)
                While AttendiRiposta_uC = True AndAlso DeviceConnesso
                    Application.DoEvents()
                End While

                Try
                    ' The displayed level is reply bytes 5 and 6 summed. Errors here are swallowed
                    ' by the inner Try.
                    TextBoxLevel.Text = BufferIn(5) + BufferIn(6)
                    TextBoxLevel.AppendText(" dBuV")

                    Call BytesUSB()
                Catch ex As Exception

                End Try
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ButtonADC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonADC.Click
        Try
            If DeviceConnesso = True Then

                toWrite(0) = &H0
                toWrite(1) = &H40
                ' Command &H15 with 2 bytes: the value from NumericUpDownADC and a byte from
                ' TextBoxMeas.
                toWrite(2) = &H15
                toWrite(3) = &H2
                toWrite(4) = 0
                toWrite(5) = Convert.ToByte(NumericUpDownADC.Value)
                toWrite(6) = Convert.ToByte(TextBoxMeas.Text)
                AttendiRiposta_uC = True
                Call Write2USB(FormBCM4554_Main.local_PID_USB)
                While AttendiRiposta_uC = True AndAlso DeviceConnesso
                    Application.DoEvents()
                End While


                'ALIM-----------------------IOUT----------------------------VOUT----------------------
                Dim mis As UInt16 = Convert.ToUInt16(BufferIn(3)) + Convert.ToUInt16(BufferIn(4)) * 256  'secondo byte occupa i bit più significativi
                ' The reply carries three 16-bit little-endian counts at bytes 3–4, 5–6 and 7–8.
                Dim mis12 As UInt16 = Convert.ToUInt16(BufferIn(5)) + Convert.ToUInt16(BufferIn(6)) * 256
                Dim mis24 As UInt16 = Convert.ToUInt16(BufferIn(7)) + Convert.ToUInt16(BufferIn(8)) * 256

                ' Each count is scaled by 0.00322265625 and rounded to 3 decimals. For example,
                ' 512 counts gives 1.65 V, shown with the raw count.
                TextBoxMisura.Text = Math.Round(mis * 0.0032226562500000, 3) & "V (" & mis & "div)"
                TextBoxMisura12.Text = Math.Round(mis12 * 0.0032226562500000, 3) & "V (" & mis12 & "div)"
                TextBoxMisura24.Text = Math.Round(mis24 * 0.0032226562500000, 3) & "V (" & mis24 & "div)"
                Call BytesUSB()
            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Sub ButtonPWM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPWM.Click
        Try
            ' A null ComboBoxPWM selection or non-numeric TextBoxPWM text throws here, and the
            ' Catch shows the message.
            SET_PWM(NumericUpDownPWM.Value, CType(TextBoxPWM.Text, UInt16), ComboBoxPWM.SelectedItem.ToString)
        Catch ex As Exception
            MsgBox("ATTENZIONE. " & ex.Message, MsgBoxStyle.Exclamation, "")
        End Try
    End Sub


    ''' <summary>
    ''' Sends nothing and shows no message when the device is not connected. Exceptions inside are
    ''' swallowed.
    ''' </summary>
    Public Sub SET_PWM(ByVal nPWM As Byte, ByVal value As UInt16, ByVal updateall As String)


        Try

            If DeviceConnesso = True Then

                toWrite(0) = &H0
                toWrite(1) = &H40
                ' Command &H16 with 4 bytes: the PWM number, the value little-endian, and an
                ' update flag.
                toWrite(2) = &H16
                toWrite(3) = &H4
                toWrite(4) = 0
                toWrite(5) = Convert.ToByte(nPWM)
                toWrite(6) = Convert.ToByte(&HFF And value)
                toWrite(7) = Convert.ToByte((&HFF00 And value) >> 8)

                ' The flag is 1 only for the exact, case-sensitive string "TRUE". Anything else
                ' sends 0.
                If updateall = "TRUE" Then toWrite(8) = 1 Else toWrite(8) = 0

                AttendiRiposta_uC = True
                Call Write2USB(FormBCM4554_Main.local_PID_USB)
                While AttendiRiposta_uC = True AndAlso DeviceConnesso
                    Application.DoEvents()
                End While
                Call BytesUSB()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ButtonExamplePWM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonExamplePWM.Click
        Try

            If DeviceConnesso = True Then


                ' Any selection other than "ESEMPIO1" sends buffer2_INT.
                If ComboBoxEsempio.SelectedItem = "ESEMPIO1" Then
                    SEND_PWM_VALUES(buffer1_INT)
                Else
                    SEND_PWM_VALUES(buffer2_INT)
                End If


            End If
        Catch ex As Exception

        End Try
    End Sub

    Public Sub SEND_PWM_VALUES(ByVal localbuffer As UInt16())
        ' The array holds Length×2+11 zero-filled bytes. Only the first 2×Length−1 bytes are
        ' filled, so the tail stays zero.
        ReDim buffer1(localbuffer.Length * 2 + 10)

        Dim ii As UInt16
        Try
            For ii = 0 To localbuffer.Length - 1
                ' Element 0 contributes only its low byte, at index 0. Each later element ii puts
                ' its low byte at 2ii−1 and its high byte at 2ii. For {5, &H0102, &H0304} this
                ' gives 5, 2, 1, 4, 3.
                If ii = 0 Then
                    buffer1(0) = Convert.ToByte(localbuffer(0) And &HFF)
                Else
                    buffer1(2 * ii - 1) = Convert.ToByte(localbuffer(ii) And &HFF)
                    buffer1(2 * ii + 1 - 1) = Convert.ToByte((localbuffer(ii) And &HFF00) >> 8)
                End If
            Next
        Catch ex As Exception
            MsgBox("ERRORE PASSO " & ii, MsgBoxStyle.Critical, "")
            ' On a packing error nothing is erased or written.
            Exit Sub
        End Try

        ' The region at &H7E000 is erased before the whole packed buffer is written there.
        Erase4KB_FLASH_BCM4554(&H7E000)
        Write_FLASH_BCM4554(&H7E000, buffer1, buffer1.Length, True)
    End Sub

    Public Sub Erase4KB_FLASH_BCM4554(ByVal startAddress As UInt32)
        Try
            If DeviceConnesso = True Then
                toWrite(0) = &H0
                toWrite(1) = &H40
                ' Command &HE with the start address as 4 little-endian bytes. For example,
                ' &H7E000 becomes &H00, &HE0, &H07, &H00.
                toWrite(2) = &HE
                toWrite(3) = &H4
                toWrite(4) = 0
                toWrite(5) = Convert.ToByte(startAddress And &HFF)
                toWrite(6) = Convert.ToByte((startAddress And &HFF00) >> 8)
                toWrite(7) = Convert.ToByte((startAddress And &HFF0000) >> 16)
                toWrite(8) = Convert.ToByte((startAddress And &HFF000000) >> 24)

                AttendiRiposta_uC = True
                Call Write2USB(FormBCM4554_Main.local_PID_USB)
                While AttendiRiposta_uC = True AndAlso DeviceConnesso
                    Application.DoEvents()
                End While
            Else
                MsgBox(T_DISCONNECTED, MsgBoxStyle.Exclamation, "")
            End If
        Catch ex As Exception
            MsgBox("ERROR in 'Erase4KB_FLASH_BCM4554'", MsgBoxStyle.Exclamation, "")
            ' On failure the progress form is closed along with the error message.
            FormProgressBar.Close()
        End Try
    End Sub

End Class
