' Offers debug tools for a USB-connected device: sending one configuration byte to the
' microcontroller and waiting for its reply, encrypting upgrade files, setting a serial number
' from a scanned code, and converting a binary configuration file to XML. SETDATACFG_to_uC fills
' the shared toWrite buffer, raises AttendiRiposta_uC, calls Write2USB, waits until that flag or
' DeviceConnesso turns False, then calls BytesUSB. Both encryption handlers read the whole chosen
' file and pass it to Encryption with the same key string. They write the result next to the
' source under a derived name. Serial entry is a two-step flow: typing in TextBoxGUN fills
' TextBoxGUNSN, and ButtonGUN copies that into TextBoxserial before calling SET_NSERIE.
Option Strict Off
Imports System
Imports System.IO
Imports System.IO.File
Imports System.Math
Imports System.Threading.Thread
Imports System.UInt16
Imports System.String
Imports System.Convert
Imports DORLANIX.FormBCM4554_Main

Partial Public Class FormBCM4554_debug
    Inherits System.Windows.Forms.Form

    Public Sub SETDATACFG_to_uC(ByVal whichdata As Byte, ByVal value As Byte)

        ' Any exception here, including one from Write2USB or BytesUSB, is caught and dropped, so
        ' the caller gets no sign of failure; when the device is not connected nothing is sent
        ' either.
        Try
            If DeviceConnesso = True Then
                '   *******************************************
                '   *** INPUT												    ***
                '   *******************************************

                ' DATA
                ' BYTE -> 0
                ' WORD -> BYTE 0 / 1
                ' DWORRD -> BYTE 0 / 1 / 2 /3

                '   *******************************************
                '   *** OUTPUT												    ***
                '   *******************************************
                ' MACRO -> 1 BYTE	TYPE DATA SAVED IN EEPARAM
                toWrite(0) = &H0
                ' Bytes 1 to 3 are fixed values that go before the payload; whichdata goes at
                ' index 4 and value at index 5, one byte each.
                toWrite(1) = &H40
                toWrite(2) = &H26
                toWrite(3) = 1
                toWrite(4) = whichdata
                toWrite(5) = value
                ' The flag is raised before the write, so the wait loop below cannot end until the
                ' reply handling clears it or the device disconnects.
                AttendiRiposta_uC = True
                Write2USB(FormBCM4554_Main.local_PID_USB)

                ' This loop only ends once something else sets AttendiRiposta_uC to False or
                ' DeviceConnesso to False.
                ' DoEvents keeps the window processing messages while it waits, so BytesUSB runs
                ' only after that.
                While AttendiRiposta_uC AndAlso DeviceConnesso : Application.DoEvents() : End While
                BytesUSB()

            Else
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub Button3_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Dim initialPath = Application.StartupPath.ToString

        OpenFileDialog1.InitialDirectory = initialPath
        OpenFileDialog1.Filter = "Upgrade file *.*|*.upg"
        OpenFileDialog1.FileName = "*.upg"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then

            '   leggi il file e trasformalo in AnsiString

            '   *****************************************************
            Dim inStream As StreamReader = New StreamReader(OpenFileDialog1.FileName)
            ' The whole file is read as one string with StreamReader's default encoding detection,
            ' so it is held in memory at once.
            Dim hexfile2Encrypt As String = inStream.ReadToEnd()
            inStream.Close()
            inStream = Nothing

            '   *****************************************************
            '   nome del tmp da generare
            '   *****************************************************
            Dim TMPFileName As String
            ' The extension is lower-cased and a "b" added, as FormUpdate looks for "upgb". For
            ' example, "fw.upg" becomes "fw.upgb" and "FW.UPG" becomes "FW.upgb".
            TMPFileName = System.IO.Path.ChangeExtension(OpenFileDialog1.FileName, System.IO.Path.GetExtension(OpenFileDialog1.FileName).ToLower & "b")

            '   *****************************************************
            '   *** codifica l'hexfile 
            '   *****************************************************
            Dim hexfileEncrypted As String

            ' The text is encrypted to a string with the same key that Button4 uses for binary
            ' files.
            hexfileEncrypted = Encryption.Encrypt_FromString2String(hexfile2Encrypt, "ENCRYPTION_KEY_PLACEHOLDER")
            '   *****************************************************
            '   *** CREATE FILE TO FLASH ST
            '   *****************************************************
            Dim fs As StreamWriter


            ' This StreamWriter constructor overwrites any existing file at that path rather than
            ' appending.
            fs = New StreamWriter(TMPFileName)
            fs.Write(hexfileEncrypted)
            fs.Close()
            fs = Nothing
        End If

    End Sub

    Private Sub Button4_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        Dim binfile2Encrypt() As Byte



        Dim TMPFileName As String
        Dim initialPath = Application.StartupPath.ToString
        Dim fs As FileStream
        OpenFileDialog1.InitialDirectory = initialPath
        OpenFileDialog1.Filter = "Upgrade file *.*|*.b45|All Files(*.*)|*.*"
        OpenFileDialog1.FileName = "*.b45"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then

            '   leggi il file e trasformalo in AnsiString

            '   *****************************************************
            Dim inFileStream As FileStream = New FileStream(OpenFileDialog1.FileName, FileMode.Open)
            ' The array is sized from the stream length, so an empty file gives an empty array (0
            ' To -1).
            ReDim binfile2Encrypt(0 To inFileStream.Length - 1)
            inFileStream.Read(binfile2Encrypt, 0, binfile2Encrypt.Length)
            inFileStream.Close()
            inFileStream = Nothing
            '   *****************************************************
            '   *** codifica l'hexfile 
            '   *****************************************************
            Dim hexfileEncrypted() As Byte
            hexfileEncrypted = Encryption.Encrypt_FromBin2Bin(binfile2Encrypt, "ENCRYPTION_KEY_PLACEHOLDER")

            '   *****************************************************
            '   nome del tmp da generare
            '   *****************************************************

            TMPFileName = OpenFileDialog1.FileName.ToString & "c"

            '   *****************************************************
            '   *** CREATE FILE TO FLASH ST
            '   *****************************************************

            fs = New FileStream(TMPFileName, FileMode.Create)
            ' The output path is the input path with "c" appended, so "fw.b45" becomes "fw.b45c";
            ' FileMode.Create replaces any existing file of that name.
            fs.Write(hexfileEncrypted, 0, hexfileEncrypted.Length)

            fs.Close()

            fs = Nothing
        Else

        End If


    End Sub

    Private Sub ButtonGUN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonGUN.Click

        Try

            If DeviceConnesso = True Then


                ' The five characters cut out in TextBoxGUN_TextChanged become the serial text
                ' before SET_NSERIE runs.
                TextBoxserial.Text = TextBoxGUNSN.Text

                Call SET_NSERIE(FormBCM4554_Main.local_PID_USB)

                ' Clearing TextBoxGUN raises TextChanged, where Substring fails on the empty text,
                ' so TextBoxGUNSN is cleared as well.
                TextBoxGUN.Text = ""


            Else
                MsgBox("ATTENZIONE. DEVICE NON CONNESSO", MsgBoxStyle.Exclamation, "")
                TextBoxGUN.Text = ""
            End If
        Catch ex As Exception
            TextBoxGUN.Text = ""
        End Try

    End Sub

    Private Sub TextBoxGUN_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxGUN.TextChanged

        Try
            ' Takes five characters starting at index 3; for example "AB123456XYZ" gives "23456".
            ' Text shorter than eight characters throws, and the catch clears the field.
            TextBoxGUNSN.Text = TextBoxGUN.Text.Substring(3, 5)
        Catch ex As Exception
            TextBoxGUNSN.Text = ""
        End Try

    End Sub


    <Serializable()>
    Structure HEXFILE
        Public hexfileString As String
    End Structure

    Private Sub ButtonXML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonXML.Click
        Dim initialPath As String

        initialPath = Application.StartupPath.ToString
        OpenFileDialog1.InitialDirectory = initialPath
        OpenFileDialog1.Filter = "All Files(*.*)|*.*"
        OpenFileDialog1.FileName = "*.*"

        Dim BCM4554_1 As BCM4554_CONFIG
        Dim filembflXML As String

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then

            filembflXML = OpenFileDialog1.FileName
            ' The XML is written in the same folder under the same name, with only the extension
            ' replaced; for example "cfg.bin" becomes "cfg.XML".
            filembflXML = Path.ChangeExtension(filembflXML, ".XML")

            ' BCM4554_1 is passed to FROM_FILEBIN_TO_STRUCT with the chosen file and then handed
            ' to FROM_STRUCT_TO_FILEXML along with the XML path.
            FormBCM4554_Main.FROM_FILEBIN_TO_STRUCT(OpenFileDialog1.FileName, False, BCM4554_1)
            FormBCM4554_Main.FROM_STRUCT_TO_FILEXML(BCM4554_1, filembflXML)

        Else
            Exit Sub
        End If
    End Sub
End Class
