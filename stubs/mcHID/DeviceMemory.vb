' Stand-in for mcHID.dll (part of): the memory of the simulated USB device (configuration image, serial
' number, password, firmware version), kept in a text file of "name=value" lines so that a run can seed
' it and see what a write left. Image is written as hexadecimal bytes separated by spaces.

''' <summary>The memory of the simulated device, loaded from and saved to one file.</summary>
Public Class DeviceMemory
    Private ReadOnly values As New Dictionary(Of String, String)
    Private ReadOnly path As String

    ''' <summary>Loads the file at path; if it is absent (or path is empty) the memory is seeded.</summary>
    Public Sub New(path As String)
        Me.path = path
        values("image") = String.Join(" ", Enumerable.Repeat("00", 64))
        values("serial") = "1"
        values("password") = "0"
        values("firmware") = "1.0"
        If path <> "" AndAlso IO.File.Exists(path) Then
            For Each line In IO.File.ReadAllLines(path)
                Dim i = line.IndexOf("="c)
                If i > 0 Then values(line.Substring(0, i).Trim()) = line.Substring(i + 1).Trim()
            Next
        Else
            Save()
        End If
    End Sub

    ''' <summary>Any named value of the device; "" when absent.</summary>
    Default Public Property Item(name As String) As String
        Get
            Return If(values.ContainsKey(name), values(name), "")
        End Get
        Set(value As String)
            values(name) = value
        End Set
    End Property

    Public Property Image As Byte()
        Get
            Return Item("image").Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(h) Convert.ToByte(h, 16)).ToArray()
        End Get
        Set(value As Byte())
            Item("image") = String.Join(" ", value.Select(Function(b) b.ToString("X2")))
        End Set
    End Property

    Public Property Serial As Integer
        Get
            Return CInt(Item("serial"))
        End Get
        Set(value As Integer)
            Item("serial") = value.ToString()
        End Set
    End Property

    Public Property Password As Integer
        Get
            Return CInt(Item("password"))
        End Get
        Set(value As Integer)
            Item("password") = value.ToString()
        End Set
    End Property

    Public Property Firmware As String
        Get
            Return Item("firmware")
        End Get
        Set(value As String)
            Item("firmware") = value
        End Set
    End Property

    ''' <summary>Writes the memory to its file (nothing when no file was named).</summary>
    Public Sub Save()
        If path = "" Then Return
        IO.File.WriteAllLines(path, values.Select(Function(kv) kv.Key & "=" & kv.Value))
    End Sub
End Class
