Imports System.Windows.Forms.DataVisualization.Charting
Imports CSJLabelLib
Imports System.Web.Script.Serialization
Imports System.Security.Cryptography
Imports System.Windows
Imports System.Windows.Forms

Partial Public Class FormDM200_Main
    Inherits System.Windows.Forms.Form

#Region "gestione ADVANCED"

    ''' <summary>
    ''' Exchanges commands with the connected unit over USB and moves the results between the reply
    ''' buffer and the form's controls. Each exchange fills the shared toWrite buffer (byte 0 zero,
    ''' byte 1 a command letter, then usually ASCII text ended by LF and CR), raises SemaforoADV,
    ''' calls Write_to_USB and pumps messages until SemaforoADV is cleared elsewhere, then reads
    ''' BufferIn. LEGGI_ADV leaves its result in the shared fields numero, Ssplit1 and Ssplit2, so
    ''' callers read them before the next exchange. Reading runs LeggiParamDaUSB,
    ''' ImpostaMascheraDaUSB, LeggiParamNONonboard and ADV_READ_CFG in that order, while
    ''' IMPOSTA_VALORI_ADV writes the values back and ends with SAVE, all stepping the
    ''' FormDM200_Wait progress bar.
    ''' </summary>
    Private Sub ButtonRADV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRADV.Click
        PictureBoxBusy.Image = My.Resources._1_ledorange
        Cursor = Cursors.WaitCursor
        Application.DoEvents()


        FormDM200_Wait.Show()
        FormDM200_Wait.ProgressBarWait.Minimum = 0
        FormDM200_Wait.ProgressBarWait.Maximum = 4
        ' Starting at 1 leaves room for the three increments in ADV_READ_CFG, so the bar ends
        ' exactly at 4; a Value above Maximum would throw.
        FormDM200_Wait.ProgressBarWait.Value = 1
        ADV_READ_CFG()
        FormDM200_Wait.ProgressBarWait.Value = FormDM200_Wait.ProgressBarWait.Maximum
        FormDM200_Wait.Close()

        PictureBoxBusy.Image = My.Resources._1_ledgrey
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Reads TSID, ONID, the NITPARMS values and the firmware version in turn. Bytes 0 and 1 are
    ''' set once and later commands overwrite only from byte 2, so bytes from a longer earlier
    ''' command stay after the LF CR terminator.
    ''' </summary>
    Private Sub ADV_READ_CFG()
        toWrite(0) = 0
        toWrite(1) = Asc("P")
        toWrite(2) = Asc("T")
        toWrite(3) = Asc("S")
        toWrite(4) = Asc("I")
        toWrite(5) = Asc("D")
        toWrite(6) = 10
        toWrite(7) = 13
        ' Byte 9 must not be 'S' here, because LEGGI_ADV treats an 'S' at byte 9, the last letter
        ' of NITPARMS, as a request to also fill TextBoxName.
        toWrite(9) = Asc(" ")
        LEGGI_ADV(2)
        ' numero is 0 when the chosen reply line is not a number, and keeps its previous value
        ' when no reply was parsed.
        TextBoxTSID.Text = numero
        FormDM200_Wait.ProgressBarWait.Value += 1

        toWrite(2) = Asc("O")
        toWrite(3) = Asc("N")
        toWrite(4) = Asc("I")
        toWrite(5) = Asc("D")
        toWrite(6) = 10
        toWrite(7) = 13
        toWrite(9) = Asc(" ")
        LEGGI_ADV(2)
        TextBoxONID.Text = numero
        FormDM200_Wait.ProgressBarWait.Value += 1

        toWrite(2) = Asc("N")
        toWrite(3) = Asc("I")
        toWrite(4) = Asc("T")
        toWrite(5) = Asc("P")
        toWrite(6) = Asc("A")
        toWrite(7) = Asc("R")
        toWrite(8) = Asc("M")
        toWrite(9) = Asc("S")
        toWrite(10) = 10
        toWrite(11) = 13
        LEGGI_ADV(3)
        TextBoxNID.Text = numero
        FormDM200_Wait.ProgressBarWait.Value += 1

        LEGGI_ADV(2)
        TextBoxName.Text = Ssplit2

        toWrite(2) = Asc("g")
        toWrite(3) = Asc("e")
        toWrite(4) = Asc("t")
        toWrite(5) = Asc("f")
        toWrite(6) = Asc("w")
        toWrite(7) = Asc("v")
        toWrite(8) = Asc("e")
        toWrite(9) = Asc("r")
        toWrite(10) = Asc("s")
        toWrite(11) = Asc("i")
        toWrite(12) = Asc("o")
        toWrite(13) = Asc("n")
        toWrite(14) = 10
        toWrite(15) = 13
        LEGGI_ADV(3)
        Ssplit1(1) = Ssplit1(1).Trim("v", " ")
        TextBoxFPGA.Text = Ssplit1(1)

        FormDM200_Wait.ProgressBarWait.Value = FormDM200_Wait.ProgressBarWait.Maximum
    End Sub

    ''' <summary>
    ''' Sends toWrite, waits, then splits the reply at CR and parses line index into Ssplit2 and, if
    ''' it is an integer, numero. Any exception, such as an index past the last line, is swallowed
    ''' and leaves the shared fields as they stood.
    ''' </summary>
    Private Sub LEGGI_ADV(ByVal index As Byte)
        Try
            If ConnectedDM200V01 = True Then

                SemaforoADV = True
                Write_to_USB()
                ' Only other code clearing SemaforoADV ends this loop; DoEvents lets that code and
                ' the UI run meanwhile.
                Do While SemaforoADV
                    Application.DoEvents()
                Loop

                ' A reply without 'P' at byte 1 is not parsed and leaves every shared field
                ' untouched.
                If Me.BufferIn(1) = Asc("P") Then

                    TextBoxDummy.Text = ""
                    ' Bytes 0 to 60, 61 in all, become characters through TextBoxDummy, which
                    ' builds the reply string.
                    For n = 0 To 60
                        TextBoxDummy.AppendText(Chr(BufferIn(n)))
                    Next
                    Dim s As String = Me.TextBoxDummy.Text
                    StringaADV = s
                    Ssplit1 = s.Split(Chr(13))
                    Ssplit2 = Ssplit1(index)
                    ' A chosen line containing "Ok" is skipped in favour of the next one.
                    If Ssplit2.Contains("Ok") Then
                        Ssplit2 = Ssplit1(index + 1)
                    End If
                    If toWrite(9) = Asc("S") Then
                        TextBoxName.Text = Ssplit1(index - 1)
                    End If
                    ' Only the first comma field is kept, and Ssplit1 becomes the fields; "
                    ' 1234,5" yields "  1234", which Trim turns into "1234", so numero is 1234.
                    If Ssplit2.Contains(",") Then
                        Ssplit1 = Ssplit2.Split(",")
                        Ssplit2 = Ssplit1(0)
                    End If

                    Ssplit2 = Ssplit2.Trim(" ", Chr(10), Chr(13))
                    k = Ssplit2.Length
                    numero = 0
                    Try
                        numero = Convert.ToInt32(Ssplit2)
                    Catch ex As Exception

                    End Try
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub ButtonWADV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonWADV.Click
        ' IMPOSTA_VALORI_ADV steps the wait bar four times; alone it starts from an empty bar.
        FormDM200_Wait.ProgressBarWait.Value = 0
        FormDM200_Wait.ProgressBarWait.Maximum = 4
        Try
            IMPOSTA_VALORI_ADV()
        Catch ex As Exception
            MsgBox("ERRORE TX")
        End Try
    End Sub

    ''' <summary>
    ''' Convert.ToInt32 throws on non-numeric text, which ButtonWADV_Click reports; commands sent
    ''' before that have already gone out.
    ''' </summary>
    Sub IMPOSTA_VALORI_ADV()
        toWrite(0) = 0
        toWrite(1) = Asc("P")

        numero = Convert.ToInt32(Me.TextBoxTSID.Text)
        ' Numbers are right-aligned in five characters, so 42 becomes "   42"; PadLeft never
        ' shortens, so only the first five characters of a longer number are sent.
        Dim txt5 As String = numero.ToString.PadLeft(5, " ")
        toWrite(2) = Asc("T")
        toWrite(3) = Asc("S")
        toWrite(4) = Asc("I")
        toWrite(5) = Asc("D")
        toWrite(6) = Asc(" ")
        toWrite(7) = AscW(txt5(0))
        toWrite(8) = AscW(txt5(1))
        toWrite(9) = AscW(txt5(2))
        toWrite(10) = AscW(txt5(3))
        toWrite(11) = AscW(txt5(4))
        toWrite(12) = 10
        toWrite(13) = 13
        SCRIVI_ADV()
        FormDM200_Wait.ProgressBarWait.Value += 1

        numero = Convert.ToInt32(Me.TextBoxONID.Text)
        Dim txt6 As String = numero.ToString.PadLeft(5, " ")
        toWrite(2) = Asc("O")
        toWrite(3) = Asc("N")
        toWrite(4) = Asc("I")
        toWrite(5) = Asc("D")
        toWrite(6) = Asc(" ")
        toWrite(7) = AscW(txt6(0))
        toWrite(8) = AscW(txt6(1))
        toWrite(9) = AscW(txt6(2))
        toWrite(10) = AscW(txt6(3))
        toWrite(11) = AscW(txt6(4))
        toWrite(12) = 10
        toWrite(13) = 13
        SCRIVI_ADV()
        FormDM200_Wait.ProgressBarWait.Value += 1

        numero = Convert.ToInt32(Me.TextBoxNID.Text)
        Dim txt4 As String = numero.ToString.PadLeft(5, " ")
        toWrite(2) = Asc("N")
        toWrite(3) = Asc("I")
        toWrite(4) = Asc("T")
        toWrite(5) = Asc("P")
        toWrite(6) = Asc("A")
        toWrite(7) = Asc("R")
        toWrite(8) = Asc("M")
        toWrite(9) = Asc("S")
        toWrite(10) = Asc(" ")

        ' Layout is "NITPARMS <name>,<NID>," then LF CR. Name "ABC" with NID "12" puts commas at
        ' 14 and 17, LF at 18, CR at 19. The NID goes out as typed; numero only checks it parses.
        Dim LTN As Byte = TextBoxName.Text.Length
        Dim LNID As Byte = TextBoxNID.Text.Length
        Dim I As Byte
        For I = 0 To LTN - 1
            toWrite(11 + I) = AscW(TextBoxName.Text.Chars(I))
        Next
        toWrite(11 + LTN) = Asc(",")
        For I = 0 To LNID - 1
            toWrite(11 + LTN + 1 + I) = AscW(TextBoxNID.Text.Chars(I))
        Next
        toWrite(12 + LTN + LNID) = Asc(",")
        toWrite(12 + LTN + LNID + 1) = 10
        toWrite(12 + LTN + LNID + 2) = 13
        FormDM200_Wait.ProgressBarWait.Value += 1
        SCRIVI_ADV()

        '**************************************
        '******************SERVICE*****************************
        '**************************************
        numero = Convert.ToInt32(Me.TextBoxSID1.Text)
        Dim txt1 As String = numero.ToString.PadLeft(5, " ")
        toWrite(2) = Asc("S")
        toWrite(3) = Asc("E")
        toWrite(4) = Asc("R")
        toWrite(5) = Asc("V")
        toWrite(6) = Asc("I")
        toWrite(7) = Asc("C")
        toWrite(8) = Asc("E")
        toWrite(9) = Asc("P")
        toWrite(10) = Asc("A")
        toWrite(11) = Asc("R")
        toWrite(12) = Asc("M")
        toWrite(13) = Asc("S")
        toWrite(14) = Asc(" ")
        toWrite(15) = Asc("0")
        toWrite(16) = Asc(",")

        ' LTN and LNID are reused for the SID and service name lengths. SID "100", LCN 7 and name
        ' "TV" give "SERVICEPARMS 0,100,  7,TV" before LF CR.
        LTN = TextBoxSID1.Text.Length
        LNID = TextBoxName1.Text.Length
        For I = 0 To LTN - 1
            toWrite(17 + I) = AscW(TextBoxSID1.Text.Chars(I))
        Next
        toWrite(17 + LTN) = Asc(",")


        Dim Anum As String = NumericUpDownLCN.Value.ToString.PadLeft(3, " ")
        toWrite(17 + LTN + 1) = AscW(Anum(0))
        toWrite(17 + LTN + 2) = AscW(Anum(1))
        toWrite(17 + LTN + 3) = AscW(Anum(2))
        toWrite(17 + LTN + 4) = Asc(",")

        For I = 0 To LNID - 1
            toWrite(17 + LTN + 5 + I) = AscW(TextBoxName1.Text.Chars(I))
        Next
        toWrite(17 + LTN + 4 + LNID + 1) = 10
        toWrite(17 + LTN + 4 + LNID + 2) = 13
        FormDM200_Wait.ProgressBarWait.Value += 1
        SCRIVI_ADV()
        toWrite(2) = Asc("S")
        toWrite(3) = Asc("A")
        toWrite(4) = Asc("V")
        toWrite(5) = Asc("E")
        toWrite(6) = 10
        toWrite(7) = 13
        FormDM200_Wait.ProgressBarWait.Value = FormDM200_Wait.ProgressBarWait.Maximum
        SCRIVI_ADV()
    End Sub

    ''' <summary>
    ''' Uses the same wait as LEGGI_ADV and shows ERROR unless the 61-byte reply text contains "Ok";
    ''' no connection or no 'P' at byte 1 passes silently.
    ''' </summary>
    Private Sub SCRIVI_ADV()
        Try
            If ConnectedDM200V01 = True Then
                SemaforoADV = True
                Write_to_USB()
                Do While SemaforoADV
                    Application.DoEvents()
                Loop

                If Me.BufferIn(1) = Asc("P") Then
                    TextBoxDummy.Text = ""
                    For n = 0 To 60
                        TextBoxDummy.AppendText(Chr(BufferIn(n)))
                    Next
                    Dim s As String = Me.TextBoxDummy.Text
                    If s.Contains("Ok") Then
                    Else
                        MsgBox("ERROR")
                    End If
                End If

            End If
        Catch ex As Exception

        End Try
    End Sub



#End Region

#Region "gestione FREQUENZY SETTING"

    Private Sub ButtonREAD_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonREAD.MouseClick

        Try

            If ConnectedDM200V01 = True Then
                Me.GroupBoxStatus.Enabled = False
                FormDM200_Wait.Show()
                FormDM200_Wait.ProgressBarWait.Minimum = 0
                FormDM200_Wait.ProgressBarWait.Maximum = 10
                FormDM200_Wait.ProgressBarWait.Value = 1
                Cursor = Cursors.WaitCursor

                'leggo la scheda
                LeggiParamDaUSB(True)
                ' On a failed check LeggiParamDaUSB has already closed the wait form and restored
                ' the cursor and group box, so this exit skips only the rest.
                If PasswordOk = False Then
                    Exit Sub
                End If
                ImpostaMascheraDaUSB()

                '*************************non on board
                LeggiParamNONonboard()
                '***************************************

                FormDM200_Wait.ProgressBarWait.Value = FormDM200_Wait.ProgressBarWait.Maximum
                FormDM200_Wait.Close()
                Me.GroupBoxStatus.Enabled = True
                Cursor = Cursors.Default
            End If

        Catch ex As Exception
            MsgBox("ERRORE RX")
            FormDM200_Wait.Close()
            Me.GroupBoxStatus.Enabled = True
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Sends the bare 'R' command and derives the serial number and both passwords from the reply.
    ''' Unlike LEGGI_ADV it does not check ConnectedDM200V01 first.
    ''' </summary>
    Public Sub LeggiParamDaUSB(Aggiorna As Boolean)
        toWrite(0) = 0
        toWrite(1) = Asc("R")
        SemaforoADV = True
        Write_to_USB()
        Do While SemaforoADV
            Application.DoEvents()
        Loop
        FormDM200_Wait.ProgressBarWait.Value += 1

        ' Bytes 58 to 63 hold six ASCII digits, most significant first; subtracting 48 gives each
        ' digit, so "012345" gives 12345.
        NumeroSerie = ((BufferIn(58) - 48) * 100000 + (BufferIn(59) - 48) * 10000 + (BufferIn(60) - 48) * 1000 + (BufferIn(61) - 48) * 100 + (BufferIn(62) - 48) * 10 + (BufferIn(63) - 48))
        ' Little-endian: byte 11 low, byte 12 high, so 231 and 3 give 999.
        PasswordLetta = (BufferIn(12) * 256 + BufferIn(11))
        ' The serial is taken as radians: serial 1 gives abs(round(0.84147 × 1000)) = 841. Results
        ' of 0 or 1000, such as from serial 0, become 555.
        PasswordSblocco = Math.Abs(Math.Round(Math.Sin(NumeroSerie) * 1000, 0))
        If PasswordSblocco < 1 Or PasswordSblocco > 999 Then
            PasswordSblocco = 555
        End If
        If DM_Debug = True Then
            Me.TextBoxFOOT.Text = "N°" & NumeroSerie
        End If

        'controllo la passwor:
        'la passdord va inserita solo se ce è letta diversa da zero
        PasswordOk = True
        If PasswordLetta = 0 Then
            'la password va inserita solo se ce è letta diversa da zero
        Else
            FormDM200_Password.Show()
            ' The prompt is modeless, so messages are pumped until it hides before
            ' PasswordInseritaUtente is compared.
            While FormDM200_Password.Visible = True
                Application.DoEvents()
            End While

            ' Either the stored password or the unlock code is accepted; a stored 0 skips the
            ' prompt.
            If PasswordInseritaUtente <> PasswordLetta And PasswordInseritaUtente <> PasswordSblocco Then
                Select Case language
                    Case "ITA"
                        MsgBox("PASSWORD ERRATA", MsgBoxStyle.Exclamation, "ERRORE")
                    Case "FRA"
                        MsgBox("MOT DE PASSE NON VALIDE", MsgBoxStyle.Exclamation, "ERREUR")
                    Case Else
                        MsgBox("WRONG PASSWORD", MsgBoxStyle.Exclamation, "ERROR")
                End Select
                FormDM200_Wait.Close()
                Cursor = Cursors.Default
                Me.GroupBoxStatus.Enabled = True
                PasswordOk = False

            End If

            If Aggiorna = True Then
                ' The box is filled even after a wrong password; 7 shows as "007".
                Me.TextBoxPassword.Text = PasswordLetta.ToString.PadLeft(3, "0")
            End If
        End If
        If Aggiorna = True And PasswordLetta = 0 Then
            Me.TextBoxPassword.Text = "000"
        End If


    End Sub

    ''' <summary>
    ''' Maps fixed positions of the 'R' reply onto the controls, only when byte 1 is 'R'. An
    ''' unmatched code leaves that combo as it was; an index out of range throws and later fields
    ''' stay unset.
    ''' </summary>
    Public Sub ImpostaMascheraDaUSB()
        If Me.BufferIn(1) = Asc("R") Then
            ' The channel is zero-padded to two digits, so 5 selects "E05".
            Me.ComboBoxCHout.SelectedItem = "E" & Me.BufferIn(2).ToString.PadLeft(2, "0")
            FormDM200_Wait.ProgressBarWait.Value += 1

            Select Case Me.BufferIn(3)
                Case 4
                    Me.ComboBoxConst.SelectedItem = "QPSK"
                Case 16
                    Me.ComboBoxConst.SelectedItem = "16QAM"
                Case 64
                    Me.ComboBoxConst.SelectedItem = "64QAM"
            End Select

            If Me.BufferIn(4) = 2 Then
                Me.ComboBoxCarr.SelectedItem = "2K"
            Else
                Me.ComboBoxCarr.SelectedItem = "8K"
            End If

            ' FEC codes are the fraction's two digits, so 23 means "2/3".
            Select Case Me.BufferIn(5)
                Case 12
                    Me.ComboBoxFEC.SelectedItem = "1/2"
                Case 23
                    Me.ComboBoxFEC.SelectedItem = "2/3"
                Case 34
                    Me.ComboBoxFEC.SelectedItem = "3/4"
                Case 56
                    Me.ComboBoxFEC.SelectedItem = "5/6"
                Case 78
                    Me.ComboBoxFEC.SelectedItem = "7/8"
            End Select

            Select Case Me.BufferIn(6)
                Case 4
                    Me.ComboBoxTg.SelectedItem = "1/4"
                Case 8
                    Me.ComboBoxTg.SelectedItem = "1/8"
                Case 16
                    Me.ComboBoxTg.SelectedItem = "1/16"
                Case 32
                    Me.ComboBoxTg.SelectedItem = "1/32"
            End Select

            ' A byte of 6 selects index 0, 7 selects 1, and so on.
            Me.ComboBoxBW.SelectedIndex = Me.BufferIn(7) - 6

            ' Values from 4 up shift down one, so 3 and 4 both select index 3 and 5 selects 4.
            If Me.BufferIn(8) < 4 Then
                Me.ComboBoxVR.SelectedIndex = Convert.ToByte(Me.BufferIn(8))
            Else
                Me.ComboBoxVR.SelectedIndex = Convert.ToByte(Me.BufferIn(8)) - 1
            End If

            Me.ComboBoxPower.SelectedIndex = Me.BufferIn(9)
            Me.ComboBoxSource.SelectedIndex = Me.BufferIn(10) - 1

            Select Case Me.BufferIn(13)
                Case 0
                    Me.RadioButtonIT.Checked = True
                Case 1
                    Me.RadioButtonEN.Checked = True
                Case 2
                    Me.RadioButtonFR.Checked = True
                Case 3
                    Me.RadioButtonAU.Checked = True
            End Select

            ' Little-endian, so bytes 10 and 1 give 266.
            Me.NumericUpDownLCN.Value = Me.BufferIn(17) + Me.BufferIn(18) * 256

            Me.ComboBoxVBR.SelectedIndex = Me.BufferIn(27)
            Me.ComboBoxFrame1.SelectedIndex = Me.BufferIn(29)

            Me.ComboBoxVAR1.SelectedIndex = Me.BufferIn(30)
            Me.ComboBoxAM1.SelectedIndex = Me.BufferIn(33)
            Me.ComboBoxABR1.SelectedItem = ABitrate(Me.BufferIn(31))

            ' Each version byte shows as two digits split by a dot: 12 gives "1.2", 5 gives "0.5".
            Me.TextBoxHW.Text = Me.BufferIn(56).ToString.PadLeft(2, "0"c).Chars(0) & "." & Me.BufferIn(56).ToString.PadLeft(2, "0"c).Chars(1)
            Me.TextBoxFW.Text = Me.BufferIn(57).ToString.PadLeft(2, "0"c).Chars(0) & "." & Me.BufferIn(57).ToString.PadLeft(2, "0"c).Chars(1)

            FormDM200_Wait.ProgressBarWait.Value += 1
        End If
    End Sub

    Public Sub LeggiParamNONonboard()
        toWrite(0) = 0
        toWrite(1) = Asc("P")
        toWrite(2) = Asc("S")
        toWrite(3) = Asc("E")
        toWrite(4) = Asc("R")
        toWrite(5) = Asc("V")
        toWrite(6) = Asc("I")
        toWrite(7) = Asc("C")
        toWrite(8) = Asc("E")
        toWrite(9) = Asc("P")
        toWrite(10) = Asc("A")
        toWrite(11) = Asc("R")
        toWrite(12) = Asc("M")
        toWrite(13) = Asc("S")
        toWrite(14) = Asc(" ")
        toWrite(15) = Asc("0")
        toWrite(16) = 10
        toWrite(17) = 13
        LEGGI_ADV(2)
        TextBoxSID1.Text = numero
        FormDM200_Wait.ProgressBarWait.Value += 1

        LEGGI_ADV(3)
        NumericUpDownLCN.Value = numero
        FormDM200_Wait.ProgressBarWait.Value += 1

        LEGGI_ADV(4)
        TextBoxName1.Text = Ssplit2
        FormDM200_Wait.ProgressBarWait.Value += 1

        ADV_READ_CFG()
    End Sub

    Private Sub ButtonSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSend.Click

        ' A length over 255 overflows the Byte, and Convert.ToByte throws on characters above 255;
        ' neither is caught here.
        Dim numByteToSend As Byte = TextBoxSend.TextLength
        FormRX.Show()
        toWrite(0) = 0
        toWrite(1) = Asc("P")
        For k = 0 To numByteToSend - 1
            toWrite(2 + k) = Convert.ToByte(TextBoxSend.Text.Chars(k))
        Next
        toWrite(numByteToSend + 2) = 10
        toWrite(numByteToSend + 3) = 13
        SemaforoADV = True
        Write_to_USB()
        Do While SemaforoADV
            Application.DoEvents()
        Loop


    End Sub


#End Region


End Class
