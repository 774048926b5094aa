''' <summary>
''' Edits the network parameters held by the device connected through FormDTS200_Main: network name,
''' network ID, ONID and TSID. On load, each value is requested with INVIA_AL_FLEX, and the reply is
''' read back from the shared risposta string and split into the text boxes. On OK, the three
''' numbers are validated as UInt16, the user is asked to confirm, and the values are sent back as
''' nitparm, tsid and onid commands. Parsing uses the shared TestoSplit and rispostaSplit arrays,
''' and validation failures set the shared errore flag.
''' </summary>
Public Class FormDTS200_Advanced

    '////////////// SUBROUTINE DI APERTURA FINESTRA //////////////
    Private Sub FormAdvanced_DTS200_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '//carica ONID
        FormDTS200_Main.INVIA_AL_FLEX("onid")
        ' The value is taken between the first ":" and the first "(", so "ONID:1234(x)" gives
        ' "1234".
        If risposta.Contains("ONID") Then
            TestoSplit = risposta.Split("(")
            rispostaSplit = TestoSplit(0).Split(":")
            TextBoxONID.Text = rispostaSplit(1)
        End If

        '//carica TSID
        FormDTS200_Main.INVIA_AL_FLEX("tsid")
        If risposta.Contains("TSID") Then
            TestoSplit = risposta.Split("(")
            rispostaSplit = TestoSplit(0).Split(":")
            TextBoxTSID.Text = rispostaSplit(1)
        End If

        '//carica networkName e NetworkID
        FormDTS200_Main.INVIA_AL_FLEX("nitparm")
        If risposta.Contains("NIT") Then
            ' The name is the text inside the first pair of double quotes, and the NID is the text
            ' after the second "=" up to a line feed. For example, name="ABC" nid=12 followed by a
            ' newline gives ABC and 12.
            TestoSplit = risposta.Split(Chr(34))
            TextBoxName.Text = TestoSplit(1)
            rispostaSplit = risposta.Split("=")
            TestoSplit = rispostaSplit(2).Split(Chr(10))
            TextBoxNID.Text = TestoSplit(0)
        End If

        TextBoxName.Select()
    End Sub

    ''' <summary>
    ''' Both buttons share these handlers and show a hand cursor only while the pointer is over
    ''' them.
    ''' </summary>
    Private Sub PulsanteBack_EventoControlloIN(ByVal sender As System.Object) Handles PulsanteBack.EventoControlloIN, PulsanteOK.EventoControlloIN
        Me.Cursor = Cursors.Hand
    End Sub
    Private Sub PulsanteOK_EventoControlloOUT(ByVal sender As System.Object) Handles PulsanteBack.EventoControlloOUT, PulsanteOK.EventoControlloOUT
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub PulsanteBack_EventoPulsantePremuto(ByVal sender As System.Object) Handles PulsanteBack.EventoPulsantePremuto
        Me.Close()
    End Sub

    Private Sub PulsanteOK_EventoPulsantePremuto(ByVal sender As System.Object) Handles PulsanteOK.EventoPulsantePremuto
        Dim NETWORK_NAME As String
        Dim NETWORK_ID As UInt16
        Dim ONID As UInt16
        Dim TSID As UInt16

        '/TESTI
        Dim SEI_SICURO As String
        Dim DATI_NON_VALIDI As String
        If language = "ITA" Then
            SEI_SICURO = "SEI SICURO?"
            DATI_NON_VALIDI = "DATI NON VALIDI"
        Else
            SEI_SICURO = "ARE YOU SURE?"
            DATI_NON_VALIDI = "DATA NOT VALID"
        End If

        Try
            NETWORK_NAME = TextBoxName.Text
            ' UInt16 rejects non-numeric text and values outside 0..65535; the catch then
            ' shows the invalid-data prompt, sets errore and keeps the form open.
            NETWORK_ID = Convert.ToUInt16(TextBoxNID.Text)
            ONID = Convert.ToUInt16(TextBoxONID.Text)
            TSID = Convert.ToUInt16(TextBoxTSID.Text)

            '//SALVA DATI
            If MsgBox(SEI_SICURO, vbYesNo, "ATTENZIONE") = vbYes Then
                ' The name is sent as typed, unchecked, with a fixed third argument.
                FormDTS200_Main.INVIA_AL_FLEX("nitparm " & TextBoxName.Text & "," & NETWORK_ID.ToString & ",177500000")
                FormDTS200_Main.INVIA_AL_FLEX("tsid " & TSID.ToString)
                FormDTS200_Main.INVIA_AL_FLEX("onid " & ONID.ToString)
            End If

            ' The form closes whether the user answers yes or no.
            Me.Close()

        Catch ex As Exception
            MsgBox(DATI_NON_VALIDI, MsgBoxStyle.Exclamation, "ERRORE")
            errore = True
        End Try
       
    End Sub
End Class 'FINE CLASSE
