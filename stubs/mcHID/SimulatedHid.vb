' Stand-in for mcHID.dll, the Windows USB HID library that ModuleUSB wrapped. It plugs one simulated
' device, chosen by DORLANIX_HID_DEVICE=VVVV:PPPP (vendor:product ID, hexadecimal); its memory is kept in
' the file named by DORLANIX_HID_MEMORY. The device's answers come from the family that serves its
' product ID (see ISimulatedFamily.vb). In place of the library's window messages it raises the
' Notify event (PLUGGED, UNPLUGGED, CHANGED, READ with the device handle) while connected.
' A person unplugs the device by creating the file <DORLANIX_HID_MEMORY>.unplugged and plugs it again by
' deleting it; a test calls Unplug() / Plug().
Imports System.Runtime.CompilerServices

''' <summary>The notification kinds, numbered as the library's message wParam.</summary>
Public Enum HidNotify
    Plugged = 1
    Unplugged = 2
    Changed = 3
    Read = 4
End Enum

''' <summary>The HID library's functions over one simulated device.</summary>
Public NotInheritable Class SimulatedHid
    Public Const ReportSize As Integer = 65
    Private Const DeviceHandle As Integer = 1

    Public Shared Event Notify(kind As HidNotify, handle As Integer)

    Private Shared connected, plugged, readNotify, envDone As Boolean
    Private Shared vid, pid As Integer
    Private Shared memory As DeviceMemory
    Private Shared family As ISimulatedFamily
    Private Shared ReadOnly reports As New Queue(Of Byte())
    Private Shared memoryFile As String = ""
    Private Shared watcher As Threading.Timer
    Private Shared ReadOnly guard As New Object

    Private Sub New()
    End Sub

    ''' <summary>Starts notifications: PLUGGED for the present device, then CHANGED.</summary>
    Public Shared Sub hidConnect()
        SyncLock guard
            If Not envDone Then
                envDone = True
                Dim dev = Environment.GetEnvironmentVariable("DORLANIX_HID_DEVICE")
                If Not String.IsNullOrEmpty(dev) AndAlso Not plugged Then
                    Dim ids = dev.Split(":"c)
                    Plug(Convert.ToInt32(ids(0), 16), Convert.ToInt32(ids(1), 16), Environment.GetEnvironmentVariable("DORLANIX_HID_MEMORY"))
                    If memoryFile <> "" Then watcher = New Threading.Timer(AddressOf WatchPlug, Nothing, 300, 300)
                End If
            End If
            connected = True
            If plugged Then RaiseEvent Notify(HidNotify.Plugged, DeviceHandle)
            RaiseEvent Notify(HidNotify.Changed, 0)
        End SyncLock
    End Sub

    ''' <summary>Stops notifications; harmless when not connected.</summary>
    Public Shared Sub hidDisconnect()
        connected = False
    End Sub

    ''' <summary>Plugs the device vendorId:productId whose memory is kept in memoryPath ("" or Nothing: not kept).</summary>
    Public Shared Sub Plug(vendorId As Integer, productId As Integer, memoryPath As String)
        SyncLock guard
            If plugged Then Unplug()
            vid = vendorId : pid = productId
            memoryFile = If(memoryPath, "")
            memory = New DeviceMemory(memoryFile)
            family = FindFamily(productId)
            Plug()
        End SyncLock
    End Sub

    ''' <summary>Plugs the last device again (after Unplug).</summary>
    Public Shared Sub Plug()
        SyncLock guard
            If plugged OrElse memory Is Nothing Then Return
            plugged = True
            readNotify = False
            reports.Clear()
            If connected Then
                RaiseEvent Notify(HidNotify.Plugged, DeviceHandle)
                RaiseEvent Notify(HidNotify.Changed, 0)
            End If
            Deliver(Nothing)
        End SyncLock
    End Sub

    ''' <summary>Unplugs the device.</summary>
    Public Shared Sub Unplug()
        SyncLock guard
            If Not plugged Then Return
            plugged = False
            readNotify = False
            reports.Clear()
            If connected Then
                RaiseEvent Notify(HidNotify.Unplugged, DeviceHandle)
                RaiseEvent Notify(HidNotify.Changed, 0)
            End If
        End SyncLock
    End Sub

    ' The person's plug: the file <memory>.unplugged present means unplugged.
    Private Shared Sub WatchPlug(state As Object)
        SyncLock guard
            If memoryFile = "" Then Return
            Dim out = IO.File.Exists(memoryFile & ".unplugged")
            If out AndAlso plugged Then Unplug()
            If Not out AndAlso Not plugged Then Plug()
        End SyncLock
    End Sub

    Private Shared Function FindFamily(productId As Integer) As ISimulatedFamily
        ' This assembly first, then the others loaded (a test may bring its own family).
        Dim own = GetType(SimulatedHid).Assembly
        For Each asm In {own}.Concat(AppDomain.CurrentDomain.GetAssemblies().Where(Function(a) a IsNot own))
            Dim types As Type()
            Try
                types = asm.GetTypes()
            Catch ex As Exception
                Continue For
            End Try
            For Each t In types
                If GetType(ISimulatedFamily).IsAssignableFrom(t) AndAlso t.IsClass AndAlso Not t.IsAbstract Then
                    Dim f = CType(Activator.CreateInstance(t), ISimulatedFamily)
                    If f.Serves(productId) Then Return f
                End If
            Next
        Next
        Return Nothing
    End Function

    ' Hands a frame (Nothing: just plugged) to the family and queues its reports.
    Private Shared Sub Deliver(frame As Byte())
        If family Is Nothing Then Return
        Dim answers = family.Answer(frame, memory)
        memory.Save()
        If answers Is Nothing OrElse Not plugged Then Return
        For Each a In answers
            Dim r(ReportSize - 1) As Byte
            Array.Copy(a, r, Math.Min(a.Length, ReportSize))
            reports.Enqueue(r)
            If connected AndAlso readNotify Then RaiseEvent Notify(HidNotify.Read, DeviceHandle)
        Next
    End Sub

    ''' <summary>Queues a report that the device sends later by itself (a slow link, a delayed prompt).</summary>
    Public Shared Sub Post(report As Byte())
        SyncLock guard
            If Not plugged Then Return
            Dim r(ReportSize - 1) As Byte
            Array.Copy(report, r, Math.Min(report.Length, ReportSize))
            reports.Enqueue(r)
            If connected AndAlso readNotify Then RaiseEvent Notify(HidNotify.Read, DeviceHandle)
        End SyncLock
    End Sub

    Public Shared Function hidIsAvailable(vendorId As Integer, productId As Integer) As Boolean
        Return plugged AndAlso vendorId = vid AndAlso productId = pid
    End Function

    Public Shared Function hidGetHandle(vendorId As Integer, productId As Integer) As Integer
        Return If(hidIsAvailable(vendorId, productId), DeviceHandle, 0)
    End Function

    Public Shared Function hidGetVendorID(handle As Integer) As Integer
        Return If(plugged AndAlso handle = DeviceHandle, vid, 0)
    End Function

    Public Shared Function hidGetProductID(handle As Integer) As Integer
        Return If(plugged AndAlso handle = DeviceHandle, pid, 0)
    End Function

    Public Shared Sub hidSetReadNotify(handle As Integer, value As Boolean)
        SyncLock guard
            If Not plugged OrElse handle <> DeviceHandle Then Return
            Dim wasOn = readNotify
            readNotify = value
            ' Reports that came while notifications were off are announced now.
            If value AndAlso Not wasOn AndAlso connected Then
                For i = 1 To reports.Count
                    RaiseEvent Notify(HidNotify.Read, DeviceHandle)
                Next
            End If
        End SyncLock
    End Sub

    ''' <summary>Copies the oldest received report (65 bytes) to pData and the 64 bytes after it.</summary>
    Public Shared Function hidRead(handle As Integer, ByRef pData As Byte) As Boolean
        SyncLock guard
            If Not plugged OrElse handle <> DeviceHandle OrElse reports.Count = 0 Then Return False
            Dim r = reports.Dequeue()
            Unsafe.CopyBlock(pData, r(0), ReportSize)
            Return True
        End SyncLock
    End Function

    ''' <summary>Sends the 65 bytes starting at pData to the device vendorId:productId.</summary>
    Public Shared Function hidWriteEx(vendorId As Integer, productId As Integer, ByRef pData As Byte) As Boolean
        SyncLock guard
            If Not hidIsAvailable(vendorId, productId) Then Return False
            Dim frame(ReportSize - 1) As Byte
            Unsafe.CopyBlock(frame(0), pData, ReportSize)
            Deliver(frame)
            Return True
        End SyncLock
    End Function
End Class
