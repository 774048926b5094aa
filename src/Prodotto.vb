''' <summary>
''' One product of the product list, as FormProdottiV5 builds it from the products JSON: where its
''' icon sits (tab, row, column), what it shows and which window it opens.
''' </summary>
Public Class Prodotto

    ''' <summary>
    ''' In the order of the summary, categoria is the tab, Riga the row and Posizione the column of
    ''' the icon.
    ''' </summary>
    Public categoria, Riga, Posizione As Integer
    Public Testo, Prodotto, product, form2open As String
    Public Visibile, ProductNEW As Boolean
    Public Immagine As Image
    Public AutoLevSupport, AutoSelectSupport, Lte3G4GSupport As Boolean
    ''' <summary>
    ''' The levels and fw_min_4_ thresholds are stored as passed; nothing here checks that lev_min ≤
    ''' lev_default ≤ lev_max.
    ''' </summary>
    Public fw_min_4_levset, lev_min, lev_max, lev_default, fw_min_4_autoselect As Integer

    ''' <summary>
    ''' Each parameter shadows its field of the same name, so every assignment below needs Me.;
    ''' without it the parameter would be set to itself and the field would keep its default.
    ''' </summary>
    Public Sub New(ByVal categoria As Integer, ByVal Riga As Integer, ByVal Posizione As Integer, ByVal Testo As String,
                   ByVal Prodotto As String, ByVal Visibile As Boolean, ByVal Immagine As Image, ByVal product As String,
                   ByVal form2open As String, ByVal AutoLevSupport As Boolean, ByVal fw_min_4_levset As Integer,
                   ByVal lev_min As Integer, ByVal lev_max As Integer, ByVal lev_default As Integer,
                   ByVal AutoSelectSupport As Boolean, ByVal fw_min_4_autoselect As Integer,
                   ByVal Lte3G4GSupport As Boolean, ByVal ProductNEW As Boolean)
        Me.categoria = categoria
        Me.Riga = Riga
        Me.Posizione = Posizione
        Me.Testo = Testo
        ' The field Prodotto shares the class's name, so Me.Prodotto is the String field and not
        ' the type.
        Me.Prodotto = Prodotto
        Me.Visibile = Visibile
        Me.Immagine = Immagine
        Me.product = product
        Me.form2open = form2open
        Me.AutoLevSupport = AutoLevSupport
        Me.fw_min_4_levset = fw_min_4_levset
        Me.lev_min = lev_min
        Me.lev_max = lev_max
        Me.lev_default = lev_default
        Me.AutoSelectSupport = AutoSelectSupport
        Me.fw_min_4_autoselect = fw_min_4_autoselect
        Me.Lte3G4GSupport = Lte3G4GSupport
        Me.ProductNEW = ProductNEW
    End Sub

End Class
