''' <summary>
''' Walks the user through a firmware upgrade in three button steps: pick a file, wait for the
''' device to disconnect, then wait for it to reconnect and stream the image to it.
''' Button1Selez_Click reads the file, decrypts .upgb files, checks the header against the selected
''' product and decodes the hex records into FWONLYBYTE. Button3Poweron_Click sends a start command,
''' then sends FWONLYBYTE in 64-byte packets through toWrite and Write2USB, waiting on a shared
''' semaphore after each one. Timer1 acts as a reply watchdog whose tick aborts the transfer and
''' closes the form.
''' </summary>
Public Class FormUpdate

    Dim FWUPDATE() As String
    Dim FileHEX As String
    Dim FWONLYDATA As String
    ''' <summary>
    ''' The initial size is replaced by the ReDim in Button1Selez_Click once the file has been
    ''' decoded.
    ''' </summary>
    Dim FWONLYBYTE() As Byte = New Byte(100) {}
    ''' <summary>
    ''' Set by Timer1_Tick or the transfer's Catch; once true, the packet loop skips every remaining
    ''' packet.
    ''' </summary>
    Dim errore As Boolean

    Private Sub XButtonBACK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles XButtonBACK.MouseEnter
        sender.FlatStyle = FlatStyle.Popup
    End Sub

    Private Sub XButtonBACK_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles XButtonBACK.MouseLeave
        sender.flatstyle = FlatStyle.Flat
    End Sub
    Private Sub FormUpdate_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Button1Selez.Text = TestoLingua.T_SELECT
        Button2Poweroff.Text = TestoLingua.T_POWEROFF
        Button3Poweron.Text = TestoLingua.T_POWERON

        Button1Selez.Visible = True
        Button2Poweroff.Visible = False
        Button3Poweron.Visible = False
    End Sub

    Private Sub Button1Selez_Click(sender As System.Object, e As System.EventArgs) Handles Button1Selez.Click
        OpenFileDialog1.Filter = "Upgrade File (*.upg *.upgb)|*.upg;*.upgb|All Files(*.*)|*.*"
        OpenFileDialog1.FileName = "*.upgb"

        If (OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
            Dim reader As New System.IO.StreamReader(OpenFileDialog1.FileName)
            Dim A As UInt32, B As UInt32, C As UInt32, D As UInt32

            FileHEX = ""


            FileHEX = reader.ReadToEnd()
            reader.Close()
            reader = Nothing

            ' Only a file name containing "upgb" is decrypted; a .upg file is used as plain text.
            If System.IO.Path.GetFileName(OpenFileDialog1.FileName).Contains("upgb") Then
                Dim CR As String
                CR = Encryption.Decrypt_FromString2String(FileHEX, "ENCRYPTION_KEY_PLACEHOLDER")
                FileHEX = CR
            End If
            ' Element 0 is the header compared with the product's upgrade id; the data loop reads
            ' elements 2 through 4034 and does not use element 1.
            FWUPDATE = FileHEX.Split(":")
            FWUPDATE(0) = FWUPDATE(0).Replace(vbCrLf, "")

            If FWUPDATE(0) = dCSS.selectedPRODUCT.core.upgrade And My.Settings.PRODOTTO = dCSS.selectedPRODUCT.core.PRODOTTO Then


                Try
                    A = 4034
                    FWONLYDATA = ""
                    ' Each record contributes the 32 hex characters after its first 8, i.e. 16
                    ' bytes, so 4033 records give 64528 bytes; too few or too short records throw
                    ' and land in the Catch.
                    For D = 2 To A
                        FWONLYDATA = FWONLYDATA & FWUPDATE(D).Substring(8, 32)

                    Next

                    C = 0
                    ReDim FWONLYBYTE(FWONLYDATA.Length / 2)

                    ' Each pair of hex characters becomes one byte, e.g. "1F" at B = 6 gives 31 at
                    ' index 3.
                    For B = 0 To (FWONLYDATA.Length - 1) Step 2
                        FWONLYBYTE(C) = Convert.ToByte(FWONLYDATA.Substring(B, 2), 16)
                        C = C + 1
                    Next
                Catch ex As Exception
                    MsgBox("CONVERSION ERROR")
                    Exit Sub
                End Try

            Else
                MsgBox(TestoLingua.T_FILE, MsgBoxStyle.Information, "")
                If DEBUG Then
                    MsgBox("trovato:" & FWUPDATE(0) & vbCrLf & "voluto:" & dCSS.selectedPRODUCT.core.upgrade & vbCrLf & "trovato:" & My.Settings.PRODOTTO & vbCrLf & "voluto:" & dCSS.selectedPRODUCT.core.PRODOTTO)
                End If
                Exit Sub
            End If
            Button1Selez.Visible = False
            Button2Poweroff.Visible = True
        End If
    End Sub

    Private Sub Button2Poweroff_Click(sender As System.Object, e As System.EventArgs) Handles Button2Poweroff.Click
        Me.Enabled = False
        TextBoxPasso.Text = "0/0"
        ' Waits, with the UI still pumping messages, until the device reports disconnected; the
        ' form is disabled meanwhile so nothing else can be clicked.
        While DeviceConnesso
            Application.DoEvents()
        End While
        Me.Enabled = True
        Button2Poweroff.Visible = False
        Button3Poweron.Visible = True
    End Sub

    Private Sub Button3Poweron_Click(sender As System.Object, e As System.EventArgs) Handles Button3Poweron.Click
        Dim Value As UInt16
        Dim NumeroPacchetti As Int16
        XButtonBACK.Enabled = False
        Button3Poweron.Enabled = False
        ' Waits for the device to reconnect before sending anything.
        While DeviceConnesso = False
            Application.DoEvents()
        End While
        errore = False
        ' Start command of five header bytes; products whose name contains "PRG" get a different
        ' set.
        toWrite(0) = 0
        toWrite(1) = 85
        toWrite(2) = 80
        toWrite(3) = 68
        toWrite(4) = 84
        If My.Settings.PRODOTTO.Contains("PRG") Then
            toWrite(1) = 75
            toWrite(2) = 80
            toWrite(3) = 82
            toWrite(4) = 71

        End If
        Write2USB(dCSS.selectedPRODUCT.core.usb)
        Timer1.Start()
        ' Cleared and then awaited; Timer1_Tick sets it if no reply arrives in time.
        Semaforo_XUPDATE = False
        While Semaforo_XUPDATE = False
            Application.DoEvents()
        End While
        Timer1.Stop()
        NumeroPacchetti = dCSS.selectedPRODUCT.core.upgstep

        ProgressBarUpdate.Value = 0
        ' With upgstep = 10 the loop sends 11 packets and the maximum is 16.
        ProgressBarUpdate.Maximum = NumeroPacchetti + 6
        ' Kept true for the whole transfer and cleared before closing on both the normal and the
        ' error path.
        SemaforoDontExit = True

        Try
            ' Packet lx puts FWONLYBYTE(64*lx) to FWONLYBYTE(64*lx+63) into toWrite(1..64) with
            ' toWrite(0) = 0; lx = 2 sends bytes 128 to 191.
            For lx = 0 To NumeroPacchetti
                If errore = False Then
                    ' Set before each send; the wait below ends when it is cleared, which
                    ' Timer1_Tick does on timeout.
                    Semaforo_Passthrough = True
                    toWrite(0) = 0
                    For x = 1 To 64
                        Value = 64 * lx
                        toWrite(x) = FWONLYBYTE(Value + (x - 1))
                    Next
                    ProgressBarUpdate.Value += 1
                    TextBoxPasso.Text = ((lx + 1) * 64) & " bytes(" & lx + 1 & "/" & NumeroPacchetti + 1 & ")"
                    Write2USB(dCSS.selectedPRODUCT.core.usb)
                    Timer1.Start()
                    While Semaforo_Passthrough
                        Application.DoEvents()
                    End While
                    Timer1.Stop()
                End If
            Next
            Semaforo_Passthrough = False
            SemaforoDontExit = False
            Me.Close()
        Catch ex As Exception
            ' The message includes the packet index at which the exception happened.
            MsgBox(TestoLingua.T_ERROREP & lx, MsgBoxStyle.Critical, "")
            Timer1.Stop()
            errore = True
            Semaforo_Passthrough = False
            SemaforoDontExit = False
            Me.Close()
        End Try

        Me.Close()
    End Sub

    Private Sub XButtonBACK_Click(sender As System.Object, e As System.EventArgs) Handles XButtonBACK.Click
        Me.Close()
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Runs only when a wait outlasts the timer interval: it stops itself, releases both wait
        ' loops, sets errore so no further packets go out, and closes the form.
        Timer1.Stop()
        Semaforo_Passthrough = False
        Semaforo_XUPDATE = True
        MsgBox(TestoLingua.T_NORISPOSTA, MsgBoxStyle.Critical, "")
        errore = True
        Me.Close()
    End Sub
End Class
