Imports System.IO
Imports System.IO.Ports

''' <summary>
''' A SerialPort that also works under Mono: Mono's SerialPort never raises DataReceived, and cannot open
''' a pseudo-terminal (its DTR/RTS ioctls fail there). Open uses the real port when it opens, else the
''' device file itself; a reader thread then raises DataReceived as Windows does, and ReadExisting and
''' BytesToRead take what it has read.
''' </summary>
Public Class PortaSeriale
    Inherits SerialPort

    Public Shadows Event DataReceived As SerialDataReceivedEventHandler

    Private Flusso As Stream
    Private ReadOnly Ricevuti As New List(Of Byte)

    Public Shadows Sub Open()
        Try
            MyBase.Open()
            Flusso = MyBase.BaseStream
        Catch ex As IOException When File.Exists(PortName)
            Flusso = New FileStream(PortName, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)
        End Try
        Dim lettore As New Threading.Thread(AddressOf Leggi) With {.IsBackground = True}
        lettore.Start(Flusso)
    End Sub

    Private Sub Leggi(f As Object)
        Dim s = DirectCast(f, Stream)
        Dim b(255) As Byte
        Do While s Is Flusso
            Dim letti As Integer
            Try
                letti = s.Read(b, 0, b.Length)
            Catch ex As TimeoutException
                Continue Do
            Catch ex As Exception
                Exit Do
            End Try
            If letti <= 0 Then Exit Do
            SyncLock Ricevuti
                Ricevuti.AddRange(b.Take(letti))
            End SyncLock
            Try
                RaiseEvent DataReceived(Me, Nothing)
            Catch ex As Exception
                ' A handler whose window is already gone must not end the program.
            End Try
        Loop
    End Sub

    Public Shadows ReadOnly Property IsOpen As Boolean
        Get
            Return Flusso IsNot Nothing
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

    Public Shadows Sub Write(testo As String)
        Dim bytes = Encoding.GetBytes(testo)
        Flusso.Write(bytes, 0, bytes.Length)
        Flusso.Flush()
    End Sub

    Public Shadows Sub Close()
        Dim f = Flusso
        Flusso = Nothing
        If MyBase.IsOpen Then MyBase.Close() Else If f IsNot Nothing Then f.Dispose()
    End Sub

End Class
