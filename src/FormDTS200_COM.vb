' Lets the user pick a serial port for the DTS link and checks that a device answers on it.
' Loading lists the machine's port names, or the single entry NOCOM when there are none. OK
' reconfigures and opens the serial port owned by FormDTS200_Main, then calls TESTA_COM. TESTA_COM
' sends a version query and waits on shared VarGlobali flags and the main form's timeout timer,
' recording whether the device replied and part of its reply.
Imports Newtonsoft.Json
Imports LEM_Controls
Public Class FormDTS200_COM

    Dim nCOM As Byte
    Dim kk As Byte


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub FormCOM_DTS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Select Case VarGlobali.language
            Case "ITA"
                TextBoxHeader.Text = "SELEZIONE COM"
            Case Else
                TextBoxHeader.Text = "COM SELECTION"
        End Select


        nCOM = My.Computer.Ports.SerialPortNames.Count

        ComboBoxCOM.Items.Clear()
        ' With no ports, NOCOM becomes the only item, so SelectedIndex 0 below always has an item
        ' to select.
        If nCOM <> 0 Then
            For kk = 0 To nCOM - 1
                ComboBoxCOM.Items.Add(My.Computer.Ports.SerialPortNames(kk))
            Next
        Else
            ComboBoxCOM.Items.Add("NOCOM")
        End If
        ComboBoxCOM.SelectedIndex = 0
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click

        ' The shared port is closed before its settings change, even when the choice below turns
        ' out to be invalid.
        If FormDTS200_Main.SerialPortDTS.IsOpen Then FormDTS200_Main.SerialPortDTS.Close()

        ' Choosing NOCOM or nothing leaves this form open and the port closed.
        If (ComboBoxCOM.SelectedItem <> "NOCOM") And (ComboBoxCOM.SelectedItem <> "") Then

            With FormDTS200_Main.SerialPortDTS
                .PortName = ComboBoxCOM.SelectedItem
                .BaudRate = 9600
                .Parity = IO.Ports.Parity.None
                .DataBits = 8
                .StopBits = IO.Ports.StopBits.One
                .Encoding = System.Text.Encoding.Default
                .ReadTimeout = 8000
                .WriteTimeout = 1000
            End With

            Try
                FormDTS200_Main.SerialPortDTS.Open()
                TESTA_COM()
            Catch ex As Exception
                Select Case VarGlobali.language
                    Case "ITA"
                        MsgBox("PORTA " & FormDTS200_Main.SerialPortDTS.PortName & " SCOLLEGATA", vbExclamation + vbOKOnly, "ERRORE")
                    Case Else
                        MsgBox(FormDTS200_Main.SerialPortDTS.PortName & " NOT CONNECTED", vbExclamation + vbOKOnly, "ERROR")
                End Select
            End Try

            Me.Close()

        End If
    End Sub


    Sub TESTA_COM()

        Try

            ' Resetting the flags and reply keeps values from an earlier test from ending the wait
            ' early.
            VarGlobali.DTSconnected = False
            VarGlobali.received = False
            VarGlobali.timeout = False
            VarGlobali.risposta = ""
            FormDTS200_Main.TimerTimeout.Interval = 800
            FormDTS200_Main.TimerTimeout.Start()
            FormDTS200_Main.SerialPortDTS.Write("swver" & vbCr)

            ' Only code that runs during DoEvents can set received or timeout and end this loop.
            Do Until VarGlobali.received Or VarGlobali.timeout
                Application.DoEvents()
            Loop

            ' The 800 ms interval applies only to this probe; the timer is left at 30000 ms
            ' afterwards.
            FormDTS200_Main.TimerTimeout.Interval = 30000

            If VarGlobali.timeout Then
                Select Case VarGlobali.language
                    Case "ITA"
                        MsgBox("NESSUNA RISPOSTA." & vbNewLine & "PROVARE A CAMBIARE COM.", vbOKOnly + vbCritical, "ERRORE")
                    Case Else
                        MsgBox("NO REPLY." & vbNewLine & "TRY TO CHANGE COM.", vbOKOnly + vbCritical, "ERROR")
                End Select
                Exit Sub

            End If

            VarGlobali.DTSconnected = True

            ' Takes four characters that stop three short of the end: for a 20-character reply,
            ' Substring(13, 4) returns characters 13 to 16. A reply shorter than 7 characters
            ' throws, the empty Catch swallows it, and DTSconnected stays True while SwBolla is
            ' left unchanged.
            VarGlobali.SwBolla = VarGlobali.risposta.Substring(VarGlobali.risposta.Length - 7, 4)

        Catch ex As Exception


        End Try


    End Sub
End Class
