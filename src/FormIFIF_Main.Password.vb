' Reads the device's serial number, passwords and hardware and firmware releases over USB, shows
' them in the window title and debug box, and lays out the input and output group boxes according
' to the firmware release. It then checks the user's access password, or writes a new user
' password or serial number. Each exchange fills toWrite, starts TimerTimeout, calls Write2USB and
' pumps UI events until AttendiRiposta_uC turns False; the reply is then read from BufferIn.
' Values on the wire are 16-bit pairs, low byte first. The whole sequence runs only while
' SemaforoTimeOut is False.
Imports System.Runtime.Serialization.Formatters.Binary
Imports LEM_Controls
Imports System.Threading
Imports System.IO.Ports
Imports Microsoft.VisualBasic.PowerPacks
Imports CSJLabelLib
Imports Newtonsoft.Json
Imports System.Data.OleDb
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Windows.Forms.DataVisualization.Charting
Partial Public Class FormIFIF_Main
    Inherits System.Windows.Forms.Form

    '

    Public Function VERIFICA_SE_PASSWORD(SetPSWrequest As Boolean, SetSerialRequest As Boolean) As Boolean
        'Chiede serial number e relativa password globale
        '
        '
        If SemaforoTimeOut = False Then
            '
            Dim msg As String = ""
            '
            toWrite(0) = 0
            ' toWrite(2) selects the request: 8 reads the serial and global password, 9 reads the
            ' user password and the releases, 41 writes the user password, and 40 writes the
            ' serial and global password.
            toWrite(1) = &HA0
            toWrite(2) = 8
            '
            TimerTimeout.Start()
            Write2USB(CStr(64288UI))
            '
            '
            AttendiRiposta_uC = True
            '
            '
            Do While AttendiRiposta_uC = True
                ' Blocks here, keeping the form responsive, until AttendiRiposta_uC is cleared,
                ' because BufferIn holds the reply only after that. For example, BufferIn(3)=52
                ' and BufferIn(4)=18 decode as 52+18*256 = 4660.
                Application.DoEvents()
            Loop
            '
            TimerTimeout.Stop()
            '
            msg &= "[SERIAL: " & BufferIn(3) + BufferIn(4) * 256 & "] [PSW GLOBAL: " & BufferIn(5) + BufferIn(6) * 256
            'assegno le variabili globali del SerialNUmber
            CORE.SerialNr = (BufferIn(3) + BufferIn(4) * 256)
            'leggo la PSW globale
            CORE.PSW_Global = (BufferIn(5) + BufferIn(6) * 256)
            '
            '
            toWrite(2) = 9
            '
            TimerTimeout.Start()
            ' Only byte 2 changes; bytes 0 and 1 keep the values set for the first request.
            Write2USB(CStr(64288UI))
            '
            '
            AttendiRiposta_uC = True
            '
            '
            Do While AttendiRiposta_uC = True
                Application.DoEvents()
            Loop
            '
            TimerTimeout.Stop()
            '
            msg &= "] [PSW USER: " + (BufferIn(3) + BufferIn(4) * 256).ToString + "]"
            'leggo la PSW dell'utente
            CORE.PSW_Local = (BufferIn(3) + BufferIn(4) * 256)
            '
            CORE.RelHW = BufferIn(8)
            ' Shown as two decimal digits, so 23 becomes v2.3; a value below 10 is padded, so 5
            ' shows as v0.5.
            CORE.RelFW = BufferIn(9)
            '
            '
            TextBoxDebug.Text = msg
            '
            TextBoxHWSW.Text = "[HW = v" & Convert.ToString(CORE.RelHW).PadLeft(2, "0"c).Substring(0, 1) & "." & Convert.ToString(CORE.RelHW).PadLeft(2, "0"c).Substring(1, 1) & "] [FW = v" & Convert.ToString(CORE.RelFW).PadLeft(2, "0"c).Substring(0, 1) & "." & Convert.ToString(CORE.RelFW).PadLeft(2, "0"c).Substring(1, 1) & "]"
            If DEBUG = True Then TextBoxHWSW.AppendText("[S/N = " & CORE.SerialNr & "]")
            Me.Text = TextBoxHWSW.Text
            '
            Dim tmpPT As System.Drawing.Point = GroupBoxIN1.Location
            'RELEASE FW 10 = aggiunta interfaccia IP, seriale AMPH, seriale driver
            If CORE.RelFW = "10" Then
                '-->OUT1
                GroupBoxOUT1.Visible = True
                '
                GroupBoxIN2.Location = New System.Drawing.Point(tmpPT.X, tmpPT.Y + 136 \ 2)
                ' Release 10 shows OUT1 and places IN2, IN3 and IN4 68, 136 and 204 pixels below
                ' IN1. Any other release outside DEBUG hides OUT1 and uses gaps of 70, 140 and
                ' 210. In DEBUG with another release, the layout is left unchanged.
                GroupBoxIN3.Location = New System.Drawing.Point(tmpPT.X, tmpPT.Y + 136)
                GroupBoxIN4.Location = New System.Drawing.Point(tmpPT.X, tmpPT.Y + 204)
            ElseIf DEBUG = False Then
                '-->OUT1
                GroupBoxOUT1.Visible = False
                '
                GroupBoxIN2.Location = New System.Drawing.Point(tmpPT.X, tmpPT.Y + 140 \ 2)
                GroupBoxIN3.Location = New System.Drawing.Point(tmpPT.X, tmpPT.Y + 140)
                GroupBoxIN4.Location = New System.Drawing.Point(tmpPT.X, tmpPT.Y + 210)

            End If
            'PSW PER ACCEDERE
            If CORE.PSW_Local > 0 And CORE.PSW_Local <= 999 Then
                '
                FormDM200_Password.Show()
                '
                Do While FormDM200_Password.Visible = True
                    ' The prompt appears only for a user password from 1 to 999. The form is
                    ' modeless, so this loop waits for it to close. The entered
                    ' PasswordInseritaUtente must then match either the user password or the
                    ' global password.
                    Application.DoEvents()
                Loop
                '
                If (PasswordInseritaUtente <> CORE.PSW_Local And PasswordInseritaUtente <> CORE.PSW_Global) Then
                    '
                    MsgBox(TestoLingua.T_WRONGPSW, MsgBoxStyle.Exclamation, "")
                    ' True here means access was refused, so the set-password and set-serial steps
                    ' below are skipped.
                    Return True
                    '
                End If
                '
            End If
            'METTI RADIX PER LA PRIMA VOLTA
            If SetPSWrequest = True Then
                '
                FormDM200_Password.Show()
                FormDM200_Password.TextBoxB.Visible = True
                '
                Do While FormDM200_Password.Visible = True
                    Application.DoEvents()
                Loop
                '
                CORE.PSW_Local = PasswordInseritaUtente
                ' 
                toWrite(2) = 41
                toWrite(3) = CORE.PSW_Local And &HFF
                ' Splits the value into a low byte and a high byte, which reverses the decoding
                ' above: 4660 becomes 52 and 18.
                toWrite(4) = CORE.PSW_Local >> 8
                '
                TimerTimeout.Start()
                Write2USB(CStr(64288UI))
                '
                '
                AttendiRiposta_uC = True
                '
                '
                Do While AttendiRiposta_uC = True
                    Application.DoEvents()
                Loop
                '
                TimerTimeout.Stop()
                '
                Return True
                '
            End If
            'SERIAL PER LA PRIMA VOLTA
            If SetSerialRequest = True Then
                toWrite(2) = 40
                toWrite(3) = CORE.SerialNr And &HFF
                toWrite(4) = CORE.SerialNr >> 8
                toWrite(5) = CORE.PSW_Global And &HFF
                ' Sends back the serial and global password already stored in CORE, in the same
                ' low-byte-first order.
                toWrite(6) = CORE.PSW_Global >> 8
                '
                TimerTimeout.Start()
                Write2USB(CStr(64288UI))
                '
                '
                AttendiRiposta_uC = True
                '
                '
                Do While AttendiRiposta_uC = True
                    Application.DoEvents()
                Loop
                '
                TimerTimeout.Stop()
                ' True is returned whenever a write was sent or access was refused.
                Return True
            End If
        End If


        ' Reached when SemaforoTimeOut is True, or when the password check passes and neither
        ' request flag is set.
        Return False

    End Function

End Class
