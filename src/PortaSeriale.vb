Imports System.IO
Imports System.IO.Ports
Imports System.Runtime.InteropServices

''' <summary>
''' A SerialPort that also works under Mono, for the serial windows (FormDTS200_Main, FormAT50_Main and the command
''' file of FormDTS300_Collaudo). Mono's SerialPort never raises DataReceived, and cannot open a pseudo-terminal (a
''' serial link made with socat: its DTR/RTS ioctls fail there). Open uses the real port when it opens, else the
''' device file itself through the C library: plain read and write calls, with no stream buffer (a FileStream doing
''' both on a pty writes the bytes it has read ahead back out with the next write). A reader thread then raises
''' DataReceived as Windows does; ReadExisting, BytesToRead and ReadByte (within ReadTimeout) take what it has read,
''' DiscardInBuffer drops it. The reader of a closed port stops within 50 ms and closes its device file, so it never
''' takes the replies of a new one.
''' </summary>
Public Class PortaSeriale
    Inherits SerialPort

    Public Shadows Event DataReceived As SerialDataReceivedEventHandler

    Private Flusso As Stream      ' the real port's stream
    Private fd As Integer = -1    ' or the device file
    Private Generazione As Integer
    Private ReadOnly Ricevuti As New List(Of Byte)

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

    Public Sub New()
    End Sub

    Public Sub New(container As System.ComponentModel.IContainer)
        MyBase.New(container)
    End Sub

    Public Shadows Sub Open()
        Try
            MyBase.Open()
            Flusso = MyBase.BaseStream
        Catch ex As IOException When File.Exists(PortName)
            fd = c_open(PortName, &H102) ' O_RDWR | O_NOCTTY
            If fd < 0 Then Throw
        End Try
        SyncLock Ricevuti
            Ricevuti.Clear()
        End SyncLock
        Dim lettore As New Threading.Thread(AddressOf Leggi) With {.IsBackground = True}
        lettore.Start(Tuple.Create(Generazione, Flusso, fd))
    End Sub

    Private Sub Leggi(porta As Object)
        Dim gen = DirectCast(porta, Tuple(Of Integer, Stream, Integer)).Item1
        Dim s = DirectCast(porta, Tuple(Of Integer, Stream, Integer)).Item2
        Dim d = DirectCast(porta, Tuple(Of Integer, Stream, Integer)).Item3
        Dim b(255) As Byte
        Do While gen = Generazione
            Dim letti As Integer
            Try
                If s IsNot Nothing Then
                    letti = s.Read(b, 0, b.Length)
                Else
                    Dim p() As PollFd = {New PollFd With {.fd = d, .events = 1}} ' POLLIN
                    If c_poll(p, 1, 50) = 0 OrElse gen <> Generazione Then Continue Do
                    letti = c_read(d, b, New IntPtr(b.Length)).ToInt32()
                End If
            Catch ex As TimeoutException
                Continue Do
            Catch ex As Exception
                Exit Do
            End Try
            If letti <= 0 Then Exit Do
            SyncLock Ricevuti
                Ricevuti.AddRange(b.Take(letti))
                Threading.Monitor.PulseAll(Ricevuti)
            End SyncLock
            Try
                RaiseEvent DataReceived(Me, Nothing)
            Catch ex As Exception
                ' A handler whose window is already gone must not end the program.
            End Try
        Loop
        If d >= 0 Then c_close(d)
    End Sub

    Public Shadows ReadOnly Property IsOpen As Boolean
        Get
            Return Flusso IsNot Nothing OrElse fd >= 0
        End Get
    End Property

    Public Shadows ReadOnly Property BytesToRead As Integer
        Get
            SyncLock Ricevuti
                Return Ricevuti.Count
            End SyncLock
        End Get
    End Property

    Public Shadows Function ReadExisting() As String
        SyncLock Ricevuti
            Dim testo = Encoding.GetString(Ricevuti.ToArray())
            Ricevuti.Clear()
            Return testo
        End SyncLock
    End Function

    ''' <summary>The next byte read, waiting up to ReadTimeout (then TimeoutException).</summary>
    Public Shadows Function ReadByte() As Integer
        SyncLock Ricevuti
            Dim inizio = Environment.TickCount
            Do While Ricevuti.Count = 0
                Dim resto = If(ReadTimeout < 0, -1, ReadTimeout - (Environment.TickCount - inizio))
                If (ReadTimeout >= 0 AndAlso resto <= 0) OrElse Not Threading.Monitor.Wait(Ricevuti, resto) Then Throw New TimeoutException()
            Loop
            Dim b = Ricevuti(0)
            Ricevuti.RemoveAt(0)
            Return b
        End SyncLock
    End Function

    Public Shadows Sub DiscardInBuffer()
        If MyBase.IsOpen Then MyBase.DiscardInBuffer()
        SyncLock Ricevuti
            Ricevuti.Clear()
        End SyncLock
    End Sub

    Public Shadows Sub Write(testo As String)
        Dim bytes = Encoding.GetBytes(testo)
        If fd < 0 Then
            Flusso.Write(bytes, 0, bytes.Length)
            Flusso.Flush()
        Else
            Dim scritti = 0
            While scritti < bytes.Length
                Dim n = c_write(fd, bytes.Skip(scritti).ToArray(), New IntPtr(bytes.Length - scritti)).ToInt32()
                If n <= 0 Then Throw New IOException("write " & PortName)
                scritti += n
            End While
        End If
    End Sub

    Public Shadows Sub Close()
        Generazione += 1
        Flusso = Nothing
        fd = -1 ' the reader closes the device file
        If MyBase.IsOpen Then MyBase.Close()
    End Sub

    Protected Overrides Sub Dispose(disposing As Boolean)
        Close()
        MyBase.Dispose(disposing)
    End Sub

End Class
