' Lets the user change one parameter of a USB-connected device at a time, shows hover hints for
' the setting buttons, opens the help form and polls the device temperature on a timer. The shared
' click handler calls LeggiParamDaUSB and copies BufferIn into toWrite. It patches the byte for
' the clicked control and hands the frame, headed &H57, to SCRIVI_ADV. It then rebuilds toWrite as
' an ASCII text command headed &H50, ending in LF CR, and finishes with a fixed six-byte frame.
' toWrite, BufferIn and the SemaforoADV flag are shared with the timer, which builds its own text
' frame and waits on that flag for the reply.
Imports System.IO.Ports
Imports Newtonsoft.Json
Imports System.Configuration.Install

Partial Public Class FormDM200_Main
    Inherits Form

    ''' <summary>
    ''' Buttons take one of three routes. ButtonCH and ButtonPSW end after the binary frame.
    ''' ButtonNameN, ButtonNID, ButtonONID, ButtonTSID, ButtonSID and ButtonNameS skip the binary
    ''' frame and send only the text command and the fixed trailer. Every other button sends all
    ''' three frames in that order.
    ''' </summary>
    Private Sub ButtonSource_Click(sender As Object, e As EventArgs) Handles ButtonSource.Click, ButtonResolution.Click, ButtonAspect.Click, ButtonFrameRate.Click, ButtonMode.Click _
        , ButtonAudioBR.Click, ButtonEncBR.Click, ButtonCH.Click, ButtonLCN.Click, ButtonConst.Click, ButtonCarr.Click, ButtonFEC.Click, ButtonTG.Click, ButtonLevel.Click, ButtonBW.Click _
        , ButtonNameN.Click, ButtonNID.Click, ButtonONID.Click, ButtonTSID.Click, ButtonSID.Click, ButtonNameS.Click, ButtonPSW.Click

        Dim T_src, T_res, T_asp, T_bitr, T_aud, T_frame, T_const, T_carr, T_fec, T_tg, T_level, T_bw As String
        Dim T_name, T_sid, T_nid, T_onid, T_tsid, T_chnum As String
        Dim G_TXT, T_txt As String


        ''''''''''''''''''''''''''''''''''''
        Select Case language
            ' T_txt is shown only by the ButtonCH branch. "FRA" and any other language get the
            ' same English text.
            Case "ITA"
                T_txt = "ASSICURARSI DI AVER GIA' IMPOSTATO LA CANALIZZAZIONE AUSTRALIANA. CONTINUARE?"
            Case "FRA"
                T_txt = "BE SURE COUNTRY IS ALREADY AUSTRALIAN. CONTINUE?"
            Case Else
                T_txt = "BE SURE COUNTRY IS ALREADY AUSTRALIAN. CONTINUE?"
        End Select
        ''''''''''''''''''''''''''''''''''''

        Try
            ' When no device is connected the handler does nothing and shows no message.
            If ConnectedDM200V01 Then

                GroupBoxStatus.Enabled = False
                FormDM200_Wait.Show()
                FormDM200_Wait.ProgressBarWait.Minimum = 0
                ' The bar has three steps: 1 at the start, 2 after the text command, 3 (Maximum)
                ' at Fine2.
                FormDM200_Wait.ProgressBarWait.Maximum = 3


                FormDM200_Wait.ProgressBarWait.Value = 1

                Me.Cursor = Cursors.WaitCursor

                LeggiParamDaUSB(False)
                ' With a failed password check nothing is written to the device.
                If PasswordOk = False Then Exit Sub

                ' The block just read is copied whole, so the binary frame writes back every
                ' parameter unchanged except the one byte patched below. BufferIn must be at least
                ' as long as toWrite.
                For n = 0 To toWrite.Length - 1
                    toWrite(n) = BufferIn(n)
                Next


                toWrite(0) = 0
                ' Header bytes for the binary parameter frame. The text frame later switches byte
                ' 1 to &H50.
                toWrite(1) = &H57

                If sender Is ButtonSource Then
                    ' The combo index is zero-based, so the first entry is stored as 1.
                    toWrite(10) = ComboBoxSource.SelectedIndex + 1
                    '''''''''''''''''
                ElseIf sender Is ButtonResolution Then
                    ' Device code 4 is skipped: indices 0–3 map to themselves, and index 4 is
                    ' stored as 5, index 5 as 6, and so on.
                    If ComboBoxVR.SelectedIndex < 4 Then
                        toWrite(8) = ComboBoxVR.SelectedIndex
                    Else
                        toWrite(8) = ComboBoxVR.SelectedIndex + 1
                    End If
                    '''''''''''''''''''
                ElseIf sender Is ButtonAspect Then
                    toWrite(30) = ComboBoxVAR1.SelectedIndex
                    '''''''''''''''''''
                ElseIf sender Is ButtonFrameRate Then
                    toWrite(29) = ComboBoxFrame1.SelectedIndex
                    '''''''''''''''''''
                ElseIf sender Is ButtonMode Then
                    toWrite(33) = ComboBoxAM1.SelectedIndex
                    '''''''''''''''''''''''''''''''''
                ElseIf sender Is ButtonAudioBR Then
                    ' Stores the position of the selected item within ABitrate, not the bitrate
                    ' itself. ABR2 below is indexed with that position, so the two lists must stay
                    ' in the same order. If nothing matches, byte 31 keeps the value read from the
                    ' device.
                    For n = 0 To ABitrate.Length - 1
                        If ComboBoxABR1.SelectedItem = ABitrate(n) Then
                            toWrite(31) = n   ' N Audio Bitrate RAdix
                            Exit For
                        End If
                    Next
                    '''''''''''''''''''
                ElseIf sender Is ButtonEncBR Then
                    toWrite(27) = ComboBoxVBR.SelectedIndex
                    '''''''''''''''''''

                ElseIf sender Is ButtonCH Then

                    ' Indices 0–7 map to codes 5–12 (index 3 gives 8). From index 8 on the code is
                    ' index+13, so index 8 gives 21 and index 57 gives 70.
                    If ComboBoxCHout.SelectedIndex < 4 + 4 Then
                        toWrite(2) = Convert.ToByte(ComboBoxCHout.SelectedIndex + 5)
                    Else
                        ' Only with RadioButtonAU checked and an index of 57 or more does the user
                        ' confirm first. Answering No jumps to Fine2, so nothing is written.
                        If (RadioButtonAU.Checked = True) And (ComboBoxCHout.SelectedIndex > 7 + 49) Then
                            Select Case MsgBox(T_txt, MsgBoxStyle.YesNo, "")
                                Case MsgBoxResult.Yes
                                    toWrite(2) = Convert.ToByte(ComboBoxCHout.SelectedIndex + 21 - 8)
                                Case MsgBoxResult.No
                                    GoTo Fine2
                                Case Else
                                    GoTo Fine2
                            End Select
                        Else
                            toWrite(2) = Convert.ToByte(ComboBoxCHout.SelectedIndex + 21 - 8)
                        End If
                    End If
                    ' The channel frame is sent once at Fine1, which skips the SCRIVI_ADV call at
                    ' the end of this chain, the text command and the trailer.
                    GoTo Fine1
                    '''''''''''''''''''
                ElseIf sender Is ButtonLCN Then
                    ' Little-endian split of the LCN: 300 (&H12C) gives &H2C (44) in byte 17 and
                    ' 256/256 = 1 in byte 18.
                    toWrite(17) = Convert.ToByte(Convert.ToInt16(Convert.ToInt64(NumericUpDownLCN.Value) And &HFF)) ' lo metto nell'array da scrivere

                    toWrite(18) = Convert.ToByte(Convert.ToInt16(Convert.ToInt64(NumericUpDownLCN.Value) And &HFF00) / 256) ' lo metto nell'array da scrivere
                    '''''''''''''''''''''''''''''''''
                ElseIf sender Is ButtonConst Then
                    ' Only these three strings change byte 3. Any other item leaves the value read
                    ' from the device.
                    Select Case ComboBoxConst.SelectedItem
                        Case "QPSK"
                            toWrite(3) = 4
                        Case "16QAM"
                            toWrite(3) = 16
                        Case "64QAM"
                            toWrite(3) = 64
                    End Select
                    ''''''''''''''''''''''''''''''''''
                ElseIf sender Is ButtonCarr Then
                    ' Trim strips "K" characters from both ends, so an item such as "8K" is stored
                    ' as 8.
                    toWrite(4) = Convert.ToByte(ComboBoxCarr.SelectedItem.ToString().Trim("K"c))
                    ''''''''''''''''''''''''''''''''''
                ElseIf sender Is ButtonFEC Then
                    ' The slash is dropped and the digits are kept as one number, e.g. "2/3" is
                    ' stored as 23.
                    toWrite(5) = Convert.ToByte(ComboBoxFEC.SelectedItem.ToString.Replace("/", ""))
                    ''''''''''''''''''''''''''''''''''
                ElseIf sender Is ButtonTG Then
                    ' The first two characters are dropped, e.g. "1/32" is stored as 32 and "1/4"
                    ' as 4.
                    toWrite(6) = Convert.ToByte(ComboBoxTg.SelectedItem.ToString.Remove(0, 2))
                    ''''''''''''''''''''''''''''''''''''''''''
                ElseIf sender Is ButtonBW Then
                    ' Removes four characters after the first, so "8 MHz" becomes "8". The item
                    ' must be at least five characters long.
                    toWrite(7) = Convert.ToByte(ComboBoxBW.SelectedItem.ToString.Remove(1, 4))
                    ''''''''''''''''''''''
                ElseIf sender Is ButtonLevel Then
                    ' The index is stored as is. The text frame maps it through the POWER table
                    ' below.
                    toWrite(9) = ComboBoxPower.SelectedIndex

                    ''''''''''''''''''''''
                ElseIf sender Is ButtonPSW Then
                    ' Same low/high byte split as the LCN: password 1234 (&H4D2) gives 210 in byte
                    ' 11 and 4 in byte 12. Non-numeric text throws and ends in the Catch.
                    toWrite(11) = Convert.ToByte(Convert.ToInt16(CLng(TextBoxPassword.Text) And &HFF)) ' lo metto nell'array da scrivere
                    toWrite(12) = Convert.ToByte((Convert.ToInt16(CLng(TextBoxPassword.Text) And &HFF00) / 256)) ' lo metto nell'array da scrivere

                    ''''''''''''''''''''''
                Else
                    ' Reached only by the six text-only buttons, which skip the binary write.
                    GoTo Fine
                End If

                ' The binary frame goes out before the text command, and the text branches below
                ' read values this frame has just set.
                SCRIVI_ADV()

                ''''''''''''''''''''''''''''''''''''''''''''''''''

Fine:


                ' From here toWrite is reused for an ASCII command starting at byte 2. The bytes
                ' past its end keep the parameter block, so branches can still read offsets the
                ' command does not cover.
                toWrite(0) = 0
                toWrite(1) = &H50


                If sender Is ButtonSource Then
                    T_src = "encvideosource 0,"
                    ' G_TXT is taken before the loop because the command text overwrites bytes
                    ' 2–18, including byte 10. The same holds for the resolution, constellation,
                    ' carrier, FEC, guard and bandwidth branches. PadLeft gives e.g. 3 → " 3".
                    G_TXT = Convert.ToString(toWrite(10)).PadLeft(2, " "c)

                    For n = 0 To T_src.Length - 1
                        toWrite(2 + n) = AscW(T_src(n))
                    Next

                    toWrite(2 + T_src.Length) = AscW(G_TXT(0))
                    toWrite(2 + T_src.Length + 1) = AscW(G_TXT(1))
                    ' Each text command ends in LF then CR.
                    toWrite(2 + T_src.Length + 2) = 10
                    toWrite(2 + T_src.Length + 3) = 13

                    ''''''''''''''''''''''''''''''''''''''''''''''''''
                ElseIf sender Is ButtonResolution Then
                    T_res = "encresolution "
                    G_TXT = Convert.ToString(toWrite(8)).PadLeft(2, " "c)

                    For n = 0 To T_res.Length - 1
                        toWrite(2 + n) = AscW(T_res(n))
                    Next

                    toWrite(2 + T_res.Length) = AscW(G_TXT(0))
                    toWrite(2 + T_res.Length + 1) = AscW(G_TXT(1))
                    toWrite(2 + T_res.Length + 2) = 10
                    toWrite(2 + T_res.Length + 3) = 13

                    ''''''''''''''''''''''''''''''''''''''''''''''''''
                ElseIf sender Is ButtonAspect Then
                    ' Aspect is written in the third field of encvideostandard after two commas.
                    ' Frame rate below uses the second field with a trailing comma.
                    T_asp = "encvideostandard 0,,"
                    G_TXT = Convert.ToString(toWrite(30)).PadLeft(2, " "c)

                    For n = 0 To T_asp.Length - 1
                        toWrite(2 + n) = AscW(T_asp(n))
                    Next

                    toWrite(2 + T_asp.Length) = AscW(G_TXT(0))
                    toWrite(2 + T_asp.Length + 1) = AscW(G_TXT(1))
                    toWrite(2 + T_asp.Length + 2) = 10
                    toWrite(2 + T_asp.Length + 3) = 13


                    ''''''''''''''''
                ElseIf sender Is ButtonFrameRate Then
                    T_frame = "encvideostandard 0,"
                    G_TXT = Convert.ToString(toWrite(29)).PadLeft(2, " "c)

                    For n = 0 To T_frame.Length - 1
                        toWrite(2 + n) = AscW(T_frame(n))
                    Next

                    toWrite(2 + T_frame.Length) = AscW(G_TXT(0))
                    toWrite(2 + T_frame.Length + 1) = AscW(G_TXT(1))
                    toWrite(2 + T_frame.Length + 2) = &H2C
                    toWrite(2 + T_frame.Length + 3) = 10
                    toWrite(2 + T_frame.Length + 4) = 13
                    ''''''''''''''''
                ElseIf sender Is ButtonMode Then
                    T_aud = "encaudioparms 0,,"

                    For n = 0 To T_aud.Length - 1
                        toWrite(2 + n) = AscW(T_aud(n))
                    Next

                    ' CStr gives the decimal text of the byte and AscW keeps its first character,
                    ' so the mode index must be 0–9 to be sent whole.
                    toWrite(2 + T_aud.Length) = AscW(CStr(toWrite(33)))

                    toWrite(2 + T_aud.Length + 1) = &H2C
                    toWrite(2 + T_aud.Length + 2) = &H30

                    toWrite(2 + T_aud.Length + 3) = 10
                    toWrite(2 + T_aud.Length + 4) = 13

                    ''''''''''''''''
                ElseIf sender Is ButtonAudioBR Then
                    T_aud = "encaudioparms 0,"
                    ' Each entry is three characters, space-padded, so exactly three bytes are
                    ' copied. Indexed by the position found in ABitrate.
                    Dim ABR2() As String = {" 32", " 48", " 56", " 64", " 80", " 96", "112", "128", "160", "192", "224", "256", "320", "384"}

                    For n = 0 To T_aud.Length - 1
                        toWrite(2 + n) = AscW(T_aud(n))
                    Next

                    toWrite(2 + T_aud.Length) = AscW(ABR2(toWrite(31))(0))
                    toWrite(2 + T_aud.Length + 1) = AscW(ABR2(toWrite(31))(1))
                    toWrite(2 + T_aud.Length + 2) = AscW(ABR2(toWrite(31))(2))

                    ' Two commas (&H2C) and "0" (&H30) close the remaining encaudioparms fields.
                    toWrite(2 + T_aud.Length + 3) = &H2C
                    toWrite(2 + T_aud.Length + 4) = &H2C
                    toWrite(2 + T_aud.Length + 5) = &H30


                    toWrite(2 + T_aud.Length + 6) = 10
                    toWrite(2 + T_aud.Length + 7) = 13

                    ''''''''''''''''''''''''''''''''''''''''''''''''''

                ElseIf sender Is ButtonEncBR Then
                    T_bitr = "encbitrate "
                    ' The index is scaled by 500 and padded to five characters, e.g. index 8 →
                    ' 4000 → " 4000".
                    G_TXT = Convert.ToString(toWrite(27) * 500).PadLeft(5, " "c)

                    For n = 0 To T_bitr.Length - 1
                        toWrite(2 + n) = AscW(T_bitr(n))
                    Next

                    toWrite(2 + T_bitr.Length) = AscW(G_TXT(0))
                    toWrite(2 + T_bitr.Length + 1) = AscW(G_TXT(1))
                    toWrite(2 + T_bitr.Length + 2) = AscW(G_TXT(2))
                    toWrite(2 + T_bitr.Length + 3) = AscW(G_TXT(3))
                    toWrite(2 + T_bitr.Length + 4) = AscW(G_TXT(4))
                    toWrite(2 + T_bitr.Length + 5) = 10
                    toWrite(2 + T_bitr.Length + 6) = 13


                    ''''''''''''''''''''''''''''''''''''''''''''''''''
                ElseIf sender Is ButtonLCN Then

                    T_chnum = "serviceparms 0,,"
                    ' Padded to three characters, e.g. 7 → "  7". Only the first three characters
                    ' are copied.
                    G_TXT = Convert.ToString(NumericUpDownLCN.Value).PadLeft(3, " "c)

                    For n = 0 To T_chnum.Length - 1
                        toWrite(2 + n) = AscW(T_chnum(n))
                    Next


                    toWrite(2 + T_chnum.Length) = AscW(G_TXT(0))
                    toWrite(2 + T_chnum.Length + 1) = AscW(G_TXT(1))
                    toWrite(2 + T_chnum.Length + 2) = AscW(G_TXT(2))
                    toWrite(2 + T_chnum.Length + 3) = &H2C
                    toWrite(2 + T_chnum.Length + 4) = 10
                    toWrite(2 + T_chnum.Length + 5) = 13
                    ''''''''''''''''''''''''''''''''''''''''''''''''''
                ElseIf sender Is ButtonConst Then
                    T_const = "const "
                    G_TXT = Convert.ToString(toWrite(3)).PadLeft(2, " "c)

                    For n = 0 To T_const.Length - 1
                        toWrite(2 + n) = AscW(T_const(n))
                    Next


                    toWrite(2 + T_const.Length) = AscW(G_TXT(0))
                    toWrite(2 + T_const.Length + 1) = AscW(G_TXT(1))
                    toWrite(2 + T_const.Length + 2) = 10
                    toWrite(2 + T_const.Length + 3) = 13
                    ''''''''''''''''''''''''''''''''''''''''''''''''''
                ElseIf sender Is ButtonCarr Then
                    T_carr = "carr "
                    G_TXT = Convert.ToString(toWrite(4)).PadLeft(2, " "c)

                    For n = 0 To T_carr.Length - 1
                        toWrite(2 + n) = AscW(T_carr(n))
                    Next


                    toWrite(2 + T_carr.Length) = AscW(G_TXT(0))
                    toWrite(2 + T_carr.Length + 1) = AscW(G_TXT(1))
                    toWrite(2 + T_carr.Length + 2) = 10
                    toWrite(2 + T_carr.Length + 3) = 13
                    ''''''''''''''''''''''''''''''''''''''''''''''''''
                ElseIf sender Is ButtonFEC Then
                    T_fec = "fec "
                    G_TXT = Convert.ToString(toWrite(5)).PadLeft(2, " "c)

                    For n = 0 To T_fec.Length - 1
                        toWrite(2 + n) = AscW(T_fec(n))
                    Next


                    toWrite(2 + T_fec.Length) = AscW(G_TXT(0))
                    toWrite(2 + T_fec.Length + 1) = AscW(G_TXT(1))
                    toWrite(2 + T_fec.Length + 2) = 10
                    toWrite(2 + T_fec.Length + 3) = 13
                    ''''''''''''''''''''''''''''''''''''''''''''''''''
                ElseIf sender Is ButtonTG Then
                    T_tg = "guard "
                    G_TXT = Convert.ToString(toWrite(6)).PadLeft(2, " "c)

                    For n = 0 To T_tg.Length - 1
                        toWrite(2 + n) = AscW(T_tg(n))
                    Next


                    toWrite(2 + T_tg.Length) = AscW(G_TXT(0))
                    toWrite(2 + T_tg.Length + 1) = AscW(G_TXT(1))
                    toWrite(2 + T_tg.Length + 2) = 10
                    toWrite(2 + T_tg.Length + 3) = 13
                    ''''''''''''''''''''''''''''''''''''''''''''''''''
                ElseIf sender Is ButtonBW Then
                    T_bw = "channelbw "
                    G_TXT = Convert.ToString(toWrite(7)).PadLeft(2, " "c)

                    For n = 0 To T_bw.Length - 1
                        toWrite(2 + n) = AscW(T_bw(n))
                    Next


                    toWrite(2 + T_bw.Length) = AscW(G_TXT(0))
                    toWrite(2 + T_bw.Length + 1) = AscW(G_TXT(1))
                    toWrite(2 + T_bw.Length + 2) = 10
                    toWrite(2 + T_bw.Length + 3) = 13

                    ''''''''''''''''''''''''''''''''''''''''''''''''''
                ElseIf sender Is ButtonLevel Then

                    ' Sixteen three-character entries, so the power index must be 0–15. Index 0
                    ' sends "125".
                    Dim POWER() As String = {"125", "110", "100", " 88", " 78", " 70", " 63", " 56", " 50", " 45", " 40", " 35", " 32", " 28", " 25", " 22"}

                    T_level = "power "
                    G_TXT = Convert.ToString(toWrite(9)).PadLeft(2, " "c)

                    For n = 0 To T_level.Length - 1
                        toWrite(2 + n) = AscW(T_level(n))
                    Next


                    ' Read before byte 9 is reached: "power " fills bytes 2–7 and the value goes
                    ' into bytes 8–10 below.
                    G_TXT = POWER(toWrite(9))


                    toWrite(2 + T_level.Length) = AscW(G_TXT(0))
                    toWrite(2 + T_level.Length + 1) = AscW(G_TXT(1))
                    toWrite(2 + T_level.Length + 2) = AscW(G_TXT(2))

                    toWrite(2 + T_level.Length + 3) = 10
                    toWrite(2 + T_level.Length + 4) = 13

                    ''''''''''''''''''''''''''''''''''''''''''''''''''
                ElseIf sender Is ButtonNameS Then
                    ' The typed name is sent as is, character by character. Its length must leave
                    ' room in toWrite for the two terminator bytes.
                    T_name = "serviceparms 0,,," + TextBoxName1.Text

                    For n = 0 To T_name.Length - 1
                        toWrite(2 + n) = AscW(T_name(n))
                    Next

                    toWrite(2 + T_name.Length) = 10
                    toWrite(2 + T_name.Length + 1) = 13


                    ''''''''''''''''''''''''''''''''''''''''''''''''''
                ElseIf sender Is ButtonSID Then
                    ' The SID text goes in the second serviceparms field, with the remaining
                    ' fields left empty.
                    T_sid = "serviceparms 0," + TextBoxSID1.Text + ",,"


                    For n = 0 To T_sid.Length - 1
                        toWrite(2 + n) = AscW(T_sid(n))
                    Next

                    toWrite(2 + T_sid.Length) = 10
                    toWrite(2 + T_sid.Length + 1) = 13
                    ''''''''''''''''''''''''''''''''''''''''''''''''''
                ElseIf sender Is ButtonTSID Then
                    ' Sent without validation, so whatever is typed reaches the device.
                    T_tsid = "tsid " + TextBoxTSID.Text

                    For n = 0 To T_tsid.Length - 1
                        toWrite(2 + n) = AscW(T_tsid(n))
                    Next

                    toWrite(2 + T_tsid.Length) = 10
                    toWrite(2 + T_tsid.Length + 1) = 13
                    ''''''''''''''''''''''''''''''''''''''''''''''''''
                ElseIf sender Is ButtonONID Then
                    T_onid = "onid " + TextBoxONID.Text

                    For n = 0 To T_onid.Length - 1
                        toWrite(2 + n) = AscW(T_onid(n))
                    Next

                    toWrite(2 + T_onid.Length) = 10
                    toWrite(2 + T_onid.Length + 1) = 13

                    ''''''''''''''''''''''''''''''''''''''''''''''''''
                ElseIf sender Is ButtonNID Then
                    ' The NID sits in the second nitparms field, after an empty first field and a
                    ' space.
                    T_nid = "nitparms , " + TextBoxNID.Text + "," 'Nit netw id

                    For n = 0 To T_nid.Length - 1
                        toWrite(2 + n) = AscW(T_nid(n))
                    Next

                    toWrite(2 + T_nid.Length) = 10
                    toWrite(2 + T_nid.Length + 1) = 13

                    ''''''''''''''''''''''''''''''''''''''''''''''''''
                ElseIf sender Is ButtonNameN Then
                    ' The network name fills the first nitparms field, followed by two empty
                    ' fields.
                    T_nid = "nitparms " + TextBoxName.Text + "," + ","

                    For n = 0 To T_nid.Length - 1
                        toWrite(2 + n) = AscW(T_nid(n))
                    Next

                    toWrite(2 + T_nid.Length) = 10
                    toWrite(2 + T_nid.Length + 1) = 13
                Else
                    ' ButtonPSW lands here, so after its binary write no text command or trailer
                    ' is sent.
                    GoTo Fine2
                End If

                SCRIVI_ADV()

                ' Step 2 of the bar: the text command has been handed to SCRIVI_ADV.
                FormDM200_Wait.ProgressBarWait.Value = FormDM200_Wait.ProgressBarWait.Value + 1

                ' Fixed six-byte frame: four command bytes, then LF and CR. It keeps the &H50
                ' header set above.
                toWrite(2) = &H53
                toWrite(2 + 1) = &H41
                toWrite(2 + 2) = &H56
                toWrite(2 + 3) = &H45
                toWrite(2 + 4) = &HA
                toWrite(2 + 5) = &HD

Fine1:
                ' ButtonCH enters here directly, so this call sends its binary channel frame. All
                ' other routes send the fixed frame.
                SCRIVI_ADV()

Fine2:

                ' Shared exit for every route that completes: the bar is filled, the wait form
                ' closed and the UI unlocked.
                FormDM200_Wait.ProgressBarWait.Value = FormDM200_Wait.ProgressBarWait.Maximum
                FormDM200_Wait.Close()
                GroupBoxStatus.Enabled = True
                Me.Cursor = Cursors.Default
            End If
        Catch ex As Exception
            ' Any exception, e.g. a failed Convert on text-box input or an empty combo selection,
            ' ends here. The same UI state is restored.
            MsgBox("ERRORE TX")
            FormDM200_Wait.Close()
            GroupBoxStatus.Enabled = True
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub ButtonSource_MouseEnter(sender As Object, e As EventArgs) Handles ButtonSource.MouseEnter, ButtonResolution.MouseEnter, ButtonAspect.MouseEnter, ButtonFrameRate.MouseEnter, ButtonMode.MouseEnter _
        , ButtonAudioBR.MouseEnter, ButtonEncBR.MouseEnter, ButtonCH.MouseEnter, ButtonLCN.MouseEnter, ButtonConst.MouseEnter, ButtonCarr.MouseEnter, ButtonFEC.MouseEnter, ButtonTG.MouseEnter, ButtonLevel.MouseEnter, ButtonBW.MouseEnter _
        , ButtonNameN.MouseEnter, ButtonNID.MouseEnter, ButtonONID.MouseEnter, ButtonTSID.MouseEnter, ButtonSID.MouseEnter, ButtonNameS.MouseEnter, ButtonPSW.MouseEnter
        ' sender is late-bound, so .text is resolved at run time from the hovered button. The hint
        ' is TESTO_SET followed by its caption.
        TextBoxFOOT.Text = TESTO_SET & sender.text
        TextBoxRepeat.Text = TextBoxFOOT.Text

    End Sub

    Private Sub ButtonSource_MouseLeave(sender As Object, e As EventArgs) Handles ButtonSource.MouseLeave, ButtonResolution.MouseLeave, ButtonAspect.MouseLeave, ButtonFrameRate.MouseLeave, ButtonMode.MouseLeave _
        , ButtonAudioBR.MouseLeave, ButtonEncBR.MouseLeave, ButtonCH.MouseLeave, ButtonLCN.MouseLeave, ButtonConst.MouseLeave, ButtonCarr.MouseLeave, ButtonFEC.MouseLeave, ButtonTG.MouseLeave, ButtonLevel.MouseLeave, ButtonBW.MouseLeave _
        , ButtonNameN.MouseLeave, ButtonNID.MouseLeave, ButtonONID.MouseLeave, ButtonTSID.MouseLeave, ButtonSID.MouseLeave, ButtonNameS.MouseLeave, ButtonPSW.MouseLeave
        ' Leaving any of the buttons clears both hint boxes.
        TextBoxFOOT.Text = ""
        TextBoxRepeat.Text = TextBoxFOOT.Text
    End Sub

    Private Sub ButtonHelp_MouseClick(sender As Object, e As MouseEventArgs) Handles ButtonHelp.MouseClick
        ' Opens FormDM200_ConnSch.
        FormDM200_ConnSch.Show()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles ButtonTemp.Click
        ' Toggles temperature polling. The LED image shows green while the timer runs and grey
        ' when stopped.
        If Not TimerTemp.Enabled Then
            TimerTemp.Start()
            PictureBoxTemp.Image = My.Resources._1_Ledgreen
        Else
            TimerTemp.Stop()
            TimerTemp.Enabled = False
            PictureBoxTemp.Image = My.Resources._1_ledgrey
        End If

    End Sub


    Private Sub TimerTemp_Tick(sender As Object, e As EventArgs) Handles TimerTemp.Tick
        ' A tick while a command waits for its reply sends nothing: the buffers are in use.
        If SemaforoADV Then Exit Sub

        ' Builds an &H50 text frame "gettemp" followed by LF CR in toWrite, the same layout as the
        ' click handler's text commands.
        Dim T_temp As String = "gettemp"
        Dim L As Byte = T_temp.Length
        toWrite(0) = 0
        toWrite(1) = &H50

        For k = 0 To L - 1
            toWrite(2 + k) = Convert.ToByte(T_temp(k))
        Next
        toWrite(L + 2) = 10
        toWrite(L + 3) = 13

        ' The flag is set before writing. The loop below spins with DoEvents until other code
        ' clears it, so other UI events can run during the wait.
        SemaforoADV = True
        Write_to_USB()
        While SemaforoADV = True
            Application.DoEvents()
        End While

        ' The reply holds two ASCII digits at bytes 9 and 10: '4' (52) and '2' (50) give
        ' (52-48)*10 + 50-48 = 42.
        Me.TextBoxTemp.Text = (BufferIn(9) - 48) * 10 + BufferIn(10) - 48
    End Sub


End Class
