''' <summary>
''' The USB HID link of the device windows, over the HID library (mcHID). ConnectToHID joins a window:
''' the library's notifications (PLUGGED, UNPLUGGED, CHANGED, READ) are posted to that window's message
''' queue and go to its OnPlugged/OnUnplugged/OnChanged/OnRead where it has them, otherwise to this
''' module's handlers, which fill BufferIn, keep DeviceConnesso and clear the wait flags.
''' </summary>
Public Module ModuleUSB

    Public Const VendorID As Integer = &H4D8

    ' Report received last: byte 0 = report ID, bytes 1..64 = data
    Public BufferIn(64) As Byte

    ' Set when a reply comes to FormUpdate's start command
    Public Semaforo_XUPDATE As Boolean

    Private HostForm As Control
    Private PluggedHandle As Integer

    ' ------------------------------------------------------------------------------------------
    ' Library functions (as the module's declarations of mcHID.dll)
    ' ------------------------------------------------------------------------------------------
    Public Function hidIsAvailable(ByVal vid As Integer, ByVal pid As Integer) As Boolean
        Return mcHID.SimulatedHid.hidIsAvailable(vid, pid)
    End Function

    Public Function hidGetHandle(ByVal vid As Integer, ByVal pid As Integer) As Integer
        Return mcHID.SimulatedHid.hidGetHandle(vid, pid)
    End Function

    Public Function hidGetVendorID(ByVal handle As Integer) As Integer
        Return mcHID.SimulatedHid.hidGetVendorID(handle)
    End Function

    Public Function hidGetProductID(ByVal handle As Integer) As Integer
        Return mcHID.SimulatedHid.hidGetProductID(handle)
    End Function

    Public Sub hidSetReadNotify(ByVal handle As Integer, ByVal value As Boolean)
        mcHID.SimulatedHid.hidSetReadNotify(handle, value)
    End Sub

    Public Function hidRead(ByVal handle As Integer, ByRef pData As Byte) As Boolean
        Return mcHID.SimulatedHid.hidRead(handle, pData)
    End Function

    Public Function hidWriteEx(ByVal vid As Integer, ByVal pid As Integer, ByRef pData As Byte) As Boolean
        Return mcHID.SimulatedHid.hidWriteEx(vid, pid, pData)
    End Function

    ' ------------------------------------------------------------------------------------------
    ' Connection
    ' ------------------------------------------------------------------------------------------
    ''' <summary>Joins the window with handle hwnd to the HID notifications.</summary>
    Public Function ConnectToHID(ByVal hwnd As Integer) As Boolean
        DisconnectFromHID()
        HostForm = Control.FromHandle(New IntPtr(hwnd))
        If HostForm Is Nothing Then Return False
        AddHandler mcHID.SimulatedHid.Notify, AddressOf Notifica
        mcHID.SimulatedHid.hidConnect()
        Return True
    End Function

    ''' <summary>Leaves the notifications; harmless when not connected.</summary>
    Public Function DisconnectFromHID() As Boolean
        If HostForm Is Nothing Then Return False
        RemoveHandler mcHID.SimulatedHid.Notify, AddressOf Notifica
        mcHID.SimulatedHid.hidDisconnect()
        HostForm = Nothing
        Return True
    End Function

    ' Posts the notification to the window, as the library's window message was.
    Private Sub Notifica(ByVal kind As mcHID.HidNotify, ByVal handle As Integer)
        Dim f = HostForm
        If f Is Nothing OrElse f.IsDisposed OrElse Not f.IsHandleCreated Then Return
        f.BeginInvoke(New Action(Sub() Consegna(f, kind, handle)))
    End Sub

    Private Sub Consegna(ByVal f As Control, ByVal kind As mcHID.HidNotify, ByVal handle As Integer)
        If f IsNot HostForm Then Return
        Dim nome = "On" & kind.ToString()
        If f.GetType().GetMethod(nome, Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance) IsNot Nothing Then
            If kind = mcHID.HidNotify.Changed Then
                CallByName(f, nome, CallType.Method)
            Else
                CallByName(f, nome, CallType.Method, handle)
            End If
            Return
        End If
        Select Case kind
            Case mcHID.HidNotify.Plugged : OnPlugged(handle)
            Case mcHID.HidNotify.Unplugged : OnUnplugged(handle)
            Case mcHID.HidNotify.Changed : OnChanged()
            Case mcHID.HidNotify.Read : OnRead(handle)
        End Select
    End Sub

    ' ------------------------------------------------------------------------------------------
    ' Own handlers, for the windows that have none
    ' ------------------------------------------------------------------------------------------
    Private Sub OnPlugged(ByVal pHandle As Integer)
        If hidGetVendorID(pHandle) = VendorID Then
            PluggedHandle = pHandle
            DeviceConnesso = True
        End If
    End Sub

    Private Sub OnUnplugged(ByVal pHandle As Integer)
        If pHandle = PluggedHandle Then
            PluggedHandle = 0
            DeviceConnesso = False
        End If
    End Sub

    Private Sub OnChanged()
        If PluggedHandle <> 0 Then hidSetReadNotify(PluggedHandle, True)
    End Sub

    ''' <summary>Enables the reports of device &amp;H4D8/pid.</summary>
    Public Sub OnChanged(ByVal pid As UInt32)
        hidSetReadNotify(hidGetHandle(VendorID, pid), True)
    End Sub

    Private Sub OnRead(ByVal pHandle As Integer)
        If hidRead(pHandle, BufferIn(0)) Then
            AttendiRiposta_uC = False
            AttendiPassthrough = False
            Semaforo_Passthrough = False
            Semaforo_XUPDATE = True
        End If
    End Sub

    Public Function CheckDeviceConnected(ByVal vid As Integer, ByVal pid As UInt32) As Boolean
        Return hidIsAvailable(vid, pid)
    End Function

    ' ------------------------------------------------------------------------------------------
    ' Sending
    ' ------------------------------------------------------------------------------------------
    ''' <summary>Sends toWrite(0..64) to device &amp;H4D8/pid.</summary>
    Public Sub Write2USB(ByVal pid As UInteger)
        hidWriteEx(VendorID, pid, toWrite(0))
    End Sub

    ''' <summary>
    ''' Sends command tipo with the characters of testo in bytes 2.. to device pid; with wait, returns
    ''' when the reply has come (or the window's timeout cleared AttendiRiposta_uC).
    ''' </summary>
    Public Sub Send2uC(ByVal pid As UInteger, ByVal tipo As Integer, ByVal testo As String, ByVal wait As Boolean)
        Array.Clear(toWrite, 0, toWrite.Length)
        toWrite(1) = tipo
        For i = 0 To Math.Min(testo.Length, 63) - 1
            toWrite(2 + i) = AscW(testo(i))
        Next
        AttendiRiposta_uC = wait
        Write2USB(pid)
        Do While AttendiRiposta_uC
            Application.DoEvents()
        Loop
    End Sub

End Module
