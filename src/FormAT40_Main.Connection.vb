' Tracks which single supported USB HID device is attached and shows that state in the form's
' connection indicator. OnPlugged filters plug events by vendor and product ID and clears every
' per-product flag. It then sets the one flag whose product ID matches and whose saved product
' setting agrees, and lights the LED through EvidenziaLED. OnUnplugged walks the same flags and,
' when the flagged device is no longer available, clears it, stops read notifications and greys
' the indicator. OnChanged turns read notifications on for the device stored in VendorID_Actual
' and ProductID_Actual, so it relies on OnPlugged having stored those IDs first.
Imports System.Security.Cryptography
Imports System.Math
Imports Microsoft.Win32

Partial Friend Class FormAT40_Main
    Inherits System.Windows.Forms.Form

    ' --------------------------------------
    Const VendorID_RENNEREX As UInteger = &H4D8 '1240


    ' --------------------------------------

    Public Sub OnPlugged(ByVal pHandle As Integer)
        ' Any exception in the detection below is swallowed after a generic warning box, and any
        ' flags already changed by then stay as they are.
        Try

            ' save vid, pid
            Dim vid As String
            Dim pid As String

            ' Both IDs are read from the handle passed in by the plug notification before any form
            ' state is touched.
            vid = hidGetVendorID(pHandle)
            pid = hidGetProductID(pHandle)


            ' Devices from any other vendor are ignored entirely: no flag, stored ID or UI text
            ' changes.
            If vid = VendorID_RENNEREX Then

                ' These three product IDs return before the already-connected check, so they never
                ' become the active device and never reset the flags of one that is already
                ' connected.
                If (pid = 51) Or (pid = 64275) Or (pid = 64276) Then
                    '3 e 64275 riferiti ad AT450  64276 riferito ad AT40 relè scollegato ma nn presenza sensore.
                    ' vuol dire che stiamo in uno dei due stati

                    Exit Sub

                Else
                    ' con un dispositivo gia' connesso, un altro dispositivo non cambia lo stato
                    If ConnectedDevice Then
                        ' Only one device is tracked at a time, so a second plug event leaves the
                        ' first device's flags and stored IDs untouched.
                        Exit Sub
                    End If
                    ' azzero tutte le variabili che verificano la connessione
                    ConnectedDevice = False
                    ' Every per-product flag is cleared here, so after the Select below at most
                    ' one of them is True; OnUnplugged clears just one flag per call and depends
                    ' on that.
                    ConnectedAF40510V01 = False
                    ConnectedAF40510V02 = False
                    ConnectedAF40610V01 = False
                    ConnectedFT410V01 = False
                    ConnectedFT310V01 = False
                    ConnectedFT310V02 = False
                    ConnectedFT207V01 = False
                    ConnectedAF40410V01 = False
                    ConnectedAF40406V01 = False
                    ConnectedFT210V01 = False
                    ConnectedFT206V01 = False
                    ConnectedAF35510LV01 = False
                    ConnectedAS35510SAWV01 = False
                    ConnectedAF35510SAWV01 = False
                    ConnectedFT410SAWV01 = False
                    ConnectedAP406 = False
                    ConnectedATV40SAW = False
                    ConnectedAT450SAW = False
                    ConnectedATV450SAW = False


                    ' --------------------------------------

                    VendorID_Actual = VendorID_RENNEREX
                    ' The IDs are stored before the product setting is checked, so they describe
                    ' this device even when no flag ends up set. OnUnplugged and OnChanged look up
                    ' the device handle from them.
                    ProductID_Actual = pid

                    ' Each case sets its flag only when My.Settings.PRODOTTO names the same
                    ' product. A device that does not match the configured product is therefore
                    ' recognised but not treated as connected.
                    Select Case ProductID_Actual
                        Case ProductID_AF40610V01
                            If My.Settings.PRODOTTO = "AF40610V01" Then
                                ConnectedAF40610V01 = True
                            End If

                        Case ProductID_AF40510V01
                            ' A saved V02 setting of this family is rewritten to V01 when the V01
                            ' product ID arrives, so the check below passes. For example, a V02
                            ' setting plus the V01 device ends with the V01 flag set. A V01
                            ' setting with the V02 device is not rewritten.
                            If My.Settings.PRODOTTO = "AF40510V02" Then
                                My.Settings.PRODOTTO = "AF40510V01"
                            End If

                            If My.Settings.PRODOTTO = "AF40510V01" Then
                                ' AzzeraMaschera runs before the flag is set and is called only in
                                ' this case and the matching FT310 V01 case.
                                AzzeraMaschera()
                                ConnectedAF40510V01 = True
                            End If

                        Case ProductID_AF40510V02
                            If My.Settings.PRODOTTO = "AF40510V02" Then
                                ConnectedAF40510V02 = True
                            End If

                        Case ProductID_FT410V01
                            If My.Settings.PRODOTTO = "FT410V01" Then
                                ConnectedFT410V01 = True
                            End If

                        Case ProductID_FT310V01
                            ' Same rewrite as the earlier family: the V02 setting becomes V01 when
                            ' the V01 device appears, then the usual check follows.
                            If My.Settings.PRODOTTO = "FT310V02" Then
                                My.Settings.PRODOTTO = "FT310V01"
                            End If
                            If My.Settings.PRODOTTO = "FT310V01" Then
                                AzzeraMaschera()
                                ConnectedFT310V01 = True
                            End If

                        Case ProductID_FT310V02
                            If My.Settings.PRODOTTO = "FT310V02" Then
                                ConnectedFT310V02 = True
                            End If

                        Case ProductID_FT207V01
                            If My.Settings.PRODOTTO = "FT207V01" Then
                                ConnectedFT207V01 = True
                            End If

                        Case ProductID_AF40410V01
                            If My.Settings.PRODOTTO = "AF40410V01" Then
                                ConnectedAF40410V01 = True
                            End If

                        Case ProductID_AF40406V01
                            If My.Settings.PRODOTTO = "AF40406V01" Then
                                ConnectedAF40406V01 = True
                            End If

                        Case ProductID_FT210V01
                            If My.Settings.PRODOTTO = "FT210V01" Then
                                ConnectedFT210V01 = True
                            End If

                        Case ProductID_FT206V01 ' ProductID = 64301
                            If My.Settings.PRODOTTO = "FT206V01" Then
                                ConnectedFT206V01 = True
                            End If
                        Case ProductID_AF35510LV01 ' ProductID = 64311
                            If My.Settings.PRODOTTO = "AF35510LV01" Then
                                ConnectedAF35510LV01 = True
                            End If

                        Case ProductID_AS35510SAWV01 ' ProductID = 64321
                            If My.Settings.PRODOTTO = "AS35510SAWV01" Then
                                ConnectedAS35510SAWV01 = True
                            End If

                        Case ProductID_AF35510SAWV01 ' ProductID = 64323
                            If My.Settings.PRODOTTO = "AF35510SAWV01" Then
                                ConnectedAF35510SAWV01 = True
                            End If

                        Case ProductID_FT410SAWV01 ' ProductID = 64325
                            If My.Settings.PRODOTTO = "FT410SAWV01" Then
                                ConnectedFT410SAWV01 = True
                            End If

                        Case ProductID_AP406V01 ' ProductID = 64327
                            If My.Settings.PRODOTTO = "AP406SAWV01" Then
                                ConnectedAP406 = True
                            End If
                        Case ProductID_ATV40SAW ' ProductID = 64272 SAW GENOA
                            If My.Settings.PRODOTTO = "ATV40SAW" Then
                                ConnectedATV40SAW = True
                            End If
                        Case ProductID_AT450SAW ' ProductID = 64324 SAW IZMIR
                            If My.Settings.PRODOTTO = "AT450SAW" Then
                                ConnectedAT450SAW = True
                            End If
                        Case ProductID_ATV450SAW ' ProductID = 64274 SAW GENOA relè NC

                            If My.Settings.PRODOTTO = "ATV450SAW" Then
                                ConnectedATV450SAW = True
                            End If


                    End Select

                    ' Only when one flag was set does the form mark a device connected and turn
                    ' the LED green. Otherwise ConnectedDevice stays False, and a later plug event
                    ' can try again.
                    If ConnectedAF40610V01 Or ConnectedAF40510V01 Or ConnectedFT410V01 Or ConnectedFT310V01 Or ConnectedAF40510V02 Or ConnectedFT310V02 Or ConnectedFT207V01 Or ConnectedAF40410V01 Or ConnectedAF40406V01 Or ConnectedFT210V01 Or ConnectedFT206V01 Or ConnectedAF35510LV01 Or ConnectedFT410SAWV01 Or ConnectedAS35510SAWV01 Or ConnectedAF35510SAWV01 Or ConnectedAP406 Or ConnectedATV40SAW Or ConnectedAT450SAW Or ConnectedATV450SAW Then
                        ConnectedDevice = True
                        EvidenziaLED()
                    End If

                End If

            End If

        Catch ex As Exception
            ' Every failure gets the same fixed text; the exception's own message is not shown.
            MsgBox("OPERATION NOT SUPPORTED", MsgBoxStyle.Exclamation, "ERROR")
        End Try

    End Sub
    ''' <summary>
    ''' Shows the connected state with the green LED image and the same localized word in both text
    ''' boxes, chosen by the language code. Any code other than the four listed falls back to
    ''' English.
    ''' </summary>
    Public Sub EvidenziaLED()
        PictureBoxLED.Image = My.Resources.Resource1._1_Ledgreen
        Select Case language
            Case "ITA"
                TextBoxFOOT.Text = "CONNESSO"
                TextBoxLED.Text = "CONNESSO"
            Case "FRA"
                TextBoxFOOT.Text = "CONNECTE"
                TextBoxLED.Text = "CONNECTE"
            Case "SPA"
                TextBoxFOOT.Text = "Conectado"
                TextBoxLED.Text = "Conectado"
            Case "SUOMI"
                TextBoxFOOT.Text = "YHDISTETTY"
                TextBoxLED.Text = "YHDISTETTY"
            Case Else
                TextBoxFOOT.Text = "CONNECTED"
                TextBoxLED.Text = "CONNECTED"
        End Select
    End Sub
    Public Sub OnUnplugged(ByVal pHandle As Integer)
        Try

            ' Each branch pairs a set flag with a fresh hidIsAvailable check on that product's ID.
            ' The first branch whose flagged device is no longer available clears that flag and
            ' ConnectedDevice; later branches are not checked.
            If ConnectedAF40610V01 = True And hidIsAvailable(VendorID_RENNEREX, ProductID_AF40610V01) = False Then
                ConnectedAF40610V01 = False
                ConnectedDevice = False

            ElseIf ConnectedAF40510V01 = True And hidIsAvailable(VendorID_RENNEREX, ProductID_AF40510V01) = False Then
                ConnectedAF40510V01 = False
                ConnectedDevice = False

            ElseIf ConnectedAF40510V02 = True And hidIsAvailable(VendorID_RENNEREX, ProductID_AF40510V02) = False Then
                ConnectedAF40510V02 = False
                ConnectedDevice = False
            ElseIf ConnectedFT410V01 = True And hidIsAvailable(VendorID_RENNEREX, ProductID_FT410V01) = False Then
                ConnectedFT410V01 = False
                ConnectedDevice = False

            ElseIf ConnectedFT310V01 = True And hidIsAvailable(VendorID_RENNEREX, ProductID_FT310V01) = False Then
                ConnectedFT310V01 = False
                ConnectedDevice = False

            ElseIf ConnectedFT310V02 = True And hidIsAvailable(VendorID_RENNEREX, ProductID_FT310V02) = False Then
                ConnectedFT310V02 = False
                ConnectedDevice = False

            ElseIf ConnectedFT207V01 = True And hidIsAvailable(VendorID_RENNEREX, ProductID_FT207V01) = False Then
                ConnectedFT207V01 = False
                ConnectedDevice = False

            ElseIf ConnectedAF40410V01 = True And hidIsAvailable(VendorID_RENNEREX, ProductID_AF40410V01) = False Then
                ConnectedAF40410V01 = False
                ConnectedDevice = False

            ElseIf ConnectedAF40406V01 = True And hidIsAvailable(VendorID_RENNEREX, ProductID_AF40406V01) = False Then
                ConnectedAF40406V01 = False
                ConnectedDevice = False

            ElseIf ConnectedFT210V01 = True And hidIsAvailable(VendorID_RENNEREX, ProductID_FT210V01) = False Then
                ConnectedFT210V01 = False
                ConnectedDevice = False

            ElseIf ConnectedFT206V01 = True And hidIsAvailable(VendorID_RENNEREX, ProductID_FT206V01) = False Then
                ConnectedFT206V01 = False
                ConnectedDevice = False
            ElseIf ConnectedAF35510LV01 = True And hidIsAvailable(VendorID_RENNEREX, ProductID_AF35510LV01) = False Then
                ConnectedAF35510LV01 = False
                ConnectedDevice = False
            ElseIf ConnectedAS35510SAWV01 = True And hidIsAvailable(VendorID_RENNEREX, ProductID_AS35510SAWV01) = False Then
                ConnectedAS35510SAWV01 = False
                ConnectedDevice = False

            ElseIf ConnectedAF35510SAWV01 = True And hidIsAvailable(VendorID_RENNEREX, ProductID_AF35510SAWV01) = False Then
                ConnectedAF35510SAWV01 = False
                ConnectedDevice = False

            ElseIf ConnectedFT410SAWV01 = True And hidIsAvailable(VendorID_RENNEREX, ProductID_FT410SAWV01) = False Then
                ConnectedFT410SAWV01 = False
                ConnectedDevice = False
            ElseIf ConnectedAP406 = True And hidIsAvailable(VendorID_RENNEREX, ProductID_AP406V01) = False Then
                ConnectedAP406 = False
                ConnectedDevice = False
            ElseIf ConnectedATV40SAW = True And hidIsAvailable(VendorID_RENNEREX, ProductID_ATV40SAW) = False Then
                ConnectedATV40SAW = False
                ConnectedDevice = False
            ElseIf ConnectedAT450SAW = True And hidIsAvailable(VendorID_RENNEREX, ProductID_AT450SAW) = False Then
                ConnectedAT450SAW = False
                ConnectedDevice = False

            ElseIf ConnectedATV450SAW = True And hidIsAvailable(VendorID_RENNEREX, ProductID_ATV450SAW) = False Then
                ConnectedATV450SAW = False
                ConnectedDevice = False

            Else
                ' No tracked device went missing, for example when nothing was connected or
                ' another device was removed. The indicator and read notifications are left as
                ' they are.
                Exit Sub
            End If
            ' Read notifications are switched off through the handle found from the IDs stored by
            ' OnPlugged; OnChanged switches them back on.
            hidSetReadNotify(hidGetHandle(VendorID_Actual, ProductID_Actual), False)
            PictureBoxLED.Image = My.Resources.Resource1._1_ledgrey
            ' The serial-number box returns to its placeholder. The localized texts below use the
            ' same language codes and English fallback as EvidenziaLED.
            TextBoxNserie.Text = "------"
            ConnectedDevice = False
            Select Case language
                Case "ITA"
                    TextBoxFOOT.Text = "NESSUN DISPOSITIVO CONNESSO"
                    TextBoxLED.Text = "DISCONNESSO"
                Case "FRA"
                    TextBoxFOOT.Text = "AUCUN APPAREIL CONNECTE"
                    TextBoxLED.Text = "DECONNECTE"
                Case "SPA"
                    TextBoxFOOT.Text = "Dispositivo no conectado"
                    TextBoxLED.Text = "Sin conexión"
                Case "SUOMI"
                    TextBoxFOOT.Text = "LAITE EI YHDISTETTY"
                    TextBoxLED.Text = "EI YHDISTETTY"
                Case Else
                    TextBoxFOOT.Text = "NO DEVICE CONNECTED"
                    TextBoxLED.Text = "DISCONNECTED"
            End Select

            Exit Sub
        Catch ex As Exception
            ' As in OnPlugged, a failure shows the generic box, and any flags cleared before the
            ' error stay cleared.
            MsgBox("OPERATION NOT SUPPORTED", MsgBoxStyle.Exclamation, "ERROR")
        End Try
    End Sub


    ''' <summary>
    ''' Re-enables read notifications for the device stored by OnPlugged, looking its handle up
    ''' again from the stored vendor and product IDs on every call.
    ''' </summary>
    Public Sub OnChanged()
        Try
            Dim index As Integer
            index = hidGetHandle(VendorID_Actual, ProductID_Actual)
            hidSetReadNotify(hidGetHandle(VendorID_Actual, ProductID_Actual), True)
        Catch ex As Exception
            ' A failed handle lookup or notify call is reported with the same generic box and
            ' otherwise ignored.
            MsgBox("OPERATION NOT SUPPORTED", MsgBoxStyle.Exclamation, "ERROR")
        End Try
    End Sub


End Class
