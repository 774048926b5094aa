''' <summary>
''' The JSON data and the selection made in the product list, with the state that the AT40 auto-level
''' and the IFIF window keep between their parts.
''' </summary>
Friend Module dCSS

    ' Translations, versions and products, and the current selection
    Public myElencoLingue As ElencoLingueJson
    Public myLingua As UInt16
    Public myElencoVersioni As ElencoVersioniJson
    Public selectedVERSION As JVERSIONE
    Public myElencoProdotti As ElencoPRODOTTIjson
    Public selectedPRODUCT As jPRODUCT
    Public ListaProdotti As New List(Of Prodotto)
    Public selectedForm As Form

    ' AT40 auto-level: the cells found and the measures of the chart
    Public Structure CELLA
        Public StartCH, StopCH, Atten As Integer
    End Structure
    Public Structure MISURA
        Public Livello As Double
        Public Atten, AttenU, nCella, StartCH, StopCH As Integer
    End Structure
    Public CELLE(10), copyCELLE(10) As CELLA
    Public MisureGrafico(255) As MISURA
    Public LivelliMassimi(7), LivelliMedi(7), Margine_chbassodx(7), Margine_dxsx(7) As Double
    Public testosplitA(), testosplitB(), testosplitC() As String
    Public SemaforoAutolev, SemaforoMessaggi As Boolean

    ' IFIF: the columns of DataGridViewDCSS, the sizes of the device and its state
    Public Const COL_ID As Integer = 0
    Public Const COL_SlotNr As Integer = 1
    Public Const COL_InNr As Integer = 2
    Public Const COL_SAT As Integer = 3
    Public Const COL_FreqIN As Integer = 4
    Public Const COL_BW As Integer = 5
    Public Const COL_FreqOUT As Integer = 6
    Public Const COL_OutNr As Integer = 7
    Public Const COL_Enable As Integer = 8
    Public N_SLOT As Integer = 32, N_INPUT As Integer = 4, N_OUTPUT As Integer = 2
    Public reverse, Attesa, semaforoEsciDaCiclo, semaforoUpdateEN5520 As Boolean
    Public Config_String As String = ""

    ' Programmer
    Public device1out2out As String = ""
    Public stringaPSCD As String = ""

    ' FormUpdateSelect (BCM4554 loops)
    Public semaforoEsciDaCiclo4554, semaforoUpdateBCM4554 As Boolean
End Module
