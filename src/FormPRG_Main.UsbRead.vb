' RICEZIONE USB DEL PROGRAMMATORE: stato del flusso di byte e gestore dei report (OnRead)

Partial Public Class FormPRG_Main
    Inherits System.Windows.Forms.Form

    ' Byte ancora da ricevere dal device, e posizione del prossimo in bufferCFG
    Dim contatoreByte As Integer
    Dim contRighe As Integer
    Dim bufferCFG(&HFFFF) As Byte
    ' semaforoBYPASSUSB: i byte del device vanno in bufferCFG; SemaforoAttendiPRG: il programmatore
    ' non ha ancora passato il byte al device; semaforoRXWR: si attende il byte di ritorno del device
    Dim semaforoBYPASSUSB, SemaforoAttendiPRG, semaforoRXWR, semaforoRXDEC, semaforoPASS2MSW As Boolean
    Dim SemaforoControlloByte, SemaforoByteDiRitornoErrato, semaforoNOdevice As Boolean
    Dim byteDaControllare As Byte

    ' Report del programmatore: BufferIn(1) = comando a cui risponde, oppure
    Const RX_INVIATO As Byte = &HF0     ' frame passato al device
    Const RX_BYTE As Byte = &HF1        ' BufferIn(2) = byte ricevuto dal device

    ''' <summary>
    ''' READ del programmatore (ModuleUSB la passa a questa finestra). La risposta a un comando
    ''' libera AttendiRiposta_uC (e le attese di FormUpdate); i byte del device finiscono in
    ''' bufferCFG durante una lettura, o sono il ritorno del byte appena scritto. Ogni report va nel
    ''' log RichTextBoxRX (il comando a cui risponde e i suoi byte).
    ''' </summary>
    Public Sub OnRead(ByVal pHandle As Integer)
        If hidRead(pHandle, BufferIn(0)) Then
            RichTextBoxRX.AppendText(Hex(BufferIn(1)).PadLeft(2, "0"c) & ": " & BitConverter.ToString(BufferIn, 2, 6).Replace("-", " ") & vbCrLf)
            Select Case BufferIn(1)
                Case RX_INVIATO
                    SemaforoAttendiPRG = False
                Case RX_BYTE
                    If semaforoRXWR Then
                        If SemaforoControlloByte And BufferIn(2) <> byteDaControllare Then SemaforoByteDiRitornoErrato = True
                        semaforoRXWR = False
                    ElseIf semaforoBYPASSUSB And contatoreByte > 0 Then
                        bufferCFG(contRighe) = BufferIn(2)
                        contRighe = contRighe + 1
                        contatoreByte = contatoreByte - 1
                    End If
                Case Else
                    AttendiRiposta_uC = False
                    AttendiPassthrough = False
                    Semaforo_Passthrough = False
                    Semaforo_XUPDATE = True
            End Select
        End If
    End Sub

End Class
