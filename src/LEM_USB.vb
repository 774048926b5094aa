Namespace Global.LEM_USB

    ''' <summary>
    ''' Codici dei comandi del programmatore P-SCD01 per la sessione di lettura/scrittura del device
    ''' (TRASMETTI). Sono gli stessi codici che la finestra usa per numero nell'aggiornamento firmware:
    ''' 105 passthrough off, 106 set/unset multiswitch, 107 start/stop multiswitch, 101 TX_WR (header
    ''' AA/BB/DD e byte di dato), 104 passthrough on, 108 apply decoder.
    ''' </summary>
    Public Module PARSER
        Public Const CMD_START As Byte = 105
        Public Const CMD_READ_START As Byte = 106
        Public Const CMD_WR_START As Byte = 106
        Public Const CMD_READ As Byte = 107
        Public Const CMD_WRITE As Byte = 107
        Public Const CMD_WRHEADER As Byte = 101
        Public Const CMD_READ_STOP As Byte = 106
        Public Const CMD_WR_STOP As Byte = 106
        Public Const CMD_STOP As Byte = 104
        Public Const CMD_END As Byte = 108
    End Module

End Namespace
