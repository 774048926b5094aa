''' <summary>
''' Dialog that edits the start channel, stop channel and attenuation of
''' FormAT50SAW_Main.CELLAattiva. Load copies the cell's values into three track bars and their
''' labels. The Scroll handlers keep the labels and the start/stop relationship in step as the user
''' drags. ButtonOK_Click writes the positions back and sets ModificaOK before closing. Track-bar
''' position 20 means channel OFF and is stored as VOFF, while attenuation position -1 means OFF and
''' is stored as 31.
''' </summary>
Public Class FormAT50SAW_CHsel

    ''' <summary>
    ''' Moving Start resets the range to one channel by copying its position and label to Stop.
    ''' Under AUSTRALIA, positions 21 and 22 jump to 23, which shows E28 (515.5 + 2*7 = 529.5MHz).
    ''' Otherwise position 25 shows E25 (474 + 4*8 = 506MHz).
    ''' </summary>
    Private Sub TrackBarStart_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarStart.Scroll
        If TrackBarStart.Value = 20 Then
            TextBoxStart.Text = "OFF"
        Else
            If VERSIONE = "AUSTRALIA" Then
                If TrackBarStart.Value = 21 Or TrackBarStart.Value = 22 Then
                    TrackBarStart.Value = 23
                End If
                TextBoxStart.Text = "E" & (TrackBarStart.Value + 5) & " (" & 515.5 + ((TrackBarStart.Value - 21) * 7) & "MHz)"
            Else
                TextBoxStart.Text = "E" & TrackBarStart.Value & " (" & (474 + ((TrackBarStart.Value - 21) * 8)) & "MHz)"
            End If

        End If
        TrackBarStop.Value = TrackBarStart.Value
        TextBoxStop.Text = TextBoxStart.Text
    End Sub

    ''' <summary>
    ''' Keeps Stop between Start and Start+MaxBW, where MaxBW is 5, or 6 for the listed products.
    ''' With Start 30 and MaxBW 5, dragging Stop to 40 snaps it to 35, and dragging it below 30
    ''' snaps it to 30.
    ''' </summary>
    Private Sub TrackBarStop_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarStop.Scroll
        Dim MaxBW As UShort = 5
        If My.Settings.PRODOTTO = "AT50SAW5510" Or My.Settings.PRODOTTO = "AT50SAW556" Then
            MaxBW = 6
        ElseIf My.Settings.PRODOTTO = "ATN406SAWV01" Or My.Settings.PRODOTTO = "AT407SAWV01" Then
            MaxBW = 6
        ElseIf My.Settings.PRODOTTO = "CAP510SAWV01" Then
            MaxBW = 6
        End If

        ' When Start is OFF, Stop is pinned to OFF and its label is left as Start's handler wrote
        ' it.
        If TrackBarStart.Value = 20 Then
            TrackBarStop.Value = 20
            Exit Sub
        End If
        If TrackBarStop.Value < TrackBarStart.Value Then TrackBarStop.Value = TrackBarStart.Value
        If TrackBarStop.Value > (TrackBarStart.Value + MaxBW) Then
            TrackBarStop.Value = (TrackBarStart.Value + MaxBW)
        End If

        If TrackBarStop.Value = 20 Then
            TextBoxStop.Text = "OFF"
        Else
            If VERSIONE = "AUSTRALIA" Then
                TextBoxStop.Text = "E" & (TrackBarStop.Value + 5) & " (" & 515.5 + ((TrackBarStop.Value - 21) * 7) & "MHz)"
            Else
                TextBoxStop.Text = "E" & TrackBarStop.Value & " (" & (474 + ((TrackBarStop.Value - 21) * 8)) & "MHz)"
            End If

        End If
    End Sub

    ''' <summary>
    ''' Negative positions mean no attenuation, and other positions show as a negative dB value, so
    ''' 10 gives -10dB.
    ''' </summary>
    Private Sub TrackBarAtten_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarAtten.Scroll
        If TrackBarAtten.Value < 0 Then
            TextBoxAtten.Text = "OFF"
        Else
            TextBoxAtten.Text = "-" & TrackBarAtten.Value & "dB"
        End If
    End Sub

    ''' <summary>
    ''' Both buttons share this hover handler, and FlatStyle is set through the untyped sender by
    ''' late binding.
    ''' </summary>
    Private Sub ButtonOK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonOK.MouseEnter, _
        ButtonCANCEL.MouseEnter
        sender.FlatStyle = FlatStyle.Popup
        If sender Is ButtonOK Then
            TextBoxMSG.Text = TestoLingua.T_SET
        ElseIf sender Is ButtonCANCEL Then
            TextBoxMSG.Text = TestoLingua.T_BACK
        End If
    End Sub

    ''' <summary>
    ''' Restores the flat look and clears both hint boxes when the pointer leaves either button.
    ''' </summary>
    Private Sub ButtonOK_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonOK.MouseLeave, _
        ButtonCANCEL.MouseLeave
        TextBoxFOOT.Text = ""
        TextBoxMSG.Text = ""
        sender.FlatStyle = FlatStyle.Flat
    End Sub

    ''' <summary>
    ''' Only this path sets ModificaOK, because ButtonCANCEL_Click just closes the form.
    ''' </summary>
    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        ModificaOK = True
        ' When Start is OFF, both fields are stored as VOFF whatever the stop bar shows.
        If TrackBarStart.Value = 20 Then
            FormAT50SAW_Main.CELLAattiva.StartCH = VOFF
            FormAT50SAW_Main.CELLAattiva.StopCH = VOFF
        Else
            FormAT50SAW_Main.CELLAattiva.StartCH = TrackBarStart.Value
            FormAT50SAW_Main.CELLAattiva.StopCH = TrackBarStop.Value
        End If

        ' Position -1 maps back to the stored value 31, matching what Load reads.
        If TrackBarAtten.Value = -1 Then
            FormAT50SAW_Main.CELLAattiva.Atten = 31
        Else
            FormAT50SAW_Main.CELLAattiva.Atten = TrackBarAtten.Value
        End If
        Me.Close()
    End Sub


    Private Sub ButtonCANCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCANCEL.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Setting Value from code does not raise Scroll, so the labels are built here with the same
    ''' formulas.
    ''' </summary>
    Private Sub FormAT50SAW_CHsel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TrackBarStart.Maximum = VOFF - 2
        TrackBarStop.Maximum = VOFF - 2
        ButtonOK.Image = Immagini.IMG_OK
        ButtonCANCEL.Image = Immagini.IMG_RESET
        GroupBoxStart.Text = TestoLingua.T_START
        GroupBoxStop.Text = TestoLingua.T_STOP
        GroupBoxAtten.Text = TestoLingua.T_ATTEN

        Dim SCELTA As String
        ' For AT50SAW556 the label subtracts 4 from nCella, so cell 6 shows F2. Other products
        ' show F plus nCella when it is below 10, and F0 from 10 up.
        Select Case My.Settings.PRODOTTO
            Case "AT50SAW556"
                SCELTA = "F" & (FormAT50SAW_Main.CELLAattiva.nCella - 4)
            Case Else
                If (FormAT50SAW_Main.CELLAattiva.nCella < 10) Then
                    SCELTA = "F" & FormAT50SAW_Main.CELLAattiva.nCella
                Else
                    SCELTA = "F0"
                End If
        End Select

        TextBoxMSG.Text = ""
        TextBoxF.Text = SCELTA

        If FormAT50SAW_Main.CELLAattiva.StartCH = VOFF Then
            TrackBarStart.Value = 20
            TrackBarStop.Value = 20
            TextBoxStart.Text = "OFF"
            TextBoxStop.Text = "OFF"
        Else
            TrackBarStart.Value = FormAT50SAW_Main.CELLAattiva.StartCH
            TrackBarStop.Value = FormAT50SAW_Main.CELLAattiva.StopCH
            If VERSIONE = "AUSTRALIA" Then
                TextBoxStart.Text = "E" & TrackBarStart.Value + 5 & " (" & 515.5 + ((TrackBarStart.Value - 21) * 7) & "MHz)"
                TextBoxStop.Text = "E" & TrackBarStop.Value + 5 & " (" & 515.5 + ((TrackBarStop.Value - 21) * 7) & "MHz)"
            Else
                TextBoxStart.Text = "E" & TrackBarStart.Value & " (" & 474 + ((TrackBarStart.Value - 21) * 8) & "MHz)"
                TextBoxStop.Text = "E" & TrackBarStop.Value & " (" & 474 + ((TrackBarStop.Value - 21) * 8) & "MHz)"

            End If

        End If

        ' A stored 31 is OFF and maps to position -1, and any other value becomes the position
        ' directly.
        If FormAT50SAW_Main.CELLAattiva.Atten = 31 Then
            TrackBarAtten.Value = -1
            TextBoxAtten.Text = "OFF"
        Else
            TrackBarAtten.Value = FormAT50SAW_Main.CELLAattiva.Atten
            TextBoxAtten.Text = "-" & TrackBarAtten.Value & "dB"
        End If

    End Sub

End Class
