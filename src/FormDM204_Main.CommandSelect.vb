' Turns a click on one of the form's setting buttons into a device command. SelezionaComando finds
' which button raised the event and reads the paired combo box, text box or radio buttons. It
' validates the value, stores it in the shared MODULATORE or ENCODER state and passes a command
' string to InviaPassthrough; the string is a C_ constant followed by comma-separated fields.
' Invalid input shows a TestoLingua message and leaves early. Any path that does not exit early
' ends by sending C_SAVE and calling ScriviConfig, and encoder buttons with suffix 1 to 4 work on
' ENCODER(0) to ENCODER(3).
Imports System
Imports System.IO.Ports
Imports System.Diagnostics 'Per DEBUG
Imports DORLANIX.LabelCambiaColore
Imports System.Collections.Generic


Partial Public Class FormDM204_Main
    Inherits System.Windows.Forms.Form


#Region "Selezionacomando"
    ''' <summary>
    ''' Compares sender by reference against each button in turn, so only the first matching branch
    ''' runs. A sender that matches no button still reaches the shared C_SAVE and ScriviConfig at
    ''' the end.
    ''' </summary>
    Sub SelezionaComando(sender As Object)
        'Chiamato dalla routine principale in base al bottone premuto richiama la routine opportuna
        'comando <comando da inviare al modulatore <valore da inviare
        'In base alla label click si sa quale sottoprogramma di controllo chiamare e la variabile da usare per capire quale oggetto ha generato l'evento click
        'Passsa l'informazione al sottoprogramma che genera i comandi giusti considerando i limiti e gli errori
        'Il commando generato tramite stringa e inviato al sottoprogramma invio seriale che lo invia
        'i commandi EXE possono uscire con uno spazio tra il carattere di guardia e il comando stesso anche se non necessario
        'i parametri dopo il comando vanno separati con virgola. Serve mettere l'ultima virgola?
        'passare dal precodice as exe con doppio click di sinistra doppio click di destra e passaggio to precode di destra
        Dim AbitEncode() As String = {"32", "48", "56", "64", "80", "96", "112", "128", "160", "192", "224", "256", "320", "384"}
        If sender Is ButtonTg Then            ' Gruppo Modulator
            ' Remove(0, 2) drops the first two characters of the item text and the rest is parsed
            ' as a Byte. The same trimmed text is sent after C_GUARD.
            MODULATORE.Tg = Convert.ToByte(ComboBoxTg.SelectedItem.ToString.Remove(0, 2))
            InviaPassthrough(C_GUARD & ComboBoxTg.SelectedItem.ToString.Remove(0, 2))
        ElseIf sender Is ButtonSource4 Then 'Gruppo Encoder
            ENCODER(3).Source = ComboBoxSource4.SelectedIndex
            ' Disattiva keeps one bit per encoder, value 2 to the power of the encoder index, so
            ' ENCODER(3) uses 8. Source 0 sets the bit and any other source clears it with 247,
            ' which is 255 minus 8. For example, Disattiva 5 with Source 0 here becomes 13 and is
            ' sent as "13".
            If ENCODER(3).Source = 0 Then
                Disattiva = Disattiva Or 8
            Else
                Disattiva = Disattiva And 247
            End If
            ' The whole mask is sent, not just this encoder's bit, so the bits of the other three
            ' encoders are re-sent unchanged.
            InviaPassthrough(C_ENCDISABLEDMASK & Disattiva.ToString)
        ElseIf sender Is ButtonSource3 Then 'Gruppo Encoder
            ENCODER(2).Source = ComboBoxSource3.SelectedIndex
            If ENCODER(2).Source = 0 Then
                Disattiva = Disattiva Or 4
            Else
                Disattiva = Disattiva And 251
            End If
            InviaPassthrough(C_ENCDISABLEDMASK & Disattiva.ToString)
        ElseIf sender Is ButtonSource2 Then 'Gruppo Encoder
            ENCODER(1).Source = ComboBoxSource2.SelectedIndex
            If ENCODER(1).Source = 0 Then
                Disattiva = Disattiva Or 2
            Else
                Disattiva = Disattiva And 253
            End If
            InviaPassthrough(C_ENCDISABLEDMASK & Disattiva.ToString)
        ElseIf sender Is ButtonSource1 Then 'Gruppo Encoder
            ENCODER(0).Source = ComboBoxSource1.SelectedIndex
            If ENCODER(0).Source = 0 Then
                Disattiva = Disattiva Or 1
            Else
                Disattiva = Disattiva And 254
            End If
            InviaPassthrough(C_ENCDISABLEDMASK & Disattiva.ToString)
        ElseIf sender Is ButtonResolution Then 'Gruppo Avanzate
            ' Substring(1, 1) keeps only the second character of the selected text. Item text
            ' shorter than two characters makes Substring throw.
            MODULATORE.EncResolution = ComboBoxResolution.SelectedItem.ToString.Substring(1, 1)
            InviaPassthrough(C_ENCRESOLUTION & MODULATORE.EncResolution.ToString)
        ElseIf sender Is ButtonPSW Then 'Gruppo Avanzate
            Try
                ' Convert.ToUInt16 throws on non-numeric text and on values outside 0 to 65535, so
                ' those cases go to the Catch. The extra test below narrows the accepted range to
                ' 0 to 999.
                MODULATORE.Password = Convert.ToUInt16(TextBoxPassword.Text) 'Così controlliamo che sia un numero altrimenti va in errore
                ' On rejection the text box is reset to "000" and the method exits, which skips
                ' the save. MODULATORE.Password already holds the rejected value, because it is
                ' assigned before this test.
                If MODULATORE.Password > 999 Then
                    MsgBox(TestoLingua.T_WRONGPSW, MsgBoxStyle.Information)
                    TextBoxPassword.Text = "000"
                    Exit Sub
                End If
            Catch ex As Exception 'vedi comando ad esempio QUELLA DEL name
                MsgBox(TestoLingua.T_WRONGPSW, MsgBoxStyle.Information)
                TextBoxPassword.Text = "000"
                Exit Sub
            End Try
        ElseIf sender Is ButtonPower Then 'Gruppo Avanzate
            ' Only the combo index is stored here. The shared C_SAVE and ScriviConfig at the end
            ' of the method still run.
            MODULATORE.Power = ComboBoxPower.SelectedIndex
        ElseIf sender Is ButtonName4 Then 'Gruppo Avanzate
            ENCODER(3).Name = TextBoxName4.Text
            ' The name is stored before its length is checked. A name longer than 16 characters
            ' therefore stays in ENCODER(3).Name while nothing is sent and the save is skipped.
            If ENCODER(3).Name.Length > 16 Then
                MsgBox(TestoLingua.T_NAMELONG, MsgBoxStyle.Information)
                Exit Sub
            End If
            ' The service-parameter fields are encoder index, SID, LCN and name. Only the last
            ' field is filled here and the other two are left empty, as in the SID and LCN
            ' branches.
            InviaPassthrough(C_SERVICEPARMS & " 3,,," & ENCODER(3).Name)
        ElseIf sender Is ButtonName3 Then 'Gruppo Avanzate
            ENCODER(2).Name = TextBoxName3.Text
            If ENCODER(2).Name.Length > 16 Then
                MsgBox(TestoLingua.T_NAMELONG, MsgBoxStyle.Information)
                Exit Sub
            End If
            InviaPassthrough(C_SERVICEPARMS & " 2,,," & ENCODER(2).Name)
        ElseIf sender Is ButtonName2 Then 'Gruppo Avanzate
            ENCODER(1).Name = TextBoxName2.Text
            If ENCODER(1).Name.Length > 16 Then
                MsgBox(TestoLingua.T_NAMELONG, MsgBoxStyle.Information)
                Exit Sub
            End If
            InviaPassthrough(C_SERVICEPARMS & " 1,,," & ENCODER(1).Name)
        ElseIf sender Is ButtonName1 Then 'Gruppo Avanzate
            ENCODER(0).Name = TextBoxName1.Text
            If ENCODER(0).Name.Length > 16 Then
                MsgBox(TestoLingua.T_NAMELONG, MsgBoxStyle.Information)
                Exit Sub
            End If
            InviaPassthrough(C_SERVICEPARMS & " 0,,," & ENCODER(0).Name)
        ElseIf sender Is ButtonMode4 Then 'Gruppo Avanzate
            ENCODER(3).Astd = ComboBoxMode4.SelectedIndex
            ' The audio fields are encoder index, audio bitrate and Astd. The bitrate field is
            ' left empty here, while the AudioBR branches fill only that field.
            InviaPassthrough(C_ENCAUDIOPARMS & "3,," & ENCODER(3).Astd & ",")
        ElseIf sender Is ButtonMode3 Then 'Gruppo Avanzate
            ENCODER(2).Astd = ComboBoxMode3.SelectedIndex
            InviaPassthrough(C_ENCAUDIOPARMS & "2,," & ENCODER(2).Astd & ",")
        ElseIf sender Is ButtonMode2 Then 'Gruppo Avanzate
            ENCODER(1).Astd = ComboBoxMode2.SelectedIndex
            InviaPassthrough(C_ENCAUDIOPARMS & "1,," & ENCODER(1).Astd & ",")
        ElseIf sender Is ButtonMode1 Then 'Gruppo Avanzate
            ENCODER(0).Astd = ComboBoxMode1.SelectedIndex
            InviaPassthrough(C_ENCAUDIOPARMS & "0,," & ENCODER(0).Astd & ",")
        ElseIf sender Is ButtonLCN4 Then 'Gruppo Avanzate
            Try
                ' A value above 65535, a negative value or non-numeric text makes Convert.ToUInt16
                ' throw and lands in the Catch. A value of zero fails the > 0 test, so the
                ' accepted range is 1 to 65535.
                ENCODER(3).LCN = Convert.ToUInt16(TextBoxLCN4.Text)
                If (ENCODER(3).LCN > 0) And (ENCODER(3).LCN < 65536) Then
                    ' The LCN goes in the third field, after the encoder index and an empty SID
                    ' field.
                    InviaPassthrough(C_SERVICEPARMS & " 3,," & ENCODER(3).LCN.ToString & ",")
                Else
                    MsgBox(TestoLingua.T_WRONGLCN, MsgBoxStyle.Information)
                    Exit Sub
                End If
            Catch ex As Exception 'vedi comando ad esempio QUELLA DEL name
                MsgBox(TestoLingua.T_WRONGLCN, MsgBoxStyle.Information)
                Exit Sub
            End Try
        ElseIf sender Is ButtonLCN3 Then 'Gruppo Avanzate
            Try
                ENCODER(2).LCN = Convert.ToUInt16(TextBoxLCN3.Text)
                If (ENCODER(2).LCN > 0) And (ENCODER(2).LCN < 65536) Then
                    InviaPassthrough(C_SERVICEPARMS & " 2,," & ENCODER(2).LCN.ToString & ",")
                Else
                    MsgBox(TestoLingua.T_WRONGLCN, MsgBoxStyle.Information)
                    Exit Sub
                End If
            Catch ex As Exception 'vedi comando ad esempio QUELLA DEL name
                MsgBox(TestoLingua.T_WRONGLCN, MsgBoxStyle.Information)
                Exit Sub
            End Try
        ElseIf sender Is ButtonLCN2 Then 'Gruppo Avanzate
            Try
                ENCODER(1).LCN = Convert.ToUInt16(TextBoxLCN2.Text)
                If (ENCODER(1).LCN > 0) And (ENCODER(1).LCN < 65536) Then
                    InviaPassthrough(C_SERVICEPARMS & " 1,," & ENCODER(1).LCN.ToString & ",")
                Else
                    MsgBox(TestoLingua.T_WRONGLCN, MsgBoxStyle.Information)
                    Exit Sub
                End If
            Catch ex As Exception 'vedi comando ad esempio QUELLA DEL name
                MsgBox(TestoLingua.T_WRONGLCN, MsgBoxStyle.Information)
                Exit Sub
            End Try
        ElseIf sender Is ButtonLCN1 Then 'Gruppo Avanzate
            Try
                ENCODER(0).LCN = Convert.ToUInt16(TextBoxLCN1.Text)
                If (ENCODER(0).LCN > 0) And (ENCODER(0).LCN < 65536) Then
                    InviaPassthrough(C_SERVICEPARMS & " 0,," & ENCODER(0).LCN.ToString & ",")
                Else
                    MsgBox(TestoLingua.T_WRONGLCN, MsgBoxStyle.Information)
                    Exit Sub
                End If
            Catch ex As Exception 'vedi comando ad esempio QUELLA DEL name
                MsgBox(TestoLingua.T_WRONGLCN, MsgBoxStyle.Information)
                Exit Sub
            End Try
        ElseIf sender Is ButtonFrameRate4 Then 'Gruppo Avanzate
            ENCODER(3).Vstd = ComboBoxFrameRate4.SelectedIndex
            ' The combo index is sent as is, so the first entry sends 0. The third field is left
            ' empty, and the Aspect branches fill that field instead.
            InviaPassthrough(C_ENCVIDEOSTANDARD & "3," & ENCODER(3).Vstd.ToString & ",")
        ElseIf sender Is ButtonFrameRate3 Then 'Gruppo Avanzate
            ENCODER(2).Vstd = ComboBoxFrameRate3.SelectedIndex
            InviaPassthrough(C_ENCVIDEOSTANDARD & "2," & ENCODER(2).Vstd.ToString & ",")
        ElseIf sender Is ButtonFrameRate2 Then 'Gruppo Avanzate
            ENCODER(1).Vstd = ComboBoxFrameRate2.SelectedIndex
            InviaPassthrough(C_ENCVIDEOSTANDARD & "1," & ENCODER(1).Vstd.ToString & ",")
        ElseIf sender Is ButtonFrameRate1 Then 'Gruppo Avanzate
            ENCODER(0).Vstd = ComboBoxFrameRate1.SelectedIndex
            InviaPassthrough(C_ENCVIDEOSTANDARD & "0," & ENCODER(0).Vstd.ToString & ",")
        ElseIf sender Is ButtonFECout Then 'Gruppo Avanzate
            ' Remove(1, 1) deletes the second character of the item text. For example, text "3/4"
            ' would become "34", which is then stored and sent.
            MODULATORE.fec = ComboBoxFECout.SelectedItem.ToString.Remove(1, 1)
            InviaPassthrough(C_FEC & MODULATORE.fec.ToString)
        ElseIf sender Is ButtonEncBR Then 'Gruppo Avanzate
            MODULATORE.EncBitrate = ComboBoxVBR.SelectedIndex
            ' The combo index is scaled by 500 before sending. For example, index 4 sends "2000"
            ' while MODULATORE.EncBitrate keeps 4.
            InviaPassthrough(C_ENCBITRATE & ((MODULATORE.EncBitrate) * 500).ToString)
        ElseIf sender Is ButtonConst Then 'Gruppo Avanzate
            ' Each listed item text maps to the value sent with C_CONST. There is no Case Else, so
            ' an item not listed leaves Costellaz unchanged and that previous value is sent.
            Select Case ComboBoxConst.SelectedItem
                Case "QPSK"
                    MODULATORE.Costellaz = 4
                Case "16QAM"
                    MODULATORE.Costellaz = 16
                Case "32QAM"
                    MODULATORE.Costellaz = 32
                Case "64QAM"
                    MODULATORE.Costellaz = 64
                Case "128QAM"
                    MODULATORE.Costellaz = 28
                Case "256QAM"
                    MODULATORE.Costellaz = 56
            End Select
            InviaPassthrough(C_CONST & MODULATORE.Costellaz.ToString)
        ElseIf sender Is ButtonCH Then 'Gruppo Principale

            ' The characters listed in the Trim call are stripped from both ends of the item text,
            ' and what remains is stored as the channel number.
            MODULATORE.CH = ComboBoxCH.SelectedItem.trim("E", "CH", "d", "a")
            ' Channel numbers above 12 always send the fixed frequency 300000000 and spectrum
            ' setting 1, ignoring TextBoxFreq.
            If MODULATORE.CH > 12 Then
                InviaPassthrough(C_FREQ & "300000000")
                InviaPassthrough(C_SPECT & "1") 'Invert_output=1
            Else
                Dim tempstring As String
                ' The last four characters of the frequency text are dropped and the rest is
                ' parsed with CDbl and multiplied by 1000000. For example, "474 MHz" becomes "474"
                ' and then 474000000. Text shorter than four characters makes Remove throw.
                tempstring = TextBoxFreq.Text.ToString.Remove(TextBoxFreq.Text.Length - 4, 4)
                tempstring = CDbl(tempstring) * 1000000
                InviaPassthrough(C_FREQ & tempstring)
                InviaPassthrough(C_SPECT & "0") 'Invert_output=0
            End If
        ElseIf sender Is ButtonCarr Then 'Gruppo Qualify
            ' Every "K" is trimmed from both ends of the item text. For example, "8K" stores and
            ' sends 8.
            MODULATORE.Carrier = ComboBoxCarr.SelectedItem.trim("K")
            InviaPassthrough(C_CARR & MODULATORE.Carrier.ToString)
        ElseIf sender Is ButtonBW Then 'Gruppo Qualify
            ' The bandwidth is 7 plus the combo index, so the first entry sends 7 and the second
            ' sends 8.
            MODULATORE.BW = (7 + ComboBoxBW.SelectedIndex)
            InviaPassthrough(C_CHBW & MODULATORE.BW.ToString)
        ElseIf sender Is ButtonAudioBR4 Then 'Gruppo Adv Encoder
            ' The second and third characters of the item text become an index into AbitEncode,
            ' which must be 0 to 13 or the lookup throws. For example, index 7 sends "3,128,,".
            ENCODER(3).Abitrate = ComboBoxAudioBR4.SelectedItem.ToString.Substring(1, 2)
            InviaPassthrough(C_ENCAUDIOPARMS & "3," & AbitEncode(ENCODER(3).Abitrate) & ",,")
        ElseIf sender Is ButtonAudioBR3 Then 'Gruppo Adv Encoder
            ENCODER(2).Abitrate = ComboBoxAudioBR3.SelectedItem.ToString.Substring(1, 2)
            InviaPassthrough(C_ENCAUDIOPARMS & "2," & AbitEncode(ENCODER(2).Abitrate) & ",,")
        ElseIf sender Is ButtonAudioBR2 Then 'Gruppo Adv Encoder
            ENCODER(1).Abitrate = ComboBoxAudioBR2.SelectedItem.ToString.Substring(1, 2)
            InviaPassthrough(C_ENCAUDIOPARMS & "1," & AbitEncode(ENCODER(1).Abitrate) & ",,")
        ElseIf sender Is ButtonAudioBR1 Then 'Gruppo Adv Encoder
            ENCODER(0).Abitrate = ComboBoxAudioBR1.SelectedItem.ToString.Substring(1, 2)
            InviaPassthrough(C_ENCAUDIOPARMS & "0," & AbitEncode(ENCODER(0).Abitrate) & ",,")
        ElseIf sender Is ButtonAspect4 Then 'Gruppo Adv Encoder proveniente da ScriviPannelloFLEXEnc
            ' The combo index is shifted by one, so the first entry sends 1. The aspect value goes
            ' in the third field, after an empty frame-rate field.
            ENCODER(3).Vaspect = ComboBoxAspect4.SelectedIndex + 1
            InviaPassthrough(C_ENCVIDEOSTANDARD & "3,," & ENCODER(3).Vaspect.ToString)
        ElseIf sender Is ButtonAspect3 Then 'Gruppo Adv Encoder proveniente da ScriviPannelloFLEXEnc
            ENCODER(2).Vaspect = ComboBoxAspect3.SelectedIndex + 1
            InviaPassthrough(C_ENCVIDEOSTANDARD & "2,," & ENCODER(2).Vaspect.ToString)
        ElseIf sender Is ButtonAspect2 Then 'Gruppo Adv Encoder proveniente da ScriviPannelloFLEXEnc
            ENCODER(1).Vaspect = ComboBoxAspect2.SelectedIndex + 1
            InviaPassthrough(C_ENCVIDEOSTANDARD & "1,," & ENCODER(1).Vaspect.ToString)
        ElseIf sender Is ButtonAspect1 Then 'Gruppo Adv Encoder proveniente da ScriviPannelloFLEXEnc
            ENCODER(0).Vaspect = ComboBoxAspect1.SelectedIndex + 1
            InviaPassthrough(C_ENCVIDEOSTANDARD & "0,," & ENCODER(0).Vaspect.ToString)
        ElseIf sender Is ButtonTSID Then
            Try
                ' As with the other identifiers, the accepted range is 1 to 65535. Out-of-range or
                ' non-numeric text reaches the Catch through Convert.ToUInt16.
                MODULATORE.TSID = Convert.ToUInt16(TextBoxTSID.Text)
                If MODULATORE.TSID < 65536 And MODULATORE.TSID > 0 Then
                    InviaPassthrough(C_TSID & " " & MODULATORE.TSID.ToString)
                Else
                    MsgBox(TestoLingua.T_WRONGTSID, MsgBoxStyle.Information)
                    Exit Sub
                End If
            Catch ex As Exception
                MsgBox(TestoLingua.T_WRONGTSID, MsgBoxStyle.Information)
                Exit Sub
            End Try
        ElseIf sender Is ButtonPDSD Then
            Try
                MODULATORE.PDSD = Convert.ToUInt16(TextBoxPDSD.Text)
                ' Values from 1 to 65535 send " 1," followed by the value.
                If MODULATORE.PDSD < 65536 And MODULATORE.PDSD > 0 Then
                    InviaPassthrough(C_PDSD & " 1," & MODULATORE.PDSD.ToString)
                ElseIf MODULATORE.PDSD = 0 Then
                    InviaPassthrough(C_PDSD & " 0,0")
                Else
                    MsgBox(TestoLingua.T_WRONGPDSD, MsgBoxStyle.Information)
                    Exit Sub
                End If
            Catch ex As Exception
                MsgBox(TestoLingua.T_WRONGPDSD, MsgBoxStyle.Information)
                Exit Sub
            End Try

        ElseIf sender Is ButtonSID4 Then
            Try
                ENCODER(3).SID = Convert.ToUInt16(TextBoxSID4.Text)
                If ENCODER(3).SID > 0 And ENCODER(3).SID < 65536 Then
                    ' The SID goes in the second field and the LCN and name fields stay empty, so
                    ' one command carries only one of the three service parameters.
                    InviaPassthrough(C_SERVICEPARMS & " 3," & (ENCODER(3).SID) & ",,")
                Else
                    MsgBox(TestoLingua.T_WRONGSID, MsgBoxStyle.Information)
                    Exit Sub
                End If
            Catch ex As Exception
                MsgBox(TestoLingua.T_WRONGSID, MsgBoxStyle.Information)
                Exit Sub
            End Try
        ElseIf sender Is ButtonSID3 Then
            Try
                ENCODER(2).SID = Convert.ToUInt16(TextBoxSID3.Text)
                If ENCODER(2).SID > 0 And ENCODER(2).SID < 65536 Then
                    InviaPassthrough(C_SERVICEPARMS & " 2," & (ENCODER(2).SID) & ",,")
                Else
                    MsgBox(TestoLingua.T_WRONGSID, MsgBoxStyle.Information)
                    Exit Sub
                End If
            Catch ex As Exception
                MsgBox(TestoLingua.T_WRONGSID, MsgBoxStyle.Information)
                Exit Sub
            End Try
        ElseIf sender Is ButtonSID2 Then
            Try
                ENCODER(1).SID = Convert.ToUInt16(TextBoxSID2.Text)
                If ENCODER(1).SID > 0 And ENCODER(1).SID < 65536 Then
                    InviaPassthrough(C_SERVICEPARMS & " 1," & (ENCODER(1).SID) & ",,")

                Else
                    MsgBox(TestoLingua.T_WRONGSID, MsgBoxStyle.Information)
                    Exit Sub
                End If
            Catch ex As Exception
                MsgBox(TestoLingua.T_WRONGSID, MsgBoxStyle.Information)
                Exit Sub
            End Try
        ElseIf sender Is ButtonSID1 Then
            Try
                ENCODER(0).SID = Convert.ToUInt16(TextBoxSID1.Text)
                If ENCODER(0).SID > 0 And ENCODER(0).SID < 65536 Then
                    InviaPassthrough(C_SERVICEPARMS & " 0," & (ENCODER(0).SID) & ",,")
                Else
                    MsgBox(TestoLingua.T_WRONGSID, MsgBoxStyle.Information)
                    Exit Sub
                End If
            Catch ex As Exception
                MsgBox(TestoLingua.T_WRONGSID, MsgBoxStyle.Information)
                Exit Sub
            End Try
        ElseIf sender Is ButtonONID Then
            Try
                MODULATORE.ONID = Convert.ToUInt16(TextBoxONID.Text)
                If MODULATORE.ONID < 65536 And MODULATORE.ONID > 0 Then
                    ' The ONID is sent after a space with no comma fields, in the same form as the
                    ' TSID.
                    InviaPassthrough(C_ONID & " " & MODULATORE.ONID.ToString)
                Else
                    MsgBox(TestoLingua.T_WRONGONID, MsgBoxStyle.Information)
                    Exit Sub
                End If
            Catch ex As Exception
                MsgBox(TestoLingua.T_WRONGONID, MsgBoxStyle.Information)
                Exit Sub
            End Try
        ElseIf sender Is ButtonNID Then
            Try
                MODULATORE.NID = Convert.ToUInt16(TextBoxNID.Text)
                If MODULATORE.NID > 0 And MODULATORE.NID < 65536 Then
                    ' The NIT fields are network name, then NID. Here the name field is left empty
                    ' and only the NID is filled.
                    InviaPassthrough(C_NITPARMS & " ," & MODULATORE.NID.ToString & ",")
                Else
                    MsgBox(TestoLingua.T_WRONGNID, MsgBoxStyle.Information)
                    Exit Sub
                End If
            Catch ex As Exception
                MsgBox(TestoLingua.T_WRONGNID, MsgBoxStyle.Information)
                Exit Sub
            End Try
        ElseIf sender Is ButtonNameN Then
            MODULATORE.Name = TextBoxNameN.Text
            ' The network name gets the same 16-character limit as the encoder names and is
            ' likewise stored before the check.
            If MODULATORE.Name.Length > 16 Then
                MsgBox(TestoLingua.T_NAMELONG, MsgBoxStyle.Information)
                Exit Sub
            End If
            ' The name fills the first NIT field and the NID field is left empty, mirroring the
            ' NID branch.
            InviaPassthrough(C_NITPARMS & " " & MODULATORE.Name & ",,")
        ElseIf sender Is ButtonCountry Then
            ' Each checked radio button sets its own code from 0 to 3. If none is checked,
            ' Canalizz keeps its previous value, and nothing but the shared save is sent.
            If RadioButtonIT.Checked = True Then
                MODULATORE.Canalizz = 0
            End If
            If RadioButtonEN.Checked = True Then
                MODULATORE.Canalizz = 1
            End If
            If RadioButtonFR.Checked = True Then
                MODULATORE.Canalizz = 2
            End If
            If RadioButtonAU.Checked = True Then
                MODULATORE.Canalizz = 3
            End If
        End If
        ' This line is reached only when the branch above did not exit, so a failed validation
        ' never saves. Any successful setting is followed by C_SAVE and then ScriviConfig, in that
        ' order.
        InviaPassthrough(C_SAVE)
        ScriviConfig()
    End Sub

#End Region

End Class
