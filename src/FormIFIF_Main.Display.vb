' Copies the in-memory input, slot and output configuration into the form's controls. First each
' input's type radio, band combos and power checkbox are set. Then each of the N_SLOT slots is
' written to a grid row and to a button whose colour, caption, tooltip and position follow the
' slot data. Next, neighbouring slots in the two output lists whose bands overlap are flagged with
' a warning icon, and finally each output's slope line and level control are set. The shared flag
' loaded is held False while grid rows and levels are written.
Imports System.Windows
Imports System.Drawing
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Collections.Generic
Imports LibCanBus
Imports System.Math
Imports LEM_Controls
Imports Newtonsoft
Imports System.Web
Imports System.Linq
Imports System.Windows.Forms.DataVisualization.Charting
Imports Microsoft.Win32


Partial Public Class FormIFIF_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' All the work runs inside one outer Try, so an error outside the per-slot block stops the
    ''' remaining steps and shows a single message. Each local array maps index i to the control for
    ''' input, slot or output i, so its order must match INPUTs, ElencoSlots and OUTPUTs.
    ''' </summary>
    Sub FROM_STRUCT_TO_GRAPHICS()

        Dim elements() As Object = {ButtonS1, ButtonS2, ButtonS3, ButtonS4, ButtonS5, ButtonS6, ButtonS7, ButtonS8, ButtonS9, ButtonS10, ButtonS11, ButtonS12, ButtonS13, ButtonS14, ButtonS15, ButtonS16, ButtonS17, ButtonS18, ButtonS19, ButtonS20, ButtonS21, ButtonS22, ButtonS23, ButtonS24, ButtonS25, ButtonS26, ButtonS27, ButtonS28, ButtonS29, ButtonS30, ButtonS31, ButtonS32}
        Dim band_color() As Color = {COLOR_IN1, COLOR_IN2, COLOR_IN3, COLOR_IN4}
        Dim comboIN() As Object = {ComboBoxPOL1, ComboBoxPOL2, ComboBoxPOL3, ComboBoxPOL4}
        Dim comboWB() As Object = {ComboBoxWB1, ComboBoxWB2, ComboBoxWB3, ComboBoxWB4}
        Dim radio_quad() As Object = {RadioButtonQuad1, RadioButtonQuad2, RadioButtonQuad3, RadioButtonQuad4}
        Dim radio_quatro() As Object = {RadioButtonQuatro1, RadioButtonQuatro2, RadioButtonQuatro3, RadioButtonQuatro4}
        Dim radio_wb() As Object = {RadioButtonWB1, RadioButtonWB2, RadioButtonWB3, RadioButtonWB4}
        Dim sloper() As Object = {LineShapeS1, LineShapeS2}
        Dim sloperCoord() As Object = {CoordS1_1, CoordS1_2, CoordS2_1, CoordS2_2}
        Dim groupbox_slope() As Object = {GroupBoxSlope1, GroupBoxSlope2}
        Dim levels() As Object = {NumericUpDownLevel1, NumericUpDownLevel2}
        ' Marks slot numbers already seen; it is indexed by SlotNr minus 1, so SlotNr must lie
        ' between 1 and 32.
        Dim aux_positons(31) As Boolean
        Dim checksOnOff() As Object = {CheckBoxON1, CheckBoxON2, CheckBoxON3, CheckBoxON4}


        Try


            For i As Byte = 0 To N_INPUT - 1

                comboIN(i).selecteditem = INPUTs(i).Banda

                ' The band combo is hidden first and shown again only for UNIV inputs. A Tipo
                ' other than the three known values leaves the radio buttons as they were.
                comboIN(i).visible = False

                If INPUTs(i).Tipo = "QUATTRO" Then

                    radio_quatro(i).checked = True

                ElseIf INPUTs(i).Tipo = "UNIV" Then

                    radio_quad(i).checked = True

                    comboIN(i).visible = True

                ElseIf INPUTs(i).Tipo = "WB" Then

                    radio_wb(i).checked = True

                End If

                comboWB(i).selecteditem = INPUTs(i).BandaWB

                If INPUTs(i).Telealim Then

                    checksOnOff(i).checked = True
                    checksOnOff(i).text = "ON"
                    checksOnOff(i).forecolor = Color.LightGreen


                Else

                    checksOnOff(i).checked = False
                    checksOnOff(i).text = "OFF"
                    checksOnOff(i).forecolor = Color.Red

                End If

            Next


            ' Count the buttons already placed on output 1 and output 2, so each new button goes
            ' one passoC step further right.
            Dim cont1 As UInt16 = 0
            Dim cont2 As UInt16 = 0


            For i As UInt16 = 0 To aux_positons.Length - 1
                aux_positons(i) = False
            Next

            For I As UInt16 = 0 To N_SLOT - 1

                Try

                    Dim objectStruct_element = ElencoSlots(I)

                    ' CalcolaOL must run first, because FreqIN is derived from OL as FreqSAT minus
                    ' OL. For example, FreqSAT 11000000 and OL 9750000 give FreqIN 1250000.
                    CalcolaOL(CStr(I))

                    objectStruct_element.FreqIN = Convert.ToUInt32(objectStruct_element.FreqSAT) - Convert.ToUInt32(objectStruct_element.OL)
                    Dim load_status As Boolean

                    ' loaded is held False while SetValues writes the row, then set back to True
                    ' only if it was True on entry.
                    If loaded Then
                        loaded = False
                        load_status = True
                    Else
                        load_status = False
                    End If


                    ' With unita_misura 0, frequencies are shown as stored; any other value
                    ' divides by 1000. Convert.ToUInt32 then rounds to the nearest even integer,
                    ' so 1250500 shows as 1250.
                    If unita_misura = 0 Then

                        DataGridViewDCSS.Rows(I).SetValues(objectStruct_element.ID, objectStruct_element.SlotNr, objectStruct_element.InNr, Convert.ToUInt32(objectStruct_element.FreqSAT), Convert.ToUInt32(objectStruct_element.FreqIN), objectStruct_element.BW, Convert.ToUInt32(objectStruct_element.FreqOUT), objectStruct_element.OutNr, objectStruct_element.Enabled)

                    Else

                        DataGridViewDCSS.Rows(I).SetValues(objectStruct_element.ID, objectStruct_element.SlotNr, objectStruct_element.InNr, Convert.ToUInt32(objectStruct_element.FreqSAT / 1000), Convert.ToUInt32(objectStruct_element.FreqIN / 1000), objectStruct_element.BW, Convert.ToUInt32(objectStruct_element.FreqOUT / 1000), objectStruct_element.OutNr, objectStruct_element.Enabled)

                    End If

                    If debugs Then
                        MsgBox(objectStruct_element.ID & vbCrLf & objectStruct_element.SlotNr & vbCrLf & objectStruct_element.InNr & vbCrLf & objectStruct_element.FreqSAT & vbCrLf & objectStruct_element.FreqIN & vbCrLf & objectStruct_element.BW & vbCrLf & objectStruct_element.OutNr & vbCrLf & objectStruct_element.Enabled)
                    End If

                    If load_status Then

                        loaded = True

                    End If

                    ' The first slot with a given SlotNr gets a black number; every later slot
                    ' with the same number is shown in red.
                    If aux_positons(objectStruct_element.SlotNr - 1) = False Then

                        aux_positons(objectStruct_element.SlotNr - 1) = True

                        DataGridViewDCSS.Rows(I).Cells.Item(COL_SlotNr).Style.ForeColor = Color.Black
                    Else

                        DataGridViewDCSS.Rows(I).Cells.Item(COL_SlotNr).Style.ForeColor = Color.Red
                    End If

                    If objectStruct_element.wrong Then


                        If INPUTs(DataGridViewDCSS.Rows(I).Cells.Item(COL_InNr).value.ToString.Trim("I").Trim("N") - 1).Tipo = "UNIV" Then
                            DataGridViewDCSS.Rows(I).Cells.Item(COL_SAT).Style.ForeColor = Color.Violet
                        Else
                            DataGridViewDCSS.Rows(I).Cells.Item(COL_SAT).Style.ForeColor = Color.Black
                        End If

                    Else
                        DataGridViewDCSS.Rows(I).Cells.Item(COL_SAT).Style.ForeColor = Color.Black
                    End If


                    objectStruct_element = Nothing

                    Dim Slot_List_aux As List(Of Slot_Struct) = Slot_List

                    ' The button colour comes from the slot's input number the same way, so "IN3"
                    ' selects COLOR_IN3. COLOR_DISABLE then overrides it for disabled slots.
                    elements(I).backcolor = band_color(Slot_List_aux(I).InNr.Trim("I").Trim("N") - 1)

                    If Slot_List_aux(I).Enabled = False Then

                        elements(I).backcolor = COLOR_DISABLE

                    End If

                    ' The caption is the slot ID. The overlap checks below find buttons by
                    ' comparing this text with slot IDs.
                    elements(I).text = Slot_List_aux(I).ID

                    If unita_misura = 0 Then

                        ToolTip1.SetToolTip(elements(I), "ID = " & Slot_List_aux(I).ID & vbCrLf & CStr(Convert.ToUInt32(Slot_List_aux(I).FreqSAT)) & "(" & CStr(Convert.ToUInt32(Slot_List_aux(I).FreqIN)) & ")" & " --> " & CStr(Convert.ToUInt32(Slot_List_aux(I).FreqOUT)) & vbCrLf & "BW = " & Slot_List_aux(I).BW)
                    Else

                        ToolTip1.SetToolTip(elements(I), "ID = " & Slot_List_aux(I).ID & vbCrLf & CStr(Convert.ToUInt32(Slot_List_aux(I).FreqSAT / 1000)) & "(" & CStr(Convert.ToUInt32(Slot_List_aux(I).FreqIN / 1000)) & ")" & " --> " & CStr(Convert.ToUInt32(Slot_List_aux(I).FreqOUT / 1000)) & vbCrLf & "BW = " & Slot_List_aux(I).BW)

                    End If

                    If debugs Then

                        MsgBox("ID = " & CStr(Slot_List_aux(I).ID) & vbCrLf & "Slot = " & CStr(Slot_List_aux(I).SlotNr) & vbCrLf & CStr(Convert.ToUInt32(Slot_List_aux(I).FreqSAT)) & "(" & CStr(Convert.ToUInt32(Slot_List_aux(I).FreqIN)) & ")" & " --> " & CStr(Convert.ToUInt32(Slot_List_aux(I).FreqOUT)) & vbCrLf & "BW = " & Slot_List_aux(I).BW)

                    End If

                    ' Any OutNr containing "1" places the button on the Origin1 row; all others go
                    ' to the Origin2 row. For example, with passoC 40, the third button on output
                    ' 1 sits at Origin1.X + 80.
                    If Slot_List_aux(I).OutNr.Contains("1") Then

                        elements(I).location = New Point(Origin1.X + passoC * cont1, Origin1.Y)
                        cont1 = cont1 + 1

                    Else

                        elements(I).location = New Point(Origin2.X + passoC * cont2, Origin2.Y)
                        cont2 = cont2 + 1

                    End If


                    Slot_List_aux = Nothing

                Catch ex As Exception

                    MsgBox("BAD DATA ON STEP " & CStr(I))
                End Try


            Next

            ' Warning icons from a previous refresh are cleared here before the overlap checks set
            ' them again.
            For Each element In elements

                element.backgroundimage = Nothing
                element.textalign = System.Drawing.ContentAlignment.MiddleCenter

            Next

            Dim slot_aux1 As List(Of Slot_Struct) = Slot_List_OUT1

            ' Only neighbouring entries, in list order, are compared. A pair overlaps when the
            ' previous slot's upper edge, FreqOUT + BW*1000/2, exceeds the current slot's lower
            ' edge. For example, 1000000 with BW 36 ends at 1018000, and 1030000 with BW 36 starts
            ' at 1012000, so they overlap. Both buttons get the icon only if both slots are
            ' enabled.
            If slot_aux1.Count >= 2 Then

                For W As Byte = 0 To slot_aux1.Count - 1

                    If W <> 0 Then

                        If slot_aux1(W - 1).FreqOUT + slot_aux1(W - 1).BW * 1000 / 2 > slot_aux1(W).FreqOUT - slot_aux1(W).BW * 1000 / 2 Then


                            For Each element In elements

                                If element.text = slot_aux1(W).ID Or element.text = slot_aux1(W - 1).ID Then

                                    If slot_aux1(W).Enabled And slot_aux1(W - 1).Enabled Then
                                        element.backgroundimage = My.Resources.ICOwarning32x32
                                        element.textalign = System.Drawing.ContentAlignment.TopCenter

                                    End If

                                End If

                            Next

                        End If

                    End If

                Next

            End If

            slot_aux1 = Nothing

            ' Output 2 gets the same neighbouring-overlap check, using Slot_List_OUT2.
            Dim slot_aux1_2 As List(Of Slot_Struct) = Slot_List_OUT2

            If slot_aux1_2.Count >= 2 Then

                For W As Byte = 0 To slot_aux1_2.Count - 1

                    If W <> 0 Then

                        If slot_aux1_2(W - 1).FreqOUT + slot_aux1_2(W - 1).BW * 1000 / 2 > slot_aux1_2(W).FreqOUT - slot_aux1_2(W).BW * 1000 / 2 Then


                            For Each element In elements

                                If element.text = slot_aux1_2(W).ID Or element.text = slot_aux1_2(W - 1).ID Then

                                    If slot_aux1_2(W).Enabled And slot_aux1_2(W - 1).Enabled Then
                                        element.backgroundimage = My.Resources.ICOwarning32x32
                                        element.textalign = System.Drawing.ContentAlignment.TopCenter

                                    End If

                                End If

                            Next


                        End If

                    End If

                Next

            End If

            slot_aux1_2 = Nothing

            For I As Byte = 0 To N_OUTPUT - 1

                Dim passo As Int16 = 0

                ' The slope text is turned into a pixel offset. Any unlisted text, including an
                ' empty one, gives 0, which draws a flat line.
                Select Case OUTPUTs(I).Slope

                    Case "-5"
                        passo = -5
                    Case "0"
                        passo = 0
                    Case "+2"
                        passo = +2
                    Case "+4"
                        passo = +4
                    Case "+5"
                        passo = +5
                    Case "+6"
                        passo = +6
                    Case "+7"
                        passo = +7
                    Case "+8"
                        passo = +8
                    Case "+9"
                        passo = +9
                    Case "+10"
                        passo = +10
                    Case Else
                        passo = 0

                End Select

                sloper(I).X1 = sloperCoord(2 * I).X
                sloper(I).y1 = sloperCoord(2 * I).y + passo

                sloper(I).X2 = sloperCoord(2 * I + 1).X
                sloper(I).y2 = sloperCoord(2 * I + 1).y - passo

                groupbox_slope(I).text = "SLOPE " & OUTPUTs(I).Slope & "dB"

                ' loaded is False while the level is written. Any exception, such as a
                ' NumericUpDown value outside its Minimum or Maximum, is ignored, and loaded is
                ' set to True afterwards regardless of its earlier value.
                loaded = False
                Try

                    levels(I).value = OUTPUTs(I).Level

                Catch ex As Exception

                End Try
                loaded = True


            Next


        Catch ex As Exception

            MsgBox("ERROR ON 'FROM_STRUCT_TO_GRAPHICS' FUNCTION")

        End Try


    End Sub

End Class
