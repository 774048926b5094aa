''' <summary>
''' DTS200 firmware update over the serial link, on the model of FormAT40_UpdateUC: choose the .upg file
''' (its header must name the DTS200), then "fwupdate N" and N blocks of 64 bytes as hex text, each
''' acknowledged by the device. FormDTS200_Main's semaforoUPDATE makes every reply end the wait at once.
''' </summary>
Public Class FormDTS200_UpdateUC

    Private FWUPDATE() As String
    Private FWONLYBYTE As New List(Of Byte)

    Private Sub PulsanteClear_EventoPulsantePremuto(ByVal sender As System.Object) Handles PulsanteClear.EventoPulsantePremuto
        Me.Close()
    End Sub

    Private Sub FormDTS200_UpdateUC_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        PulsanteClear.SFONDO = Immagini.IMG_RESET
        Select Case VarGlobali.language
            Case "ITA"
                ButtonSelect.Text = "1.SELEZIONE FILE"
                ButtonON.Text = "2.AVVIA AGGIORNAMENTO"
            Case Else
                ButtonSelect.Text = "1.SELECT FILE"
                ButtonON.Text = "2.START UPDATE"
        End Select
    End Sub

    Private Sub ButtonSelect_Click(sender As System.Object, e As System.EventArgs) Handles ButtonSelect.Click
        Try
            With FormDTS200_Main.OpenFileDialog1
                .Filter = "Upgrade File (*.upg)|*.upg"
                If .ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
                FWUPDATE = IO.File.ReadAllText(.FileName).Split(":"c)
            End With
            ' Text before the first ':' is the header, which must name the product.
            If FWUPDATE(0).Contains("DTS200") Then
                FWONLYBYTE.Clear()
                ' Each record skips its first 8 characters and keeps the next 32 hex digits, 16 bytes.
                For zz = 1 To FWUPDATE.Length - 1
                    If FWUPDATE(zz).Length >= 40 Then
                        For xx = 8 To 38 Step 2
                            FWONLYBYTE.Add(Convert.ToByte(FWUPDATE(zz).Substring(xx, 2), 16))
                        Next
                    End If
                Next
                While FWONLYBYTE.Count Mod 64 <> 0
                    FWONLYBYTE.Add(&HFF)
                End While
                TextBoxPasso.Text = "0/" & FWONLYBYTE.Count \ 64
                ButtonON.Visible = True
            Else
                If VarGlobali.language = "ITA" Then
                    MsgBox("File non conforme", MsgBoxStyle.Exclamation, "ERRORE")
                Else
                    MsgBox("File not readable", MsgBoxStyle.Exclamation, "ERROR")
                End If
            End If
        Catch ex As Exception
            MsgBox("File not readable", MsgBoxStyle.Exclamation, "ERROR")
        End Try
    End Sub

    ' Sends one line and waits for the device's reply, or for Timer1 (8 s) to set the timeout.
    Private Function INVIA(ByVal riga As String) As Boolean
        VarGlobali.received = False
        VarGlobali.timeout = False
        Timer1.Start()
        FormDTS200_Main.SerialPortDTS.Write(riga & vbCr)
        Do Until VarGlobali.received Or VarGlobali.timeout
            Application.DoEvents()
        Loop
        Timer1.Stop()
        Return VarGlobali.received
    End Function

    Private Sub ButtonON_Click(sender As System.Object, e As System.EventArgs) Handles ButtonON.Click
        Dim blocchi As Integer = FWONLYBYTE.Count \ 64
        Try
            PulsanteClear.Enabled = False
            ButtonON.Enabled = False
            FormDTS200_Main.semaforoUPDATE = True
            If Not INVIA("fwupdate " & blocchi) Then Exit Sub
            ProgressBarUpdate.Maximum = blocchi
            ProgressBarUpdate.Value = 0
            For VarGlobali.lx = 0 To blocchi - 1
                Dim blocco = FWONLYBYTE.Skip(64 * VarGlobali.lx).Take(64).Select(Function(b) b.ToString("X2"))
                If Not INVIA(String.Concat(blocco)) Then Exit Sub
                ProgressBarUpdate.Value += 1
                TextBoxPasso.Text = ((VarGlobali.lx + 1) * 64) & " bytes(" & VarGlobali.lx + 1 & "/" & blocchi & ")"
            Next
            FormDTS200_Main.semaforoUPDATE = False
            Me.Close()
        Catch ex As Exception
            MsgBox("ERROR AT STEP " & VarGlobali.lx, MsgBoxStyle.Critical, "ERROR")
        Finally
            FormDTS200_Main.semaforoUPDATE = False
            ButtonON.Visible = False
            PulsanteClear.Enabled = True
        End Try
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        VarGlobali.timeout = True
        If VarGlobali.language = "ITA" Then
            MsgBox("NESSUNA RISPOSTA", MsgBoxStyle.Exclamation, "ERRORE")
        Else
            MsgBox("NO REPLY", MsgBoxStyle.Exclamation, "ERROR")
        End If
    End Sub

End Class
