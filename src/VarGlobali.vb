''' <summary>
''' The program's global state: flags, texts, counters and buffers that the windows share.
''' </summary>
Public Module VarGlobali

    ' Start and selection
    Public KEY_Programmazione As Boolean
    Public DEBUG As Boolean
    Public VERSIONE As String = ""
    Public language As String = "ENG"
    Public product As String = ""
    Public REL_SOFTWARE_PKG As String = ""
    Public FRONTLOGO As Image
    Public SemaforoMaschera, SemaforoDontExit, AutoSelectionSupport, AnnullaAutoSel As Boolean
    Public loaded As Boolean

    ' USB HID out report and the wait flags that the windows poll
    Public toWrite(64) As Byte
    Public AttendiRiposta_uC, AttendiPassthrough, DeviceConnesso, Semaforo_ErroreUSB As Boolean
    Public Semaforo_Passthrough, Semaforo_UPDATE_AT40, Semaforo_UPDATE_Errore, DM_200_V2, semaforoValdanexJump As Boolean
    Public PasswordInseritaUtente As UInt16

    ' Shared loop counters
    Public n, k, x, lx, numero As Integer

    ' AT40 / AT50 cells
    Public VOFF As Byte
    Public blink As Boolean
    Public blinkCella(9) As Boolean
    Public ModificaCHStart, ModificaCHStop As Integer
    Public ModificaF As String
    Public ModificaOK As Boolean
    Public LivelloImpostato As UInt16
    Public testo As String = ""
    Public TestoSplit() As String
    Public Filewriter As IO.StreamWriter

    ' Serial and text replies (DTS200, DTS300, DM200, DM204)
    Public risposta As String = ""
    Public rispostaSplit(), rispostaSplit_IDX(), rispostaSplit_LCN(), rispostaSplit_PIDs() As String
    Public DTSconnected, received, timeout, errore, OnlyRead, SemaforoAssurdo, semaforoSALVA As Boolean
    Public SemaforoADV, SemaforoBuffer, SemaforoLanguageOK, nSerieValido As Boolean
    Public SwBolla, TestoSalvato, LCNimpostato, SRimpostato As String
    Public LOWPRI_SERV As String = ""
    Public nServ, DTS300_Power, DTS300_Quality, EncoderRegolazioni As Integer
    Public efficienza_banda As Double
    Public SERVIZI_FLEX(63), SERVIZI_TROVATI(100) As SERVIZIO

    ''' <summary>One service of a transport stream.</summary>
    Public Structure SERVIZIO
        Public PID, LCN, NAME, NUMBER, TYPE As String
        Public trovato As Boolean
    End Structure

    ''' <summary>AT40 configuration image.</summary>
    Public Structure CONFIGURAZ
        Public TA1, TA2, TA3, TA4, TAB1, TAB3, CFG, SUPPLY24, AUTOLEVELING, CFGSAT, SUPPSAT As Integer
        Public ATTU1, ATTU2, ATTU3, ATTU4, ATTB1, ATTB3, ATTINTERST, ATTSAT As Integer
    End Structure

    ''' <summary>DTS200 receiver status, as the device reports it.</summary>
    Public Structure STATOTRANS
        Public FREQ1IF, POL, TONO, MODULAZ, SR, TELEALIM, LOC, POW, QUA, CH, FW, HW As String
    End Structure

    ''' <summary>DTS200 output modulation.</summary>
    Public Structure STATOBOLLA
        Public CARRIERS, CONSTELL, FEC, TG As String
    End Structure

    ''' <summary>AT50 configuration, one text per line of the device's reply or file.</summary>
    Public Structure ConfigAT50
        Public header, nserie, config, AI, AIII, AINT, AFULL, U1, U2, U3, U4, UI, UIII, TA As String
        Public F1s, F1e, A1, F2s, F2e, A2, F3s, F3e, A3, F4s, F4e, A4, F5s, F5e, A5 As String
        Public F6s, F6e, A6, F7s, F7e, A7, F8s, F8e, A8, F9s, F9e, A9, F10s, F10e, A10 As String
    End Structure

End Module
