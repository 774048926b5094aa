' Serializes the form's configuration into the shared Config_String as text: a "IFIF_V0" header
' line, then one "#"-separated line per slot, input and output. It also resets the form after the
' user confirms. FROM_STRUCT_TO_FILE rebuilds Config_String completely on each call.
Imports LEM_Controls
Imports System
Imports System.IO.Ports
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing
Imports System.Math
Imports Newtonsoft.Json
Imports System.Web.Script.Serialization
Imports CSJLabelLib

Partial Public Class FormIFIF_Main
    Inherits System.Windows.Forms.Form

#Region "VARIABLES"

#End Region

#Region "FUNCTIONS"
    Public Sub FROM_STRUCT_TO_FILE()
        Dim Nome_INPUTs() As String = {"IN1#", "IN2#", "IN3#", "IN4#"}
        Dim Nome_OUTPUTs() As String = {"OUT1#", "OUT2#"}
        Dim i As Byte
        Dim o As Object
        Dim Str() As String

        Try
            ' Assigning rather than appending discards earlier content, so each call yields one
            ' fresh configuration.
            Config_String = "IFIF_V0" & vbCrLf
            For i = 0 To N_SLOT - 1
                o = ElencoSlots(i)
                With o
                    ' The field order here defines the line format, ending with Enabled.
                    Config_String = Config_String & .ID & "#" & .SlotNr & "#" & .InNr & "#" & .FreqSAT & "#" & .BW & "#" & .FreqOUT & "#" & .OutNr & "#" & .Enabled & vbCrLf
                End With
                o = Nothing
            Next i


            For n = 0 To N_INPUT - 1
                ' Each name prefix already ends in "#", so Tipo follows it directly. Nome_INPUTs
                ' holds four prefixes, so this loop relies on N_INPUT being at most 4.
                Str = {Config_String, Nome_INPUTs(n), INPUTs(n).Tipo, "#", INPUTs(n).Banda, "#", INPUTs(n).BandaWB, "#", CStr(INPUTs(n).Telealim), vbCrLf}
                Config_String = String.Concat(Str)
            Next


            For n = 0 To N_OUTPUT - 1
                ' Nome_OUTPUTs holds two prefixes, so N_OUTPUT must not exceed 2.
                Str = {Config_String, Nome_OUTPUTs(n), OUTPUTs(n).Slope, "#", OUTPUTs(n).Level, vbCrLf}
                Config_String = String.Concat(Str)
            Next

        Catch ex As Exception
            MsgBox("ERROR ON 'FROM_GRAPHICS_TO_FILE' FUNCTION")
        End Try
    End Sub

    Private Sub ButtonRESET_Click(sender As Object, e As EventArgs) Handles ButtonRESET.Click
        Try
            If MsgBox(T_RESET & "?", MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then
                ' loaded stays False while the grid is emptied and InizializzaForm runs, and
                ' returns to True only after both finish.
                loaded = False
                Me.DataGridViewDCSS.Rows.Clear()
                InizializzaForm()
                loaded = True
            End If
        Catch ex As Exception
            MsgBox("ERROR ON 'RESET CLICK' EVENT")
        End Try
    End Sub
#End Region
End Class
