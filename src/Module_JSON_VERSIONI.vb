' Defines the shapes that Newtonsoft.Json maps a version list onto, plus generic helpers that
' convert between objects and JSON text. ToClass(Of ElencoVersioniJson) turns text into the object
' tree, and a single version is then looked up by name or id. Each version holds graphic settings
' (logo, languages, colours, brushes) and category tabs and rows. FromClass goes the other way.
' Both helpers show any exception in a message box, and the caller then gets the default value of
' the return type.
Imports Newtonsoft.Json

Module Module_JSON_VERSIONI

    Public Class Jlogo
        Property frontlogo As String
        Property logoSize As Integer()
        Property logoLocation As Integer()
    End Class

    Public Class Jlang
        Property ordineLingue() As String()
        Public Function GetNbrOfLingue() As UInt16
            Return Me.ordineLingue.Length
        End Function
    End Class

    Public Class Jcolors
        Property backColor As String
        Property foreColor As String
        Property secondColor As String
        Property transparency As String
    End Class

    Public Class Jbrushes
        Property backBrushSel As String
        Property backBrushDesel As String
        Property foreBrushSel As String
        Property foreBrushDesel As String
    End Class

    Public Class Jgraphic
        Property jlogo As Jlogo
        Property jlang As Jlang
        Property jcolors As Jcolors
        Property jbrushes As Jbrushes
    End Class

    Public Class Jcategories
        Property tabs As String()
        Property rows As String()
        Public Function getTabsNbr() As UInt16
            ' A missing array throws NullReferenceException and a length above 65535 fails the
            ' UInt16 conversion; both are caught and give 0.
            Try
                Return Me.tabs.Length
            Catch ex As Exception
                Return 0
            End Try
        End Function
        Public Function getRowsNbr() As UInt16
            Try
                Return Me.rows.Length
            Catch ex As Exception
                Return 0
            End Try
        End Function
    End Class

    Public Class JVERSIONE
        Property jid As Integer
        Property jname As String
        Property jprodotti As String
        Property jinfoVisible As Boolean
        Property jgraphic As Jgraphic
        Property jcategories As Jcategories
    End Class

    Public Class ElencoVersioniJson
        Property jVERSIONE As JVERSIONE()


        Public Function GetVERSIONIlenght() As UInt16
            Try
                Return Me.jVERSIONE.Length
            Catch ex As Exception
                Return 0
            End Try
        End Function
        Public Function GetVERSIONEbyName(ByVal name As String) As JVERSIONE
            ' This is a linear scan where the first match wins when names repeat. If nothing
            ' matches, the loop ends and the function returns Nothing.
            For I As Integer = 0 To Me.jVERSIONE.Length - 1
                If Me.jVERSIONE(I).jname = name Then
                    Return Me.jVERSIONE(I)
                End If
            Next
        End Function
        Public Function GetVERSIONEbyId(ByVal id As UInt16) As JVERSIONE
            For I As Integer = 0 To Me.jVERSIONE.Length - 1
                ' The UInt16 argument is widened to Integer for the comparison. If no entry
                ' matches, the result is Nothing.
                If Me.jVERSIONE(I).jid = id Then
                    Return Me.jVERSIONE(I)
                End If
            Next
        End Function
    End Class

    Public Function FromClass(Of T)(ByVal data As T, Optional ByVal isEmptyToNull As Boolean = False, Optional ByVal jsonSettings As JsonSerializerSettings = Nothing) As String
        Try
            Dim _result As String = String.Empty

            ' For value types the default counts as Nothing too, so FromClass(0) returns an empty
            ' string rather than "0".
            If Not EqualityComparer(Of T).Default.Equals(data, Nothing) Then
                _result = JsonConvert.SerializeObject(data, jsonSettings)
            End If

            ' Only the literal "{}" becomes "null". An empty result from skipped input stays an
            ' empty string.
            Return If(isEmptyToNull, If(_result = "{}", "null", _result), _result)
        Catch ex As Exception
            MsgBox("ERRORE in JSON.FromClass Function" & vbCrLf & vbCrLf & ex.ToString)
        End Try
    End Function

    Public Function ToClass(Of T)(ByVal data As String, Optional ByVal jsonSettings As JsonSerializerSettings = Nothing) As T
        Try
            Dim _result As Object = Nothing

            ' Null or empty text skips parsing and yields the default of T. Settings are passed
            ' only when supplied.
            If Not String.IsNullOrEmpty(data) Then
                _result = If(jsonSettings Is Nothing,
                   JsonConvert.DeserializeObject(Of T)(data),
                   JsonConvert.DeserializeObject(Of T)(data, jsonSettings))
            End If

            Return CType(_result, T)
        Catch ex As Exception
            MsgBox("ERRORE in JSON.ToClass Function" & vbCrLf & vbCrLf & ex.ToString)
        End Try
    End Function

End Module
