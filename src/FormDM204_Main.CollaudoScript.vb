' Runs a test script held in testoSplit1, one '#'-separated step per entry, sending each step
' either to the LAN-connected ETL instrument or to the USB device through existing form controls
' and routines. Collaudo shows progress in TextBoxStep and TrackBarCollaudo, runs the step, and
' moves on only while CheckBoxAvanti is checked and the step is marked GO. A script therefore
' pauses at the first step that is not marked GO, and Collaudo_Finito runs only after the last
' step. The other handlers switch between a narrow and a wide window layout and trigger single
' read, write and passthrough commands.
Imports System.Threading
Imports Newtonsoft.Json

Imports CRIO_Com
Imports CSJ2K
Imports System.Math



Partial Public Class FormDM204_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Step fields by position: 0 interface tag, 1 command, 2 comment, 3 and 4 parameters, 5
    ''' advance marker, 6 delay in milliseconds. passo is zero-based, so with five steps and passo 0
    ''' the display reads 1/5.
    ''' </summary>
    Sub Collaudo(ByVal passo As UInt16)

        Do
            TextBoxStep.Text = passo + 1 & "/" & testoSplit1.Length
            TrackBarCollaudo.Value = passo + 1
            testoSplit2 = testoSplit1(passo).Split("#")
            TextBoxCommenti.Text = testoSplit2(2)

            'se contiene comando ETL e ho l'interfaccia di connessione e checkbox etl checked
            If (testoSplit2(0).Contains("ETL") And connessoETL And CheckBoxETL.Checked) Then

                ' ETL steps run only when the LAN link is up and CheckBoxETL is checked. Otherwise
                ' the step goes on to the USB test, and if its tag has no USB it reaches the
                ' unhandled-command message.
                Select Case testoSplit2(1)

                    Case "TVANALYZER"
                        RadioButtonTV.Checked = True
                    Case "SPECTRUM"
                        RadioButtonSpectMODE.Checked = True

                    Case "ADJATTEN"
                        ETL_ADJATTEN()

                    Case "LargaBanda"
                        LargaBanda()

                    Case "OVERVIEW"
                        RadioButtonOverview.Checked = True
                    Case "SPALLA"
                        RadioButtonSpalla.Checked = True
                    Case "CONST"
                        RadioButtonConstellation.Checked = True
                    Case "MER"
                        RadioButtonMER.Checked = True
                    Case "CHANGECH"
                        ComboBoxCHtest.SelectedItem = testoSplit2(3)
                    Case "READCFG"
                        LEGGI_DM()
                    Case "WRITECFG"
                        SCRIVI_DM()

                    ' Any other ETL command text is sent unchanged over the LAN connection, so a
                    ' script can issue instrument commands directly.
                    Case Else
                        Try
                            ConnessioneLAN.WriteString(testoSplit2(1), True)

                        Catch ex As Exception
                            MsgBox("ERRORE COMANDI ETL")
                        End Try
                End Select



            ElseIf testoSplit2(0).Contains("USB") Then
                Select Case testoSplit2(1)
                    Case "CHANGECH"
                        ComboBoxCH.SelectedItem = testoSplit2(3)
                        SelezionaComando(ButtonCH)
                    Case "CHANGEVSOURCE"
                        Dim ComboBoxSourceTestVB() As Object = New Object() {ComboBoxSource1, ComboBoxSource2, ComboBoxSource3, ComboBoxSource4}
                        Dim ButtonSourceTestVB() As Object = New Object() {ButtonSource1, ButtonSource2, ButtonSource3, ButtonSource4}
                        ' Field 3 is a one-based source number, so 1 to 4 picks the first to
                        ' fourth combo and button pair. Field 4 becomes that combo's selected
                        ' index.
                        ComboBoxSourceTestVB(testoSplit2(3) - 1).SelectedIndex = testoSplit2(4)
                        SelezionaComando(ButtonSourceTestVB(testoSplit2(3) - 1))

                    Case "CHANGEDVB"
                        ComboBoxStandardOUT.SelectedIndex = testoSplit2(3)
                        DVB_CHANGE()

                End Select

            Else
                MsgBox("COMANDO NON GESTITO")
            End If

            If CheckBoxAudio.Checked Then
                My.Computer.Audio.Play(My.Resources.Resources.click, AudioPlayMode.Background)
            End If

            ' Without auto-advance or a GO in field 5, the sub returns at once, and
            ' Collaudo_Finito is not called.
            If CheckBoxAvanti.Checked And testoSplit2(5).Contains("GO") Then
                passo = passo + 1
                nPasso = nPasso + 1
                ' Waits for the number of milliseconds in field 6 before the next step, blocking
                ' the calling thread.
                Thread.Sleep(testoSplit2(6))
            Else
                Exit Sub
            End If
        Loop Until passo >= testoSplit1.Length

        Collaudo_Finito()
    End Sub

    Private Sub TrackBarCollaudo_Scroll(sender As Object, e As EventArgs) Handles TrackBarCollaudo.Scroll
        ' Only updates the step display; moving the bar doesn't run a step.
        TextBoxStep.Text = TrackBarCollaudo.Value & "/" & testoSplit1.Length

    End Sub

    Private Sub ButtonExpand_Click(sender As Object, e As EventArgs) Handles ButtonExpand.Click

        For Each Obj In New Control() {PictureBoxLogo, GroupBoxENC1, GroupBoxENC2, GroupBoxENC, GroupBoxStatus, GroupBoxRel, TextBoxFOOT}
            ' When SemaforoExpand is true, the side panels are shown and the wide layout is used;
            ' when false, they are hidden for the narrow layout. Each click flips the flag.
            Obj.visible = SemaforoExpand
        Next
        If SemaforoExpand Then
            GroupBoxCOLL.Location = New Point(1089, 7)
            GroupBoxAUTO.Location = New Point(GroupBoxCOLL.Location.X + 167, GroupBoxCOLL.Location.Y)
            TextBoxCommenti.Location = New Point(GroupBoxCOLL.Location.X, GroupBoxCOLL.Location.Y + 637)
            ButtonExpand.Location = New Point(1056, 104)
            Me.Size = New System.Drawing.Point(1100, 720)
            SemaforoExpand = False
        Else
            GroupBoxCOLL.Location = New Point(3, 12)
            GroupBoxAUTO.Location = New Point(GroupBoxCOLL.Location.X + 167, GroupBoxCOLL.Location.Y)
            TextBoxCommenti.Location = New Point(GroupBoxCOLL.Location.X, GroupBoxCOLL.Location.Y + 637)
            ButtonExpand.Location = New Point(GroupBoxCOLL.Location.X + 324, 12)
            Me.Size = New System.Drawing.Point(370, 720)
            SemaforoExpand = True
        End If

    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        LEGGI_DM()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        SCRIVI_DM()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles ButtonEcho0.Click
        ' Sends echo 0 and then save as two separate passthrough commands, in that order.
        InviaPassthrough("echo 0")
        InviaPassthrough("save")
    End Sub
End Class
