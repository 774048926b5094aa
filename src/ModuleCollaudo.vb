Imports System.Windows.Forms.MessageBox
Imports System.IO.Ports

Module ModuleCollaudo
    '*----------------------------------------------------------------------*
    '*----------------------------------------------------------------------*
    '*    COMANDI TRASMESSI AL MODULO ETL PER ESEGUIRE LE MISURE            *
    '*----------------------------------------------------------------------*
    '*----------------------------------------------------------------------*

    ' Definizione delle variabili per la connessione VISA
    Public rm As Ivi.Visa.Interop.ResourceManager
    Public ConnessioneLAN As Ivi.Visa.Interop.FormattedIO488
    Public msg As Ivi.Visa.Interop.IMessage
    Public IP_ADDRESS As String
    Public StrLetta As String                   'Utilizzata per eseguire le COLLECT nella procedura (f_collect)
    Public m_strReturn As String
    Public frequenza As String
    Public nPasso As UShort                           'identifica il passo di misura 1,2,5,10 dB step
    Public connessoETL As Boolean = False
    Public SemaforoExpand As Boolean = False

    ' Procedura che gestisce la connessione con l'ETL ad indirizzo Indirizzo
    Public Sub ConnettiETL(ByVal Indirizzo As String)

        ' Any failure in this block, including the resource manager creation or the open, only
        ' shows the message, and connessoETL stays False.
        Try
            ' Creazione di una sessione ResourceManager
            Dim resourceManagerGuidType2 As Type = Type.GetTypeFromCLSID(New Guid("DB8CBF1C-D6D3-11D4-AA51-00A024EE30BD"))
            ' The resource manager is created directly: activation from the CLSID needs COM.
            rm = New Ivi.Visa.Interop.ResourceManager
            'Crea la connessione di tipo Message
            msg = CType(rm.Open(Indirizzo, Ivi.Visa.Interop.AccessMode.NO_LOCK, 15000, ""), Ivi.Visa.Interop.IMessage)
            ' Every later WriteString goes through this session, so it must be attached before
            ' LargaBanda runs.
            ConnessioneLAN.IO = msg
            ' LargaBanda catches its own errors, so a failed command still leaves the connection
            ' marked as open.
            LargaBanda()                        'Condiziona in largabanda ETL
            connessoETL = True
        Catch ex As Exception
            MessageBox.Show("Open failed on INSTRUMENT SELECTED", "CONNECTION FAILURE", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ' Procedura che gestisce la disconnessione con l'ETL ad indirizzo Indirizzo
    Public Sub DisconnettiETL()

        Try
            'Scollega la connessione Message
            ConnessioneLAN.IO.Close()
            ' The flag is cleared only when Close succeeds; errors are swallowed, so a failed
            ' close leaves connessoETL True.
            connessoETL = False
        Catch ex As Exception
        End Try
    End Sub

    ' Funzione che configura l'ETL in largabanda
    Public Sub LargaBanda()
        Try
            ' This runs from ConnettiETL before connessoETL is set, so unlike the ETL_ procedures
            ' it has no connection check.
            ConnessioneLAN.WriteString("INST SAN", True)
            ' All markers are cleared before the four below are placed, so none from an earlier
            ' setup remains.
            ConnessioneLAN.WriteString("CALC1:MARK:AOFF", True)
            ConnessioneLAN.WriteString("SENS:FREQ:STAR 40E6", True)
            ConnessioneLAN.WriteString("SENS:FREQ:STOP 900E6", True)
            ' Markers at 170, 240, 465 and 865 MHz all fall inside the 40 to 900 MHz span set
            ' above.
            ConnessioneLAN.WriteString("CALC1:MARK1:X 170E6", True)
            ConnessioneLAN.WriteString("CALC1:MARK2:X 240E6", True)
            ConnessioneLAN.WriteString("CALC1:MARK3:X 465E6", True)
            ConnessioneLAN.WriteString("CALC1:MARK4:X 865E6", True)
            ' The attenuation of 10 and reference level of 80 are the same values used by
            ' ETL_SPECTRUM and Cambia_CH_ETL.
            ConnessioneLAN.WriteString("INP:ATT 10", True)
            ConnessioneLAN.WriteString("DISP:WIND:TRAC:Y:RLEV 80", True)
            ConnessioneLAN.WriteString("DET RMS", True)
            ConnessioneLAN.WriteString("SYST:DISP:UPD ON", True)
        Catch ex As Exception
            MsgBox("ERRORE COMANDI ETL")
        End Try
    End Sub

    ' Funzione che configura l'ETL in ADJ ATTENUATOR
    Public Sub ETL_ADJATTEN()

        ' Every ETL_ procedure sends nothing while connessoETL is False, so calls made before a
        ' connection are silent no-ops.
        If connessoETL Then
            Try
                ConnessioneLAN.WriteString("SENS:POW:ACH:PRES:RLEV:ADJ", True)
            Catch ex As Exception
                MsgBox("ERRORE COMANDI ETL")
            End Try
        End If

    End Sub

    ' Funzione che configura l'ETL in Spectrum EasyTest
    Public Sub ETL_SPECTRUM(Frequency As String)
        If connessoETL Then
            Try
                ConnessioneLAN.WriteString("INST SAN", True)
                ConnessioneLAN.WriteString("CALC1:MARK:AOFF", True)
                ConnessioneLAN.WriteString("SENS:FREQ:CENT " & Frequency, True)
                ' The 100E6 span is given in Hz, so the view covers 50 MHz on each side of the
                ' centre.
                ConnessioneLAN.WriteString("SENS:FREQ:SPAN 100E6", True)
                ConnessioneLAN.WriteString("INP:ATT 10", True)
                ConnessioneLAN.WriteString("DISP:WIND:TRAC:Y:RLEV 80", True)
            Catch ex As Exception
                MsgBox("ERRORE COMANDI ETL")
            End Try
        End If
    End Sub

    ' Funzione che configura l'ETL per la visualizzazione dello spettro
    Public Sub ETL_SPALLA()

        If connessoETL Then
            Try
                ConnessioneLAN.WriteString("CONF:DTV:MEAS DSPectrum", True)
            Catch ex As Exception
                MsgBox("ERRORE COMANDI ETL")
            End Try
        End If

    End Sub

    ' Funzione che configura l'ETL per la visualizzazione della Costellazione
    Public Sub ETL_CONSTELLATION()

        If connessoETL Then
            Try
                ConnessioneLAN.WriteString("CONF:DTV:MEAS CONS", True)
            Catch ex As Exception
                MsgBox("ERRORE COMANDI ETL")
            End Try
        End If

    End Sub

    ' Funzione che configura l'ETL per la visualizzazione del MER
    Public Sub ETL_MER()


        If connessoETL Then
            Try
                ConnessioneLAN.WriteString("CONF:DTV:MEAS MERF", True)
            Catch ex As Exception
                MsgBox("ERRORE COMANDI ETL")
            End Try
        End If


    End Sub
    ' Funzione che configura l'ETL per la visualizzazione dell'OVERVIEW
    Public Sub ETL_OVERVIEW(LarghBanda As UInt16)

        If connessoETL Then
            Try
                ConnessioneLAN.WriteString("CONF:DTV:MEAS OVER", True)
                ' Any value from 0 to 7 selects the 7 MHz channel and 8 or more selects 8 MHz; for
                ' example 6 gives B7MHZ and 10 gives B8MHZ.
                If LarghBanda < 8 Then
                    ConnessioneLAN.WriteString("SENS:DTV:BAND:CHAN B7MHZ", True)
                Else
                    ConnessioneLAN.WriteString("SENS:DTV:BAND:CHAN B8MHZ", True)
                End If
            Catch ex As Exception
                MsgBox("ERRORE COMANDI ETL")
            End Try
        End If

    End Sub

    ' Procedura che cambia canale all'ETL
    Public Sub Cambia_CH_ETL(Frequency As String, LarghBanda As UInt16, Spectrum As Boolean)

        If connessoETL Then
            Try

                ' This branch sends no INST SAN, so the analyzer must already be in spectrum mode
                ' through LargaBanda or ETL_SPECTRUM.
                If Spectrum Then
                    ConnessioneLAN.WriteString("CALC1:MARK:AOFF", True)
                    ConnessioneLAN.WriteString("SENS:FREQ:CENT " & Frequency, True)
                    ConnessioneLAN.WriteString("SENS:FREQ:SPAN 100E6", True)
                    ConnessioneLAN.WriteString("INP:ATT 10", True)
                    ConnessioneLAN.WriteString("DISP:WIND:TRAC:Y:RLEV 80", True)
                Else
                    ' The DTV branch only changes bandwidth and RF frequency, so the measurement
                    ' chosen earlier stays active.
                    If (LarghBanda < 8) Then
                        ConnessioneLAN.WriteString("SENS:DTV:BAND:CHAN B7MHZ", True)
                    Else
                        ConnessioneLAN.WriteString("SENS:DTV:BAND:CHAN B8MHZ", True)
                    End If
                    ConnessioneLAN.WriteString("FREQ:RF " & Frequency, True)
                End If
            Catch ex As Exception
                MsgBox("ERRORE COMANDI ETL")
            End Try
        End If

    End Sub
    ' Procedura che porta l'ETL in modo analizzatore TV sul canale scelto
    Public Sub ETL_TVANALYZER(LarghBanda As UInt16, Frequency As String)

        If connessoETL Then
            Try
                ConnessioneLAN.WriteString("INST CATV", True)
                If (LarghBanda < 8) Then
                    ConnessioneLAN.WriteString("SENS:DTV:BAND:CHAN B7MHZ", True)
                Else
                    ConnessioneLAN.WriteString("SENS:DTV:BAND:CHAN B8MHZ", True)
                End If
                ConnessioneLAN.WriteString("FREQ:RF " & Frequency, True)
            Catch ex As Exception
                MsgBox("ERRORE COMANDI ETL")
            End Try
        End If

    End Sub
End Module
