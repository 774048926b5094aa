Imports DORLANIX.Module_JSON_LINGUE
Imports DORLANIX.Module_JSON_VERSIONI

Public Class JsonLookupTests

    ''' <summary>
    ''' jlang lists the language names. A language's position in that list selects the same position
    ''' in every other entry's jvalue.
    ''' </summary>
    Private Const Lingue As String = "{""jLanguage"":[{""jref"":""jlang"",""jvalue"":[""ITA"",""ENG""]},{""jref"":""jBACK"",""jvalue"":[""INDIETRO"",""BACK""]}]}"

    <Fact>
    Public Sub LanguageColumnPicksTheWordsOfThatLanguage()
        Dim elenco = Newtonsoft.Json.JsonConvert.DeserializeObject(Of ElencoLingueJson)(Lingue)
        Assert.Equal("INDIETRO", elenco.getWords("jBACK", elenco.getLinguaIndex("ITA")))
        Assert.Equal("BACK", elenco.getWords("jBACK", elenco.getLinguaIndex("ENG")))
        ' A language that is not listed gives &HFA rather than an index.
        Assert.Equal(&HFA, CInt(elenco.getLinguaIndex("KLINGON")))
        ' A reference that is not listed gives an empty string.
        Assert.Equal("", elenco.getWords("jNONE", 0))
    End Sub

    <Fact>
    Public Sub VersionIsFoundByNameAndAMissingNameGivesNothing()
        Dim elenco = Newtonsoft.Json.JsonConvert.DeserializeObject(Of ElencoVersioniJson)("{""jVERSIONE"":[{""jid"":1,""jname"":""LEM""},{""jid"":2,""jname"":""NORNEMEX"",""jprodotti"":""Prodotti_NORNEMEX""}]}")
        Assert.Equal("Prodotti_NORNEMEX", elenco.GetVERSIONEbyName("NORNEMEX").jprodotti)
        ' A name with no match gives Nothing, so callers must check before reading jprodotti.
        Assert.Null(elenco.GetVERSIONEbyName("NOBODY"))
    End Sub

End Class
