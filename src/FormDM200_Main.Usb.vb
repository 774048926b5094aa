' Tracks a DM200 HID device on the main form: it reacts to plug, unplug, change and read events,
' writes a 65-byte output report, and shows localized connection status and error codes. OnPlugged
' sets the connection flags and stores the matched vendor and product IDs in VendorID_Actual and
' ProductID_Actual. OnChanged, Write_to_USB and OnUnplugged then look the device up by those
' stored IDs, so they depend on OnPlugged having run first. OnRead fills BufferIn and either sets
' a flag or dumps the report to FormRX and TextBoxUSB, depending on its header bytes and
' Semaforo_Passthrough. Form load sets the captions, shows the LED for the current flag, registers
' the form's window handle with ConnectToHID, and sets DMloaded only after initialization
' succeeds.
Imports System
Imports System.Drawing
Imports System.Threading
Imports System.Windows.Forms
Imports System.Runtime.InteropServices
Imports System.Runtime.InteropServices.Marshal
Imports System.IO.Ports
Imports System.Text
Imports System.Single
Imports System.Reflection.Assembly
Imports System.ComponentModel.DescriptionAttribute
Imports Microsoft.VisualBasic.Devices.ServerComputer
Imports Microsoft.VisualBasic.Devices.Computer
Imports System.Security.Permissions
Imports System.Threading.Thread
Imports LEM_Controls
Imports LEM_Controls.LEM_Initial
Imports LEM_Controls.LEM_COS
Imports CSJLabelLib
Imports System.Convert
Imports System.Media.SystemSounds
Imports System.Net.NetworkInformation
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ToolBar

Partial Public Class FormDM200_Main
    Inherits System.Windows.Forms.Form

#Region "VELCRO OS+ USB"

    ' gestione USB Plug e Unplug.
    Public Sub OnPlugged(ByVal pHandle As Integer)
        ' Any exception here is reported as a generic message box and not passed to the caller.
        Try
            Dim PID As String
            Dim VID As String

            VID = hidGetVendorID(pHandle)
            PID = hidGetProductID(pHandle)

            ' Devices with any other vendor or product ID are ignored, and the connection flags
            ' and LED stay as they were.
            If VID = VendorID_LEM And PID = ProductID_DM200V01 Then ' sono arrivato qui in modo semplicistico perchè So che ho solo LEM

                ' Both flags are reset first; only the DM200 product ID reaches this point.
                ConnectedDM200V01 = False

                ' CONNETTO BUFFEROUTVID PER DM200 DISCOVERY
                ConnectedDevice = False

                VendorID_Actual = VendorID_LEM
                ' Stored for the DM200 product; writes, OnChanged and unplug
                ' handling all use these stored IDs.
                ProductID_Actual = PID ' memorizzo il ProductID attuale
                ' The IDs alone do not mark the device connected; My.Settings.PRODOTTO must also
                ' equal "DM200V01". Otherwise both flags stay False and the LED is not changed.
                Select Case ProductID_Actual
                    Case ProductID_DM200V01
                        If My.Settings.PRODOTTO = "DM200V01" Then
                            ConnectedDM200V01 = True
                        End If
                End Select


                If ConnectedDM200V01 Then
                    ConnectedDevice = True
                    EvidenziaLED()

                End If
            End If
        Catch ex As Exception
            MsgBox("OPERATION NOT SUPPORTED", MsgBoxStyle.Exclamation, "ERROR")
        End Try
    End Sub

    ''' <summary>
    ''' Shows the connected state with a green LED and text in both status boxes; "ITA" and "FRA"
    ''' have their own strings, and any other language value falls back to English.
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
            Case Else
                TextBoxFOOT.Text = "CONNECTED"
                TextBoxLED.Text = "CONNECTED"
        End Select

    End Sub


    ''' <summary>
    ''' pHandle is not used. The handler asks whether a DM200 is still available instead, so
    ''' removing some other HID device while the DM200 stays attached changes nothing.
    ''' </summary>
    Public Sub OnUnplugged(ByVal pHandle As Integer)

        Try


            ' Both conditions must hold. If the DM200 was not marked connected, or is still
            ' present, the sub exits without touching the UI.
            If ConnectedDM200V01 = True And hidIsAvailable(VendorID_LEM, ProductID_DM200V01) = False Then
                ConnectedDM200V01 = False

            Else
                Exit Sub
            End If


            ' Read notification is turned off for the handle found by the stored IDs. Only after
            ' that are ConnectedDevice cleared and the LED greyed.
            hidSetReadNotify(hidGetHandle(VendorID_Actual, ProductID_Actual), False)
            ConnectedDevice = False

            DisEvidenziaLED()

        Catch ex As Exception
            MsgBox("OPERATION NOT SUPPORTED", MsgBoxStyle.Exclamation, "ERROR")
        End Try
    End Sub

    Public Sub DisEvidenziaLED()
        PictureBoxLED.Image = My.Resources.Resource1._1_ledgrey
        Select Case language
            Case "ITA"
                TextBoxFOOT.Text = "NESSUN DISPOSITIVO CONNESSO"
                TextBoxLED.Text = "DISCONNESSO"
            Case "FRA"
                TextBoxFOOT.Text = "AUCUN APPAREIL CONNECTE"
                TextBoxLED.Text = "NON CONNECTE"
            Case Else
                TextBoxFOOT.Text = "NO DEVICE CONNECTED"
                TextBoxLED.Text = "DISCONNECTED"
        End Select
    End Sub
#End Region

    ''' <summary>
    ''' Turns read notification back on for the device identified by VendorID_Actual and
    ''' ProductID_Actual, so it relies on OnPlugged having stored them.
    ''' </summary>
    Public Sub OnChanged()

        Try
            Dim handle As Integer
            handle = hidGetHandle(VendorID_Actual, ProductID_Actual)
            hidSetReadNotify(hidGetHandle(VendorID_Actual, ProductID_Actual), True)
        Catch ex As Exception
            MsgBox("OPERATION NOT SUPPORTED", MsgBoxStyle.Exclamation, "ERROR")
        End Try
    End Sub


    Public Sub OnRead(ByVal pHandle As Integer)

        Try
            ' VB's And does not short-circuit, so hidRead is called and the report consumed even
            ' when ConnectedDM200V01 is False. Processing continues only when the read succeeded
            ' and the device is connected.
            If hidRead(pHandle, BufferIn(0)) And ConnectedDM200V01 Then
                PictureBoxBusy.Image = My.Resources.Resource1._1_ledorange
                ' DoEvents lets the orange busy LED paint before the report is processed.
                System.Windows.Forms.Application.DoEvents()
                ' And binds tighter than Or, so this reads (bytes 1 to 4 equal 68, 77, 50, 48) Or
                ' (bytes 1 and 2 equal 79, 75). For example, byte1=79 and byte2=75 match whatever
                ' bytes 3 and 4 hold. A match only sets Semaforo_UPDATE_AT40 and greys the busy
                ' LED.
                If BufferIn(1) = 68 And BufferIn(2) = 77 And BufferIn(3) = 50 And BufferIn(4) = 48 Or BufferIn(1) = 79 And BufferIn(2) = 75 Then
                    Semaforo_UPDATE_AT40 = True
                    PictureBoxBusy.Image = My.Resources.Resource1._1_ledgrey
                Else
                    ' With passthrough pending, one report is swallowed: the flag is cleared and
                    ' nothing is displayed.
                    If Semaforo_Passthrough = True Then
                        Semaforo_Passthrough = False
                        PictureBoxBusy.Image = My.Resources.Resource1._1_ledgrey
                    Else


                        TextBoxUSB.Text = ""
                        ' The loop covers indexes 0 to 64, which is 65 bytes. FormRX gets only
                        ' bytes 2 onward. TextBoxUSB lists every index, showing the character for
                        ' values of 33 and above and the number in parentheses otherwise, so byte
                        ' 10 appears as "(10)".
                        For n = 0 To 64
                            Try
                                If n > 1 Then
                                    FormRX.TextBoxRX.AppendText(Chr(BufferIn(n)))
                                End If
                                TextBoxUSB.AppendText(n & " -> ")
                                If BufferIn(n) >= 33 Then
                                    TextBoxUSB.AppendText(Chr(BufferIn(n)) & vbNewLine)
                                Else
                                    TextBoxUSB.AppendText("(" & BufferIn(n) & ")" & vbNewLine)
                                End If
                            Catch ex As Exception
                                FormRX.TextBoxRX.AppendText("x")
                                TextBoxUSB.AppendText(" x  # ")
                            End Try
                        Next
                        ' String plus number is numeric addition here, so the label counts
                        ' displayed reports. Non-numeric label text would throw and end in the
                        ' outer message box.
                        FormRX.Label1.Text += 1
                        PictureBoxBusy.Image = My.Resources.Resource1._1_ledgrey
                        System.Windows.Forms.Application.DoEvents()
                        ' SemaforoADV is cleared only after a report has been fully displayed, not
                        ' for the header-match or passthrough cases.
                        SemaforoADV = False
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox("OPERATION NOT SUPPORTED", MsgBoxStyle.Exclamation, "ERROR")
        End Try
    End Sub


    ' Invio Funzione  
    Public Sub Write_to_USB()
        Try
            Dim ritorno As Boolean

            Dim hand As Integer

            hand = hidGetHandle(VendorID_Actual, ProductID_Actual)



            Application.DoEvents()

            ' Copies toWrite(0) to toWrite(64) into BufferOut. A toWrite shorter than 65 elements
            ' throws and is reported by the outer generic message box.
            For n As Byte = 0 To 64
                BufferOut(n) = toWrite(n)
            Next

            Try

                ' The write finds the device by the stored IDs and passes BufferOut's first
                ' element as the start of the report. A False return and an exception both show
                ' error code 2.
                ritorno = hidWriteEx(VendorID_Actual, ProductID_Actual, BufferOut(0))
                If Not ritorno Then Errore(2)
            Catch ex As Exception
                Errore(2)

            End Try

        Catch ex As Exception
            MsgBox("OPERATION NOT SUPPORTED", MsgBoxStyle.Exclamation, "ERROR")
        End Try
    End Sub

    ''' <summary>
    ''' Shows the numeric code inside a localized "ERROR (n)" message, with English for any language
    ''' other than "ITA" or "FRA".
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

    ''' <summary>
    ''' Assigns button images, then localized captions. Only "FRA" also renames ButtonPSW and the
    ''' IN, OUT and ADV boxes, so "ITA" and the default keep their designer text for those.
    ''' </summary>
    Private Sub FormDM200_Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ButtonBACK.Image = Immagini.IMG_BACK
        ButtonEXIT.Image = Immagini.IMG_EXIT
        ButtonINFO.Image = Immagini.IMG_INFO
        ButtonLOAD.Image = Immagini.IMG_LOAD
        ButtonPRINT.Image = Immagini.IMG_PRINT
        ButtonREAD.Image = Immagini.IMG_READ_G
        ButtonResetMask.Image = Immagini.IMG_RESET
        ButtonSAVE.Image = Immagini.IMG_SAVE
        ButtonUpdateFW.Image = Immagini.IMG_UPDATE
        ButtonWRITE.Image = Immagini.IMG_WRITE_G
        ButtonHelp.Image = Immagini.IMG_HELP

        Select Case language
            Case "ITA"
                TESTO_ABR = "A.Bitrate"
                TESTO_AR = "Aspect ratio"
                TESTO_EBR = "Bitrate"
                TESTO_FR = "Frame rate"
                TESTO_MODE = "Mode"
                TESTO_RES = "Risoluzione"
                TESTO_VS = "Sorgente"
                TESTO_CH = "CH di uscita"
                TESTO_LCN = "LCN"
                TESTO_CONST = "Costellazione"
                TESTO_CARR = "Portanti"
                TESTO_FEC = "FEC"
                TESTO_TG = "Guardia"
                TESTO_BW = "Banda"
                TESTO_LEV = "Attenuazione"
                TESTO_SET = "Imposta solo "
                TESTO_NOT = "* = Non configurabile on board"
                TESTO_PSW = "000 = password disabilitata"
                TESTO_NAMES = "*Nome Servizio"
                TESTO_NAMEN = "*Nome Network"
            Case "FRA"
                TESTO_ABR = "A.Bitrate"
                TESTO_AR = "Format d'écran"
                TESTO_EBR = "Bitrate"
                TESTO_FR = "Fréquence d'image"
                TESTO_MODE = "Modalité"
                TESTO_RES = "Résolution"
                TESTO_VS = "Entrée"
                TESTO_CH = "Canal de sortie"
                TESTO_LCN = "LCN"
                TESTO_CONST = "Constellation"
                TESTO_CARR = "Porteuses"
                TESTO_FEC = "FEC"
                TESTO_TG = "Guarde"
                TESTO_BW = "Largeur de canal"
                TESTO_LEV = "Atténuation"
                TESTO_SET = "Régler seulement "
                TESTO_NOT = "* = Non configurable à bord"
                TESTO_PSW = "000 = mot de passe désactivé"
                TESTO_NAMES = "*Nom du service"
                TESTO_NAMEN = "*Nom du network"
                ButtonPSW.Text = "Mot de passe"
                TextBoxIN.Text = "ENTREE - AV ENCODER"
                TextBoxOUT.Text = "SORTIE - MODULATEUR"
                TextBoxADV.Text = "SORTIE - AVANCE"

            Case Else
                TESTO_ABR = "A.Bitrate"
                TESTO_AR = "Aspect ratio"
                TESTO_EBR = "Bitrate"
                TESTO_FR = "Frame rate"
                TESTO_MODE = "Mode"
                TESTO_RES = "Resolution"
                TESTO_VS = "Source"
                TESTO_CH = "Output CH"
                TESTO_LCN = "LCN"
                TESTO_CONST = "Constellation"
                TESTO_CARR = "Carriers"
                TESTO_FEC = "FEC"
                TESTO_TG = "Guard"
                TESTO_BW = "Band"
                TESTO_LEV = "Output attenuation"
                TESTO_SET = "Set only "
                TESTO_NOT = "* = Not configurable on board"
                TESTO_PSW = "000 = password disabled"
                TESTO_NAMES = "*Service Name"
                TESTO_NAMEN = "*Network Name"
        End Select
        ButtonAudioBR.Text = TESTO_ABR
        ButtonAspect.Text = TESTO_AR
        ButtonEncBR.Text = TESTO_EBR
        ButtonFrameRate.Text = TESTO_FR
        ButtonMode.Text = TESTO_MODE
        ButtonResolution.Text = TESTO_RES
        ButtonSource.Text = TESTO_VS
        ButtonCH.Text = TESTO_CH
        ButtonLCN.Text = TESTO_LCN
        ButtonConst.Text = TESTO_CONST
        ButtonCarr.Text = TESTO_CARR
        ButtonFEC.Text = TESTO_FEC
        ButtonTG.Text = TESTO_TG
        ButtonBW.Text = TESTO_BW
        ButtonLevel.Text = TESTO_LEV
        TextBoxNOT.Text = TESTO_NOT
        TextBoxPSW.Text = TESTO_PSW
        ButtonNameN.Text = TESTO_NAMEN
        ButtonNameS.Text = TESTO_NAMES


        ' The LED reflects whatever ConnectedDM200V01 holds when the form loads.
        If ConnectedDM200V01 = True Then
            EvidenziaLED()
        Else
            DisEvidenziaLED()
        End If
        Try
            ' DMloaded stays False during setup and becomes True only if every step up to
            ' resettaMaschera finishes. An exception leaves it False and shows "ERROR".
            DMloaded = False

            ' The form's window handle is passed as an Int32 to ConnectToHID.
            ConnectToHID(Me.Handle.ToInt32)

            ' Both branches set the same size. DEBUG only chooses a sizable border instead of a
            ' fixed one and shows or hides the diagnostic controls.
            If DEBUG = True Then
                Me.Size = New Drawing.Point(971, 648)
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.SizableToolWindow
                Button1.Visible = True
                ButtonTemp.Visible = True
                PictureBoxTemp.Visible = True
                TextBoxTemp.Visible = True
                RadioButtonM.Visible = True
                RadioButtonP.Visible = True
                TextBoxCorrez.Visible = True
            Else
                Me.Size = New Drawing.Point(971, 648)
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedToolWindow
                Button1.Visible = False
                ButtonTemp.Visible = False
                PictureBoxTemp.Visible = False
                TextBoxTemp.Visible = False
                RadioButtonM.Visible = False
                RadioButtonP.Visible = False
                TextBoxCorrez.Visible = False
            End If
            resettaMaschera()
            DMloaded = True

        Catch ex As Exception
            MsgBox("ERROR")
        End Try
    End Sub
End Class
