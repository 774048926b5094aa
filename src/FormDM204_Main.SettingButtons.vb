' Routes many settings buttons of the main form through one click handler that reads the device,
' asks for a password when one is set, and then passes the clicked button to SelezionaComando. The
' read runs between starting and stopping TimerTimeout, and Semaforo_ErroreUSB decides whether the
' command may go ahead.
Imports System.IO.Ports
Imports LEM_Controls

Partial Public Class FormDM204_Main
    Inherits System.Windows.Forms.Form

    Private Sub ButtonSource1_Click_1(sender As Object, e As EventArgs) Handles ButtonTg.Click, ButtonFECout.Click, ButtonConst.Click, ButtonCarr.Click, ButtonNameN.Click, ButtonNID.Click, ButtonONID.Click, ButtonTSID.Click, ButtonPSW.Click, ButtonEncBR.Click, ButtonAudioBR1.Click, ButtonMode1.Click, ButtonFrameRate1.Click, ButtonAspect1.Click, ButtonResolution.Click, ButtonSource1.Click, ButtonLCN1.Click, ButtonPower.Click, ButtonCH.Click, ButtonName1.Click, ButtonBW.Click, ButtonName2.Click, ButtonLCN2.Click, ButtonAudioBR2.Click, ButtonMode2.Click, ButtonFrameRate2.Click, ButtonAspect2.Click, ButtonSource2.Click, ButtonName3.Click, ButtonLCN3.Click, ButtonAudioBR3.Click, ButtonMode3.Click, ButtonFrameRate3.Click, ButtonAspect3.Click, ButtonSource3.Click, ButtonName4.Click, ButtonLCN4.Click, ButtonAudioBR4.Click, ButtonMode4.Click, ButtonFrameRate4.Click, ButtonAspect4.Click, ButtonSource4.Click, ButtonSID4.Click, ButtonSID3.Click, ButtonSID2.Click, ButtonSID1.Click, ButtonCountry.Click, ButtonPDSD.Click
        If DeviceConnesso Then
            Dim semaforo As Boolean = False

            ' The form stays disabled for the whole read, prompt and command, and every path
            ' inside this branch re-enables it at the end.
            Enabled = False
            UseWaitCursor = True
            FormWait.Show()
            ' Cleared before reading, so only a failure during this LeggiDevice call blocks the
            ' command.
            Semaforo_ErroreUSB = False
            TimerTimeout.Start()
            LeggiDevice()
            TimerTimeout.Stop()
            If Semaforo_ErroreUSB = False Then
                If MODULATORE.Password <> Nothing Then
                    FormWait.Visible = False
                    FormDM200_Password.Show()
                    ' The password form is shown modeless, so pumping messages until it hides
                    ' keeps the UI painting while this handler waits.
                    Do While FormDM200_Password.Visible
                        Application.DoEvents()
                    Loop
                    FormWait.Visible = True
                    ' Either the device's Password or its gPassword is accepted.
                    If PasswordInseritaUtente = MODULATORE.Password Or PasswordInseritaUtente = MODULATORE.gPassword Then
                        SelezionaComando(sender)
                    Else
                        MsgBox(TestoLingua.T_WRONGPSW, MsgBoxStyle.Exclamation, "")
                    End If
                Else
                    SelezionaComando(sender)
                End If
            Else
                MsgBox(TestoLingua.T_NORISPOSTA, MsgBoxStyle.Exclamation, "")
            End If
            FormWait.Close()
            Enabled = True
            UseWaitCursor = False
        Else
            MsgBox(TestoLingua.T_DISCONNECTED, MsgBoxStyle.Exclamation, "")
        End If
    End Sub

End Class
