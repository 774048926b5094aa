''' <summary>
''' The texts of the windows in the chosen language. Each T_ text is the entry of the translations
''' JSON (My.Resources.Traduzioni) whose jref is its own name.
''' </summary>
Module TestoLingua

    Public T_ABR, T_ADVANCED, T_ALEVSTART, T_ASPECT, T_ATTEN, T_ATTENUATION, T_AUTOFILTER, T_AUTOLEVSTEP2 As String
    Public T_AUTOLVL, T_AUTOQUESTION, T_AUTOSELECTION, T_BACK, T_BITRATE, T_BRIGHT, T_BUSY, T_BW As String
    Public T_CARRIERS, T_CBOFF, T_CBSAT, T_CHANGEDVB, T_CLICK, T_CLIENTE, T_COMMAND, T_CONFIG As String
    Public T_CONST, T_CONTRAST, T_COUNTRY, T_CROFF, T_CRSAT, T_DATE, T_DATISTAMPA, T_DISCONNECTED As String
    Public T_EQU, T_ERRORE, T_ERROREP, T_EXIT, T_FILE, T_FRAMERATE, T_GBREL, T_HEAD As String
    Public T_HMOD, T_HNET, T_HUE, T_IMAGES, T_INFO, T_INSTALLATORE, T_LCN, T_LEVELTOOHIGH As String
    Public T_LOAD, T_LUOGO, T_MODE, T_MODU, T_NAME, T_NAMELONG, T_NAMEN, T_NESSUN As String
    Public T_NO, T_NOPRINT, T_NORISPOSTA, T_NOTE, T_NOTPROGRAMMABLE, T_PARAMNOTVALID, T_POWEROFF, T_POWERON As String
    Public T_PRINT, T_PROGRAM, T_PSW, T_READ, T_READADV, T_REMOTES, T_RESET, T_RESOLUTION As String
    Public T_RUSURE, T_SAVE, T_SDCARD, T_SECURITY, T_SELECT, T_SERIAL, T_SET, T_SETONLY As String
    Public T_SLOPE, T_SLOT, T_SOURCE, T_START, T_STATO, T_STOP, T_SWITCH, T_TG As String
    Public T_TLALM, T_TRANS, T_UPGRADE, T_VIDEOPARAM, T_WRITE, T_WRITEADV, T_WRONGLCN, T_WRONGNID As String
    Public T_WRONGONID, T_WRONGPDSD, T_WRONGPSW, T_WRONGSID, T_WRONGTSID, T_YES As String

    ''' <summary>Sets every T_ text from the translations JSON for the language ("ITA", "ENG", ...).</summary>
    Public Sub SelezionaLingua(ByVal lingua As String)
        If dCSS.myElencoLingue Is Nothing Then dCSS.myElencoLingue = ToClass(Of ElencoLingueJson)(My.Resources.Traduzioni)
        Dim indice As UInt16 = dCSS.myElencoLingue.getLinguaIndex(lingua)
        If indice = &HFA Then indice = dCSS.myElencoLingue.getLinguaIndex("ENG")
        For Each campo In GetType(TestoLingua).GetFields()
            If campo.Name.StartsWith("T_") Then campo.SetValue(Nothing, dCSS.myElencoLingue.getWords(campo.Name, indice))
        Next
    End Sub

End Module
