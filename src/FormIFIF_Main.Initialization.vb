' Resets the main form's controls to a starting state and loads default values from an embedded
' resource through FROM_FILE_TO_STRUCT, then pushes them onto the controls with
' FROM_STRUCT_TO_GRAPHICS. InizializzaForm groups related controls into local Object arrays so
' that one loop can set captions, icons, colours, visibility or position for each group. A
' one-time layout pass, guarded by the shared flag just1time, hides unused controls, shifts the
' rest left and up, and fits the window to the primary screen. When DEBUG is set, the method shows
' the debug controls and returns before any of that layout work. Any exception inside the main
' block is reported with a message box.
Imports DORLANIX.VarGlobali
Imports DORLANIX.fGlobali
Imports System.Threading
Imports System.IO.Ports


Partial Public Class FormIFIF_Main
    Inherits System.Windows.Forms.Form



#Region "FUNCTIONS AND SUBROUTINES"

#Region "INIZIALIZZAZIONE"
    ''' <summary>
    ''' The control arrays are typed Object, so every property set in the loops below (text,
    ''' backcolor, location…) is late-bound and resolved at run time.
    ''' </summary>
    Public Sub InizializzaForm()

        '**************************************************************************************
        ' INIZIALIZZAZIONE ARRAY DI CONTROLLI PER LA PULIZIA
        '**************************************************************************************
        ' BOTTONI SWITCH
        Dim BUTTON_S() As Object = {ButtonS1, ButtonS2, ButtonS3, ButtonS4, ButtonS5, ButtonS6, ButtonS7, ButtonS8,
                                    ButtonS9, ButtonS10, ButtonS11, ButtonS12, ButtonS13, ButtonS14, ButtonS15, ButtonS16,
                                    ButtonS17, ButtonS18, ButtonS19, ButtonS20, ButtonS21, ButtonS22, ButtonS23, ButtonS24,
                                    ButtonS25, ButtonS26, ButtonS27, ButtonS28, ButtonS29, ButtonS30, ButtonS31, ButtonS32}
        ' GRUPPO BARRA SUPERIORE
        Dim TXBUTTON() As Object = {ButtonLoad, ButtonSave, ButtonRead, ButtonWrite, ButtonPsw, ButtonPrint,
                                    ButtonInfo, ButtonUpdate, ButtonBack, ButtonExit, ButtonRESET, ButtonSW, ButtonSD}
        ' Matched by index to TXBUTTON, so both lists must keep the same 13 entries in the same
        ' order: the Nth button gets the Nth image.
        Dim IMAGEBUTTON() As Image = {IMG_LOAD, IMG_SAVE, IMG_IFIF_READ, IMG_IFIF_WRITE, IMG_LOCK, IMG_PRINT,
                                      IMG_INFO, IMG_UPDATE, IMG_BACK, IMG_EXIT, IMG_RESET, IMG_SWITCH, IMG_SDCARD}
        ' INDICATORI LED
        Dim INBUTTON() As Object = {ButtonIN1, ButtonIN2, ButtonIN3, ButtonIN4}
        ' Matched by index to INBUTTON: the Nth LED indicator takes the Nth colour.
        Dim COLBUTTON() As Color = {COLOR_IN1, COLOR_IN2, COLOR_IN3, COLOR_IN4}
        ' INDICATORI LED
        Dim RADIOBUTTON() As Object = {RadioButtonQuad1, RadioButtonQuad2, RadioButtonQuad3, RadioButtonQuad4}
        ' SELETTORI
        Dim COMBOBOX() As Object = {ComboBoxPOL1, ComboBoxPOL2, ComboBoxPOL3, ComboBoxPOL4}
        ' ALTRI OGGETTI
        Dim ALTRICOMPONENTI() As Object = {GroupBoxOUT1, GroupBoxSlope2, LineShape1, TextBox2, _
                                           ComboBoxWB1, ComboBoxWB2, ComboBoxWB3, ComboBoxWB4, _
                                            DataGridViewDCSS.Columns(COL_SlotNr), DataGridViewDCSS.Columns(COL_OutNr), _
                                            ButtonOUT2, GroupBoxLevel2, GroupBoxOUT2}
        ' ALTRI OGGETTI DA NON SPEGNERE
        Dim ALTRICOMPONENTI_DA_NON_SPEGNERE() As Object = {PictureBoxLogo, ButtonSW _
                                                          , GroupBoxIN1, GroupBoxIN2, GroupBoxIN3, GroupBoxIN4 _
                                                          , GroupBoxOUT1, GroupBoxOUT2 _
                                                          , GroupBoxComandi, GroupBoxCONN, ButtonInfo, ButtonBack, ButtonExit, GroupBoxExtra}
        ' ELEMENTI DA CANCELLARE GRAFICAMENTE
        Dim ELEMENTI() As Object = {ButtonOUT1, GroupBoxLevel1}
        '**************************************************************************************
        ' RESET STRUMENTO
        '**************************************************************************************

        If (VarGlobali.VERSIONE = "LEM") Then
            ' The Info button is shown only when VERSIONE is exactly "LEM" and is hidden for any
            ' other value.
            ButtonInfo.Visible = True
        Else
            ButtonInfo.Visible = False
        End If

        ' Any exception from unchecking the box is ignored, so the rest of the initialization
        ' still runs.
        Try : CheckBoxAutoFreq.Checked = False : Catch ex As Exception : End Try

        '----------------------------------------
        Me.Size() = New System.Drawing.Point(1055, Me.Size.Height)

        ' If any step in this block throws, the steps after it are skipped and only the message
        ' box at the end reports it, leaving the form partly initialized.
        Try

            ' Crea del DataGrid della bobina elettronica
            For n = 0 To N_SLOT - 1
                ' Appends one empty grid row per slot. Existing rows are not cleared here, so each
                ' call adds another N_SLOT rows.
                DataGridViewDCSS.Rows.Add()
            Next

            '------------------------------------
            'CARICO LOGO
            '------------------------------------
            PictureBoxLogo.Image = FRONTLOGO
            '------------------------------------

            '---------------------------------------
            ' ALTRI OGGETTI
            '---------------------------------------
            n = 1
            ' Captions the 32 switch buttons 1 to 32 in array order. The integer n is converted to
            ' the Text string when it is assigned.
            For Each element In BUTTON_S
                element.text = n : n = n + 1
                element.TextAlign = ContentAlignment.MiddleCenter
                element.backcolor = COLOR_DEFAULT
                element.BackgroundImage = Nothing
            Next

            ' Restarts n at 0 to index IMAGEBUTTON in step with the TXBUTTON loop.
            n = 0
            For Each element In TXBUTTON
                ' Toolbar buttons show only their icon: the text is emptied and the flat border is
                ' set to zero width.
                element.image = IMAGEBUTTON(n) : n = n + 1
                element.text = ""
                element.FlatStyle = FlatStyle.Flat
                element.FlatAppearance.BorderSize = 0
            Next

            ' Restarts n at 0 to index COLBUTTON in step with the INBUTTON loop.
            n = 0
            For Each element In INBUTTON
                element.backcolor = COLBUTTON(n) : n = n + 1
            Next

            For Each element In RADIOBUTTON
                ' Sets Checked on each of the four quadrant radio buttons in turn.
                element.checked = True
            Next

            For Each element In COMBOBOX
                ' Selects the first entry of each polarity combo. A combo with no items throws
                ' here, and the outer Catch takes over.
                element.selectedindex = 0
            Next

            '-------------------
            ' Info Testo
            '-------------------
            TextBoxINFO.Text = ""
            GroupBoxCONN.Text = ""
            ' The debug text box is shown only in a DEBUG build, but its text is set in both
            ' cases.
            If DEBUG = True Then TextBoxDebug.Visible = True
            TextBoxDebug.Text = ">--- DEBUG VERSION ---<"
            TextBoxHWSW.Text = ""
            Me.Text = T_CLICK
            '-------------------                  


            ' HEADER per il Data Grid
            If (unita_misura = 0) Then

                ' A unita_misura of 0 labels the frequency columns in kHz, and any other value
                ' labels them in MHz.
                DataGridViewDCSS.Columns(COL_SAT).headertext = "FREQ SAT [kHz]"
                DataGridViewDCSS.Columns(COL_FreqIN).headertext = "FREQ IF [kHz]"
                DataGridViewDCSS.Columns(COL_FreqOUT).headertext = "FREQ OUT [kHz]"

            Else

                DataGridViewDCSS.Columns(COL_SAT).headertext = "FREQ SAT [MHz]"
                DataGridViewDCSS.Columns(COL_FreqIN).headertext = "FREQ IF [MHz]"
                DataGridViewDCSS.Columns(COL_FreqOUT).headertext = "FREQ OUT [MHz]"

            End If

            '----------------------------------------------------------------
            ' Per l'uso delle bande High e Low
            '----------------------------------------------------------------
            If (VarGlobali.VERSIONE = "DORDADEX") Then
                ' LIGHT MODE (scegliere modalita' con flag VERSIONE)
                Dim OBJ_BACKLIGHT() As Object = {Me, GroupBoxMain, GroupBoxBarre _
                                            , ButtonSave, ButtonBack, ButtonExit, ButtonInfo, ButtonLoad, ButtonPrint _
                                            , ButtonPsw, ButtonRead, ButtonRESET, ButtonSW, ButtonSave, ButtonUpdate _
                                            , ButtonWrite, TextBoxINFO, DataGridViewDCSS, TextBox1, ButtonSD}
                ' Applies only to VERSIONE "DORDADEX": every listed control, the form itself
                ' included, gets BACK_COLOR.
                For Each element In OBJ_BACKLIGHT
                    ' This background colour is applied only when VERSIONE is "DORDADEX".
                    element.backcolor = BACK_COLOR
                Next

                Dim OBJ_BACKLIGHT2() As Object = {GroupBoxIN1, GroupBoxIN2, GroupBoxIN3, GroupBoxIN4}
                For Each element In OBJ_BACKLIGHT2
                Next
                ' The grid's empty background area is coloured separately from its BackColor.
                DataGridViewDCSS.BackgroundColor = BACK_COLOR
            End If


            '----------------------------------------------------------------
            ' Le variabili globali sono inizializzate da struttura di Default
            '----------------------------------------------------------------
            FROM_FILE_TO_STRUCT(My.Resources.SAT32_Reset_Marzo2016)

            '------------------------------------
            ' CARICO IMMAGINI
            '------------------------------------
            FROM_STRUCT_TO_GRAPHICS()

            '----------------------------------
            ' variabili statiche globali
            '---------------------------------
            dCSS.reverse = False
            ' Static state is reset after the defaults have been loaded and drawn.
            debugs = False

            ' In a DEBUG build the extra test controls are shown and the method returns here. This
            ' skips both the one-time layout and the stacking of the input groups below.
            If DEBUG = True Then
                CheckBoxDebugs.Visible = True
                CheckBoxLong.Visible = True
                ButtonPWM.Visible = True
                Exit Sub
            End If

            ' Suffix appended to the window title to report whether the window was resized to fit
            ' the screen.
            Dim msg_resize As String


            '----------------------------
            ' LOCALI
            If just1time = True Then
                ' resize Datagrid
                DataGridViewDCSS.Size = New System.Drawing.Point(635, DataGridViewDCSS.Size.Height)

                ' Hides controls that are not used in this layout. GroupBoxOUT1 is also in the
                ' list that is moved below, so it is repositioned even though it is hidden.
                For Each element In ALTRICOMPONENTI
                    element.visible = False
                Next

                '**************************************************************************************
                ' CANCELLO I COMPONENTI SOLO GRAFICAMENTE (OFF GRAFICO)
                '**************************************************************************************
                Dim rett_radix As Rectangle = Screen.PrimaryScreen.WorkingArea
                ' These four captions are set to "OUT", "OUT", "ATTEN" and "OUT".
                TextBox1.Text = "OUT"
                ButtonOUT1.Text = "OUT"
                GroupBoxLevel1.Text = "ATTEN"
                GroupBoxOUT1.Text = "OUT"

                '------------------------------
                ' Ripositiona elementi non usati
                '------------------------------
                For Each element In ALTRICOMPONENTI_DA_NON_SPEGNERE
                    ' Shifts each kept control 70 pixels to the left, for example x = 500 becomes
                    ' 430. Because the shift is relative, it must run only once, which the
                    ' just1time guard ensures.
                    element.location = New System.Drawing.Point(element.location.x - 70, element.location.y)
                Next

                For Each element In ELEMENTI
                Next
                '-------------------------------
                ' Alza il grupo alimentazione
                '-------------------------------
                GroupBoxBarre.Size = New System.Drawing.Point(GroupBoxBarre.Size.Width, GroupBoxBarre.Size.Height - 68)
                ' The main group moves up by the same 68 pixels that GroupBoxBarre lost in height,
                ' so no gap is left between them.
                GroupBoxMain.Location = New System.Drawing.Point(GroupBoxMain.Location.X, GroupBoxMain.Location.Y - 68)
                GroupBoxOUT1.Location = New System.Drawing.Point(GroupBoxOUT1.Location.X, GroupBoxOUT1.Location.Y + 30)
                ' The form loses 65 pixels of height to match the raised content. The total height
                ' is then compared with the screen's working area.
                Me.Size() = New System.Drawing.Point(Me.Size.Width, Me.Size.Height - 65)

                '-------------------------------
                ' Ridimension finestra (solo per SAT32) 
                '-------------------------------
                If (Me.Size.Height > rett_radix.Height) Then
                    '' NON FUNZIONA CON SINGOLO MONITOR
                    Me.Size() = New System.Drawing.Point(Me.Size.Width + 20, rett_radix.Height)
                    ' A form taller than the working area is clipped to that height, and made 20
                    ' pixels wider for the scroll bar, with scrolling turned on. For example, a
                    ' form 900 pixels tall on an 860-pixel working area becomes 860 pixels tall.
                    Me.AutoScroll = True
                    msg_resize = " [re-sized]"
                Else
                    ' A form that already fits keeps its size and does not scroll.
                    Me.AutoScroll = False
                    msg_resize = ""
                End If

                ' risoluzione gui di 1024x600 (20 per lo scroll box)
                If Screen.PrimaryScreen.Bounds.Height <= 800 AndAlso Not Me.AutoScroll Then
                    ' On screens 800 pixels tall or less, such as 1024x768, the same
                    ' clip-and-scroll step is forced even when the form fit. The Not AutoScroll
                    ' test keeps the extra 20 pixels from being added twice.
                    Me.Size() = New System.Drawing.Point(Me.Size.Width + 20, rett_radix.Height)
                    Me.AutoScroll = True
                    msg_resize = " [re-sized]"
                End If
                '-------------------------------
                ' posiziona la form al centro (non ha effetto)
                '-------------------------------
                Try : Me.Location = New System.Drawing.Point(CInt((rett_radix.Width - Me.Width) / 2), CInt((rett_radix.Height - Me.Height) / 2)) : Catch ex As Exception : msg_resize = msg_resize & "[resize error]" : End Try
                '' parziale soluzione per re-sizing per monitor con  risoluzione bassa 1024x700

                Me.Text = "[LOW BAND 10700-11700MHz]" + "[HIGH BAND 11701-12747MHz]" + "[WIDE BAND 10700-12747] "
                ' Adds the final form size, the monitor resolution and any resize note to the band
                ' text, for example "1075x700 - 1024x768 monitor [re-sized]".
                Me.Text = Me.Text & Me.Size.Width & "x" & Me.Size.Height & " - " & Screen.PrimaryScreen.Bounds.Width & "x" & Screen.PrimaryScreen.Bounds.Height & " monitor" & msg_resize

                ' Clearing the flag stops later calls from shifting and shrinking the controls
                ' again.
                just1time = False
            End If
            '---------------------------------
            ' solo per SW 
            '---------------------------------
            Dim PosInp = GroupBoxIN1.Location
            ' Hides the OUT1 group on every non-debug call, even though it was also hidden in the
            ' one-time pass.
            GroupBoxOUT1.Visible = False

            ' IN2 to IN4 are stacked 70 pixels apart below IN1's current position, for example IN1
            ' at y = 100 puts them at 170, 240 and 310. Because these positions come from IN1's
            ' position, repeated calls give the same layout.
            GroupBoxIN2.Location = New System.Drawing.Point(PosInp.X, PosInp.Y + 70)
            GroupBoxIN3.Location = New System.Drawing.Point(PosInp.X, PosInp.Y + 70 + 70)
            GroupBoxIN4.Location = New System.Drawing.Point(PosInp.X, PosInp.Y + 70 + 70 + 70)


        Catch ex As Exception 'SE C'E' UN ERRORE
            ' Only a fixed message is shown. The exception is not rethrown, so the caller goes on
            ' as if initialization had finished.
            MsgBox("ERROR IN 'InizializzaForm' FUNCTION")
        End Try


    End Sub
#End Region

#End Region









End Class
