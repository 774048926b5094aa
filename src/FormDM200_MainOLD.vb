' Tracks one USB HID device and programs two oscillators by bit-banging an I2C bus on port
' addresses. The HID callbacks update the connection flags, LED image and status texts, and
' Write_to_USB sends a buffer to the device found through the stored vendor and product IDs. The
' oscillator path follows the button order. Update parses the frequency textboxes into shared
' Decimal fields, Button2 and Button3 prepare the I2C device and write the fixed configuration
' words, and Button4 turns the frequencies into PLL words and shifts them out. The bus helpers
' return a status byte, 0 for success, and callers OR these together so that any failure shows as
' nonzero.
Imports DORLANIX.ModuleUSB

Public Class FormDM200_MainOLD

#Region "Variabili Globali Main"
    ''' <summary>
    ''' OnPlugged fills these two fields when the expected device appears. OnUnplugged, OnChanged
    ''' and Write_to_USB look the device up through them, so they hold 0 until a matching plug
    ''' event.
    ''' </summary>
    Dim VendorID_Actual As UInteger
    Dim ProductID_Actual As UInteger
    Const VendorID_LEM As UInt32 = &H4D8 '1240D '0x04D8
    Const ProductID_DM200V01 As UInt32 = &HFB05 '64261 '0XFB05 Modulatore a due ingressi MPEG4
    Public ConnectedDM200V01 As Boolean
    Public ConnectedDevice As Boolean

    ''' <summary>
    ''' An array declared with upper bound 65 has 66 elements (0 to 65). OnRead shows the first 64
    ''' bytes and Write_to_USB fills elements 0 to 64.
    ''' </summary>
    Const BufferInSize As Int16 = 65
    Const BufferOutSize As Int16 = 65
    Dim BufferIn(BufferInSize) As Byte
    Dim BufferOut(BufferOutSize) As Byte


    ''' <summary>
    ''' Update parses these values from the textboxes and Button4 uses them. If parsing stops
    ''' part-way, the fields not yet reached keep their previous values.
    ''' </summary>
    Public xIFinx As Decimal
    Public xIF1x As Decimal
    Public xIF2x As Decimal
    Public xRFoutx As Decimal
#End Region

#Region "Costanti IO"
    '******************************************************************************
    '*  Constants for port routines
    '******************************************************************************
    Public bw As Byte = 6             'First byte of address

    'OUTPUT:  RXD,TXD (lpt_ctrl)
    'INPUT :  RTS,CTS (lpt_stat)


    'constants for easy I2C use
    Public Const Tuner As Byte = &HC0

    ''' <summary>
    ''' Callers OR these codes together, so IO_Err (1) combined with IO_NoAck (2) gives 3. Only 0
    ''' means every step succeeded.
    ''' </summary>
    Public Const IO_OK As Byte = 0          'OK
    Public Const IO_Err As Byte = 1         'generic I/O error-
    Public Const IO_NoAck As Byte = 2       'no device responded
    ''' <summary>
    ''' This bounds the readback loops in the line setters. r starts at 1 and loops while r &lt;
    ''' TIMES, so with 2 the line is read back exactly once after being driven.
    ''' </summary>
    Public Const TIMES As Byte = 2

    ''' <summary>
    ''' These are selectors for SetOutputBit's MODE argument, not bit masks: SDA picks the data port
    ''' and SCL picks the control port.
    ''' </summary>
    Public Const SDA As Byte = &H8
    Public Const SCL As Byte = &H0
    '******************************************************************************
    '*  lpt_data:    written/read data port        base_address + $00
    '******************************************************************************

    Public LPTdata As Byte = 0
    ''' <summary>
    ''' LPTdata and LPTctrl hold the last bytes written to the data and control ports. SetOutputBit
    ''' can therefore change one bit and rewrite the whole byte without disturbing the other bits.
    ''' </summary>
    Public LPTctrl As Byte = 0
    ''' <summary>
    ''' This is the base port address. SetOutputBit writes the data line here and the clock at +2,
    ''' and GetSDA and GetSCL read both lines back from +1.
    ''' </summary>
    Public LPTaddr As UShort = 888
    Public Const OUT_DATA As Byte = &H80
    Public Const OUT_RST As Byte = &H8

    Public Const OUT_CLOCK As Byte = &H8

    Public Const IN_CLOCK As Byte = &H8
    Public Const IN_DATA As Byte = &H80

    Public Const ThreeWire As Byte = &H70 
    ''' <summary>
    ''' Holds the ORed status of Button3's configuration writes; nonzero means at least one bus step
    ''' failed.
    ''' </summary>
    Public Init As Byte
#End Region

#Region "Variabili Form"

    ''' <summary>
    ''' Button4 stores the status bytes of SetToOSC1 and SetToOSC2 here and paints the matching
    ''' textbox red when a value is nonzero.
    ''' </summary>
    Public led1 As Byte = 1
    Public led2 As Byte = 1

    Public xloop As Byte = 1

    'DATI PER OSCILLATORE 1
    Dim data_osc1_cfg() As UShort = {0, 0, 0, 0, 0, 0}
    ''' <summary>
    ''' Each oscillator has two six-word shadow arrays. The *_cfg array is indexed by the CFG*_Addr
    ''' values 0 to 5 and the *_pll array by PLL offset 0 to 5. Initial_RF2052 and SetOSC1/SetOSC2
    ''' fill them, and the Initial_OSC* and SetToOSC* functions send them.
    ''' </summary>
    Dim data_osc1_pll() As UShort = {0, 0, 0, 0, 0, 0}
    'DATI PER OSCILLATORE 2
    Dim data_osc2_cfg() As UShort = {0, 0, 0, 0, 0, 0}
    Dim data_osc2_pll() As UShort = {0, 0, 0, 0, 0, 0}


    ''' <summary>
    ''' Sent to GPIO_Addr for both oscillators; SetOSC1 and SetOSC2 each reset it to 0.
    ''' </summary>
    Dim data_gpo As UShort = 0

    'COSTANTI GLOBALI FORM
#Region "Bit per configuration registers RF2052"
    ''' <summary>
    ''' Each WriteOSCReg frame sends one of these as its 8-bit address, and the same values index
    ''' the *_cfg arrays.
    ''' </summary>
    Public Const CFG1_Addr As UShort = &H0
    Public Const CFG2_Addr As UShort = &H1
    Public Const CFG3_Addr As UShort = &H2
    Public Const CFG4_Addr As UShort = &H3
    Public Const CFG5_Addr As UShort = &H4
    Public Const CFG6_Addr As UShort = &H5
#End Region

#Region "Bit per PLL Settings RF2052"
    ''' <summary>
    ''' The low three bits of each address match the data_osc*_pll index that SetToOSC1/SetToOSC2
    ''' send with it.
    ''' </summary>
    Public Const PLL2x0_Addr As UShort = &H10
    Public Const PLL2x1_Addr As UShort = &H11
    Public Const PLL2x2_Addr As UShort = &H12
    Public Const PLL2x3_Addr As UShort = &H13
    Public Const PLL2x4_Addr As UShort = &H14
    Public Const PLL2x5_Addr As UShort = &H15
#End Region

    Public Const GPIO_Addr As UShort = &H18


    Public Const ENX_LO As Byte = &H0
    Public Const ENX_HI As Byte = &H1
    Public Const DATA_LO As Byte = &H2
    Public Const DATA_HI As Byte = &H3
    ''' <summary>
    ''' Oscillator selectors for WriteOSCReg and I2Cto3WireConv. Any other value makes
    ''' I2Cto3WireConv write nothing and return 0.
    ''' </summary>
    Public Const OSC1 As Byte = &H4
    Public Const OSC2 As Byte = &H5

    Public ColoreOK As Color = Color.Green
    Public coloreKO As Color = Color.Red
#End Region

#Region "HID USB read, remove and insert"

    ''' <summary>
    ''' vid is a string compared numerically with VendorID_LEM. Both flags are cleared for the
    ''' DM200 product ID only. They are set again when the PRODOTTO setting is "DM200V01". Other
    ''' devices leave the flags as they were.
    ''' </summary>
    Public Sub OnPlugged(ByVal pHandle As Integer)

        Dim vid As String
        Dim pid As String

        Try
            vid = (hidGetVendorID(pHandle))
            pid = (hidGetProductID(pHandle))
            If vid = VendorID_LEM And pid = ProductID_DM200V01 Then
                ConnectedDM200V01 = False
                ConnectedDevice = False
                VendorID_Actual = VendorID_LEM
                ProductID_Actual = CUInt(pid)
                Select Case ProductID_Actual
                    Case ProductID_DM200V01
                        If My.Settings.PRODOTTO = "DM200V01" Then ConnectedDM200V01 = True
                End Select
                If ConnectedDM200V01 Then
                    ConnectedDevice = True
                    EvidenziaLED()
                End If

            End If

        Catch ex As Exception
            MsgBox("OPERATION NOT SUPPORTED", vbExclamation, "ERROR")
        End Try

    End Sub

    ''' <summary>
    ''' Shows the connected state with the green LED image and a status word. ITA and FRA get their
    ''' own text, and any other language code gets English.
    ''' </summary>
    Sub EvidenziaLED()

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

    Public Sub OnUnplugged(ByVal pHandle As Integer)
        Try

            ' Acts only when the device was flagged as connected and the availability check
            ' reports it gone. The literal IDs equal VendorID_LEM and ProductID_DM200V01. In every
            ' other case the sub exits and leaves the display unchanged.
            If (ConnectedDM200V01 And hidIsAvailable(&H4D8, &HFB05) = False) Then ConnectedDM200V01 = False Else Exit Sub
            ' Read notification is turned off before the display is reset; OnChanged is the
            ' counterpart that turns it on.
            hidSetReadNotify(hidGetHandle(VendorID_Actual, ProductID_Actual), False)
            PictureBoxLED.Image = My.Resources.Resource1._1_ledgrey
            ConnectedDevice = False
            Select Case language
                Case "ITA"
                    TextBoxFOOT.Text = "NESSUN DISPOSITIVO CONNESSO"
                    TextBoxLED.Text = "DISCONNESSO"
                Case "FRA"
                    TextBoxFOOT.Text = "AUCUN APPAREIL CONNECTE"
                    TextBoxLED.Text = "DECONNECTE"

                Case Else
                    TextBoxFOOT.Text = "NO DEVICE CONNECTED"
                    TextBoxLED.Text = "DISCONNECTED"
            End Select

        Catch ex As Exception
            MsgBox("OPERATION NOT SUPPORTED", vbExclamation, "ERROR")
        End Try

    End Sub

    Public Sub OnChanged()

        Try
            Dim devHandle As Integer = hidGetHandle(VendorID_Actual, ProductID_Actual)
            ' The handle is looked up from the IDs that OnPlugged stored, so this relies on a
            ' matching plug event having happened first.
            hidSetReadNotify(hidGetHandle(VendorID_Actual, ProductID_Actual), True)
        Catch ex As Exception
            MsgBox("OPERATION NOT SUPPORTED", vbExclamation, "ERROR")
        End Try


    End Sub

    Public Sub OnRead(ByVal pHandle As Integer)

        Try
            ' Only a successful read updates the display. The busy LED turns orange while the
            ' bytes are written out and grey afterwards.
            If hidRead(pHandle, BufferIn(0)) Then


                PictureBoxBusy.Image = My.Resources.Resource1._1_ledorange
                TextBoxUSB.Text = ""
                n = 0
                ' Shows 64 bytes, each followed by '#', so a byte of 65 appears as "A#". If
                ' converting a byte to a character throws, its decimal value is written instead,
                ' as in "65#".
                Do While n < 64
                    Try
                        TextBoxUSB.AppendText(Chr(BufferIn(n)) & "#")
                    Catch ex As Exception

                        TextBoxUSB.AppendText(BufferIn(n) & "#")
                    End Try

                    n += 1
                Loop


                PictureBoxBusy.Image = My.Resources.Resource1._1_ledgrey

                ' DoEvents processes pending messages, so the textbox repaints before the handler
                ' returns.
                Application.DoEvents()

            End If

        Catch ex As Exception
            MsgBox("OPERATION NOT SUPPORTED", vbExclamation, "ERROR")
        End Try


    End Sub

    ''' <summary>
    ''' Sends 65 bytes taken from toWrite to the device, addressed by the stored vendor and product
    ''' IDs rather than by a handle.
    ''' </summary>
    Public Sub Write_to_USB()

        Try

            Dim tid As Integer
            Dim pwritten As Boolean
            tid = hidGetHandle(VendorID_Actual, ProductID_Actual)
            Dim m As Byte

            For m = 0 To 64
                BufferOut(m) = toWrite(m)
            Next


            ' A failed write shows Errore(2). A failure while copying the bytes goes to the outer
            ' handler instead.
            Try
                pwritten = hidWriteEx(VendorID_Actual, ProductID_Actual, BufferOut(0))

            Catch ex As Exception

                Errore(2)

            End Try

        Catch ex As Exception
            MsgBox("OPERATION NOT SUPPORTED", vbExclamation, "ERROR")
        End Try


    End Sub


    ''' <summary>
    ''' Shows the numeric code in a localized message; for example, tipo 2 with ITA gives "ERRORE
    ''' (2)".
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


#End Region


#Region "LOAD - EXIT -BUTTONS"


    ''' <summary>
    ''' Update catches its own errors, so ConnectToHID still receives the form's window handle when
    ''' a frequency field is not numeric.
    ''' </summary>
    Private Sub FormDM200_Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Update()

            ConnectToHID(Me.Handle.ToInt32)

        Catch ex As Exception
            MsgBox("ERROR")
        End Try

    End Sub

    ''' <summary>
    ''' Parses IFin, IF1 and RFout, then shows OSC1 = IF1 - IFin and OSC2 = RFout + IF1. With IFin
    ''' 70, IF1 1200 and RFout 500 the boxes show 1130 and 1700. Convert.ToInt32 rounds half to
    ''' even, so 1130.5 shows as 1130. A non-numeric field throws, and the catch shows ERROR.
    ''' </summary>
    Sub Update()

        Try
            xIFinx = Convert.ToDecimal(TextBoxIFin.Text)
            xIF1x = Convert.ToDecimal(TextBoxIF1.Text)

            xRFoutx = Convert.ToDecimal(TextBoxRFout.Text)
            TextBoxOSC1.Text = Convert.ToInt32(Decimal.Subtract(xIF1x, xIFinx))
            TextBoxOSC2.Text = Convert.ToInt32(Decimal.Add(xRFoutx, xIF1x))

            Application.DoEvents()
        Catch ex As Exception
            MsgBox("ERROR")
        End Try

    End Sub


    ''' <summary>
    ''' Disconnect errors are ignored, so the back button always reaches the product list form.
    ''' </summary>
    Private Sub ButtonBACK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonBACK.Click
        Try
            DisconnectFromHID()
        Catch ex As Exception

        End Try

        FormProdottiTabella.Show()
        Me.Close()

    End Sub


    Private Sub ButtonBACK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonBACK.MouseEnter
        Me.Cursor = Cursors.Hand
        ButtonBACK.FlatStyle = FlatStyle.Popup
        ' Only ITA has its own hint text; every other language, FRA included, gets English.
        Select Case language
            Case "ITA"
                TextBoxMSG.Text = "INDIETRO"

            Case Else
                TextBoxMSG.Text = "BACK"
        End Select

    End Sub

    Private Sub ButtonBACK_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonBACK.MouseLeave
        Me.Cursor = Cursors.Default
        ButtonBACK.FlatStyle = FlatStyle.Flat
        TextBoxMSG.Text = ""

    End Sub

    Private Sub ButtonEXIT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonEXIT.Click
        CHIUDITUTTO()


    End Sub

    Private Sub ButtonEXIT_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonEXIT.MouseEnter
        Me.Cursor = Cursors.Hand

        ButtonEXIT.FlatStyle = FlatStyle.Popup
        Select Case language
            Case "ITA"
                TextBoxMSG.Text = "ESCI"

            Case Else
                TextBoxMSG.Text = "EXIT"
        End Select

    End Sub

    Private Sub ButtonEXIT_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonEXIT.MouseLeave
        Me.Cursor = Cursors.Default
        TextBoxMSG.Text = ""
        ButtonEXIT.FlatStyle = FlatStyle.Flat

    End Sub

    ''' <summary>
    ''' Disconnects, closes the form and ends the application. An exception at any step shows ERRORE
    ''' and skips the steps after it.
    ''' </summary>
    Public Sub CHIUDITUTTO()
        Try
            DisconnectFromHID()

            Me.Close()
            Application.Exit()

        Catch ex As Exception

            MsgBox("ERRORE")
        End Try
    End Sub

#End Region

#Region "AGGIORNA OSCILLATORI"
    ''' <summary>
    ''' Re-reads the textboxes so that Button4 uses the latest frequencies.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Update()

    End Sub
#End Region


#Region "COMTECH"

    ''' <summary>
    ''' The data line is inverted at the port: BIT 1 clears bit 7 of LPTdata and BIT 0 sets it. The
    ''' clock is not inverted: BIT 1 sets bit 3 of LPTctrl, which is written at base+2. Any other
    ''' MODE value writes nothing.
    ''' </summary>
    Sub SetOutputBit(ByVal MODE As Byte, ByVal BIT As Byte)

        Select Case MODE

            Case SDA
                If (BIT <> 0) Then
                    LPTdata = LPTdata And &H7F
                    SCRIVI_LPT(LPTaddr, LPTdata)
                Else
                    LPTdata = LPTdata Or &H80
                    SCRIVI_LPT(LPTaddr, LPTdata)
                End If
            Case SCL
                If (BIT <> 0) Then
                    LPTctrl = LPTctrl Or &H8
                    SCRIVI_LPT(LPTaddr + 2, LPTctrl)
                Else
                    LPTctrl = LPTctrl And &HF7
                    SCRIVI_LPT(LPTaddr + 2, LPTctrl)
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Returns 1 when bit 7 of the byte read at base+1 is set, otherwise 0. SetDataHigh and
    ''' SetDataLow compare this readback with the level they drove.
    ''' </summary>
    Function GetSDA() As Byte

        Dim input As Byte
        Dim ris As Byte
        'LETTURA DATO
        input = LEGGI_LPT(LPTaddr + 1) And &H80

        If (input = &H80) Then
            ris = 1
        Else
            ris = 0
        End If

        GetSDA = ris

    End Function

    ''' <summary>
    ''' Works like GetSDA but on bit 3; the clock setters use it to confirm the clock level.
    ''' </summary>
    Function GetSCL() As Byte

        Dim input As Byte
        Dim ris As Byte
        'Lettura CLOCK
        input = LEGGI_LPT(LPTaddr + 1) And &H8

        If (input = &H8) Then
            ris = 1
        Else
            ris = 0
        End If

        GetSCL = ris

    End Function

    ''' <summary>
    ''' Runs Initial_ThreeWire, which sets up the I2C device that all later oscillator writes pass
    ''' through.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Initial_ThreeWire()

    End Sub

    ''' <summary>
    ''' Fills the configuration shadow arrays, then writes CFG1 to CFG4 to both oscillators. Init
    ''' ends as the OR of both status bytes. CFG5 is sent later by Button4, because SetOSC1 and
    ''' SetOSC2 compute it.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Initial_RF2052()

        Init = Initial_OSC1_RF2052()

        Init = Init Or Initial_OSC2_RF2052()

    End Sub

    ''' <summary>
    ''' OSC1 is set from IF1 - IFin and OSC2 from RFout + IF1, the same values the textboxes show.
    ''' Each status paints its textbox red for nonzero and green for 0, and End_ThreeWire runs last
    ''' whatever the results.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        SetOSC1(xIFinx, xIF1x)
        SetOSC2(xRFoutx, xIF1x)
        led1 = SetToOSC1()

        led2 = SetToOSC2()

        If (led1 <> 0) Then
            TextBoxLed1.BackColor = coloreKO
        Else
            TextBoxLed1.BackColor = ColoreOK
        End If

        If (led2 <> 0) Then
            TextBoxLed2.BackColor = coloreKO
        Else
            TextBoxLed2.BackColor = ColoreOK
        End If


        End_ThreeWire()
    End Sub

    ''' <summary>
    ''' Writes registers 3, 2 and 1 in that order. The results are ORed, so the return is 0 only if
    ''' all three transactions succeeded.
    ''' </summary>
    Function Initial_ThreeWire() As Byte

        Dim ris As Byte
        'Configura controllo integrated circuit
        ris = 0
        ris = ris Or WriteReg9554(3, &H0)

        'Set Output to default value
        ris = ris Or WriteReg9554(2, &HFF) 'reset tutti 1
        'Set 3-wire control
        ris = ris Or WriteReg9554(1, &H99)


        Initial_ThreeWire = ris

    End Function

    ''' <summary>
    ''' Rewrites register 1 with &amp;H99, the same value that Initial_ThreeWire writes there last.
    ''' </summary>
    Function End_ThreeWire() As Byte

        Dim ris As Byte

        'Disable 3-wire control
        ris = 0
        ris = ris Or WriteReg9554(1, &H99)

        End_ThreeWire = ris


    End Function

    ''' <summary>
    ''' One write transaction: start, the byte &amp;H70 (the same value as ThreeWire), the register
    ''' index, the value, then stop. Every step runs even after one fails, and the ORed status shows
    ''' that something failed but not which step.
    ''' </summary>
    Function WriteReg9554(ByVal reg As Byte, ByVal val As Byte) As Byte
        Dim ris As Byte

        ris = 0

        ris = ris Or StartI2C()

        'write 0111 - 000 - 0 
        ris = ris Or WriteI2C(&H70) '&H70 = tipo standard usato

        'write reg
        ris = ris Or WriteI2C(reg)

        'write val
        ris = ris Or WriteI2C(val)

        'Generate Stop condition
        ris = ris Or StopI2C()

        WriteReg9554 = ris


    End Function

    ''' <summary>
    ''' Data goes high, then the clock goes high, then data falls while the clock is high, then the
    ''' clock goes low. The first failing step's code is returned and the remaining steps are
    ''' skipped.
    ''' </summary>
    Function StartI2C() As Byte

        Dim ris As Byte

        ris = 0

        'Generate Start condition
        ris = SetDataHigh()
        If (ris <> 0) Then
            StartI2C = ris
            Exit Function
        End If

        ris = SetClockHigh()
        If (ris <> 0) Then
            StartI2C = ris
            Exit Function
        End If

        ris = SetDataLow()
        If (ris <> 0) Then
            StartI2C = ris
            Exit Function
        End If
        'SDA = 0

        ris = SetClockLow()
        If (ris <> 0) Then
            StartI2C = ris
            Exit Function
        End If

        StartI2C = ris

    End Function

    ''' <summary>
    ''' Data and clock go low, the clock rises, then data rises while the clock is high. The first
    ''' failing step's code is returned.
    ''' </summary>
    Function StopI2C() As Byte

        Dim ris As Byte

        ris = 0

        'Generate Stop condition
        ris = SetDataLow()
        If (ris <> 0) Then
            StopI2C = ris
            Exit Function
        End If

        ris = SetClockLow()
        If (ris <> 0) Then
            StopI2C = ris
            Exit Function
        End If

        ris = SetClockHigh()
        If (ris <> 0) Then
            StopI2C = ris
            Exit Function
        End If

        ris = SetDataHigh()
        If (ris <> 0) Then
            StopI2C = ris
            Exit Function
        End If

        StopI2C = ris

    End Function

    ''' <summary>
    ''' Drives data high and reads it back up to TIMES - 1 times. With TIMES = 2, a single readback
    ''' decides between IO_OK and IO_Err.
    ''' </summary>
    Function SetDataHigh() As Byte

        Dim r As Short
        Dim ris As Byte
        r = 1
        'Set Data High
        SetOutputBit(SDA, 1)
        Do While (r < TIMES)
            r += 1

            If (GetSDA() <> 0) Then
                SetDataHigh = IO_OK
                Exit Function
            End If
        Loop

        ris = IO_Err
        SetDataHigh = ris

    End Function

    ''' <summary>
    ''' Mirrors SetDataHigh: it succeeds only if the readback shows 0.
    ''' </summary>
    Function SetDataLow() As Byte

        Dim r As Short
        Dim ris As Byte

        r = 1

        'Set Data Low
        SetOutputBit(SDA, 0)
        Do While (r < TIMES)
            r += 1

            If (GetSDA() = 0) Then
                SetDataLow = IO_OK
                Exit Function
            End If
        Loop

        ris = IO_Err
        SetDataLow = ris

    End Function

    ''' <summary>
    ''' The clock counterpart of SetDataHigh, checked through bit 3 at base+1.
    ''' </summary>
    Function SetClockHigh() As Byte

        Dim r As Short
        Dim ris As Byte

        r = 1
        SetOutputBit(SCL, 1)

        Do While (r < TIMES)
            r += 1
            If (GetSCL() <> 0) Then
                SetClockHigh = IO_OK
                Exit Function
            End If

        Loop

        ris = IO_Err
        SetClockHigh = ris

    End Function

    Function SetClockLow() As Byte

        Dim r As Short
        Dim ris As Byte

        r = 1

        SetOutputBit(SCL, 0)
        Do While (r < TIMES)
            r += 1
            If (GetSCL() = 0) Then
                SetClockLow = IO_OK
                Exit Function
            End If

        Loop

        ris = IO_Err
        SetClockLow = ris
    End Function

    ''' <summary>
    ''' Shifts the byte out most significant bit first. For each of the 8 bits (i from 7 down to 0)
    ''' the data line is set, then the clock goes high and low. A Byte shift drops the top bit, so
    ''' &amp;HA5 becomes &amp;H4A after the first bit.
    ''' </summary>
    Function WriteI2C(ByVal wByte As Byte) As Byte

        Dim i As Short
        Dim ris As Byte
        ris = 0

        i = 7

        Do
            ' The masked value is nonzero exactly when the current top bit is 1, and a nonzero
            ' value counts as True.
            If (wByte And &H80) Then
                ris = SetDataHigh()
                If (ris <> 0) Then
                    WriteI2C = ris
                    Exit Function
                End If

            Else
                ris = SetDataLow()
                If (ris <> 0) Then
                    WriteI2C = ris
                    Exit Function
                End If
            End If

            wByte = wByte << 1


            ris = SetClockHigh()
            If (ris <> 0) Then
                WriteI2C = ris
                Exit Function
            End If

            ris = SetClockLow()
            If (ris <> 0) Then
                WriteI2C = ris
                Exit Function
            End If
            i += -1
        Loop While (i >= 0)

        SetDataLow()

        ' After the eighth bit, data is driven high without a readback check, then a ninth clock
        ' is raised to sample the answer.
        SetOutputBit(SDA, 1)

        ris = SetClockHigh()
        If (ris <> 0) Then
            WriteI2C = ris
            Exit Function
        End If

        ' A high data level during the ninth clock means no device pulled the line low. The clock
        ' is still dropped before IO_NoAck (2) is returned.
        If (GetSDA() <> 0) Then
            SetClockLow()
            ris = IO_NoAck
            WriteI2C = ris
            Exit Function
        End If

        ris = SetClockLow()
        If (ris <> 0) Then
            WriteI2C = ris
            Exit Function
        End If

        WriteI2C = ris

    End Function

    ''' <summary>
    ''' Reads 8 bits most significant first, sampling data while the clock is high, so readbacks
    ''' 1,0,0,0,0,0,0,1 give &amp;H81. Data is then held high for a ninth clock, which in I2C means
    ''' no acknowledge. rByte is assigned only when every step succeeds; on failure the caller's
    ''' variable keeps its old value.
    ''' </summary>
    Function ReadI2C(ByRef rByte As Byte) As Byte
        Dim i As Short
        Dim ris As Byte
        Dim bita As Byte

        bita = 0
        ris = 0

        i = 7

        Do
            bita = bita << 1
            ris = SetClockHigh()
            If (ris <> 0) Then
                ReadI2C = ris
                Exit Function
            End If

            If (GetSDA() <> 0) Then
                bita = bita + 1
            End If

            ris = SetClockLow()
            If (ris <> 0) Then
                ReadI2C = ris
                Exit Function
            End If
            i += -1
        Loop While (i >= 0)


        ris = SetDataHigh()

        If (ris <> 0) Then
            ReadI2C = ris
            Exit Function
        End If

        ris = SetClockHigh()
        If (ris <> 0) Then
            ReadI2C = ris
            Exit Function
        End If


        ris = SetClockLow()
        If (ris <> 0) Then
            ReadI2C = ris
            Exit Function
        End If

        rByte = bita

        ReadI2C = ris

    End Function

    ''' <summary>
    ''' Fills the configuration words for both oscillators with the same constants and leaves index
    ''' CFG5 (4) for SetOSC1/SetOSC2 to compute. This must run before Initial_OSC1_RF2052 and
    ''' Initial_OSC2_RF2052, which send these words.
    ''' </summary>
    Sub Initial_RF2052()

        'interni  addr: 0x00 to 0x05
        data_osc1_cfg(CFG1_Addr) = &H91A0
        data_osc1_cfg(CFG2_Addr) = &H8D58
        data_osc1_cfg(CFG3_Addr) = &HFF07
        data_osc1_cfg(CFG4_Addr) = &H140F
        data_osc1_cfg(CFG6_Addr) = &H100  'attenuazione no

        'uguali x la seconda porta
        data_osc2_cfg(CFG1_Addr) = data_osc1_cfg(CFG1_Addr)
        data_osc2_cfg(CFG2_Addr) = data_osc1_cfg(CFG2_Addr)
        data_osc2_cfg(CFG3_Addr) = data_osc1_cfg(CFG3_Addr)
        data_osc2_cfg(CFG4_Addr) = data_osc1_cfg(CFG4_Addr)
        data_osc2_cfg(CFG6_Addr) = data_osc1_cfg(CFG6_Addr)

    End Sub

    ''' <summary>
    ''' Sends CFG1 to CFG4 to OSC1. Each WriteOSCReg frame takes 83 WriteReg9554 transactions, so
    ''' this makes 332.
    ''' </summary>
    Function Initial_OSC1_RF2052() As Byte

        Dim ris As Byte

        ris = 0

        ris = ris Or WriteOSCReg(OSC1, CFG1_Addr, data_osc1_cfg(CFG1_Addr))
        ris = ris Or WriteOSCReg(OSC1, CFG2_Addr, data_osc1_cfg(CFG2_Addr))
        ris = ris Or WriteOSCReg(OSC1, CFG3_Addr, data_osc1_cfg(CFG3_Addr))
        ris = ris Or WriteOSCReg(OSC1, CFG4_Addr, data_osc1_cfg(CFG4_Addr))

        Initial_OSC1_RF2052 = ris

    End Function

    ''' <summary>
    ''' Works like Initial_OSC1_RF2052, but for OSC2 with data_osc2_cfg.
    ''' </summary>
    Function Initial_OSC2_RF2052() As Byte

        Dim ris As Byte

        ris = 0

        ris = ris Or WriteOSCReg(OSC2, CFG1_Addr, data_osc2_cfg(CFG1_Addr))
        ris = ris Or WriteOSCReg(OSC2, CFG2_Addr, data_osc2_cfg(CFG2_Addr))
        ris = ris Or WriteOSCReg(OSC2, CFG3_Addr, data_osc2_cfg(CFG3_Addr))
        ris = ris Or WriteOSCReg(OSC2, CFG4_Addr, data_osc2_cfg(CFG4_Addr))

        Initial_OSC2_RF2052 = ris

    End Function

    ''' <summary>
    ''' Sends a 24-bit frame: a reset step and a data-0 step, then 8 address bits and 16 value bits,
    ''' each most significant first. Each bit is one I2Cto3WireConv call, mode 3 for a 1 and mode 2
    ''' for a 0, and mode 1 ends the frame. For addr &amp;H10 the address phase sends
    ''' 0,0,0,1,0,0,0,0. Statuses are ORed, and every bit is still sent after a failure.
    ''' </summary>
    Function WriteOSCReg(ByVal OSC As Byte, ByVal addr As Byte, ByVal value As UShort) As Byte


        Dim ris As Byte
        Dim lun As Byte

        ris = 0
        lun = 8

        ris = ris Or I2Cto3WireConv(OSC, 0)
        ris = ris Or I2Cto3WireConv(OSC, 2)  'DATA=0 CLK=0

        'invia addr
        Do While (lun > 0)

            If (addr And &H80) Then

                ris = ris Or I2Cto3WireConv(OSC, 3)  'DATA=1 CLK=0
            Else
                ris = ris Or I2Cto3WireConv(OSC, 2)  'DATA=0 CLK=0

            End If
            addr = addr << 1
            lun = lun - 1
        Loop
        'invia DATA

        lun = 16

        Do While (lun > 0)
            If (value And &H8000) Then
                ris = ris Or I2Cto3WireConv(OSC, 3)  'DATA=1 CLK=0
            Else
                ris = ris Or I2Cto3WireConv(OSC, 2)  'DATA=0 CLK=0
            End If

            value = value << 1
            lun = lun - 1
        Loop

        ris = ris Or I2Cto3WireConv(OSC, 1)

        WriteOSCReg = ris

    End Function

    ''' <summary>
    ''' Turns one step into a fixed sequence of register-1 writes through WriteReg9554: four values
    ''' for modes 0 and 1, three for modes 2 and 3, with OSC choosing the sequence. An unknown mode
    ''' or OSC writes nothing. No return type is declared, so the status Byte comes back boxed as
    ''' Object.
    ''' </summary>
    Function I2Cto3WireConv(ByVal OSC As Byte, ByVal mode As Byte)

        Dim ris As Byte
        ris = 0

        Select Case mode
            Case 0 'RESET to 0

                Select Case OSC
                    Case OSC1

                        ris = ris Or WriteReg9554(1, &HB9)

                        ris = ris Or WriteReg9554(1, &H39)

                        ris = ris Or WriteReg9554(1, &H29)

                        ris = ris Or WriteReg9554(1, &H9)

                    Case OSC2
                        ris = ris Or WriteReg9554(1, &H9D)

                        ris = ris Or WriteReg9554(1, &H9C)

                        ris = ris Or WriteReg9554(1, &H94)

                        ris = ris Or WriteReg9554(1, &H90)

                End Select

            Case 1 'CLOCK to 0


                Select Case OSC

                    Case OSC1

                        ris = ris Or WriteReg9554(1, &H9)

                        ris = ris Or WriteReg9554(1, &H19)

                        ris = ris Or WriteReg9554(1, &H39)

                        ris = ris Or WriteReg9554(1, &H19)

                    Case OSC2

                        ris = ris Or WriteReg9554(1, &H90)

                        ris = ris Or WriteReg9554(1, &H98)

                        ris = ris Or WriteReg9554(1, &H9C)

                        ris = ris Or WriteReg9554(1, &H98)
                End Select

            Case 2 'DATA to 0


                Select Case OSC
                    Case OSC1

                        ris = ris Or WriteReg9554(1, &H9)

                        ris = ris Or WriteReg9554(1, &H29)

                        ris = ris Or WriteReg9554(1, &H9)

                    Case OSC2

                        ris = ris Or WriteReg9554(1, &H90)

                        ris = ris Or WriteReg9554(1, &H94)

                        ris = ris Or WriteReg9554(1, &H90)

                End Select

            Case 3 'DATA to 1


                Select Case OSC

                    Case OSC1

                        ris = ris Or WriteReg9554(1, &H49)

                        ris = ris Or WriteReg9554(1, &H69)

                        ris = ris Or WriteReg9554(1, &H49)

                    Case OSC2

                        ris = ris Or WriteReg9554(1, &H92)

                        ris = ris Or WriteReg9554(1, &H96)

                        ris = ris Or WriteReg9554(1, &H92)

                End Select



        End Select

        I2Cto3WireConv = ris

    End Function

    ''' <summary>
    ''' Builds the PLL words for OSC1 from IF2out - IF1in, splitting LSY_fin / RP (RP = 24) into an
    ''' integer part and a 24-bit fraction. These are packed with the fixed fields list, lsai, lsaq,
    ''' ctcp and ldvbs into data_osc1_pll, and CFG5 is chosen by the size of LSY_fin.
    ''' </summary>
    Sub SetOSC1(ByVal IF1in As Decimal, ByVal IF2out As Decimal)

        Dim deltax As Decimal
        Dim freq As UInt32
        Dim lsb As Byte
        Dim msb As UShort
        Dim list As Byte, lsai As Byte, lsaq As Byte, ctcp As Byte
        Dim lsdiv As Byte, divp2y_sel As Byte, ldvbs As Byte
        Dim nint As UShort
        Dim LSY_fin As Decimal

        Dim RP As Decimal = 24

        'differenza tra le freq del modulatore
        list = 3 : 'jflsint=1
        lsai = 0
        lsaq = 31
        ctcp = 126
        ldvbs = 2


        'configuro VCO che lavori nel intervallo 1900 ... 2900
        deltax = Decimal.Subtract(IF2out, IF1in)
        ' Later tests override earlier ones. Above 300 the value is multiplied by 4 (divp2y_sel
        ' 2), above 600 by 2 (sel 1), above 1200 by 1 (sel 0), so 800 gives LSY_fin 1600 and lsdiv
        ' 1.
        If (deltax > 300) Then
            divp2y_sel = 2
            LSY_fin = Decimal.Multiply(deltax, 4)

        End If
        If (deltax > 600) Then
            divp2y_sel = 1
            LSY_fin = Decimal.Multiply(deltax, 2)
        End If
        If (deltax > 1200) Then
            divp2y_sel = 0
            LSY_fin = Decimal.Multiply(deltax, 1)
        End If

        'seleziono divy 16 al 4 1 2
        If (LSY_fin > 1200) Then
            lsdiv = 2
        End If

        If (LSY_fin > 1500) Then
            lsdiv = 1
        End If

        If (LSY_fin > 2100) Then
            lsdiv = 0
        End If

        'forzo i dati
        '
        deltax = 1109
        ' From here the computed values are replaced with fixed ones (LSY_fin 1109, divp2y_sel 0,
        ' lsdiv 2), so the OSC1 words below do not depend on the entered frequencies.
        divp2y_sel = 0
        LSY_fin = deltax
        lsdiv = 2

        'abilito range_div 2000-4000 (stage bias) (1) ( 0=1900 - 3800)
        If LSY_fin > 2000 Then
            ' CFG5 is &HC when LSY_fin exceeds 2000 and 4 otherwise; with the fixed 1109 it is 4.
            data_osc1_cfg(CFG5_Addr) = &HC
        Else
            data_osc1_cfg(CFG5_Addr) = 4
        End If

        'calcolo parametri pllQm65956
        'calcolo  intero+frazionaria|
        'relazione freq, DR , RP +NINT+NINT_FRAC+aux_int+aux_frac

        'nint : intero
        nint = System.Convert.ToUInt16((Math.Floor(Decimal.Divide(LSY_fin, RP))))

        'calcolo parte frazionaria
        'underflow need double
        freq = CUInt(Math.Round(System.Convert.ToDouble(Decimal.Divide(LSY_fin, RP) - nint) * (2 ^ 24), 0))

        ' With LSY_fin 1109 and RP 24, nint = 46 (46 x 24 = 1104). The remainder 5/24 x 2^24
        ' rounds to 3495253 = &H355555, so lsb = &H55 and msb = &H3555.
        lsb = System.Convert.ToByte((freq And &HFF))
        msb = System.Convert.ToUInt16(freq >> 8)

        'CFG002
        data_osc1_pll(0) = lsdiv * (2 ^ 14) + list * (2 ^ 12) + lsai * (2 ^ 10) + divp2y_sel * (2 ^ 8) + lsaq
        'PLL2X1
        data_osc1_pll(1) = msb
        'PLL2X2
        data_osc1_pll(2) = lsb * (2 ^ 8) + ctcp * 2
        'PLL2X3
        data_osc1_pll(3) = nint * (2 ^ 7) + ldvbs
        'PLL2X4-->SC_A
        'PLL2X5-->SC_B i dati sono stati presi dai dati dalla seriale


        data_osc1_pll(4) = 6116
        ' With the fixed inputs the packed words are pll(0) = 2 x 2^14 + 3 x 2^12 + 31 = 45087,
        ' pll(2) = 85 x 256 + 126 x 2 = 22012 and pll(3) = 46 x 128 + 2 = 5890. These sums are
        ' Double, and converting them to UShort throws if one exceeds 65535, for example when nint
        ' is above 511.
        data_osc1_pll(5) = &H10
        data_gpo = 0

    End Sub

    ''' <summary>
    ''' Uses the same packing as SetOSC1, with RP 26 and the sum RFout + IF2, and keeps the computed
    ''' divider values. For RFout 1000 and IF2 300 the sum is 1300, giving divp2y_sel 0, LSY_fin
    ''' 1300, lsdiv 2 and CFG5 4. nint is exactly 50, so freq, lsb and msb are 0 and pll(3) = 50 x
    ''' 128 + 2 = 6402.
    ''' </summary>
    Sub SetOSC2(ByVal RFout As Decimal, ByVal IF2 As Decimal)

        Dim deltax As Decimal
        Dim freq As UInt32
        Dim lsb As Byte
        Dim msb As UShort
        Dim list As Byte, lsai As Byte, lsaq As Byte, ctcp As Byte
        Dim lsdiv As Byte, divp2y_sel As Byte, ldvbs As Byte
        Dim nint As UShort
        Dim LSY_fin As Decimal

        Dim RP As Decimal = 26
        'differenza tra le freq del modulatore
        list = 3 : 'jflsint=1
        lsai = 0
        lsaq = 31
        ctcp = 126
        ldvbs = 2


        'configuro VCO che lavori nel intervallo 1900 ... 2900
        deltax = Decimal.Add(RFout, IF2)


        ' At 300 or below none of these branches runs. divp2y_sel, LSY_fin and lsdiv then keep
        ' their default 0, and nint and freq come out 0.
        If (deltax > 300) Then
            divp2y_sel = 2
            LSY_fin = Decimal.Multiply(deltax, 4)

        End If
        If (deltax > 600) Then
            divp2y_sel = 1
            LSY_fin = Decimal.Multiply(deltax, 2)
        End If
        If (deltax > 1200) Then
            divp2y_sel = 0
            LSY_fin = Decimal.Multiply(deltax, 1)
        End If

        'seleziono divy 16 al 4 1 2
        If (LSY_fin > 1200) Then
            lsdiv = 2
        End If

        If (LSY_fin > 1500) Then
            lsdiv = 1
        End If

        If (LSY_fin > 2100) Then
            lsdiv = 0
        End If

        'abilito range_div 2000-4000 (stage bias) (1) ( 0=1900 - 3800)
        If LSY_fin > 2000 Then
            data_osc2_cfg(CFG5_Addr) = &HC
        Else
            data_osc2_cfg(CFG5_Addr) = 4
        End If

        'calcolo parametri pllQm65956
        'calcolo  intero+frazionaria|
        'relazione freq, DR , RP +NINT+NINT_FRAC+aux_int+aux_frac

        'nint : intero
        nint = System.Convert.ToUInt16((Math.Floor(Decimal.Divide(LSY_fin, RP))))

        'calcolo parte frazionaria
        'underflow need double
        freq = CUInt(Math.Round(System.Convert.ToDouble(Decimal.Divide(LSY_fin, RP) - nint) * (2 ^ 24), 0))

        lsb = System.Convert.ToByte((freq And &HFF))
        msb = System.Convert.ToUInt16(freq >> 8)

        'CFG002
        data_osc2_pll(0) = lsdiv * (2 ^ 14) + list * (2 ^ 12) + lsai * (2 ^ 10) + divp2y_sel * (2 ^ 8) + lsaq
        'PLL2X1
        data_osc2_pll(1) = msb
        'PLL2X2
        data_osc2_pll(2) = lsb * (2 ^ 8) + ctcp * 2
        'PLL2X3
        data_osc2_pll(3) = nint * (2 ^ 7) + System.Convert.ToUInt16(ldvbs)
        'PLL2X4-->SC_A
        'PLL2X5-->SC_B i dati sono stati presi dai dati dalla seriale


        data_osc2_pll(4) = 6116
        data_osc2_pll(5) = &H10
        data_gpo = 0

    End Sub

    ''' <summary>
    ''' Sends CFG5, the six PLL words and data_gpo to OSC1 in that order, 8 frames or 664
    ''' WriteReg9554 transactions. Button4 stores the ORed status in led1.
    ''' </summary>
    Function SetToOSC1() As Byte

        Dim ris As Byte
        ris = 0
        '
        ris = ris Or WriteOSCReg(OSC1, CFG5_Addr, data_osc1_cfg(CFG5_Addr))
        ris = ris Or WriteOSCReg(OSC1, PLL2x0_Addr, data_osc1_pll(0))
        ris = ris Or WriteOSCReg(OSC1, PLL2x1_Addr, data_osc1_pll(1))
        ris = ris Or WriteOSCReg(OSC1, PLL2x2_Addr, data_osc1_pll(2))
        ris = ris Or WriteOSCReg(OSC1, PLL2x3_Addr, data_osc1_pll(3))
        ris = ris Or WriteOSCReg(OSC1, PLL2x4_Addr, data_osc1_pll(4))
        ris = ris Or WriteOSCReg(OSC1, PLL2x5_Addr, data_osc1_pll(5))
        ris = ris Or WriteOSCReg(OSC1, GPIO_Addr, data_gpo)
        SetToOSC1 = ris

    End Function

    ''' <summary>
    ''' Sends the same sequence for OSC2 from data_osc2_*. Both oscillators share data_gpo.
    ''' </summary>
    Function SetToOSC2() As Byte

        Dim ris As Byte
        ris = 0

        ris = ris Or WriteOSCReg(OSC2, CFG5_Addr, data_osc2_cfg(CFG5_Addr))
        ris = ris Or WriteOSCReg(OSC2, PLL2x0_Addr, data_osc2_pll(0))
        ris = ris Or WriteOSCReg(OSC2, PLL2x1_Addr, data_osc2_pll(1))
        ris = ris Or WriteOSCReg(OSC2, PLL2x2_Addr, data_osc2_pll(2))
        ris = ris Or WriteOSCReg(OSC2, PLL2x3_Addr, data_osc2_pll(3))
        ris = ris Or WriteOSCReg(OSC2, PLL2x4_Addr, data_osc2_pll(4))
        ris = ris Or WriteOSCReg(OSC2, PLL2x5_Addr, data_osc2_pll(5))
        ris = ris Or WriteOSCReg(OSC2, GPIO_Addr, data_gpo)
        SetToOSC2 = ris

    End Function

   
#End Region


End Class
