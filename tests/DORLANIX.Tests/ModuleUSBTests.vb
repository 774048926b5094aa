Imports System.Windows.Forms
Imports DORLANIX
Imports mcHID

''' <summary>ModuleUSB driven as a device window drives it, with the mcHID stand-in's simulated device.</summary>
<Collection("USB")>
Public Class ModuleUSBTests

    ''' <summary>
    ''' No real family serves PID 1, so only EchoFamily answers frames for it.
    ''' </summary>
    Private Const TestPid As Integer = &H1 ' served only by EchoFamily below

    ''' <summary>A window with its own HID handlers (as AT40, DM200, DTS300).</summary>
    Public Class HidWindow
        Inherits Form
        ''' <summary>
        ''' Records the callbacks in arrival order, so the tests can check both which handlers ran
        ''' and their sequence.
        ''' </summary>
        Public Got As New List(Of String)
        Public Sub OnPlugged(ByVal pHandle As Integer)
            ' Hex of the product ID gives, for example, "FB05" for &HFB05.
            Got.Add("plugged " & Hex(hidGetProductID(pHandle)))
        End Sub
        Public Sub OnUnplugged(ByVal pHandle As Integer)
            Got.Add("unplugged")
        End Sub
        Public Sub OnChanged()
            Got.Add("changed")
        End Sub
        Public Sub OnRead(ByVal pHandle As Integer)
            Got.Add("read")
        End Sub
    End Class

    ''' <summary>A device that sends back the frame with the command byte plus one.</summary>
    Public Class EchoFamily
        Implements ISimulatedFamily
        Public Function Serves(pid As Integer) As Boolean Implements ISimulatedFamily.Serves
            Return pid = TestPid
        End Function
        Public Function Answer(frame As Byte(), memory As DeviceMemory) As List(Of Byte()) Implements ISimulatedFamily.Answer
            ' A Nothing frame gives an empty list, meaning no reply.
            If frame Is Nothing Then Return New List(Of Byte())
            ' Cloning leaves the caller's frame unchanged. For example, a command byte of &H41
            ' comes back as &H42.
            Dim r = CType(frame.Clone(), Byte())
            r(1) = CByte(r(1) + 1)
            Return New List(Of Byte()) From {r}
        End Function
    End Class

    ''' <summary>
    ''' Twenty DoEvents rounds let posted HID notifications and replies be handled on the test
    ''' thread.
    ''' </summary>
    Private Shared Sub Pump()
        For i = 1 To 20
            Application.DoEvents()
        Next
    End Sub

    <Fact>
    Public Sub PlugAndUnplugReachTheWindowsHandlers()
        SimulatedHid.Plug(&H4D8, &HFB05, "")
        Using w As New HidWindow()
            w.Show()
            Assert.True(ConnectToHID(w.Handle.ToInt32))
            Pump()
            SimulatedHid.Unplug()
            Pump()
            DisconnectFromHID()
            ' Each plug or unplug event is followed by a "changed" notification.
            Assert.Equal({"plugged FB05", "changed", "unplugged", "changed"}, w.Got)
        End Using
    End Sub

    <Fact>
    Public Sub ReplyArrivesOnlyAfterTheWriteReturns()
        SimulatedHid.Plug(&H4D8, TestPid, "")
        Using w As New Form()
            w.Show()
            ConnectToHID(w.Handle.ToInt32)
            Pump()
            Assert.True(DeviceConnesso)
            toWrite(1) = &H41
            BufferIn(1) = 0
            Write2USB(TestPid)
            ' As IFIF does: the wait flag is raised after the write
            AttendiRiposta_uC = True
            ' Right after Write2USB the reply has not arrived. It is only delivered during message
            ' pumping, after the wait flag is raised.
            Assert.Equal(0, CInt(BufferIn(1)))
            Pump()
            DisconnectFromHID()
            ' Delivering the reply clears the wait flag and fills BufferIn.
            Assert.False(AttendiRiposta_uC)
            Assert.Equal(&H42, CInt(BufferIn(1)))
        End Using
    End Sub

    <Fact>
    Public Sub DisconnectTwiceIsHarmless()
        SimulatedHid.Plug(&H4D8, &HFB05, "")
        Using w As New HidWindow()
            w.Show()
            ConnectToHID(w.Handle.ToInt32)
            ' Disconnecting before any pumping means no notification is ever delivered, and a
            ' second disconnect adds none.
            DisconnectFromHID()
            DisconnectFromHID()
            SimulatedHid.Unplug()
            Pump()
            Assert.Empty(w.Got)
        End Using
    End Sub
End Class
