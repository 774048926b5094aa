Imports System.IO
Imports System.Xml.Serialization

''' <summary>
''' The BCM4554 device window: the product list opens it, FormBCM4554_Print prints its GroupBoxMain
''' and the production-test window FormBCM4554_debug works through it.
''' </summary>
Public Class FormBCM4554_Main

    ' Product ID of the device: the product list's, or the test script's (FormBCM4554_debug)
    Public local_PID_USB As UInt32
    ' The configuration shown, and the bytes last read from or sent to the device
    Public BCM_CONFIG As BCM4554_CONFIG
    Public bBuffer_BCM4554() As Byte
    ' A flash read answers in n64 reports of 64 bytes: how many, how many came, read under way
    Public n64_BCM4554, cont_BCM4554 As UInt16
    Public SemaforoRD_BCM4554 As Boolean
    ' What GroupBoxMain shows; it draws them itself, so a snapshot of it (FormBCM4554_Print) shows them
    Friend TestoHWFW, TestoCFG As String
    Private ReadOnly CarattereCFG As New Font("Courier New", 10)

    ' The configuration record lies at the start of its own 4 KB flash sector
    Const INDIRIZZO_CFG As UInt32 = &H7F000
    ' Commands of the device's microcontroller (frame: [1]=&H40, [2]=command, [3..4]=payload length)
    Const CMD_LEGGI_UC As Byte = &H1        ' reply [2] HW, [3] FW
    Const CMD_LEGGI_FLASH As Byte = &H4     ' [3] endpoint 6, address, length+4: replies of 64 bytes each
    Const CMD_SCRIVI_FLASH As Byte = &H5    ' address, length+4, then packets of 64 bytes
    Const CMD_CANCELLA_4KB As Byte = &HE    ' address
    Const CMD_AGC_INGRESSO As Byte = &H19
    Const CMD_AGC_UB As Byte = &H1A

    Private Sub FormBCM4554_Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ButtonREAD.Image = IMG_READ_G : ButtonREAD.Text = T_READ
        ButtonWRITE.Image = IMG_WRITE_G : ButtonWRITE.Text = T_WRITE
        ButtonLOAD.Image = IMG_LOAD : ButtonLOAD.Text = T_LOAD
        ButtonXML.Image = IMG_SAVE : ButtonXML.Text = "XML"
        ButtonPRINT.Image = IMG_PRINT : ButtonPRINT.Text = T_PRINT
        ButtonBACK.Image = IMG_BACK : ButtonBACK.Text = T_BACK
        ButtonEXIT.Image = IMG_EXIT : ButtonEXIT.Text = T_EXIT
        GroupBoxMain.Text = T_CONFIG & " " & product
        local_PID_USB = dCSS.selectedPRODUCT.core.usb
        ConnectToHID(Me.Handle.ToInt32)
        If DEBUG Then FormBCM4554_debug.Show()
    End Sub

    ''' <summary>A report of the device: a flash read collects its reports in bBuffer_BCM4554, any other ends the wait.</summary>
    Public Sub OnRead(ByVal pHandle As Integer)
        If Not hidRead(pHandle, BufferIn(0)) Then Exit Sub
        If SemaforoRD_BCM4554 Then
            If cont_BCM4554 = 0 Then ReDim bBuffer_BCM4554(n64_BCM4554 * 64 - 1)
            Array.Copy(BufferIn, 1, bBuffer_BCM4554, cont_BCM4554 * 64, 64)
            cont_BCM4554 += 1
            If cont_BCM4554 < n64_BCM4554 Then Exit Sub
            SemaforoRD_BCM4554 = False
        End If
        AttendiRiposta_uC = False
    End Sub

    ' Sends toWrite to the device and waits for its reply
    Private Sub Invia()
        AttendiRiposta_uC = True
        Write2USB(local_PID_USB)
        While AttendiRiposta_uC AndAlso DeviceConnesso
            Application.DoEvents()
        End While
    End Sub

    ' Command header of a payload of lunghezza bytes from toWrite(5)
    Private Sub Comando(ByVal cmd As Byte, ByVal lunghezza As UInt16)
        toWrite(0) = 0 : toWrite(1) = &H40 : toWrite(2) = cmd
        toWrite(3) = lunghezza And &HFF : toWrite(4) = (lunghezza >> 8) And &HFF
    End Sub

    ' A 4-byte value, low byte first, from toWrite(i)
    Private Sub Valore32(ByVal i As Integer, ByVal v As UInt32)
        For k = 0 To 3
            toWrite(i + k) = (v >> (8 * k)) And &HFF
        Next
    End Sub

    Public Sub Read_CFG_From_uC()
        Comando(CMD_LEGGI_UC, 0)
        Invia()
    End Sub

    ''' <summary>Reads nbytes of the configuration record from the flash into bBuffer_BCM4554 and BCM_CONFIG.</summary>
    Public Sub Read_CFG_From_BCM4554(ByVal nbytes As UInt16, ByVal progress As Boolean)
        If Not DeviceConnesso Then
            MsgBox(T_DISCONNECTED, MsgBoxStyle.Exclamation, "")
            Exit Sub
        End If
        Comando(CMD_LEGGI_FLASH, 6) : Valore32(5, INDIRIZZO_CFG)
        toWrite(9) = (nbytes + 4) And &HFF : toWrite(10) = ((nbytes + 4) >> 8) And &HFF
        n64_BCM4554 = Math.Ceiling(nbytes / 64)
        cont_BCM4554 = 0
        SemaforoRD_BCM4554 = True
        If progress Then FormProgressBar.Show()
        Invia()
        If progress Then FormProgressBar.Close()
        BCM_CONFIG.Dati = bBuffer_BCM4554.Take(nbytes).ToArray()
    End Sub

    ''' <summary>Erases the configuration's sector and writes nbytes of ibuffer there, in packets of 64 bytes.</summary>
    Public Sub Write_CFG_To_BCM4554(ByRef ibuffer() As Byte, ByVal nbytes As UInt16, ByVal progress As Boolean)
        If Not DeviceConnesso Then
            MsgBox(T_DISCONNECTED, MsgBoxStyle.Exclamation, "")
            Exit Sub
        End If
        Comando(CMD_CANCELLA_4KB, 4) : Valore32(5, INDIRIZZO_CFG)
        Invia()
        Comando(CMD_SCRIVI_FLASH, nbytes + 4) : Valore32(5, INDIRIZZO_CFG)
        Invia()
        If progress Then
            FormProgressBar.Show()
            FormProgressBar.ProgressBar1.Maximum = nbytes
        End If
        For i = 0 To nbytes - 1 Step 64
            toWrite(0) = 0
            For j = 1 To 64
                toWrite(j) = If(i + j - 1 < nbytes, ibuffer(i + j - 1), 0)
            Next
            Invia()
            If progress Then FormProgressBar.ProgressBar1.Value = Math.Min(i + 64, nbytes)
        Next
        If progress Then FormProgressBar.Close()
    End Sub

    Public Sub EnableDisableInputAGC(ByVal ingresso As Byte, ByVal abilita As UInt32)
        Comando(CMD_AGC_INGRESSO, 5)
        toWrite(5) = ingresso : Valore32(6, abilita)
        Invia()
    End Sub

    Public Sub EnableDisableUBAGC(ByVal ingresso As Byte, ByVal ub As Byte, ByVal abilita As UInt32, ByVal valore As UInt32)
        Comando(CMD_AGC_UB, 10)
        toWrite(5) = ingresso : toWrite(6) = ub : Valore32(7, abilita) : Valore32(11, valore)
        Invia()
    End Sub

    ''' <summary>Reads a binary configuration file (encrypted: a .b45c made by the production test) into config.</summary>
    Public Sub FROM_FILEBIN_TO_STRUCT(ByVal filename As String, ByVal encrypted As Boolean, ByRef config As BCM4554_CONFIG)
        Dim dati() As Byte = File.ReadAllBytes(filename)
        If encrypted Then dati = Encryption.Decrypt_FromBin2Bin(dati, "ENCRYPTION_KEY_PLACEHOLDER")
        config.Dati = dati
    End Sub

    Public Sub FROM_STRUCT_TO_FILEXML(ByVal config As BCM4554_CONFIG, ByVal filename As String)
        Using sw As New StreamWriter(filename)
            Dim xs As New XmlSerializer(GetType(BCM4554_CONFIG))
            xs.Serialize(sw, config)
        End Using
    End Sub

    ' Shows the configuration in GroupBoxMain, 16 bytes a line
    Private Sub MOSTRA_CONFIG()
        BCM_CONFIG.Dati = BCM_CONFIG.FromStruct2Bytes ' what is shown is what WRITE and XML take
        Dim b() As Byte = BCM_CONFIG.Dati
        TestoCFG = ""
        For i = 0 To b.Length - 1 Step 16
            TestoCFG &= i.ToString("X2") & ":  " & BitConverter.ToString(b, i, Math.Min(16, b.Length - i)).Replace("-", " ") & vbCrLf
        Next
        GroupBoxMain.Invalidate()
        ButtonWRITE.Enabled = True
        ButtonXML.Enabled = True
    End Sub

    Private Sub GroupBoxMain_Paint(sender As Object, e As PaintEventArgs) Handles GroupBoxMain.Paint
        e.Graphics.DrawString(TestoHWFW & vbCrLf & vbCrLf & TestoCFG, CarattereCFG, Brushes.Black, 14, 26)
    End Sub

    Private Sub ButtonREAD_Click(sender As Object, e As EventArgs) Handles ButtonREAD.Click
        If Not DeviceConnesso Then
            MsgBox(T_DISCONNECTED, MsgBoxStyle.Exclamation, "")
            Exit Sub
        End If
        Read_CFG_From_uC()
        TestoHWFW = "HW " & BufferIn(2) & "    FW " & BufferIn(3)
        Read_CFG_From_BCM4554(BCM_CONFIG.GetLenght, True)
        MOSTRA_CONFIG()
    End Sub

    Private Sub ButtonWRITE_Click(sender As Object, e As EventArgs) Handles ButtonWRITE.Click
        bBuffer_BCM4554 = BCM_CONFIG.FromStruct2Bytes
        Write_CFG_To_BCM4554(bBuffer_BCM4554, BCM_CONFIG.GetLenght, True)
    End Sub

    Private Sub ButtonLOAD_Click(sender As Object, e As EventArgs) Handles ButtonLOAD.Click
        OpenFileDialog1.InitialDirectory = Application.StartupPath
        OpenFileDialog1.Filter = "BCM4554 (*.b45;*.b45c)|*.b45;*.b45c|*.*|*.*"
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Try
                FROM_FILEBIN_TO_STRUCT(OpenFileDialog1.FileName, OpenFileDialog1.FileName.ToLower.EndsWith(".b45c"), BCM_CONFIG)
                MOSTRA_CONFIG()
            Catch ex As Exception
                MsgBox(T_FILE, MsgBoxStyle.Exclamation, "")
            End Try
        End If
    End Sub

    Private Sub ButtonXML_Click(sender As Object, e As EventArgs) Handles ButtonXML.Click
        SaveFileDialog1.InitialDirectory = Application.StartupPath
        SaveFileDialog1.Filter = "XML (*.XML)|*.XML"
        SaveFileDialog1.FileName = ""
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then FROM_STRUCT_TO_FILEXML(BCM_CONFIG, SaveFileDialog1.FileName)
    End Sub

    Private Sub ButtonPRINT_Click(sender As Object, e As EventArgs) Handles ButtonPRINT.Click
        ' FormBCM4554_Print takes its two buttons from the caller before it loads
        FormBCM4554_Print.ButtonPRINT2 = New LEM_Button("PRINT2", New Point(60, 60), T_PRINT, New Point(10, 12), IMG_PRINT, False, "")
        FormBCM4554_Print.ButtonINDIETRO2 = New LEM_Button("INDIETRO2", New Point(60, 60), T_BACK, New Point(80, 12), IMG_BACK, False, "")
        FormBCM4554_Print.Show()
    End Sub

    Private Sub ButtonBACK_Click(sender As Object, e As EventArgs) Handles ButtonBACK.Click
        DisconnectFromHID()
        If DEBUG Then FormBCM4554_debug.Close()
        FormProdottiV5.Show()
        FormProdottiV5.TabControlProdotti.SelectTab(dCSS.selectedPRODUCT.graphic.page)
        Close()
    End Sub

    Private Sub ButtonEXIT_Click(sender As Object, e As EventArgs) Handles ButtonEXIT.Click
        DisconnectFromHID()
        If DEBUG Then FormBCM4554_debug.Close()
        Close()
        Application.Exit()
    End Sub

End Class
