Imports System.IO.Ports
Imports System.Runtime.InteropServices

''' <summary>
''' A SerialPort that also opens a pseudo-terminal (a serial link made with socat) under Mono, whose
''' SerialPort.Open fails there on the DTR/RTS line ioctls. Then the device file is read and written
''' through the C library with the same ReadTimeout (TimeoutException when no byte comes); a real port
''' goes through SerialPort as before. Only the members FormAT50_Main uses.
''' </summary>
Public Class PortaSerialePty
    Inherits SerialPort

    Private fd As Integer = -1

    <StructLayout(LayoutKind.Sequential)>
    Private Structure PollFd
        Public fd As Integer
        Public events, revents As Short
    End Structure
    <DllImport("libc", EntryPoint:="open", SetLastError:=True)> Private Shared Function c_open(path As String, flags As Integer) As Integer
    End Function
    <DllImport("libc", EntryPoint:="poll")> Private Shared Function c_poll(fds As PollFd(), n As UInteger, timeout As Integer) As Integer
    End Function
    <DllImport("libc", EntryPoint:="read")> Private Shared Function c_read(fd As Integer, buf As Byte(), n As IntPtr) As IntPtr
    End Function
    <DllImport("libc", EntryPoint:="write")> Private Shared Function c_write(fd As Integer, buf As Byte(), n As IntPtr) As IntPtr
    End Function
    <DllImport("libc", EntryPoint:="close")> Private Shared Function c_close(fd As Integer) As Integer
    End Function

    Public Sub New(container As System.ComponentModel.IContainer)
        MyBase.New(container)
    End Sub

    Public Shadows Sub Open()
        Try
            MyBase.Open()
        Catch ex As IO.IOException When IO.File.Exists(PortName)
            fd = c_open(PortName, &H102) ' O_RDWR | O_NOCTTY
            If fd < 0 Then Throw
        End Try
    End Sub

    Public Shadows ReadOnly Property IsOpen As Boolean
        Get
            Return fd >= 0 OrElse MyBase.IsOpen
        End Get
    End Property

    Public Shadows Sub Write(testo As String)
        If fd < 0 Then
            MyBase.Write(testo)
        Else
            Dim b = Encoding.GetBytes(testo)
            c_write(fd, b, New IntPtr(b.Length))
        End If
    End Sub

    Public Shadows Function ReadByte() As Integer
        If fd < 0 Then Return MyBase.ReadByte()
        Dim p() As PollFd = {New PollFd With {.fd = fd, .events = 1}} ' POLLIN
        Dim b(0) As Byte
        If c_poll(p, 1, ReadTimeout) <= 0 OrElse c_read(fd, b, New IntPtr(1)).ToInt32() <> 1 Then Throw New TimeoutException()
        Return b(0)
    End Function

    Public Shadows Sub Close()
        If fd >= 0 Then
            c_close(fd)
            fd = -1
        Else
            MyBase.Close()
        End If
    End Sub

    Protected Overrides Sub Dispose(disposing As Boolean)
        Close()
        MyBase.Dispose(disposing)
    End Sub

End Class
