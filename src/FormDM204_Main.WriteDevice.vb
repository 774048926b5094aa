' Rebuilds each channel's audio bitrate list when its mode changes, and writes the form's settings
' to a connected device. SCRIVI_DM locks the form and reads the device under a timeout. It then
' checks an optional password and that the device modulation matches the chosen output standard.
' After that it loads the form into MODULATORE and ENCODER through LeggiMaschera and sends
' ScriviConfig and ScriviFLEX. ScriviFLEX issues passthrough commands for the modulator, NIT,
' encoders and disabled-encoder mask, and sends the save command last. The combo handler records
' the edited channel in the shared VarGlobali.n.
Imports System.Threading

Partial Public Class FormDM204_Main
    Inherits System.Windows.Forms.Form

  '#########################################################################################################################
#Region "DM204ACCESS"


  '##### SELEZIONE MASCHERA ########
  Private Sub ComboBoxMode1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxMode1.SelectedIndexChanged, ComboBoxMode2.SelectedIndexChanged, _
  ComboBoxMode3.SelectedIndexChanged, ComboBoxMode4.SelectedIndexChanged


    ' Skipped until the form is loaded, so filling the combos at startup does not rebuild the
    ' bitrate lists.
    If VarGlobali.loaded = True Then

      Dim g(3) As Object
      Dim b As String
      Dim audio1(9) As String
      Dim audio(9) As String
      g(0) = ComboBoxAudioBR1
      g(1) = ComboBoxAudioBR2
      g(2) = ComboBoxAudioBR3
      g(3) = ComboBoxAudioBR4

      'BitrateC (Spagnolo)
      audio1(0) = "(03) 64Kbps"
      audio1(1) = "(05) 96Kbps"
      audio1(2) = "(06) 112Kbps"
      audio1(3) = "(07) 128Kbps"
      audio1(4) = "(08) 160Kbps"
      audio1(5) = "(09) 192Kbps"
      audio1(6) = "(10) 224Kbps"
      audio1(7) = "(11) 256Kbps"
      audio1(8) = "(12) 320Kbps"
      audio1(9) = "(13) 384Kbps"

      'BitrateC (Inglese)
      audio(0) = "(00) 32Kbps"
      audio(1) = "(01) 48Kbps"
      audio(2) = "(02) 56Kbps"
      audio(3) = "(03) 64Kbps"
      audio(4) = "(04) 80Kbps"
      audio(5) = "(05) 96Kbps"
      audio(6) = "(06) 112Kbps"
      audio(7) = "(07) 128Kbps"
      audio(8) = "(08) 160Kbps"
      audio(9) = "(09) 192Kbps"

      ' Maps the four mode combos to channels 0 to 3; the same index picks the matching bitrate
      ' combo from g.
      If sender Is ComboBoxMode1 Then
        VarGlobali.n = 0
      ElseIf sender Is ComboBoxMode2 Then
        VarGlobali.n = 1
      ElseIf sender Is ComboBoxMode3 Then
        VarGlobali.n = 2
      ElseIf sender Is ComboBoxMode4 Then
        VarGlobali.n = 3
      End If

      ' The current bitrate is saved before the list is cleared, so it can be restored if the new
      ' list still has it.
      b = g(VarGlobali.n).selecteditem

      g(VarGlobali.n).items.clear()

      ' Mode index 3 gets the 32 to 192 list, and other modes get 64 to 384. Each prefix equals
      ' the position of its rate in lingue in ScriviFLEX, e.g. (07) 128Kbps and lingue(7) = "128".
      If sender.selectedindex = 3 Then
        g(VarGlobali.n).items.addrange(audio)            ' Inglese già definito
      Else
        g(VarGlobali.n).items.addrange(audio1)            ' Italiano e Spagnolo
      End If


      If g(VarGlobali.n).items.contains(b) Then
        g(VarGlobali.n).selecteditem = b
      Else
        ' 192Kbps is the fallback because it is in both lists.
        g(VarGlobali.n).selecteditem = "(09) 192Kbps"
      End If

    End If

  End Sub

  Private Sub XButtonWRITEin_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonWRITEin.Click
    SCRIVI_DM()
  End Sub
  Public Sub SCRIVI_DM()
    Dim x_maschera As Boolean

 
    If DeviceConnesso Then

      x_maschera = False
      ' The form stays disabled with a wait cursor while the device is busy; both are restored
      ' after every outcome inside this branch.
      Me.Enabled = False
      Me.UseWaitCursor = True
      FormWait.Show()
      Semaforo_ErroreUSB = False
      ' Semaforo_ErroreUSB is cleared first so that, after LeggiDevice, it shows only a failure
      ' from this read.
      TimerTimeout.Start()
      LeggiDevice()
      TimerTimeout.Stop()

      If Not Semaforo_ErroreUSB Then

        ' A nonzero device password makes the user enter one; the loop pumps messages until the
        ' password form is hidden.
        If MODULATORE.Password Then
          FormWait.Visible = False
          FormDM200_Password.Show()
          While FormDM200_Password.Visible = True
            Application.DoEvents()
          End While
          FormWait.Visible = True
          ' The entered value is accepted if it matches either the device password or gPassword.
          If CDbl(PasswordInseritaUtente) = MODULATORE.Password Or CDbl(PasswordInseritaUtente) = MODULATORE.gPassword Then
            ' Modulazione is one higher than the output standard index; on a mismatch nothing is
            ' written.
            If MODULATORE.Modulazione = (ComboBoxStandardOUT.SelectedIndex() + 1) Then
              ' LeggiMaschera returning False stops the write before any configuration is sent.
              x_maschera = LeggiMaschera()
              FormWait.Visible = True
              If x_maschera Then
                ScriviConfig()
                ScriviFLEX()
              End If
            Else
              MsgBox(TestoLingua.T_CHANGEDVB, vbCritical, "")
            End If
          Else
            MsgBox(TestoLingua.T_WRONGPSW, vbExclamation, "")
          End If
        Else
          If MODULATORE.Modulazione = (ComboBoxStandardOUT.SelectedIndex() + 1) Then
            x_maschera = LeggiMaschera()
            FormWait.Visible = True
            If x_maschera Then
              ScriviConfig()
              ScriviFLEX()
            End If
          Else
            MsgBox(TestoLingua.T_CHANGEDVB, vbCritical, "")
          End If
        End If
      Else
        MsgBox(TestoLingua.T_NORISPOSTA, vbExclamation, "")
      End If
      Me.Enabled = True
      FormWait.Close()
      Me.UseWaitCursor = False
    Else
      MsgBox(TestoLingua.T_DISCONNECTED, vbExclamation, "")
    End If
  End Sub

  Public Sub ScriviFLEX()
    Dim lingue() As String
    Dim stringa As String = ""
    ' The index into this table is the encoder's audio bitrate code.
    lingue = {"32", "48", "56", "64", "80", "96", "112", "128", "160", "192", "224", "256", "320", "384"}

    InviaPassthrough(C_CARR + MODULATORE.Carrier.ToString)
    ' Constellation codes 28 and 56 are sent as 128 and 256; any other value is sent as is.
    If MODULATORE.Costellaz = 28 Then
      stringa = "128"
    ElseIf MODULATORE.Costellaz = 56 Then
      stringa = "256"
    Else
      stringa = MODULATORE.Costellaz.ToString
    End If
    InviaPassthrough(C_CONST + stringa)
    InviaPassthrough(C_FEC + MODULATORE.fec.ToString)
    InviaPassthrough(C_GUARD + MODULATORE.Tg.ToString)
    InviaPassthrough(C_CHBW + MODULATORE.BW.ToString)

    'NIT ------>
    InviaPassthrough(C_TSID + " " + MODULATORE.TSID.ToString)
    InviaPassthrough(C_ONID + " " + MODULATORE.ONID.ToString)
    InviaPassthrough(C_PDSD + " 1," + MODULATORE.PDSD.ToString)

    ' Channelisation 4 selects LCN mode "3,FIN"; every other value sends 0.
    If MODULATORE.Canalizz = 4 Then
      InviaPassthrough(C_LCNMODE + "3,FIN")
    Else
      InviaPassthrough(C_LCNMODE + "0")
    End If


    '  nname,nid,nsid,(nlcn_bis,nchan_bis)
    InviaPassthrough(C_NITPARMS + " " + MODULATORE.Name.ToString + "," + MODULATORE.NID.ToString + ",")

    'PER TUTTI GLI ENCODER
    'Video/Audio/Service
    '--------------------------------------------------------------

    '*** Configurazione Encoder ***

    InviaPassthrough(C_ENCRESOLUTION + MODULATORE.EncResolution.ToString)
    ' The stored encoder bitrate is scaled by 500, so 4 is sent as 2000.
    InviaPassthrough(C_ENCBITRATE + (MODULATORE.EncBitrate * 500).ToString)


    For k = 0 To 3

      InviaPassthrough(C_ENCVIDEOSTANDARD + k.ToString + "," + ENCODER(k).Vstd.ToString + "," + ENCODER(k).Vaspect.ToString)
      ' Abitrate selects the rate text, e.g. code 9 sends "192".
      InviaPassthrough(C_ENCAUDIOPARMS + k.ToString + "," + lingue(ENCODER(k).Abitrate) + "," + ENCODER(k).Astd.ToString + ",0")
      InviaPassthrough(C_SERVICEPARMS + " " + k.ToString + "," + ENCODER(k).SID.ToString + "," + ENCODER(k).LCN.ToString + "," + ENCODER(k).Name.ToString)

    Next

    ' Bit 2^k of Disattiva is set when encoder k has source 0 and cleared otherwise. For example,
    ' only encoder 2 at source 0 gives bit 4 set and bits 1, 2 and 8 cleared.
    If ENCODER(3).Source = 0 Then
      Disattiva = (Disattiva Or 8)
    Else
      Disattiva = (Disattiva And Not 8)
    End If

    If ENCODER(2).Source = 0 Then
      Disattiva = (Disattiva Or 4)
    Else
      Disattiva = (Disattiva And Not 4)
    End If

    If ENCODER(1).Source = 0 Then
      Disattiva = (Disattiva Or 2)
    Else
      Disattiva = (Disattiva And Not 2)
    End If

    ' Encoder 0's source is refreshed from ComboBoxSource1 before its bit is computed; the others
    ' use stored values.
    ENCODER(0).Source = ComboBoxSource1.SelectedIndex()

    If ENCODER(0).Source = 0 Then
      Disattiva = (Disattiva Or 1)
    Else
      Disattiva = (Disattiva And Not 1)
    End If


    InviaPassthrough(C_ENCDISABLEDMASK + Disattiva.ToString)


    ' Sent after every setting above.
    InviaPassthrough(C_SAVE)

  End Sub

#End Region


End Class
