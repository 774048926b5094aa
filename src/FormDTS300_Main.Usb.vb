' Manages the HID connection to one supported USB device for the main form and exchanges 65-byte
' reports with it. Plug events check the vendor and product IDs and the configured product, then
' store those IDs. The unplug, read-notify and write paths reuse the stored IDs to find the
' handle, so a plug event must come first. Incoming reports build up in risposta until a '>'
' arrives. The send path copies toWrite into BufferOut, and failures show message boxes through
' Errore.
Imports System.Drawing
Imports System.Threading
Imports System.Net.Sockets
Imports System.IO.Ports
Imports System.Array
Imports System.Math

Imports DORLANIX.ModuleUSB
Imports DORLANIX.ModuleJason
Imports DORLANIX.MODULITcp
Imports Newtonsoft.Json.Linq
Imports System.Web.Script.Serialization
Imports Newtonsoft.Json
Imports Microsoft.Win32

Partial Public Class FormDTS300_Main
    Inherits System.Windows.Forms.Form


#Region "Shared Data"
    'filtraggio dispositivo

    'identificativi supportati

    'varie

    '-------Variabili supporto LINGUA
#End Region

#Region "USB"
    Sub OnPlugged(ByVal pHandle As Integer)
        Dim pVer As String
        Dim pPro As String

        ' Check USB device ID and kind of card.
        Try
            pVer = hidGetVendorID(pHandle)
            pPro = hidGetProductID(pHandle)

            ' Only this vendor and product are handled; any other device leaves the connection
            ' flags as they were.
            If pVer = VendorID_RENNEREX AndAlso pPro = ProductID_DTS300V01 Then
                ' Both flags are cleared before they are decided again, so matching hardware with
                ' a different PRODOTTO setting ends up disconnected.
                ConnectedDTS300V01 = False
                ConnectedDevice = False

                ' These stored IDs are what OnUnplugged, OnChanged and Write_to_USB use to look up
                ' the handle.
                VendorID_Actual = VendorID_RENNEREX
                ProductID_Actual = pPro

                Select Case ProductID_Actual
                    Case ProductID_DTS300V01  'CLp=1240, Cpr=64264
                        If My.Settings.PRODOTTO = "DTS300V01" Then
                            ConnectedDTS300V01 = True
                        End If
                End Select

                If ConnectedDTS300V01 Then
                    ConnectedDevice = True
                    EvidenziaLED()
                End If
            End If


        Catch ex As Exception
            MsgBox("OPERATION NOT SUPPORTED", MsgBoxStyle.Exclamation, "ERROR")
        End Try
    End Sub

    Sub EvidenziaLED()
        PictureBoxLED.Image = My.Resources.Resource1._1_Ledgreen
        TextBoxCONN.Text = TESTO_connected

    End Sub


    Sub OnUnplugged(ByVal pHandle As Integer)

        Try
            ' The non-short-circuit And still calls hidIsAvailable when nothing is connected.
            ' Cleanup runs only if this device was connected and is now gone, so unplugging any
            ' other HID device exits early.
            If ConnectedDTS300V01 And Not hidIsAvailable(VendorID_RENNEREX, ProductID_DTS300V01) Then
                ConnectedDTS300V01 = False
                SemaforoADV = False
                SemaforoBuffer = False

                ' The power, quality and efficiency readings are reset, and the three Invalidate
                ' calls repaint the gauges with these reset values.
                DTS300_Power = 186
                DTS300_Quality = 0
                efficienza_banda = 0
                PictureBoxBandOUT.Invalidate()
                PictureBoxCNIN.Invalidate()
                PictureBoxPowerIN.Invalidate()

                TextBoxOVFL.Text = ""
            Else
                Exit Sub
            End If

            'ferma la lettura
            Dim Handle As Integer
            ' The handle comes from the stored IDs, not from pHandle.
            Handle = hidGetHandle(VendorID_Actual, ProductID_Actual)
            hidSetReadNotify(Handle, False)

            'aggiornamento led
            ConnectedDevice = False
            DisEvidenziaLED()


        Catch ex As Exception
            MsgBox("OPERATION NOT SUPPORTED", MsgBoxStyle.Exclamation, "ERROR")
        End Try
    End Sub

    Sub DisEvidenziaLED()

        PictureBoxLED.Image = My.Resources.Resource1._1_ledgrey
        TextBoxCONN.Text = TESTO_unconnected

    End Sub

    Sub OnChanged()
        Try
            Dim Handle As Integer
            Handle = hidGetHandle(VendorID_Actual, ProductID_Actual)

            ' Turns read notification back on for the stored IDs so that OnRead receives reports.
            hidSetReadNotify(hidGetHandle(VendorID_Actual, ProductID_Actual), True)
        Catch ex As Exception
            MsgBox("OPERATION NOT SUPPORTED", MsgBoxStyle.Exclamation, "ERROR")
        End Try
    End Sub

    Sub OnRead(ByVal pHandle As Integer)
        Dim terminatore As Byte

        'carattere di terminazione comando
        terminatore = Convert.ToByte(62) 'carattere terminatore ">"
        Try
            'GESTIONE CHE LEGGE UN CARATTERE ALLA VOLTA E L'APPOSITO TERMINATORE
            If hidRead(pHandle, BufferIn(0)) And ConnectedDTS300V01 Then   'legge dati ricevuti

                'GESTIONE UPDATE
                ' Replies starting with "DTS3" or "OK" only raise the update flag and leave before
                ' the terminator loop, so they are never added to risposta or counted.
                If (BufferIn(1) = Asc("D") And BufferIn(2) = Asc("T") And BufferIn(3) = Asc("S") And BufferIn(4) = Asc("3")) Or (BufferIn(1) = Asc("O") And BufferIn(2) = Asc("K")) Then
                    Semaforo_UPDATE_AT40 = True
                    Exit Sub
                End If
                'se semaforo passthrou attivo non gestire la risposta (evita sovrascritture sulla risposta al messaggio e non perde il messaggio)
                If Semaforo_Passthrough Then
                    ' The passthrough flag discards exactly one report, then clears itself.
                    Semaforo_Passthrough = False
                    Exit Sub
                End If

                'DEBUG
                If DEBUG Then 'DEBUG ON
                    ' Echoes bytes 2 to 64 to the debug window, with an "x" for any byte that
                    ' fails to convert.
                    For n = 0 To 64
                        Try
                            If n > 1 Then 'LO 0 LO UTILIZZO COME SEMAFORO
                                FormRX.TextBoxRX.AppendText(Chr(BufferIn(n)))
                            End If
                        Catch ex As Exception
                            FormRX.TextBoxRX.AppendText("x")
                        End Try
                    Next
                End If

                'CICLO PER LEGGERE FINO AL CARATTERE TERMINATORE
                For n = 0 To 64
                    Try
                        If n > 1 Then 'LO 0 LO UTILIZZO COME SEMAFORO
                            risposta = risposta + Chr(BufferIn(n))
                        End If
                    Catch ex As Exception
                    End Try
                    If BufferIn(n) = terminatore Then
                        ' Clearing SemaforoADV marks a complete reply, and Label2 counts finished
                        ' replies through a string-to-number conversion.
                        SemaforoADV = False
                        rispostaSplit = risposta.Split(vbLf)
                        Label2.Text = Label2.Text + 1
                        Exit For
                    End If
                Next
            End If

        Catch ex As Exception
            MsgBox("OPERATION NOT SUPPORTED", MsgBoxStyle.Exclamation, "ERROR")
        End Try
    End Sub

    Sub Write_to_USB()
        Dim Handle As Integer
        Dim ritorno As Boolean
        Dim n As Byte

        Try
            Handle = hidGetHandle(VendorID_Actual, ProductID_Actual)
            n = 0

            ' Copies indices 0 through 64, which is 65 bytes; a Byte counter can reach 65 without
            ' overflowing.
            Do While (n <= 64)
                BufferOut(n) = toWrite(n)
                n = n + 1
            Loop

            Try
                ' A False return and an exception are both reported as Errore(2).
                ritorno = hidWriteEx(VendorID_Actual, ProductID_Actual, BufferOut(0))
                If Not ritorno Then Errore(2)
            Catch ex As Exception
                Errore(2)
            End Try

        Catch ex As Exception
            MsgBox("OPERATION NOT SUPPORTED", MsgBoxStyle.Exclamation, "ERROR")
        End Try
    End Sub

#End Region

#Region "SUBROUTINE"

    ''' <summary>
    ''' Shows the numeric code in an Italian, French or default English message, chosen by language.
    ''' </summary>
    Public Sub Errore(ByVal tipo As Byte)
        Select Case language
            Case "ITA"
                MsgBox("ERRORE (" & tipo & ")", MsgBoxStyle.Information)
            Case "FRA"
                MsgBox("ERREUR (" & tipo & ")", MsgBoxStyle.Information)
            Case Else
                MsgBox("ERROR(" & tipo & ")", MsgBoxStyle.Information)
        End Select
    End Sub

#End Region

#Region "Form"

#End Region

End Class
