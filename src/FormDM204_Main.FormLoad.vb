' Sets up the main form when it loads: button images are assigned, AzzeraMaschera resets the form,
' and ConnectToHID is called with the form's window handle. AzzeraMaschera shows extra controls
' and restores saved settings when DEBUG is set, and hides the channel 3 and 4 controls when the
' product setting contains DM202. It then selects the language, writes the control captions and
' loads defaults into MODULATORE and the four ENCODER entries, all before UpdateMaschera runs.
' Because of this order, the defaults are in place before the form is refreshed and before loaded
' is set.
Option Explicit On

Imports System.Text
Imports System.Web.Script.Serialization
Imports System.Net.Mail

Partial Public Class FormDM204_Main


    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Captions and defaults are filled before the HID connection is attempted, and loaded becomes
    ''' True only after both steps, whether or not the connection succeeded.
    ''' </summary>
    Private Sub FormDM204_Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim DEBUG_DORLANIX As Boolean = False
        DEBUG_DORLANIX = True
        If DEBUG_DORLANIX Then
            ButtonEcho0.Visible = True
        End If
        'inizializzazioni funzioni
        PictureBoxLogo.Image = FRONTLOGO
        ButtonBACK.Image = IMG_BACK
        ButtonEXIT.Image = IMG_EXIT
        ButtonINFO.Image = IMG_INFO
        ButtonLOAD.Image = IMG_LOAD
        ButtonPRINT.Image = IMG_PRINT
        ButtonREADin.Image = IMG_READ_G
        ButtonSAVE.Image = IMG_SAVE
        ButtonUpdateFW.Image = IMG_UPDATE
        ButtonWRITEin.Image = IMG_WRITE_G
        AzzeraMaschera()
        Try
            ' Any exception from ConnectToHID is caught and dropped, so a failed connection
            ' attempt does not stop the form from loading.
            Call ConnectToHID(Me.Handle.ToInt32)
        Catch ex As Exception
        End Try
        loaded = True
        If language = "SUOMI" Then RadioButtonFIN.Checked = True
    End Sub
    ''' <summary>
    ''' In debug mode this restores the serial number, file names and DAC values from My.Settings
    ''' and creates the LAN object; otherwise it only gives the window a fixed size of 1100 by 720.
    ''' </summary>
    Private Sub AzzeraMaschera()

        If DEBUG Then
            ButtonExpand.Visible = True
            ' The serial field uses NSERIE_DM4 when PRODOTTO contains DM204, and NSERIE_DM2 for
            ' any other product text.
            If My.Settings.PRODOTTO.Contains("DM204") Then
                TextBoxNS.Text = My.Settings.NSERIE_DM4
            Else
                TextBoxNS.Text = My.Settings.NSERIE_DM2
            End If
            TextBoxFile.Text = My.Settings.DM204_FILE
            GroupBoxCOLL.Visible = True
            GroupBoxAUTO.Visible = True

            TextBoxCommenti.Visible = True
            TextBoxDACstart.Text = My.Settings.DACL
            TextBoxDACmiddle.Text = My.Settings.DACM
            TextBoxDACend.Text = My.Settings.DACH
            ConnessioneLAN = New Ivi.Visa.Interop.FormattedIO488
            ' The address is built from whatever TextBoxIP holds at this moment, prefixed with
            ' TCPIP::, and connessoETL starts False.
            IP_ADDRESS = "TCPIP::" + TextBoxIP.Text
            connessoETL = False
            ' When no FILE_COLL path is stored, ButtonStartColl is disabled; otherwise the stored
            ' path is shown.
            If My.Settings.FILE_COLL = "" Then
                ButtonStartColl.Enabled = False
            Else
                TextBoxFileColl.Text = My.Settings.FILE_COLL
            End If
        Else
            Me.Size = New Point(1100, 720)
        End If


        ' This is a substring test on PRODOTTO; a match hides encoder groups 3 and 4 with their
        ' SID, V and image controls and labels them NOT PRESENT.
        If My.Settings.PRODOTTO.Contains("DM202") Then
            GroupBoxENC3.Text = "3 - NOT PRESENT"
            GroupBoxENC4.Text = "4 - NOT PRESENT"
            GroupBox6.Visible = False
            GroupBox7.Visible = False
            GroupBox9.Visible = False
            GroupBox11.Visible = False
            GroupBox12.Visible = False
            GroupBox13.Visible = False
            PictureBox11.Visible = False
            PictureBox12.Visible = False
            ButtonV3.Visible = False
            PictureBox14.Visible = False
            PictureBox15.Visible = False
            ButtonV4.Visible = False
            GroupBoxENC3.BackColor = Color.White
            GroupBoxENC4.BackColor = Color.White
            ButtonSID3.Visible = False
            ButtonSID4.Visible = False
            TextBoxSID3.Visible = False
            TextBoxSID4.Visible = False
            Label3M.Visible = False
            Label4M.Visible = False
        End If

        ' SelezionaLingua runs before InizializzaTesto copies the T_ strings into the captions,
        ' and both default loaders run before UpdateMaschera.
        SelezionaLingua(VarGlobali.language)
        InizializzaTesto()
        InizializzaModulatore()
        InizializzaEncoders()
        UpdateMaschera()

        ' The INFO button stays visible only when VERSIONE is exactly "RENNEREX".
        If VERSIONE <> "RENNEREX" Then ButtonINFO.Visible = False

        AttendiRiposta_uC = False

    End Sub

    ''' <summary>
    ''' Each of the four per-channel buttons of a kind gets the same caption, the connection box
    ''' shows T_DISCONNECTED, and the message and status boxes are emptied.
    ''' </summary>
    Public Sub InizializzaTesto()

        TextBoxSW.Text = DM204_SW
        TextBoxCONN.Text = T_DISCONNECTED
        TextBoxMSG.Text = ""
        TextBoxStatus.Text = ""
        TextBoxFOOT.Text = ""
        TextBoxADV.Text = ""
        ButtonSource1.Text = T_SOURCE
        ButtonSource2.Text = T_SOURCE
        ButtonSource3.Text = T_SOURCE
        ButtonSource4.Text = T_SOURCE
        ButtonAspect1.Text = T_ASPECT
        ButtonAspect2.Text = T_ASPECT
        ButtonAspect3.Text = T_ASPECT
        ButtonAspect4.Text = T_ASPECT
        ButtonFrameRate1.Text = T_FRAMERATE
        ButtonFrameRate2.Text = T_FRAMERATE
        ButtonFrameRate3.Text = T_FRAMERATE
        ButtonFrameRate4.Text = T_FRAMERATE
        ButtonMode1.Text = T_MODE
        ButtonMode2.Text = T_MODE
        ButtonMode3.Text = T_MODE
        ButtonMode4.Text = T_MODE
        ButtonAudioBR1.Text = T_ABR
        ButtonAudioBR2.Text = T_ABR
        ButtonAudioBR3.Text = T_ABR
        ButtonAudioBR4.Text = T_ABR

        ButtonLCN1.Text = T_LCN
        ButtonLCN2.Text = T_LCN
        ButtonLCN3.Text = T_LCN
        ButtonLCN4.Text = T_LCN
        ButtonName1.Text = T_NAME
        ButtonName2.Text = T_NAME
        ButtonName3.Text = T_NAME
        ButtonName4.Text = T_NAME

        ButtonEncBR.Text = T_BITRATE
        ButtonResolution.Text = T_RESOLUTION

        ButtonNameN.Text = T_NAMEN
        TabControl1.TabPages.Item(0).Text = T_HMOD
        TabControl1.TabPages.Item(1).Text = T_HNET
        ButtonPower.Text = T_ATTENUATION
        ButtonCarr.Text = T_CARRIERS
        ButtonTg.Text = T_TG
        ButtonBW.Text = T_BW
        ButtonConst.Text = T_CONST
        GroupBoxPassword.Text = T_SECURITY
        GroupBoxNetwork.Text = T_ADVANCED
        GroupBoxCountry.Text = T_COUNTRY
        ButtonCountry.Text = T_COUNTRY
        Label1M.Text = T_IMAGES
        Label2M.Text = T_IMAGES
        Label3M.Text = T_IMAGES
        Label4M.Text = T_IMAGES
        ButtonPSW.Text = T_PSW

    End Sub

    ''' <summary>
    ''' These are fixed defaults that do not depend on any saved setting or on the selected product.
    ''' </summary>
    Public Sub InizializzaModulatore()
        MODULATORE.Modulazione = 1
        MODULATORE.CH = 21
        MODULATORE.Costellaz = 64
        MODULATORE.Carrier = 8
        MODULATORE.fec = 78
        MODULATORE.Tg = 32
        MODULATORE.BW = 8
        MODULATORE.Power = 0
        MODULATORE.Password = 0
        MODULATORE.Canalizz = 0
        MODULATORE.EncResolution = 0
        MODULATORE.EncBitrate = 0
        MODULATORE.gPassword = 555
        MODULATORE.RelHW = 10
        MODULATORE.RelFW = 10
        MODULATORE.RelFPGA = "1.0"
        MODULATORE.Nserie = 0
        MODULATORE.TSID = 101
        MODULATORE.ONID = 8572
        MODULATORE.NID = 12289
        MODULATORE.PDSD = 40
        MODULATORE.Name = "LEMNET"
    End Sub
    Public Sub InizializzaEncoders()
        ' The loop covers ENCODER(0) to ENCODER(3), and LCN and SID follow the index: n = 2 gives
        ' LCN 103, SID 13 and, for a DM204 product, the name DM204 CH3.
        For n = 0 To 3
            ENCODER(n).Abitrate = 9 '48 kHz
            ENCODER(n).Astd = 0 'Mpeg2 LII 
            ENCODER(n).LCN = 101 + n
            ' DM204 is tested first and wins if both appear; if PRODOTTO contains neither, Name
            ' keeps its previous value.
            If My.Settings.PRODOTTO.Contains("DM204") Then
                ENCODER(n).Name = "DM204 CH" + CStr(n + 1)
            ElseIf My.Settings.PRODOTTO.Contains("DM202") Then
                ENCODER(n).Name = "DM202 CH" + CStr(n + 1)
            End If
            ENCODER(n).Presence = 0 'cablato
            ENCODER(n).SID = 11 + n
            ENCODER(n).Source = 1   'SDI
            ENCODER(n).Vaspect = 3
            ENCODER(n).Vstd = 0
        Next
    End Sub
End Class
