' Stand-in for the VISA COM interop (Ivi.Visa.Interop: ResourceManager, FormattedIO488, IMessage),
' which is Windows-only. It plays a plain SCPI instrument reachable only on this machine: Open
' accepts a "TCPIP::host[::...]" resource whose host is the loopback address, otherwise it fails as
' VISA does when no instrument answers. The instrument records every command it is sent
' (Commands, and the file named by env var DORLANIX_VISA_LOG if set), answers "*IDN?" with its
' identity (Identity: env var DORLANIX_VISA_IDN if set; Nothing: it does not answer), and answers any
' other "X?" with the value last set by "X value" (or "0"), numbers in E notation as instruments
' reply ("-45.2" as -4.520000000E+01, lists element by element). A read with no reply times out.
Imports System.Collections.Generic
Imports System.IO
Imports System.Linq
Imports System.Net

Namespace Ivi.Visa.Interop

    Public Enum AccessMode
        NO_LOCK = 0
        EXCLUSIVE_LOCK = 1
        SHARED_LOCK = 2
    End Enum

    Public Interface IMessage
        Sub Close()
        Sub WriteString(data As String)
        Function ReadString(count As Integer) As String
    End Interface

    Public Class ResourceManager
        Public Function Open(ResourceName As String, Optional mode As AccessMode = AccessMode.NO_LOCK,
                             Optional openTimeout As Integer = 2000, Optional OptionString As String = "") As Object
            Dim parts() As String = ResourceName.Split(New String() {"::"}, StringSplitOptions.None)
            If parts.Length < 2 OrElse Not parts(0).ToUpperInvariant().StartsWith("TCPIP") Then
                Throw New IOException("VI_ERROR_RSRC_NFOUND: " & ResourceName)
            End If
            Dim address As IPAddress = Nothing
            Dim host As String = parts(1).Trim()
            If Not (host = "localhost" OrElse (IPAddress.TryParse(host, address) AndAlso IPAddress.IsLoopback(address))) Then
                Throw New IOException("VI_ERROR_TMO: no instrument at " & host)
            End If
            Return New Instrument(ResourceName)
        End Function
    End Class

    ''' <summary>The simulated instrument session behind an opened resource.</summary>
    Public Class Instrument
        Implements IMessage
        Public Shared ReadOnly Commands As New List(Of String)
        Public Shared Identity As String = If(Environment.GetEnvironmentVariable("DORLANIX_VISA_IDN"), "DORLANIX,VISA stand-in,000000,1.0")
        Private ReadOnly state As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Private pending As String = ""
        Public ReadOnly Resource As String
        Public IsOpen As Boolean = True

        Public Sub New(resourceName As String)
            Resource = resourceName
        End Sub

        Public Sub WriteString(data As String) Implements IMessage.WriteString
            If Not IsOpen Then Throw New IOException("VI_ERROR_INV_OBJECT: session closed")
            Dim cmd As String = data.Trim()
            SyncLock Commands
                Commands.Add(cmd)
            End SyncLock
            Dim logFile As String = Environment.GetEnvironmentVariable("DORLANIX_VISA_LOG")
            If Not String.IsNullOrEmpty(logFile) Then File.AppendAllText(logFile, cmd & Environment.NewLine)
            For Each part As String In cmd.Split(";"c)
                part = part.Trim()
                If part.EndsWith("?") Then
                    Dim header As String = part.TrimEnd("?"c)
                    If header = "*IDN" Then
                        pending = If(Identity Is Nothing, "", Identity & vbLf)
                    Else
                        pending = String.Join(",", If(state.ContainsKey(header), state(header), "0").Split(","c).Select(AddressOf ENotation)) & vbLf
                    End If
                ElseIf part.Contains(" ") Then
                    Dim sp As Integer = part.IndexOf(" "c)
                    state(part.Substring(0, sp)) = part.Substring(sp + 1).Trim()
                End If
            Next
        End Sub

        Private Shared Function ENotation(v As String) As String
            Dim d As Double
            If Double.TryParse(v.Trim(), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, d) Then Return d.ToString("0.000000000E+00", Globalization.CultureInfo.InvariantCulture)
            Return v
        End Function

        Public Function ReadString(count As Integer) As String Implements IMessage.ReadString
            If pending = "" Then Throw New IOException("VI_ERROR_TMO: no reply")
            Dim r As String = pending
            pending = ""
            Return r
        End Function

        Public Sub Close() Implements IMessage.Close
            IsOpen = False
        End Sub
    End Class

    Public Class FormattedIO488
        Public IO As IMessage

        Public Sub WriteString(data As String, Optional flushAndEND As Boolean = True)
            IO.WriteString(data)
        End Sub

        Public Function ReadString() As String
            Return IO.ReadString(4096)
        End Function
    End Class

End Namespace
