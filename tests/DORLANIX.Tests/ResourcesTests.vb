Imports DORLANIX.Module_JSON_DSP
Imports DORLANIX.Module_JSON_LINGUE
Imports DORLANIX.Module_JSON_VERSIONI
Imports Newtonsoft.Json

''' <summary>
''' Checks the embedded JSON resources against each other and against the language texts. The
''' versions list names the version the splash uses, and that version's entry names the products
''' resource. That product list must find products by label and return Nothing for an unknown one.
''' Each product must have a distinct header, a tab the version has, one of two rows and ten
''' columns, and an icon resource. Every tab and row caption key must translate in the language
''' column checked. TestoLingua must change its text when the language is switched, and leave none
''' of its T_ fields empty.
''' </summary>
Public Class ResourcesTests

    <Fact>
    Public Sub ShippedProductListFindsAProductByItsLabelAndEverySlotFitsTheShelf()
        ' As FormSplash does: the version named by VERSIONE names the products resource.
        Dim versione = JsonConvert.DeserializeObject(Of ElencoVersioniJson)(DORLANIX.My.Resources.LEMGUI_Versioni).GetVERSIONEbyName("NORNEMEX")
        Dim elenco = JsonConvert.DeserializeObject(Of ElencoPRODOTTIjson)(CStr(DORLANIX.My.Resources.ResourceManager.GetObject(versione.jprodotti)))

        Dim dm202 = elenco.GetPRODUCTbyLabel("DM202")
        Assert.Equal("DM202V01", dm202.core.PRODOTTO)
        Assert.Equal("FormDM204_Main", dm202.graphic.form2open)
        Assert.Null(elenco.GetPRODUCTbyLabel("NOBODY"))

        ' The click finds a product by its header and FormProdottiV5 puts it in slot 10 * row + column.
        Assert.Equal(elenco.PRODUCTS.Length, elenco.PRODUCTS.Select(Function(p) p.graphic.header).Distinct().Count())
        For Each p In elenco.PRODUCTS
            Assert.InRange(p.graphic.page, 0, versione.jcategories.tabs.Length - 1)
            Assert.InRange(p.graphic.row, 0, 1)
            Assert.InRange(p.graphic.column, 0, 9)
            Assert.NotNull(DORLANIX.My.Resources.ResourceManager.GetObject(p.graphic.icon))
        Next
        ' Tab and row captions are translation keys, looked up in every language column.
        Dim lingue = JsonConvert.DeserializeObject(Of ElencoLingueJson)(DORLANIX.My.Resources.Traduzioni)
        For Each chiave In versione.jcategories.tabs.Concat(versione.jcategories.rows)
            Assert.NotEqual("", lingue.getWords(chiave, lingue.getLinguaIndex("CESKY")))
        Next
    End Sub

    <Fact>
    Public Sub EveryTextOfTestoLinguaComesFromTheTranslations()
        TestoLingua.SelezionaLingua("ITA")
        Assert.Equal("DISPOSITIVO NON CONNESSO", TestoLingua.T_DISCONNECTED)
        TestoLingua.SelezionaLingua("CESKY")
        Assert.Equal("DEVICE NOT CONNECTED", TestoLingua.T_DISCONNECTED)
        For Each campo In GetType(TestoLingua).GetFields().Where(Function(f) f.Name.StartsWith("T_"))
            Assert.False(String.IsNullOrEmpty(CStr(campo.GetValue(Nothing))), campo.Name)
        Next
    End Sub

End Class
