Imports Microsoft.VisualBasic
Imports Newtonsoft
Imports Newtonsoft.Json
Imports Newtonsoft.Json.JsonConvert

Partial Friend Class FormAT40_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles one HID input report that is already in BufferIn. Byte 1 picks the reply type: "R"
    ''' carries the configuration, serial number, password and versions, and "W" only acknowledges a
    ''' write. Most paths end by setting SemaforoPASSWORD to False and SemaforoLEGGI to True at the
    ''' bottom, but the early Exit Sub paths skip that reset.
    ''' </summary>
    Public Sub OnRead(ByVal pHandle As Integer)
        Dim i As Byte
        Dim tmp As Double
        Dim stringa As String
        Dim ver_hw As Byte
        Dim ver_fw As Byte
        Dim FLAG_49_50 As Boolean
        Dim c As UShort

        Try

            'Get data from the device
            If hidRead(pHandle, BufferIn(0)) Then


                'verifica se è stato ricevuto un update
                If (BufferIn(1) = Asc("A") And BufferIn(2) = Asc("T") And BufferIn(3) = Asc("4") And BufferIn(4) = Asc("0")) Or (BufferIn(1) = Asc("O") And BufferIn(2) = Asc("K")) Then
                    ' A reply that starts with "AT40" or "OK" belongs to the update exchange. It
                    ' only raises the flag, and Exit Sub leaves before the flag reset at the end
                    ' of the method.
                    Semaforo_UPDATE_AT40 = True
                    Exit Sub
                End If

                ' While passthrough is set, exactly one report is consumed and ignored, and the
                ' flag is cleared so the next report is parsed normally.
                If Semaforo_Passthrough = True Then
                    Semaforo_Passthrough = False
                    Exit Sub
                End If

                ' These defaults are the buffer offsets of the hardware and firmware version
                ' bytes. FLAG_49_50 chooses how the serial number and password are decoded below.
                ver_hw = 55
                ver_fw = 56
                FLAG_49_50 = True

                ' FT410SAWV01 and AF35510SAWV01 use the shifted layout only when byte 63 reports
                ' 1. The other three products listed always use it.
                If My.Settings.PRODOTTO = "AT450SAW" Or My.Settings.PRODOTTO = "ATV450SAW" Or My.Settings.PRODOTTO = "AP406SAWV01" Or (My.Settings.PRODOTTO = "FT410SAWV01" And BufferIn(63) = 1) Or (My.Settings.PRODOTTO = "AF35510SAWV01" And BufferIn(63) = 1) Then
                    ver_hw = 56
                    ver_fw = 57
                    FLAG_49_50 = False '55,56,58,62 e non 48
                    VERSIONE_AT406SAW = 1
                Else
                    VERSIONE_AT406SAW = 0
                End If


                If BufferIn(1) = Asc("R") Then
                    modifica_in_corso = True
                    If My.Settings.PRODOTTO.Contains("SAW") = True Then
                        If SemaforoChiediPSW = True Then
                            'PSW 
                            If FLAG_49_50 = False Then
                                ' The serial number is little-endian in bytes 58 and 59, so 57 and
                                ' 4 give 1081. The password is also low byte first, in bytes 49
                                ' and 50.
                                TextBoxNserie.Text = BufferIn(58) + BufferIn(59) * 256
                                PasswordDevice = BufferIn(49) + BufferIn(50) * 256  'nuova password
                            Else
                                ' The serial number is built as text from the decimal values of
                                ' bytes 62 down to 57. For example, 1, 2, 3, 4, 5 and 6 give
                                ' "123456". The password here is high byte first.
                                TextBoxNserie.Text = BufferIn(62) & BufferIn(61) & BufferIn(60) & BufferIn(59) & BufferIn(58) & BufferIn(57)
                                PasswordDevice = BufferIn(49) * 256 + BufferIn(50)  'nuova password
                            End If

                            ' A serial number of 65535 or more is shown as 65535, and the global
                            ' password falls back to 555.
                            If Not CDbl(TextBoxNserie.Text) < 65535 Then
                                TextBoxNserie.Text = "65535"
                                PasswordGlobale = 555        'errore lettura: impostiamo password di default
                                Select Case language
                                    Case "ITA" : TextBoxFOOT.Text = "ERRORE LETTURA NUMERO DI SERIE"
                                    Case "FRA" : TextBoxFOOT.Text = "ERREUR DE LECTURE"
                                    Case "SPA" : TextBoxFOOT.Text = "Error al leer"
                                    Case Else : TextBoxFOOT.Text = "SERIAL NUMBER READING ERROR"
                                End Select
                            Else
                                ' The global password that is kept is |round(sin(serial) * 1000)|.
                                ' A result of 0, or one above 999, is replaced by 555.
                                tmp = Convert.ToDouble(TextBoxNserie.Text)
                                PasswordGlobale = Math.Cos(tmp)
                                PasswordGlobale = PasswordGlobale * 1000
                                PasswordGlobale = Math.Round(PasswordGlobale, 0)
                                PasswordGlobale = Math.Abs(Math.Round(Math.Sin(tmp) * 1000, 0))
                                If PasswordGlobale > 999 Or PasswordGlobale < 1 Then
                                    PasswordGlobale = 555
                                End If
                            End If
                            TextBoxPSW.Text = "Globale: " & PasswordGlobale & " - Utente: " & PasswordDevice

                            ' A device password of 0 means no password is set, so the prompt is
                            ' skipped.
                            If PasswordDevice > 0 Then

                                FormDM200_Password.Show()

                                ' The password form is non-modal. It is polled with DoEvents until
                                ' the user hides it.
                                Do While FormDM200_Password.Visible = True
                                    Application.DoEvents()
                                Loop

                                ' Either the device password or the global one is accepted. On a
                                ' mismatch the read is abandoned before any configuration field is
                                ' copied.
                                If Not PasswordInseritaUtente = PasswordDevice And Not PasswordInseritaUtente = PasswordGlobale Then
                                    PictureBoxBusy.Image = My.Resources.Resource1._1_ledgrey
                                    SemaforoPASSWORD = False
                                    SemaforoLEGGI = True
                                    SemaforoPSWok = False

                                    Select Case VarGlobali.language
                                        Case "ITA"
                                            stringa = "PASSWORD ERRATA"
                                        Case "FRA" : stringa = "MOT DE PASSE NON VALIDE"
                                        Case "SPA" : stringa = "Contraseña Invalida"
                                        Case "SUOMI" : stringa = "Salasana ei kelpaa" & Chr(34)
                                        Case Else : stringa = "WRONG PASSWORD"
                                    End Select

                                    MsgBox(stringa, MsgBoxStyle.Exclamation, "")
                                    SemaforoAutolev = False
                                    Exit Sub
                                End If
                            End If
                        End If
                    End If

                    ' Configuration fields are copied only during a plain read and not during a
                    ' Valdanex write. ScriviGrafica then pushes them to the controls.
                    If Not semaforoValdanexWrite Then
                        If SemaforoLEGGI Then

                            'parte 1…7
                            CONFIGU.TA1 = BufferIn(2)
                            CONFIGU.TA2 = BufferIn(3)
                            CONFIGU.TA3 = BufferIn(4)
                            CONFIGU.TA4 = BufferIn(5)
                            ' For these three products the TAB1 and TAB3 bytes arrive in swapped
                            ' order.
                            If My.Settings.PRODOTTO = "AF40510V01" Or My.Settings.PRODOTTO = "FT310V01" Or My.Settings.PRODOTTO = "FT410V01" Then
                                'inverto TAB13
                                CONFIGU.TAB1 = BufferIn(7)
                                CONFIGU.TAB3 = BufferIn(6)
                            Else
                                CONFIGU.TAB1 = BufferIn(6)
                                CONFIGU.TAB3 = BufferIn(7)
                            End If

                            CONFIGU.CFG = BufferIn(8)
                            CONFIGU.SUPPLY24 = BufferIn(9)

                            CONFIGU.ATTU1 = BufferIn(10)
                            CONFIGU.ATTU2 = BufferIn(11)
                            CONFIGU.ATTU3 = BufferIn(12)
                            CONFIGU.ATTU4 = BufferIn(13)

                            CONFIGU.ATTB1 = BufferIn(14)
                            CONFIGU.ATTB3 = BufferIn(15)

                            CONFIGU.ATTINTERST = BufferIn(16)
                            CONFIGU.ATTSAT = BufferIn(17)

                            ' Three ten-byte arrays follow each other: start channels in bytes 18
                            ' to 27, stop channels in 28 to 37 and attenuations in 38 to 47.
                            For i = 0 To 9

                                CELLE(i).StartCH = BufferIn(18 + i)
                                CELLE(i).StopCH = BufferIn(28 + i)
                                'gestione dei valori inseriti in eprom in configurazione impostata nel programma uP 
                                'soluzione legata alla configurazione del prodotto AF35510SAW
                                If My.Settings.PRODOTTO.Contains("AF35510") And BufferIn(38 + i) = 21 And Not My.Settings.PRODOTTO.Contains("SAW") = True Then
                                    CELLE(i).Atten = 31
                                Else
                                    CELLE(i).Atten = BufferIn(38 + i)
                                End If

                            Next

                            ' Bytes 49 and 50 hold the password, so the remaining fields continue
                            ' at 51 after autoleveling at 48.
                            CONFIGU.SUPPSAT = BufferIn(51)
                            CONFIGU.CFGSAT = BufferIn(52)
                            CONFIGU.AUTOLEVELING = BufferIn(48)
                            ScriviGrafica()

                        End If
                    End If

                    AutoSelectionSupport = False
                    Try
                        ' The version byte is padded to two digits and split into major and minor.
                        ' For example, 12 gives "v1.2" and 5 gives "v0.5".
                        TextBoxHW.Text = "v" & BufferIn(ver_hw).ToString.PadLeft(2, "0"c).Substring(0, 1) & "." & BufferIn(ver_hw).ToString.PadLeft(2, "0"c).Substring(1, 1)
                        TextBoxFW.Text = "v" & BufferIn(ver_fw).ToString.PadLeft(2, "0"c).Substring(0, 1) & "." & BufferIn(ver_fw).ToString.PadLeft(2, "0"c).Substring(1, 1)

                        Try

                            ' The level is big-endian in bytes 62 and 61. Values above 32767 make
                            ' Convert.ToInt16 throw, and the empty Catch leaves TextBoxAL
                            ' unchanged.
                            c = Convert.ToInt16(BufferIn(62) * 256 + BufferIn(61))
                            ' The millivolt figure is c times the constant, rounded. For example,
                            ' c = 1000 shows "1000 (3223mV)".
                            TextBoxAL.Text = CDbl(c) & " (" & Math.Round(3.2226562499999996 * c, 0) & "mV) @ " & BufferIn(60) & "dBuV"

                        Catch ex As Exception

                        End Try

                        ' Items are late-bound Objects. Only the first entry whose product matches
                        ' the setting is used. It decides autoselection support and the autolevel
                        ' panel from minimum firmware values.
                        For Each item As Object In ListaProdotti
                            If item.prodotto = My.Settings.PRODOTTO Then
                                If item.AutoSelectSupport And BufferIn(ver_fw) >= item.fw_min_4_autoselect Then
                                    AutoSelectionSupport = True
                                Else
                                    AutoSelectionSupport = False
                                End If
                                If item.autolevsupport And BufferIn(ver_fw) >= item.fw_min_4_levset Then
                                    PanelAutoLev.Enabled = True
                                    PanelAutoLev.Visible = True
                                Else
                                    PanelAutoLev.Enabled = False
                                    PanelAutoLev.Visible = False
                                    NumericUpDownAUTOLEV.Value = item.lev_default
                                End If
                                Exit For
                            End If
                        Next
                    Catch ex As Exception
                        TextBoxHW.Text = "?"
                        TextBoxFW.Text = "?"
                    End Try

                    If ConnectedAP406 Then
                        'se connessa AP406SAW, controlla il firmware in fw_AT40
                        SemaforoAP606SAW_da_aggiornare = False
                        ' A firmware byte of 36 or less marks the AP406 as needing an update.
                        If BufferIn(ver_fw) <= 36 Then
                            SemaforoAP606SAW_da_aggiornare = True
                        End If
                    End If

                    If ConnectedAF35510LV01 And VERSIONE = "VALDANEX" Then
                        'se connessa AF35510SAWv01, controlla il firmware in fw_AT40
                        If TextBoxFW.Text.Contains("1.2") Or TextBoxFW.Text.Contains("1.1") Then

                            Select Case VarGlobali.language
                                Case "ITA"
                                    stringa = "E' necessario aggiornare il dispositivo alla release firmware 1.3 o successiva. Procedere?"
                                Case "FRA"
                                    stringa = "Il faut actualiser le firmware (version 'uP1.3' ou supérieure). Continuer?"
                                Case Else : stringa = "The device is not updated (firmware release uP1.3 or more). Do you want to update it?"
                            End Select
                            If MsgBox(stringa, MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then
                                semaforoValdanexUpdate = True
                            End If

                        Else
                            semaforoValdanexUpdate = False
                        End If
                        semaforoValdanex = False
                    End If

                    Try

                        ' An overlap check failure is reported but does not stop the read from
                        ' completing.
                        ControllaOverlap()

                    Catch ex As Exception
                        MsgBox("OVERLAP TEST ERROR")
                    End Try

                    modifica_in_corso = False
                ElseIf BufferIn(1) = Asc("W") Then
                    'estrae solo messaggi di risposta a write routine

                End If


                ' Any report that was read, including a "W" acknowledgement, resets the busy LED
                ' and the autolevel flag.
                PictureBoxBusy.Image = My.Resources.Resource1._1_ledgrey
                SemaforoAutolev = False
            End If

        Catch ex As Exception

            ' Any exception above ends in this one generic message. The flags below are still
            ' reset afterwards.
            MsgBox("OPERATION NOT SUPPORTED", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ERROR")

        End Try

        SemaforoPASSWORD = False
        SemaforoLEGGI = True
    End Sub


    ''' <summary>
    ''' Copies the 65 bytes of toWrite into BufferOut and sends them. Both arrays need indexes 0 to
    ''' 64.
    ''' </summary>
    Sub Write_to_USB()
        Try
            Dim handle As Integer

            Dim ret As Boolean
            Dim i As Byte
            handle = hidGetHandle(VendorID_Actual, ProductID_Actual)
            For i = 0 To 64
                BufferOut(i) = toWrite(i)
            Next

            Try
                ' The send addresses the device by the current vendor and product IDs. A False
                ' result and a thrown exception both report error code 2.
                ret = hidWriteEx(VendorID_Actual, ProductID_Actual, BufferOut(0))
                If Not ret Then Errore(2)
            Catch Exception As Exception
                Errore(2)
            End Try

        Catch ex As Exception

            MsgBox("OPERATION NOT SUPPORTED", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ERROR")

        End Try

    End Sub
    ''' <summary>
    ''' Shows a generic error with the numeric code in the current language. Languages other than
    ''' Italian and French fall back to English.
    ''' </summary>
    Public Sub Errore(ByVal tipo As Byte)
        Select Case VarGlobali.language
            Case "ITA" : MsgBox("ERRORE" & " (" & tipo & ")", MsgBoxStyle.Information)
            Case "FRA" : MsgBox("ERREUR" & " (" & tipo & ")", MsgBoxStyle.Information)
            Case Else : MsgBox("ERROR" & "(" & tipo & ")", MsgBoxStyle.Information)
        End Select
    End Sub


End Class
