' Holds a translation table: the entry whose jref is "jlang" lists the languages, and a language's
' position in that list is the index used to read words from the other entries.
Imports Newtonsoft.Json

Module Module_JSON_LINGUE

    Public Class JLanguage
        Public Property jref As String
        Public Property jvalue As String()
    End Class

    Public Class ElencoLingueJson
        Public Property jLanguage As JLanguage()
        ''' <summary>
        ''' Returns the position of value in the "jlang" entry, or &amp;HFA (250) when it is absent;
        ''' e.g. ["IT","EN"] with "EN" gives 1.
        ''' </summary>
        Public Function getLinguaIndex(ByVal value As String) As UInt16
            For i As Integer = 0 To jLanguage.Length - 1
                If jLanguage(i).jref = "jlang" Then
                    For nl As Integer = 0 To jLanguage(i).jvalue.Length - 1
                        If jLanguage(i).jvalue(nl) = value Then
                            Return nl
                        End If
                    Next
                End If
            Next
            Return &HFA
        End Function

        ''' <summary>
        ''' Returns element index of the first entry whose jref equals value, or "" when no entry
        ''' matches; an index beyond that entry's array throws.
        ''' </summary>
        Public Function getWords(ByVal value As String, ByVal index As UInt16) As String
            For i As Integer = 0 To jLanguage.Length - 1
                If jLanguage(i).jref = value Then
                    Return jLanguage(i).jvalue(index)
                End If
            Next
            Return ""
        End Function

    End Class

End Module
