' Event handlers for the main form that turn the user's selections into device commands and send
' them, load and send configuration and sequence data, and let the borderless window be dragged.
' Most protocol buttons build a four-byte payload as eight hex characters, pass it to
' Set_ValueHeader with a command code, and then call TRASMETTI(101). The handlers for the switch
' buttons, the bypass option and the configuration upload instead fill the shared toWrite buffer,
' call Write2USB, and pump messages until AttendiRiposta_uC goes false. Loading a configuration
' file runs first: CreaByteArray builds byteArrayCopy or byteArrayCopy2 and enables the matching
' upgrade button. SendByteArray then streams that array in 64-byte packets.
Imports Newtonsoft
Partial Public Class FormPRG_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds command 70 from a unit index, a bank index and a frequency typed in the text box. The
    ''' frequency is turned into an offset from a base that depends on the bank.
    ''' </summary>
    Private Sub Button607_CC_Click(sender As Object, e As EventArgs) Handles Button607_CC.Click
        If ComboBox607_CCub.SelectedIndex < 0 Or ComboBox607_CCbank.SelectedIndex < 0 Then Exit Sub
        Dim ub As Byte = CByte(ComboBox607_CCub.SelectedIndex)
        Dim bank As Byte = CByte(ComboBox607_CCbank.SelectedIndex)
        Dim minimo As UInt16
        ' Banks whose two low bits are 0 or 2 use the 9750 base and accept frequencies up to
        ' 11700. Banks whose two low bits are 1 or 3 use the 10600 base and need frequencies above
        ' 11700.
        If (bank And &H3) = 0 Or (bank And &H3) = &H2 Then
            minimo = 9750
        Else
            minimo = 10600
        End If
        Dim sTemp, s_req, ff As String
        Dim Fsys As UInt16
        Dim req As UInt16
        Try
            Fsys = Convert.ToUInt16(TextBox607_CCf.Text)
            If minimo = 9750 And Fsys > 11700 Then
                MsgBox("FREQUENCY NOT VALID, MUST BE BETWEEN 10700 AND 11700.", MsgBoxStyle.Critical)
                Exit Sub
            ElseIf minimo = 10600 And Fsys <= 11700 Then
                MsgBox("FREQUENCY NOT VALID, MUST BE BETWEEN 11700 AND 12750.", MsgBoxStyle.Critical)
                Exit Sub
            End If
            ' Worked example: Fsys 11000 on bank 0 gives req = 11000 - 9750 - 100 = 1150 = &H47E.
            ' Bank 1 with Fsys 12000 gives 12000 - 10600 - 100 = 1300 = &H514.
            req = CType(Fsys - minimo - 100, UInt16)
            ' First byte = ub shifted into bits 3 and up, plus bits 8-10 of req. Then the low byte
            ' of req, then the bank. With ub 2 and req &H47E this gives &H10 + 4 = "14", then
            ' "7E", then "00", so the payload is "147E0000".
            s_req = Hex((ub << 3) + ((req And &H700) >> 8)).ToString.PadLeft(2, "0") + Hex(req And &HFF).ToString.PadLeft(2, "0") + Hex(bank).ToString.PadLeft(2, "0")
            ff = "00"
            sTemp = s_req + ff
            Set_ValueHeader("70", sTemp)
            ' Only M5 is cleared here. The 7A-7C handlers clear M2 to M5.
            CheckBoxM5.Checked = False
            TRASMETTI(101)
        Catch ex As Exception
            MsgBox("FREQUENCY NOT VALID, MUST BE BETWEEN 10700 AND 12747.", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Sends command 70 with req and the bank byte fixed at zero, so only the unit index reaches
    ''' the device. For example, index 3 gives "18000000".
    ''' </summary>
    Private Sub Button607_PO_Click(sender As Object, e As EventArgs) Handles Button607_PO.Click
        If ComboBox607_POub.SelectedIndex < 0 Then Exit Sub
        Dim ub As Byte = CByte(ComboBox607_POub.SelectedIndex)
        Dim ff As Byte = 0
        Dim req As UInt16 = 0
        Dim sTemp, s_req As String
        Try
            s_req = Hex((ub << 3) + ((req And &H700) >> 8)).ToString.PadLeft(2, "0") + Hex(req And &HFF).ToString.PadLeft(2, "0") + Hex(ff).ToString.PadLeft(2, "0")
            sTemp = s_req + "00"
            Set_ValueHeader("70", sTemp)
            CheckBoxM5.Checked = False
            TRASMETTI(101)
        Catch ex As Exception
            MsgBox("FREQUENCY NOT VALID, MUST BE BETWEEN 10700 AND 12747.", MsgBoxStyle.Critical)
        End Try

    End Sub

    ''' <summary>
    ''' Same frame as the PO handler, but it uses the low byte of req as a small code picked from
    ''' the combo position.
    ''' </summary>
    Private Sub Button607_P_Click(sender As Object, e As EventArgs) Handles Button607_P.Click
        If ComboBox607_Pub.SelectedIndex < 0 Then Exit Sub
        'plus
        Dim ub As Byte = CByte(ComboBox607_Pub.SelectedIndex)
        Dim ff As Byte = 0
        Dim req As UInt16 = 0
        Dim sTemp, s_req As String

        ' Combo position 0 sends unit 0 with code 3. Every other position n sends unit n-1 with
        ' code 1. For example, position 2 gives "08010000".
        If ub = 0 Then
            req = 3
        Else
            ub -= 1
            req = 1
        End If
        Try
            s_req = Hex((ub << 3) + ((req And &H700) >> 8)).ToString.PadLeft(2, "0") + Hex(req And &HFF).ToString.PadLeft(2, "0") + Hex(ff).ToString.PadLeft(2, "0")
            sTemp = s_req + "00"
            Set_ValueHeader("70", sTemp)
            CheckBoxM5.Checked = False
            TRASMETTI(101)
        Catch ex As Exception
            MsgBox("FREQUENCY NOT VALID, MUST BE BETWEEN 10700 AND 12747.", MsgBoxStyle.Critical)
        End Try

    End Sub

    ''' <summary>
    ''' Sends command 7A with an all-zero payload. It clears all four M checkboxes before
    ''' transmitting, as do the 7B and 7C handlers that follow.
    ''' </summary>
    Private Sub Button607_7A_Click(sender As Object, e As EventArgs) Handles Button607_7A.Click
        Set_ValueHeader("7A", "00000000")
        CheckBoxM2.Checked = False
        CheckBoxM3.Checked = False
        CheckBoxM4.Checked = False
        CheckBoxM5.Checked = False
        TRASMETTI(101)
    End Sub

    Private Sub Button607_7B_Click(sender As Object, e As EventArgs) Handles Button607_7B.Click
        Set_ValueHeader("7B", "00000000")
        CheckBoxM2.Checked = False
        CheckBoxM3.Checked = False
        CheckBoxM4.Checked = False
        CheckBoxM5.Checked = False
        TRASMETTI(101)

    End Sub

    Private Sub Button607_7C_Click(sender As Object, e As EventArgs) Handles Button607_7C.Click
        Set_ValueHeader("7C", "00000000")
        CheckBoxM2.Checked = False
        CheckBoxM3.Checked = False
        CheckBoxM4.Checked = False
        CheckBoxM5.Checked = False
        TRASMETTI(101)
    End Sub

    ''' <summary>
    ''' Puts the combo index in bits 3 and up of the first payload byte. For example, index 5 gives
    ''' &amp;H28, so the payload is "28000000".
    ''' </summary>
    Private Sub Button607_7D_Click(sender As Object, e As EventArgs) Handles Button607_7D.Click
        If ComboBox607_7Dub.SelectedIndex < 0 Then Exit Sub
        Set_ValueHeader("7D", Hex(ComboBox607_7Dub.SelectedIndex << 3).ToString.PadLeft(2, "0") & "000000")
        CheckBoxM3.Checked = False
        CheckBoxM4.Checked = False
        CheckBoxM5.Checked = False
        TRASMETTI(101)
    End Sub

    ''' <summary>
    ''' Same as 7D, but for command 7E with its own combo box.
    ''' </summary>
    Private Sub Button607_7E_Click(sender As Object, e As EventArgs) Handles Button607_7E.Click
        If ComboBox607_7Eub.SelectedIndex < 0 Then Exit Sub
        Set_ValueHeader("7e", Hex(ComboBox607_7Eub.SelectedIndex << 3).ToString.PadLeft(2, "0") & "000000")
        CheckBoxM3.Checked = False
        CheckBoxM4.Checked = False
        CheckBoxM5.Checked = False
        TRASMETTI(101)
    End Sub

    ''' <summary>
    ''' Builds command 80. It uses the same bank base and frequency checks as the 70 handler, but
    ''' the fourth byte carries a bandwidth instead of "00".
    ''' </summary>
    Private Sub ButtonSKYIT_CC_Click(sender As Object, e As EventArgs) Handles ButtonSKYIT_CC.Click
        If ComboBoxSKYIT_CCub.SelectedIndex < 0 Or ComboBoxSKYIT_CCbank.SelectedIndex < 0 Then Exit Sub
        Dim ub As Byte = CByte(ComboBoxSKYIT_CCub.SelectedIndex)
        Dim bank As Byte = CByte(ComboBoxSKYIT_CCbank.SelectedIndex)
        Dim minimo As UInt16
        If (bank And &H3) = 0 Or (bank And &H3) = &H2 Then
            minimo = 9750
        Else
            minimo = 10600
        End If
        Dim sTemp, s_req As String
        Dim Fsys As UInt16
        Dim req As UInt16
        Dim bw As Byte

        ' The bandwidth is checked in its own Try, before the frequency, so a bad bandwidth stops
        ' the handler with its own message and no frequency is parsed.
        Try
            bw = Convert.ToByte(TextBoxSKYIT_CCbw.Text)
            If bw < 20 Or bw > 80 Then
                MsgBox("BANDWIDTH NOT VALID, MUST BE BETWEEN 20 AND 80.", MsgBoxStyle.Critical)
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox("BANDWIDTH NOT VALID, MUST BE BETWEEN 20 AND 80.", MsgBoxStyle.Critical)
            Exit Sub
        End Try

        Try
            Fsys = Convert.ToUInt16(TextBoxSKYIT_CCf.Text)
            If minimo = 9750 And Fsys > 11700 Then
                MsgBox("FREQUENCY NOT VALID, MUST BE BETWEEN 10700 AND 11700.", MsgBoxStyle.Critical)
                Exit Sub
            ElseIf minimo = 10600 And Fsys <= 11700 Then
                MsgBox("FREQUENCY NOT VALID, MUST BE BETWEEN 11700 AND 12750.", MsgBoxStyle.Critical)
                Exit Sub
            End If
            req = CType(Fsys - minimo - 100, UInt16)
            ' Four bytes: unit plus req bits 8-10, req low byte, bank, bandwidth. For example,
            ' bandwidth 36 becomes "24".
            s_req = Hex((ub << 3) + ((req And &H700) >> 8)).ToString.PadLeft(2, "0") + Hex(req And &HFF).ToString.PadLeft(2, "0") + Hex(bank).ToString.PadLeft(2, "0") + Hex(bw).ToString.PadLeft(2, "0")
            sTemp = s_req
            ' Unlike the other Set_ValueHeader handlers, this one leaves every M checkbox as it
            ' is.
            Set_ValueHeader("80", sTemp)
            TRASMETTI(101)
        Catch ex As Exception
            MsgBox("FREQUENCY NOT VALID, MUST BE BETWEEN 10700 AND 12747.", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub ButtonSKYIT_81_Click(sender As Object, e As EventArgs) Handles ButtonSKYIT_81.Click
        ' The combo index goes into the first byte as it is, not shifted by 3 as in 7D and 7E.
        Set_ValueHeader("81", Hex(ComboBoxSKYIT_81ub.SelectedIndex).ToString.PadLeft(2, "0") & "000000")
        CheckBoxM3.Checked = False
        CheckBoxM4.Checked = False
        CheckBoxM5.Checked = False
        TRASMETTI(101)
    End Sub

    ''' <summary>
    ''' Builds command C1 from a frequency measured in 2-unit steps above 10700. Bank is a single
    ''' bit here, with no per-bank base.
    ''' </summary>
    Private Sub ButtonBSKYB_CC_Click(sender As Object, e As EventArgs) Handles ButtonBSKYB_CC.Click
        If ComboBoxBSKYB_CCub.SelectedIndex < 0 Or ComboBoxBSKYB_CCbank.SelectedIndex < 0 Then Exit Sub
        Dim ub As Byte = CByte(ComboBoxBSKYB_CCub.SelectedIndex)
        Dim bank As Byte = CByte(ComboBoxBSKYB_CCbank.SelectedIndex)
        Dim sTemp, s_req As String
        Dim Fsys As UInt16
        Dim req As UInt16
        Try
            Fsys = Convert.ToUInt16(TextBoxBSKYB_CCf.Text)
            ' Fsys minus the Integer 10700 is signed. A frequency below 10700 therefore gives a
            ' negative value whose conversion to UInt16 fails and lands in the Catch. For example,
            ' 11500 gives Floor(800 / 2) = 400 = &H190.
            req = CType(Math.Floor((Fsys - 10700) / 2), UInt16)
            ' Only bits 8-9 of req fit next to the bank bit (bit 2) and the unit (bits 3 and up).
            ' With ub 1, bank 1 and req &H190: 8 + 4 + 1 = &H0D, so the payload is "0D900000".
            s_req = Hex((ub << 3) + (bank << 2) + ((req And &H300) >> 8)).ToString.PadLeft(2, "0") + Hex(req And &HFF).ToString.PadLeft(2, "0") + "0000"
            sTemp = s_req
            Set_ValueHeader("C1", sTemp)
            CheckBoxM4.Checked = False
            CheckBoxM5.Checked = False
            TRASMETTI(101)
        Catch ex As Exception
            MsgBox("FREQUENCY NOT VALID, MUST BE BETWEEN 10700 AND 12747.", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub ButtonBSKYB_PO_Click(sender As Object, e As EventArgs) Handles ButtonBSKYB_PO.Click
        If ComboBoxBSKYB_POub.SelectedIndex < 0 Then Exit Sub
        Dim ub As Byte = CByte(ComboBoxBSKYB_POub.SelectedIndex)
        Dim sTemp As String
        Try
            ' Command C3 with the unit in bits 3 and up and bit 2 clear.
            sTemp = Hex(ub << 3).ToString.PadLeft(2, "0") + "000000"
            Set_ValueHeader("C3", sTemp)
            CheckBoxM4.Checked = False
            CheckBoxM5.Checked = False
            TRASMETTI(101)
        Catch ex As Exception
            MsgBox("FREQUENCY NOT VALID, MUST BE BETWEEN 10700 AND 12747.", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the same unit combo as the PO handler and sends the same C3 frame with bit 2 set. For
    ''' example, unit 1 gives &amp;H0C.
    ''' </summary>
    Private Sub ButtonBSKYB_P_Click(sender As Object, e As EventArgs) Handles ButtonBSKYB_P.Click
        If ComboBoxBSKYB_POub.SelectedIndex < 0 Then Exit Sub
        Dim ub As Byte = CByte(ComboBoxBSKYB_POub.SelectedIndex)
        Dim sTemp As String
        Try
            sTemp = Hex((ub << 3) + 4).ToString.PadLeft(2, "0") + "000000"
            Set_ValueHeader("C3", sTemp)
            CheckBoxM4.Checked = False
            CheckBoxM5.Checked = False
            TRASMETTI(101)
        Catch ex As Exception
            MsgBox("FREQUENCY NOT VALID, MUST BE BETWEEN 10700 AND 12747.", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub ButtonDown_Click(sender As Object, e As EventArgs) Handles ButtonDown.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' Stores the form origin minus the cursor position at the moment of the press. While the
    ''' button is held, the mouse-move handler adds this offset back to the current cursor to place
    ''' the form.
    ''' </summary>
    Private Sub ButtonMove_MouseDown(sender As Object, e As MouseEventArgs) Handles ButtonMove.MouseDown
        If e.Button = MouseButtons.Left Then
            mouseOffset = New Point(Me.Left - Control.MousePosition.X, Me.Top - Control.MousePosition.Y)
            isMouseDown = True
        End If
    End Sub

    Private Sub ButtonMove_MouseUp(sender As Object, e As MouseEventArgs) Handles ButtonMove.MouseUp
        isMouseDown = False
    End Sub

    Private Sub ButtonMove_MouseMove(sender As Object, e As MouseEventArgs) Handles ButtonMove.MouseMove

        If isMouseDown Then
            Dim p As System.Drawing.Point = Control.MousePosition
            ' Example: form at (100,50) and pressed at (130,60) gives an offset of (-30,-10).
            ' Moving the cursor to (200,90) places the form at (170,80), so the grab point stays
            ' under the cursor.
            p.Offset(mouseOffset.X, mouseOffset.Y)
            Me.Location = p
        End If

    End Sub

    ''' <summary>
    ''' Shared handler for four buttons that sends vendor command 109. It encodes which button was
    ''' clicked in two flag bytes.
    ''' </summary>
    Private Sub ButtonVL_MouseClick(sender As Object, e As MouseEventArgs) Handles ButtonHH.MouseClick, ButtonVH.MouseClick, ButtonHL.MouseClick, ButtonVL.MouseClick
        If DeviceConnesso Then
            toWrite(0) = 0   'vendor command
            toWrite(1) = 109
            ' Byte 2 is 1 for HL and HH. Byte 3 is 1 for VH and HH. So VL=0/0, HL=1/0, VH=0/1 and
            ' HH=1/1.
            If sender Is ButtonHL Or sender Is ButtonHH Then toWrite(2) = 1 Else toWrite(2) = 0
            If sender Is ButtonVH Or sender Is ButtonHH Then toWrite(3) = 1 Else toWrite(3) = 0
            For n = 4 To toWrite.Length - 1      'riempie di zeri il resto del buffer
                toWrite(n) = 0
            Next


            ' The flag must be set before Write2USB. The loop only ends when other code clears it,
            ' and DoEvents keeps the form responsive while it waits.
            AttendiRiposta_uC = True
            Write2USB(PID_USB_PSCD01)
            While AttendiRiposta_uC
                Application.DoEvents()
            End While
        Else
            MsgBox("NOT CONNECTED", MsgBoxStyle.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Enables or disables the four switch buttons to match the checkbox. It then sends vendor
    ''' command 110 with byte 2 = 1 when checked and 0 otherwise.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxBypassLegacy.CheckedChanged
        If CheckBoxBypassLegacy.Checked Then
            ButtonVL.Enabled = False
            ButtonHL.Enabled = False
            ButtonVH.Enabled = False
            ButtonHH.Enabled = False
        Else
            ButtonVL.Enabled = True
            ButtonHL.Enabled = True
            ButtonVH.Enabled = True
            ButtonHH.Enabled = True
        End If
        ' The buttons are toggled even with no device connected. In that case only the command is
        ' skipped and a message is shown.
        If DeviceConnesso Then
            toWrite(0) = 0   'vendor command
            toWrite(1) = 110
            toWrite(2) = 0
            For n = 3 To toWrite.Length - 1      'riempie di zeri il resto del buffer
                toWrite(n) = 0
            Next
            If CheckBoxBypassLegacy.Checked Then
                toWrite(2) = 1
            End If


            AttendiRiposta_uC = True
            Write2USB(PID_USB_PSCD01)
            While AttendiRiposta_uC
                Application.DoEvents()
            End While
        Else
            MsgBox("NOT CONNECTED", MsgBoxStyle.Exclamation)
        End If
    End Sub


    ''' <summary>
    ''' Fills M1 and M2 with "01" before TRASMETTI(108), so the values in those text boxes become
    ''' part of what is sent.
    ''' </summary>
    Private Sub ButtonReboot_Click(sender As Object, e As EventArgs) Handles ButtonReboot.Click
        Me.TextBoxM1.Text = "01"
        Me.TextBoxM2.Text = "01"
        TRASMETTI(108)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles ButtonDefaultConfig.Click

        CreaByteArray(sender)
    End Sub
    Private Sub ButtonDefaultConfig2_Click(sender As Object, e As EventArgs) Handles ButtonDefaultConfig2.Click
        CreaByteArray(sender)
    End Sub
    ''' <summary>
    ''' Loads a config text file into CFG_GLOBAL, refreshes the controls, and packs CORE, LEGACY and
    ''' the 32 CSS entries into file_routing. It then prefixes a two-byte length and stores the
    ''' result for the button that was clicked.
    ''' </summary>
    Sub CreaByteArray(sender As Object)
        Dim i As UInt16

        Dim file_routing() As Byte

        OpenFileDialog1.Filter = "Config File (*.txt)|*.txt"
        OpenFileDialog1.FileName = "*.txt"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            ' The sender decides which path box, target array and upgrade button are used, so both
            ' config buttons share this one routine.
            If sender Is ButtonDefaultConfig Then
                TextBoxCFG.Text = OpenFileDialog1.FileName
            Else
                TextBoxCFG2.Text = OpenFileDialog1.FileName
            End If

            CFG_COPY = CFG_GLOBAL 'fare una copia dell'attuale struttura, in caso in fase di assemble ci siano errori, si ripristina lo stato precedente
            FROM_FILE_TO_STRUCT(OpenFileDialog1.FileName, False)
            FROM_STRUCT_TO_GRAPHICS()
            lunghFW = CFG_GLOBAL.GetLenght
            ' These first allocations only supply lengths for sizing file_routing. The PACK calls
            ' below replace the arrays.
            Dim temp_CORE(CFG_GLOBAL.CORE.GetLenght - 1) As Byte
            Dim temp_Legacy(CFG_GLOBAL.LEGACY.GetLenght - 1) As Byte
            Dim temp_CssAll(CFG_GLOBAL.CSS(0).GetLenght - 1) As Byte
            ' ReDim takes an upper bound, so file_routing has one byte more than CORE + LEGACY +
            ' 32 CSS entries. That last byte holds checkByte.
            ReDim file_routing(temp_CORE.Length + temp_Legacy.Length + temp_CssAll.Length * 32)

            temp_CORE = CFG_GLOBAL.CORE.PACK()
            temp_CORE.CopyTo(file_routing, 0)
            temp_Legacy = CFG_GLOBAL.LEGACY.PACK()
            temp_Legacy.CopyTo(file_routing, temp_CORE.Length)

            Dim tempCSS() As Byte
            ' CSS data is written field-major: each field gets its own block, with the 32 entries
            ' side by side. The blocks run from offset 0 to 608 past LEGACY, which is 32 × 19
            ' bytes, so they exactly fill the space when one packed CSS is 19 bytes long.
            For i = 0 To 31
                temp_CssAll = CFG_GLOBAL.CSS(i).PACK()

                Dim temp(3) As Byte
                temp(0) = temp_CssAll(0)
                temp(1) = temp_CssAll(1)
                temp(2) = temp_CssAll(2)
                temp(3) = temp_CssAll(3)

                ' tempCSS and temp are the same array, so it is reused for each 4-byte field. This
                ' works because CopyTo writes the bytes into file_routing before temp is
                ' overwritten.
                tempCSS = temp
                tempCSS.CopyTo(file_routing, temp_CORE.Length + temp_Legacy.Length + i * 4)

                temp(0) = temp_CssAll(4)
                temp(1) = temp_CssAll(5)
                temp(2) = temp_CssAll(6)
                temp(3) = temp_CssAll(7)
                tempCSS = temp
                tempCSS.CopyTo(file_routing, temp_CORE.Length + temp_Legacy.Length + 128 + i * 4)

                ' Single-byte fields each take a 32-byte block at offsets 256, 288, 320, 352 and
                ' 384. The next 4-byte field starts at 416 and runs 128 bytes up to 544.
                file_routing(temp_CORE.Length + temp_Legacy.Length + 256 + i) = temp_CssAll(8)
                file_routing(temp_CORE.Length + temp_Legacy.Length + 288 + i) = temp_CssAll(9)
                file_routing(temp_CORE.Length + temp_Legacy.Length + 320 + i) = temp_CssAll(INDEX_ENABLE)
                file_routing(temp_CORE.Length + temp_Legacy.Length + 352 + i) = temp_CssAll(INDEX_OVERLAP)
                file_routing(temp_CORE.Length + temp_Legacy.Length + 384 + i) = temp_CssAll(12)


                temp(0) = temp_CssAll(13)
                temp(1) = temp_CssAll(14)
                temp(2) = temp_CssAll(15)
                temp(3) = temp_CssAll(16)
                tempCSS = temp
                tempCSS.CopyTo(file_routing, temp_CORE.Length + temp_Legacy.Length + 416 + i * 4)

                file_routing(temp_CORE.Length + temp_Legacy.Length + 544 + i) = temp_CssAll(17)
                file_routing(temp_CORE.Length + temp_Legacy.Length + 576 + i) = temp_CssAll(18)


            Next

            ' checkByte goes in the extra final slot reserved by the ReDim above.
            file_routing(file_routing.Length - 1) = CFG_GLOBAL.checkByte
            If sender Is ButtonDefaultConfig Then

                ' Layout: bytes 0-1 hold GetLenght, low byte first, followed by file_routing.
                ' ReDim leaves one more zero byte at the end, so the array is file_routing.Length
                ' + 3 bytes long.
                ReDim byteArrayCopy(file_routing.Length + 2)
                'RIEMPIRE BYTEARRAY CON LA LUNGHEZZA
                byteArrayCopy(0) = CType(CFG_GLOBAL.GetLenght And &HFF, Byte)
                byteArrayCopy(1) = CType((CFG_GLOBAL.GetLenght And &HFF00) >> 8, Byte)

                For ii As UInt16 = 0 To file_routing.Length - 1
                    byteArrayCopy(ii + 2) = file_routing(ii)
                Next
                ButtonUpgradeCFG.Enabled = True
            Else
                ReDim byteArrayCopy2(file_routing.Length + 2)
                'RIEMPIRE BYTEARRAY CON LA LUNGHEZZA
                byteArrayCopy2(0) = CType(CFG_GLOBAL.GetLenght And &HFF, Byte)
                byteArrayCopy2(1) = CType((CFG_GLOBAL.GetLenght And &HFF00) >> 8, Byte)

                For ii As UInt16 = 0 To file_routing.Length - 1
                    byteArrayCopy2(ii + 2) = file_routing(ii)
                Next
                ButtonUpgradeCFG2.Enabled = True
            End If

        End If
    End Sub

    Private Sub ButtonUpgradeCFG_Click(sender As Object, e As EventArgs) Handles ButtonUpgradeCFG.Click
        SendByteArray(sender)
    End Sub
    Private Sub ButtonUpgradeCFG2_Click(sender As Object, e As EventArgs) Handles ButtonUpgradeCFG2.Click
        SendByteArray(sender)
    End Sub

    ''' <summary>
    ''' Uploads byteArrayCopy or byteArrayCopy2, depending on which button was clicked. It first
    ''' calls READ_CFG_PROGR and asks for confirmation, then sends a header packet (command 111) and
    ''' the data packets, waiting for a reply after each one.
    ''' </summary>
    Sub SendByteArray(sender As Object)
        If DeviceConnesso Then
            Dim result As Boolean
            ' A false result from READ_CFG_PROGR ends the upload silently, with no message.
            result = READ_CFG_PROGR()

            If result Then
                If MsgBox("WARNING!" + vbCrLf + "INTERNAL MEMORY CONFIGURATIONS WILL BE UPDATED. CONTINUE?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    If sender Is ButtonUpgradeCFG Then
                        ButtonDefaultConfig.Enabled = False
                        ButtonUpgradeCFG.Enabled = False
                    Else
                        ButtonDefaultConfig2.Enabled = False
                        ButtonUpgradeCFG2.Enabled = False
                    End If

                    Dim xx As UInt16
                    Dim yy, parti As Byte
                    Dim rest As UInt16
                    Dim N_packets As Byte
                    If sender Is ButtonUpgradeCFG Then
                        ' Example: a 1000-byte array gives N_packets 16, parti 15 full packets and
                        ' rest 40 bytes.
                        N_packets = CByte(Math.Ceiling(CType(byteArrayCopy.Length / 64, Double)))
                        parti = CType(Math.Floor(CType(byteArrayCopy.Length / 64, Double)), Byte)
                        rest = CType(byteArrayCopy.Length - parti * 64, UInt16)
                    Else
                        N_packets = CByte(Math.Ceiling(CType(byteArrayCopy2.Length / 64, Double)))
                        parti = CType(Math.Floor(CType(byteArrayCopy2.Length / 64, Double)), Byte)
                        rest = CType(byteArrayCopy2.Length - parti * 64, UInt16)
                    End If

                    toWrite(0) = 0   'vendor command
                    toWrite(1) = 111

                    toWrite(2) = 0          'dummy byte

                    ' Byte 3 tells the device which configuration is being written: &H88 for the
                    ' first array and &H8C for the second.
                    If sender Is ButtonUpgradeCFG Then
                        toWrite(3) = &H88     'dummy byte
                    Else
                        toWrite(3) = &H8C     'dummy byte
                    End If
                    toWrite(4) = 0          'dummy byte
                    toWrite(5) = 0          'dummy byte
                    toWrite(6) = N_packets      'numero di pacchetti che verranno inviati

                    For n = 7 To toWrite.Length - 1      'riempie di zeri il resto del buffer
                        toWrite(n) = 0
                    Next

                    AttendiRiposta_uC = True
                    ' PID_USB_PSCD01 is the device chosen with RadioButtonPSCD/JIG1/JIG2, as for the other vendor commands.
                    Write2USB(PID_USB_PSCD01)
                    While AttendiRiposta_uC
                        Application.DoEvents()
                    End While
                    xx = 0

                    ' Each data packet keeps byte 0 at zero and carries 64 payload bytes in
                    ' positions 1-64, so toWrite must have at least 65 elements. xx advances by 64
                    ' per packet.
                    For yy = 1 To parti
                        toWrite(0) = 00     'sempre 0
                        For zz As Byte = 1 To 64
                            If sender Is ButtonUpgradeCFG Then
                                toWrite(zz) = byteArrayCopy(xx + zz - 1)
                            Else
                                toWrite(zz) = byteArrayCopy2(xx + zz - 1)
                            End If
                        Next
                        AttendiRiposta_uC = True
                        Write2USB(PID_USB_PSCD01)
                        While AttendiRiposta_uC
                            Application.DoEvents()
                        End While
                        xx = CType(xx + 64, UInt16)
                    Next
                    toWrite(0) = 00     'sempre 0
                    ' The last packet carries the remaining bytes, and positions rest+1 to 64 are
                    ' filled with &HBB.
                    For yy = 1 To rest
                        If sender Is ButtonUpgradeCFG Then
                            toWrite(yy) = byteArrayCopy(xx + yy - 1)
                        Else
                            toWrite(yy) = byteArrayCopy2(xx + yy - 1)
                        End If
                    Next
                    For yy = CType(rest + 1, Byte) To 64
                        toWrite(yy) = &HBB  'le ultimi byte verranno scartati, sono solo dei dummies
                    Next

                    AttendiRiposta_uC = True
                    Write2USB(PID_USB_PSCD01)
                    While AttendiRiposta_uC
                        Application.DoEvents()
                    End While
                    ' The buttons are enabled again only after the final packet's reply has
                    ' arrived.
                    If sender Is ButtonUpgradeCFG Then
                        ButtonDefaultConfig.Enabled = True
                        ButtonUpgradeCFG.Enabled = True
                    Else
                        ButtonDefaultConfig2.Enabled = True
                        ButtonUpgradeCFG2.Enabled = True
                    End If
                    MsgBox("OPERATION EXECUTED", MsgBoxStyle.Information)
                End If
            End If


        Else
            MsgBox(T_DISCONNECTED, MsgBoxStyle.Information)
        End If


    End Sub

    ''' <summary>
    ''' Reads the chosen .bin file byte by byte into byteArraySequence and enables the sequence
    ''' upgrade button.
    ''' </summary>
    Private Sub ButtonDefaultSequence_Click(sender As Object, e As EventArgs) Handles ButtonDefaultSequence.Click

        Dim fileStream As System.IO.FileStream

        OpenFileDialog1.Filter = "Sequence File (*.bin)|*.bin"
        OpenFileDialog1.FileName = "*.bin"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Me.TextBoxSEQ.Text = OpenFileDialog1.FileName
            fileStream = New IO.FileStream(OpenFileDialog1.FileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)

            ' ReDim takes an upper bound, so the array is one element longer than the file, and
            ' that final element stays zero.
            ReDim byteArraySequence(fileStream.Length)
            For i As UInt16 = 0 To fileStream.Length - 1
                byteArraySequence(i) = fileStream.ReadByte
            Next
            fileStream.Close()
            ButtonUpgradeSEQ.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Writes the SequenzaBase bytes to the chosen file. FileMode.Create replaces any existing
    ''' content.
    ''' </summary>
    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles ButtonCreateSeq.Click

        SaveFileDialog1.Filter = "Sequence *.bin|*.bin"
        SaveFileDialog1.FileName = "*.bin"
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim fileStream As New System.IO.FileStream(SaveFileDialog1.FileName, System.IO.FileMode.Create, System.IO.FileAccess.Write)
            fileStream.Write(SequenzaBase, 0, SequenzaBase.Length)
            fileStream.Close()
        End If


    End Sub

End Class
