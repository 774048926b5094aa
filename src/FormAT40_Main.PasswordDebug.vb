' Implements debug and service actions on the main form by talking to the connected device through
' the shared toWrite buffer. Each action puts a command code in byte 1, sends it with
' Write_to_USB, then busy-waits on a Semaforo flag that other code must change, and finally reads
' BufferIn. The password action runs in two stages: it sends command 82 and waits, and it opens
' the password dialog and writes a value only if PasswordInseritaUtente equals PasswordDevice or
' PasswordGlobale. When ConnectedDevice is false, every handler sends nothing.
Partial Friend Class FormAT40_Main
    Inherits System.Windows.Forms.Form

    Private Sub ButtonPSW_Click(sender As Object, e As EventArgs) Handles ButtonPSW.Click
        Dim Checksum, n As Byte

        Application.DoEvents()
        toWrite(0) = 0
        toWrite(1) = 82
        For n = 2 To 64
            toWrite(n) = 0
        Next
        ' XOR of bytes 0 to 64 while byte 64 is still zero, so here it is 0 Xor 82 = 82, and byte
        ' 64 becomes 82.
        Checksum = 0
        For n = 0 To 64
            Checksum = Checksum Xor toWrite(n)
        Next
        toWrite(64) = Checksum

        Try
            If ConnectedDevice Then
                PictureBoxBusy.Image = My.Resources.Resource1._1_ledorange
                SemaforoPASSWORD = True
                SemaforoChiediPSW = True
                SemaforoLEGGI = False
                Write_to_USB()
                ' DoEvents keeps window messages flowing, but the loop never changes the flag
                ' itself, so the handler stalls until other code clears SemaforoPASSWORD.
                While SemaforoPASSWORD
                    Application.DoEvents()
                End While
                ' Uses non-short-circuit And, so both comparisons run. On a mismatch the handler
                ' returns silently with SemaforoChiediPSW still True and no second send.
                If PasswordInseritaUtente <> PasswordDevice And PasswordInseritaUtente <> PasswordGlobale Then Exit Sub
                FormDM200_Password.TextBoxB.Visible = True
                FormDM200_Password.Show()
                ' Show is modeless, so the bytes below are built only after the dialog hides
                ' itself.
                While FormDM200_Password.Visible
                    Application.DoEvents()
                End While


                ' Example with 4660: normally byte 49 gets 18 and byte 50 gets 52. The two listed
                ' products get the pair swapped.
                If My.Settings.PRODOTTO = "ATV450SAW" Or My.Settings.PRODOTTO = "AT450SAW" Then
                    'Attenzione!!!!!!!!!!!!!! In questi nuovi prodotti (sn 139,140,141) la password si scrive all'inverso!!!
                    toWrite(50) = PasswordInseritaUtente >> 8
                    toWrite(49) = PasswordInseritaUtente And 255
                Else
                    toWrite(49) = PasswordInseritaUtente >> 8
                    toWrite(50) = PasswordInseritaUtente And 255
                End If

                ' Only bytes 0, 1, 49 and 50 are rewritten before the second send.
                toWrite(0) = 0
                toWrite(1) = 82
                SemaforoChiediPSW = False
                semaforoValdanex = True
                semaforoValdanexWrite = False

                SemaforoLEGGI = True
                SemaforoPASSWORD = True

                Write_to_USB()
                While SemaforoPASSWORD
                    Application.DoEvents()
                End While
                ' After the password write, Imposta_toWrite refills the buffer for another send.
                ' SemaforoChiediPSW is then restored to True.
                Imposta_toWrite()
                Write_to_USB()

                SemaforoChiediPSW = True
                Exit Sub
            Else
                ' Any unmatched language code falls back to English.
                Select Case language
                    Case "ITA"
                        MsgBox("DISPOSITIVO NON CONNESSO", vbInformation, "INFO")
                    Case "FRA"
                        MsgBox("APPAREIL NON CONNECTE", vbInformation, "INFO")
                    Case "SPA"
                        MsgBox("Dispositivo no conectado", vbInformation, "INFO")
                    Case "SUOMI"
                        MsgBox("EI YHDISTETTY", vbInformation, "INFO")
                    Case Else
                        MsgBox("DEVICE NOT CONNECTED", vbInformation, "INFO")
                End Select
            End If
        Catch ex As Exception
            ' Any exception inside the Try, including from the dialog, is reported through
            ' Errore(1).
            Errore(1)
        End Try
    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles ButtonMeas.Click

        If ConnectedDevice Then
            toWrite(0) = 0
            toWrite(1) = 108
            ' Channel offset: channel 21 sends 0 and channel 69 sends 48. A value that doesn't fit
            ' in 0 to 255 after subtracting raises OverflowException, which isn't caught here.
            toWrite(2) = NumericUpDown1.Value - 21
            For n = 3 To 64
                toWrite(n) = 0
            Next
            SemaforoLEGGI = False
            Write_to_USB()
            ' Opposite polarity from the password wait: this loop waits until SemaforoLEGGI
            ' becomes True.
            While Not SemaforoLEGGI
                Application.DoEvents()
            End While
            ' Each figure is a low-byte-first pair, so 66 and 1 give 66 + 1*256 = 322. The VHF1
            ' line labels the channel as the entered value minus 16.
            MsgBox("Soglia impostata da collaudo (default 322 div @ 115dBuV): " + CStr(BufferIn(26) + BufferIn(27) * 256) + " div @ " + CStr(BufferIn(28)) + "dBuV" + vbCrLf + vbCrLf + _
               "UHF1" + vbCrLf + _
               "Livello medio: " + CStr(BufferIn(10) + BufferIn(11) * 256) + " div" + vbCrLf + _
               "Misura ch" + CStr(NumericUpDown1.Value) + ": " + CStr(BufferIn(12) + BufferIn(13) * 256) + " div" + vbCrLf + vbCrLf + _
                "UHF2" + vbCrLf + _
               "Livello medio: " + CStr(BufferIn(14) + BufferIn(15) * 256) + " div" + vbCrLf + _
               "Misura ch" + CStr(NumericUpDown1.Value) + ": " + CStr(BufferIn(16) + BufferIn(17) * 256) + " div" + vbCrLf + vbCrLf + _
                "UHF3" + vbCrLf + _
               "Livello medio: " + CStr(BufferIn(18) + BufferIn(19) * 256) + " div" + vbCrLf + _
               "Misura ch" + CStr(NumericUpDown1.Value) + ": " + CStr(BufferIn(20) + BufferIn(21) * 256) + " div" + vbCrLf + vbCrLf + _
                "VHF1" + vbCrLf + _
               "Livello medio: " + CStr(BufferIn(22) + BufferIn(23) * 256) + " div" + vbCrLf + _
               "Misura ch" + CStr(NumericUpDown1.Value - 16) + ": " + CStr(BufferIn(24) + BufferIn(25) * 256) + " div")

        End If
    End Sub

    Private Sub ButtonADC_Click(sender As Object, e As EventArgs) Handles ButtonADC.Click
        If ConnectedDevice Then
            toWrite(0) = 0
            toWrite(1) = 106
            For n = 2 To 64
                toWrite(n) = 0
            Next
            SemaforoLEGGI = False
            Write_to_USB()
            While Not SemaforoLEGGI
                Application.DoEvents()
            End While
            ' Shows the 16-bit value from bytes 11 (low) and 12 (high).
            TextBoxADC.Text = CStr(BufferIn(11) + BufferIn(12) * 256)
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles ButtonLVLREF.Click
        If ConnectedDevice Then
            If MsgBox("Serve per aggiornare le AT40SAW, AT406SAW con hw 3.0 e fw 3.6 (cioè con LMV225 ma 'zoppo') a versione fw 3.7 con livello autolev regolabile e autotuning." + vbCrLf + "Proseguire?", MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then
                Dim lvlRef As Short
                If Not Short.TryParse(TextBoxLVLREF.Text, lvlRef) OrElse lvlRef < 0 Then
                    MsgBox("Valore non valido", vbInformation, "INFO")
                    Exit Sub
                End If
                toWrite(0) = 0
                toWrite(1) = 109
                For n = 2 To 64
                    toWrite(n) = 0
                Next
                ' The NumericUpDown value is converted implicitly to Byte, so it must lie in 0 to
                ' 255.
                toWrite(11) = NumericUpDownLVLREF.Value
                ' The text must parse as a non-negative Int16, otherwise nothing is sent.
                ' 322 is sent as 66 in byte 12 and 1 in byte 13.
                toWrite(12) = Convert.ToByte(lvlRef And 255)
                toWrite(13) = Convert.ToByte(lvlRef >> 8)

                ' Waits for the same flag as the ADC handler, but reads no reply afterwards.
                SemaforoLEGGI = False
                Write_to_USB()
                While Not SemaforoLEGGI
                    Application.DoEvents()
                End While
            End If

        End If

    End Sub
End Class
