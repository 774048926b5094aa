' Steps through a test sequence and reads a raw overcurrent count from the device, showing it in
' volts. The navigation handlers share passo_salvato as the current step, bounded by the length of
' testo_collaudo_split1. They pass it to COLLAUDA, or to FINE_COLLAUDO once past the end.
Imports System.Math

Imports System.IO.IsolatedStorage
Imports System.Convert
Imports System.Net.Mail

Partial Public Class FormIFIF_PWMs
    Inherits System.Windows.Forms.Form

    Private Sub ButtonAvanti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAvanti.Click

        ' Advancing past the last index ends the test: with five entries, steps 0 to 4 go to
        ' COLLAUDA, and the press that makes the index 5 calls FINE_COLLAUDO.
        passo_salvato += 1

        If passo_salvato < testo_collaudo_split1.Length Then
            COLLAUDA(passo_salvato)
        Else
            FINE_COLLAUDO()
        End If

    End Sub
    Private Sub ButtonRitrasmetti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRitrasmetti.Click
        COLLAUDA(passo_salvato)
    End Sub


    Private Sub TrackBarColl_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarColl.Scroll
        ' Shows the slider position over the last valid index, for example "3/4" with five
        ' entries.
        TextBoxStep.Text = TrackBarColl.Value & "/" & CStr(testo_collaudo_split1.Length - 1)
    End Sub
    Private Sub TrackBarColl_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackBarColl.MouseUp
        COLLAUDA(CType(TrackBarColl.Value, UInt16))
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked Then
            NumericUpDownUB.Enabled = False
        Else
            NumericUpDownUB.Enabled = True
        End If
    End Sub

    Private Sub TextBox35_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxOvercurrent.TextChanged
        Try

            ' Scales the raw count by 3.22265625/1000 and rounds to two places, so 1000 gives
            ' "3.22 V". Non-numeric or empty text makes CDbl throw, and the Catch resets the box
            ' to 0, which fires this handler again and shows "0 V".
            TextBoxOver.Text = Math.Round(CDbl(TextBoxOvercurrent.Text) * (3.22265625 / 1000), 2) & " V"
        Catch ex As Exception
            TextBoxOvercurrent.Text = 0
        End Try
    End Sub
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        TextBoxIP_FIELD.Text = My.Settings.IP_FIELD
        TextBoxNtent.Text = My.Settings.nTENT
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        My.Settings.IP_FIELD = TextBoxIP_FIELD.Text
        My.Settings.nTENT = TextBoxNtent.Text
        My.Settings.Save()
    End Sub


    Private Sub TimerComando_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerComando.Tick
        dCSS.Attesa = False
    End Sub


    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click

        If VarGlobali.DeviceConnesso Then

            VarGlobali.toWrite(0) = 0
            VarGlobali.toWrite(1) = 160 'read OC
            VarGlobali.toWrite(2) = Convert.ToByte(CType(15, Byte))
            VarGlobali.toWrite(3) = 0
            VarGlobali.toWrite(4) = 0
            VarGlobali.toWrite(5) = 7

            FormIFIF_Main.TimerTimeout.Start()
            Write2USB(CUInt(65536 - 1248))

            VarGlobali.AttendiRiposta_uC = True
            ' This method never clears the flag, so the loop ends only when other code does, while
            ' DoEvents keeps the form responsive.
            While VarGlobali.AttendiRiposta_uC
                Application.DoEvents()
            End While
            FormIFIF_Main.TimerTimeout.Stop()

            ' Combines two reply bytes, high byte first: 3 and 232 give 3*256+232 = 1000.
            TextBoxOvercurrent.Text = BufferIn(11) * 256 + BufferIn(12)
            TextBoxOver.Text = Math.Round(CDbl(TextBoxOvercurrent.Text) * (3.22265625 / 1000), 2) & " V"

        Else
            MsgBox(TestoLingua.T_DISCONNECTED, MsgBoxStyle.Information, "")
        End If


    End Sub

End Class
