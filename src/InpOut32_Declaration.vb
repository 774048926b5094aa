''' <summary>
''' Binds the Inp32 and Out32 routines of inpout32.dll as LEGGI_LPT and SCRIVI_LPT, and defines the
''' shared port constant PADDR.
''' </summary>
Module InpOut32_Declaration
    Public Const PADDR As Short = 888

    Public Declare Function LEGGI_LPT Lib "inpout32.dll" Alias "Inp32" (ByVal PortAddress As Short) As Short
    Public Declare Sub SCRIVI_LPT Lib "inpout32.dll" Alias "Out32" (ByVal PortAddress As Short, ByVal Value As Short)
End Module
