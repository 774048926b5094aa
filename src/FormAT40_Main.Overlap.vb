Partial Friend Class FormAT40_Main
    Inherits System.Windows.Forms.Form

    ' State of this window's read, password, auto-level and VALDANEX update handshakes
    Friend SemaforoLEGGI, SemaforoPASSWORD, SemaforoChiediPSW, SemaforoPSWok, modifica_in_corso As Boolean
    Friend semaforoValdanex, semaforoValdanexUpdate, semaforoValdanexWrite, SemaforoAP606SAW_da_aggiornare As Boolean
    Friend PasswordDevice, PasswordGlobale As Integer
    Friend VERSIONE_AT406SAW As Byte
    Friend numeroIN2, numeroIN3, numeroIN4 As String
    ' Auto-selection of the cells (AUTOLEV, AUTOSELEZIONE)
    Friend AccettaAutoSelection, enableUHF1, enableUHF2, enableUHF3, enableUHF4, enableVHF1 As Boolean
    Friend CelleDisponibili(9), CanaliOccupati(40) As Boolean
    Friend nCelleOccupate(7) As Integer
    Friend nStepA As Integer

    ''' <summary>
    ''' Flags in blinkCella every cell of CELLE whose channel range (StartCH to StopCH, or StartCH
    ''' alone when StopCH is the OFF value) shares a channel with another cell's, and runs
    ''' TimerBlink while any cell is flagged. OFF cells take no part.
    ''' </summary>
    Public Sub ControllaOverlap()
        Dim primo(9), ultimo(9) As Integer
        Dim ControlloPanelCH() As Object = {ControlloPanelCH1, ControlloPanelCH2, ControlloPanelCH3, ControlloPanelCH4, ControlloPanelCH5, ControlloPanelCH6, ControlloPanelCH7, ControlloPanelCH8, ControlloPanelCH9, ControlloPanelCH10}

        For i As Byte = 0 To 9
            blinkCella(i) = False
            If (My.Settings.PRODOTTO = "ATV40SAW" Or My.Settings.PRODOTTO = "ATV450SAW") And i > 5 Then
                VOFF = 14
            ElseIf My.Settings.PRODOTTO.Contains("SAW") Then
                VOFF = 62
            Else
                VOFF = 71
            End If
            If CELLE(i).StartCH = VOFF Then
                primo(i) = -1
            Else
                primo(i) = CELLE(i).StartCH
                ultimo(i) = If(CELLE(i).StopCH = VOFF, CELLE(i).StartCH, CELLE(i).StopCH)
            End If
        Next

        For i As Byte = 0 To 8
            For j As Byte = i + 1 To 9
                If primo(i) >= 0 And primo(j) >= 0 AndAlso primo(i) <= ultimo(j) And primo(j) <= ultimo(i) Then
                    blinkCella(i) = True
                    blinkCella(j) = True
                End If
            Next
        Next

        If Array.IndexOf(blinkCella, True) >= 0 Then
            TimerBlink.Start()
        Else
            TimerBlink.Stop()
            For k As Byte = 0 To 9
                ControlloPanelCH(k).overlap = False
            Next
        End If
    End Sub

End Class
