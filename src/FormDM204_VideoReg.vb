''' <summary>
''' Lets the user adjust the seven video settings of one encoder channel, chosen by
''' EncoderRegolazioni, and writes each change to the connected device. On load, with a device
''' connected, it reads the device and asks for the password if one is set. It then fills the track
''' bars from the channel's seven bytes in BufferIn and disables the controls that the channel's
''' input source does not use. Scroll events only refresh the shown values, centred so that a raw
''' 128 shows as 0. Releasing the mouse on a track bar sends one four-character command holding the
''' channel, a setting code, the value and its position. The OFFSET field is shared by Load and the
''' release handlers, and each of them recomputes it before use.
''' </summary>
Public Class FormDM204_VideoReg

    Private Sub FormDM204_VideoReg_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ButtonOK.Image = IMG_OK

        Me.Text = "CHANNEL " & EncoderRegolazioni

        TextBoxN.Text = "VIDEO " & EncoderRegolazioni

        ' Headings come from the T_ text globals and are set before the device check, so they
        ' appear even with no device connected; in that case the track bars keep their designer
        ' values.
        TextBoxBrightH.Text = T_BRIGHT 'BRIGHTNESS GAIN
        TextBoxHueH.Text = T_HUE 'HUE PHASE
        TextBoxCbOFFH.Text = T_CBOFF 'CB OFFSET
        TextBoxCrOFFH.Text = T_CROFF 'CR OFFSET
        TextBoxCbSATH.Text = T_CBSAT 'CB SATURATION
        TextBoxCrSATH.Text = T_CRSAT 'CR SATURATION
        TextBoxContrastH.Text = T_CONTRAST ' "Gain on CVBS"

        If DeviceConnesso Then

            ' The form stays hidden while the device is read and any password is asked, and it is
            ' shown again only once both succeed.
            Me.Visible = False

            Dim NonRisponde As Boolean = False

            ' Cleared before the read so that an error left over from an earlier exchange is not
            ' taken as a failure of this one.
            Semaforo_ErroreUSB = False

            '*** LEGGI EEPROM  ***********************************
            FormDM204_Main.TimerTimeout.Start()
            ' The timeout timer runs only for the duration of this read call.
            FormDM204_Main.LeggiDevice()
            FormDM204_Main.TimerTimeout.Stop()

            If Semaforo_ErroreUSB = False Then
                If MODULATORE.Password <> 0 Then
                    FormDM200_Password.Show()
                    ' The password form is shown modeless, so this loop keeps pumping messages and
                    ' waits until that form hides itself before PasswordInseritaUtente is checked.
                    While FormDM200_Password.Visible
                        System.Windows.Forms.Application.DoEvents()
                    End While

                    ' Either the device password or gPassword is accepted; anything else closes
                    ' this form.
                    If PasswordInseritaUtente <> MODULATORE.Password And PasswordInseritaUtente <> MODULATORE.gPassword Then
                        MsgBox(T_WRONGPSW, MsgBoxStyle.Exclamation, "")
                        Me.Close()
                        Exit Sub
                    End If
                End If
            Else ' If Semaforo_ErroreUSB = False Then
                ' A USB error during the read closes the form without filling any control.
                MsgBox(T_NORISPOSTA, MsgBoxStyle.Exclamation, "")
                Me.Close()
                Exit Sub
            End If

            Me.Visible = True


            ' BufferIn is read right after this call, which is made in mode B with a placeholder
            ' payload.
            Call FormDM204_Main.InviaNotPassthrough("dummy", "B")

            Try
                ' Each channel owns seven consecutive bytes of BufferIn starting at index 2, in
                ' this order: contrast, Cb saturation, Cr saturation, Cb offset, Cr offset,
                ' brightness, hue. Channel 1 uses indexes 2 to 8, and channel 2 uses 9 to 15.
                OFFSET = 7 * (EncoderRegolazioni - 1)

                TrackBarContrast.Value = BufferIn(2 + OFFSET)
                TrackBarCbSat.Value = BufferIn(2 + OFFSET + 1)
                TrackBarCrSat.Value = BufferIn(2 + OFFSET + 2)
                TrackBarCbOFF.Value = BufferIn(2 + OFFSET + 3)
                TrackBarCrOFF.Value = BufferIn(2 + OFFSET + 4)

                ' Brightness and hue are stored as signed bytes; this maps them onto a 0 to 255
                ' scale centred on 128, so byte 10 becomes 138 (shown as +10) and byte 250 becomes
                ' 122 (shown as -6).
                If BufferIn(2 + OFFSET + 5) < 128 Then
                    TrackBarBright.Value = (128 + BufferIn(2 + OFFSET + 5))
                Else
                    TrackBarBright.Value = (127 - (255 - BufferIn(2 + OFFSET + 5)))
                End If

                If BufferIn(2 + OFFSET + 6) < 128 Then
                    TrackBarHue.Value = (128 + BufferIn(2 + OFFSET + 6))
                Else
                    TrackBarHue.Value = (127 - (255 - BufferIn(2 + OFFSET + 6)))
                End If

                ' Every value is shown relative to 128, the same centring that the scroll handlers
                ' use.
                TextBoxContrastV.Text = TrackBarContrast.Value - 128
                TextBoxCbSATV.Text = TrackBarCbSat.Value - 128
                TextBoxCrSATV.Text = TrackBarCrSat.Value - 128
                TextBoxCbOFFV.Text = TrackBarCbOFF.Value - 128
                TextBoxCrOFFV.Text = TrackBarCrOFF.Value - 128
                TextBoxBrightV.Text = TrackBarBright.Value - 128
                TextBoxHueV.Text = TrackBarHue.Value - 128

                ' The channel's input source decides which settings apply: 0 disables all seven, 2
                ' disables hue only, 3 keeps only contrast and brightness, and any other value
                ' leaves all of them enabled.
                If ENCODER(EncoderRegolazioni - 1).Source = 0 Then
                    TrackBarContrast.Enabled = False 'OFF
                    TextBoxContrastH.Enabled = False
                    TextBoxContrastH.BackColor = Color.White
                    TextBoxContrastL.Visible = False
                    TextBoxContrastV.Visible = False
                    TrackBarCbSat.Enabled = False 'OFF
                    TextBoxCbSATH.Enabled = False
                    TextBoxCbSATH.BackColor = Color.White
                    TextBoxCbSATL.Visible = False
                    TextBoxCbSATV.Visible = False
                    TrackBarCrSat.Enabled = False 'OFF
                    TextBoxCrSATH.Enabled = False
                    TextBoxCrSATH.BackColor = Color.White

                    TextBoxCrSATL.Visible = False
                    TextBoxCrSATV.Visible = False
                    TrackBarCbOFF.Enabled = False 'OFF
                    TextBoxCbOFFH.Enabled = False
                    TextBoxCbOFFH.BackColor = Color.White
                    TextBoxCbOFFL.Visible = False
                    TextBoxCbOFFV.Visible = False
                    TrackBarCrOFF.Enabled = False 'OFF
                    TextBoxCrOFFH.Enabled = False
                    TextBoxCrOFFH.BackColor = Color.White
                    TextBoxCrOFFL.Visible = False
                    TextBoxCrOFFV.Visible = False
                    TrackBarHue.Enabled = False 'OFF
                    TextBoxHueH.Enabled = False
                    TextBoxHueH.BackColor = Color.White
                    TextBoxHueL.Visible = False
                    TextBoxHueV.Visible = False
                    TrackBarBright.Enabled = False 'OFF
                    TextBoxBrightH.Enabled = False
                    TextBoxBrightH.BackColor = Color.White
                    TextBoxBrightL.Visible = False
                    TextBoxBrightV.Visible = False
                    TextBoxN.AppendText(" - OFF")
                    '**********************************************************
                ElseIf ENCODER(EncoderRegolazioni - 1).Source = 2 Then
                    'sorgente ingresso=YPbPr
                    TrackBarHue.Enabled = False
                    TextBoxHueH.Enabled = False
                    TextBoxHueH.BackColor = Color.White
                    TextBoxHueL.Visible = False
                    TextBoxHueV.Visible = False
                    TextBoxN.AppendText(" - YPbPr")
                    '**********************************************************
                ElseIf ENCODER(EncoderRegolazioni - 1).Source = 3 Then
                    'sorgente ingresso=scartRGB
                    TrackBarCbSat.Enabled = False
                    TextBoxCbSATH.Enabled = False
                    TextBoxCbSATH.BackColor = Color.White
                    TextBoxCbSATL.Visible = False
                    TextBoxCbSATV.Visible = False
                    TrackBarCrSat.Enabled = False
                    TextBoxCrSATH.Enabled = False
                    TextBoxCrSATH.BackColor = Color.White

                    TextBoxCrSATL.Visible = False
                    TextBoxCrSATV.Visible = False
                    TrackBarCbOFF.Enabled = False
                    TextBoxCbOFFH.Enabled = False
                    TextBoxCbOFFH.BackColor = Color.White
                    TextBoxCbOFFL.Visible = False
                    TextBoxCbOFFV.Visible = False
                    TrackBarCrOFF.Enabled = False
                    TextBoxCrOFFH.Enabled = False
                    TextBoxCrOFFH.BackColor = Color.White
                    TextBoxCrOFFL.Visible = False
                    TextBoxCrOFFV.Visible = False
                    TrackBarHue.Enabled = False
                    TextBoxHueH.Enabled = False
                    TextBoxHueH.BackColor = Color.White
                    TextBoxHueL.Visible = False
                    TextBoxHueV.Visible = False
                    TextBoxN.AppendText(" - scartRGB")
                    '**********************************************************
                Else
                    TextBoxN.AppendText(" - CVBS")
                End If

            Catch ex As Exception
                ' Any exception here, such as a byte outside a track bar's range, stops the
                ' filling midway and leaves the remaining values and the source-specific disabling
                ' undone.
                MsgBox("ERROR")
            End Try
        End If

    End Sub

    ''' <summary>
    ''' The scroll handlers only refresh the shown number; the device is written only by the MouseUp
    ''' handlers.
    ''' </summary>
    Private Sub TrackBarContrast_Scroll(sender As Object, e As EventArgs) Handles TrackBarContrast.Scroll
        TextBoxContrastV.Text = (TrackBarContrast.Value - 128)
    End Sub

    Private Sub TrackBarCbSat_Scroll(sender As Object, e As EventArgs) Handles TrackBarCbSat.Scroll
        TextBoxCbSATV.Text = (sender.Value - 128)
    End Sub

    Private Sub TrackBar1_Scroll(sender As Object, e As EventArgs) Handles TrackBarCrSat.Scroll
        TextBoxCrSATV.Text = (sender.Value - 128)
    End Sub

    Private Sub TrackBarCbOFF_Scroll(sender As Object, e As EventArgs) Handles TrackBarCbOFF.Scroll
        TextBoxCbOFFV.Text = (sender.Value - 128)
    End Sub

    Private Sub TrackBarCrOFF_Scroll(sender As Object, e As EventArgs) Handles TrackBarCrOFF.Scroll
        TextBoxCrOFFV.Text = (sender.Value - 128)
    End Sub

    Private Sub TrackBarBright_Scroll(sender As Object, e As EventArgs) Handles TrackBarBright.Scroll
        TextBoxBrightV.Text = (sender.Value - 128)
    End Sub

    Private Sub TrackBarHue_Scroll(sender As Object, e As EventArgs) Handles TrackBarHue.Scroll
        TextBoxHueV.Text = (sender.Value - 128)
    End Sub

    ''' <summary>
    ''' Shared by Load and both MouseUp handlers; each of them sets it fully before use, so its
    ''' value between events carries no meaning.
    ''' </summary>
    Dim OFFSET As Byte

    ''' <summary>
    ''' Handles the five settings stored as plain bytes, whose track bar value is sent unchanged.
    ''' </summary>
    Private Sub TrackBarContrast_MouseUp(sender As Object, e As MouseEventArgs) Handles TrackBarContrast.MouseUp, TrackBarCbSat.MouseUp, TrackBarCrSat.MouseUp, TrackBarCbOFF.MouseUp, TrackBarCrOFF.MouseUp
        Dim CODE As Byte = 0

        If sender Is TrackBarContrast Then
            CODE = &H8 '1000
            OFFSET = 0
        ElseIf sender Is TrackBarCbSat Then
            CODE = &HE3 '1110 0011
            OFFSET = 1
        ElseIf sender Is TrackBarCrSat Then
            CODE = &HE4 '1110 0100
            OFFSET = 2
        ElseIf sender Is TrackBarCbOFF Then
            CODE = &HE1 '1110 0001
            OFFSET = 3
        ElseIf sender Is TrackBarCrOFF Then
            CODE = &HE2 '1110 0010
            OFFSET = 4
        End If

        '*******************************************
        OFFSET = OFFSET + 1 + 7 * (EncoderRegolazioni - 1)

        If DeviceConnesso Then
            ' The command is four characters (channel number, setting code, value, position), sent
            ' in mode A and only while a device is connected.
            FormDM204_Main.InviaNotPassthrough(Chr(EncoderRegolazioni) & Chr(CODE) & ChrW(sender.Value) & ChrW(OFFSET), "A")
        End If

    End Sub

    ''' <summary>
    ''' Brightness and hue need their 0 to 255 track bar value turned back into the signed byte the
    ''' device stores.
    ''' </summary>
    Private Sub TrackBarBright_MouseUp(sender As Object, e As MouseEventArgs) Handles TrackBarHue.MouseUp, TrackBarBright.MouseUp
        Dim CODE As Byte = 0
        Dim VALORE As Byte = 0 'seno + coseno

        If sender Is TrackBarBright Then
            CODE = &HA '0000 1010
            OFFSET = 5
        ElseIf sender Is TrackBarHue Then
            CODE = &HB ' 0000 1011
            OFFSET = 6
        End If

        'nel micro BRIGHTNESS & HUE (seno + coseno) sono su un Byte
        'per la GUI viene creato un unico range con -128<valore<+127

        If sender.value > 127 Then
            ' This is the inverse of Load's mapping: a track bar value of 138 becomes byte 10.
            VALORE = sender.value - 128
        Else
            ' A track bar value of 122 becomes 255 - (127 - 122) = 250, the signed byte for -6.
            VALORE = 255 - (127 - sender.value)
        End If

        ' Same position formula as the other handler: hue on channel 1 gives 6 + 1 + 0 = 7.
        OFFSET = OFFSET + 1 + 7 * (EncoderRegolazioni - 1)

        If DeviceConnesso Then
            FormDM204_Main.InviaNotPassthrough(Chr(EncoderRegolazioni) & Chr(CODE) & ChrW(VALORE) & ChrW(OFFSET), "A")
        End If

    End Sub

    Private Sub XButtonBACK_MouseEnter(sender As Object, e As EventArgs) Handles ButtonOK.MouseEnter
        ' The OK button looks raised while hovered and flat otherwise.
        sender.FlatStyle = FlatStyle.Popup
    End Sub

    Private Sub XButtonBACK_MouseLeave(sender As Object, e As EventArgs) Handles ButtonOK.MouseLeave
        sender.flatstyle = FlatStyle.Flat
    End Sub

    Private Sub XButtonBACK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click
        ' Closing sends nothing further; each change was already sent when its track bar was
        ' released.
        Me.Close()
    End Sub
End Class
