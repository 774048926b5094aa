''' <summary>
''' Runs the startup screen: on load it reads the translations and the version list from embedded
''' JSON resources, picks the version record whose name equals VERSIONE, and from that record fills
''' the settings variables for the product list, logo, colors, brushes and logo geometry. It then
''' places the language flags in the order the record gives and themes the form's controls. Hovering
''' a flag sets the `language` string and shows the prompt in that language. Clicking a flag applies
''' that language, opens FormProdottiV5 and closes this form. The exit button closes the main forms
''' and ends the application.
''' </summary>
Public Class FormSplash

    Private Sub FormSplash_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        KEY_Programmazione = False
        DEBUG = True
        ' The later assignment wins, so DEBUG is False when the debug check box is configured at
        ' the end of this handler.
        DEBUG = False

        'impostazione del tipo di VERSIONE (ora stringa a runtime)
        VERSIONE = "LEM"
        ' Only this last value reaches GetVERSIONEbyName below. It must equal a version name in
        ' the versions resource, or a warning box appears and the colors, brushes and logo are not
        ' loaded from JSON.
        VERSIONE = "NORNEMEX"

        ' Must be set before Imposta_IMMAGINI, which branches on it to pick the icon set.
        FORMA_ICONE = TONDA

        ' Appears in the header as "GRAPHIC USER INTERFACE v" followed by this value.
        REL_SOFTWARE_PKG = "2.18"


        'assegnazione immagini sulla base delle FORMA_ICONE
        Imposta_IMMAGINI()


        '---------------------------------------------
        'INIZIO BLOCCO LEM JSON JSON JSON LEM
        '---------------------------------------------

        Dim myElencoImageCtrl() As PictureBox
        ' Typed as Object so the recolor loop can set backcolor and forecolor late-bound on
        ' controls of different types.
        Dim ctrl As Object


        Dim locPicLingue As New System.Drawing.Point(13, 96)
        ' Horizontal step between flags. The flag at index 2 lands at X = 13 + 2*86 = 185, Y = 96.
        Dim Dx As UInt16 = 86

        ' These controls receive BACK_COLOR and FORE_COLOR after loading. Any of them that lacks
        ' those properties is skipped by the per-control Try.
        Dim myControls() As Object = {RectangleShape1, TextBoxHeader, TextBoxMSG, PictureBoxENG, PictureBoxFIN, PictureBoxFRA, PictureBoxITA, PictureBoxSPA, PictureBoxCZE, PictureBoxLogo, ButtonEXIT}


        myElencoLingue = ToClass(Of ElencoLingueJson)(My.Resources.Traduzioni)
        myElencoVersioni = ToClass(Of ElencoVersioniJson)(My.Resources.LEMGUI_Versioni)

        ' With zero version entries the lookup is not attempted and none of the JSON theming is
        ' applied.
        If myElencoVersioni.GetVERSIONIlenght > 0 Then

            selectedVERSION = myElencoVersioni.GetVERSIONEbyName(VERSIONE)

            If selectedVERSION Is Nothing Then
                MsgBox("WARNING: NO JSON CORRESPONDENCE")
            Else

                Try

                    With selectedVERSION

                        ' jprodotti holds a resource name, not JSON. The product list text is
                        ' fetched by that name, converted to a string and then deserialized.
                        myElencoProdotti = ToClass(Of ElencoPRODOTTIjson)(CStr(My.Resources.ResourceManager.GetObject(.jprodotti)))


                        'prelievo immagine logo
                        If .jgraphic.jlogo.frontlogo <> "" Then
                            FRONTLOGO = My.Resources.ResourceManager.GetObject(.jgraphic.jlogo.frontlogo)
                        Else
                            FRONTLOGO = Nothing
                        End If


                        ' Sized to the number of languages in this version record. Flags not
                        ' listed keep their designer positions.
                        ReDim myElencoImageCtrl(.jgraphic.jlang.GetNbrOfLingue - 1)

                        For ii As Byte = 0 To myElencoImageCtrl.Length - 1
                            ' ordineLingue holds control names looked up through Me.Controls, so
                            ' their order in the JSON sets the left-to-right order of the flags.
                            myElencoImageCtrl(ii) = Me.Controls(.jgraphic.jlang.ordineLingue(ii))
                        Next

                        ' L'esposizione in Hex del Color e' esposizione in #RRGGBB
                        BACK_COLOR = Color.FromArgb(Convert.ToUInt16(.jgraphic.jcolors.backColor.Substring(1, 2), 16), Convert.ToUInt16(.jgraphic.jcolors.backColor.Substring(3, 2), 16), Convert.ToUInt16(.jgraphic.jcolors.backColor.Substring(5, 2), 16))
                        ' Each color string is "#RRGGBB". Substring(1,2), (3,2) and (5,2) skip the
                        ' '#' and parse each pair as hex, so "#1E90FF" gives R 30, G 144, B 255
                        ' with full alpha. A shorter or non-hex string throws into the Catch
                        ' below, and the remaining assignments are skipped.
                        FORE_COLOR = Color.FromArgb(Convert.ToUInt16(.jgraphic.jcolors.foreColor.Substring(1, 2), 16), Convert.ToUInt16(.jgraphic.jcolors.foreColor.Substring(3, 2), 16), Convert.ToUInt16(.jgraphic.jcolors.foreColor.Substring(5, 2), 16))
                        SECOND_COLOR = Color.FromArgb(Convert.ToUInt16(.jgraphic.jcolors.secondColor.Substring(1, 2), 16), Convert.ToUInt16(.jgraphic.jcolors.secondColor.Substring(3, 2), 16), Convert.ToUInt16(.jgraphic.jcolors.secondColor.Substring(5, 2), 16))
                        ' This color is later used both as the form's BackColor and as its
                        ' TransparencyKey.
                        TRANSPARENCY_COLOR = Color.FromArgb(Convert.ToUInt16(.jgraphic.jcolors.transparency.Substring(1, 2), 16), Convert.ToUInt16(.jgraphic.jcolors.transparency.Substring(3, 2), 16), Convert.ToUInt16(.jgraphic.jcolors.transparency.Substring(5, 2), 16))

                        ' The brushes use the same #RRGGBB parsing as the colors above.
                        BACK_BRUSH_SELECTED = New SolidBrush(Color.FromArgb(Convert.ToUInt16(.jgraphic.jbrushes.backBrushSel.Substring(1, 2), 16), Convert.ToUInt16(.jgraphic.jbrushes.backBrushSel.Substring(3, 2), 16), Convert.ToUInt16(.jgraphic.jbrushes.backBrushSel.Substring(5, 2), 16)))
                        BACK_BRUSH_DESELECTED = New SolidBrush(Color.FromArgb(Convert.ToUInt16(.jgraphic.jbrushes.backBrushDesel.Substring(1, 2), 16), Convert.ToUInt16(.jgraphic.jbrushes.backBrushDesel.Substring(3, 2), 16), Convert.ToUInt16(.jgraphic.jbrushes.backBrushDesel.Substring(5, 2), 16)))
                        FORE_BRUSH_SELECTED = New SolidBrush(Color.FromArgb(Convert.ToUInt16(.jgraphic.jbrushes.foreBrushSel.Substring(1, 2), 16), Convert.ToUInt16(.jgraphic.jbrushes.foreBrushSel.Substring(3, 2), 16), Convert.ToUInt16(.jgraphic.jbrushes.foreBrushSel.Substring(5, 2), 16)))
                        FORE_BRUSH_DESELECTED = New SolidBrush(Color.FromArgb(Convert.ToUInt16(.jgraphic.jbrushes.foreBrushDesel.Substring(1, 2), 16), Convert.ToUInt16(.jgraphic.jbrushes.foreBrushDesel.Substring(3, 2), 16), Convert.ToUInt16(.jgraphic.jbrushes.foreBrushDesel.Substring(5, 2), 16)))

                        ' logoSize and logoLocation are two-element arrays: index 0 is width or X,
                        ' and index 1 is height or Y.
                        PictureBoxLogo.Size = New Point(.jgraphic.jlogo.logoSize(0), .jgraphic.jlogo.logoSize(1))
                        PictureBoxLogo.Location = New Point(.jgraphic.jlogo.logoLocation(0), .jgraphic.jlogo.logoLocation(1))

                    End With

                Catch ex As Exception

                    ' The assignments made before the failure keep their values. Those after it
                    ' keep whatever they held before.
                    MsgBox("ERROR IN JSON PARSING " & vbCrLf & vbCrLf & ex.ToString)

                End Try

            End If


        Else
            MsgBox("NO VERSION DATA")

        End If

        ' If the flag array was not filled above, reaching it here throws, and the graphic error
        ' box appears instead of the layout.
        Try

            For n = 0 To myElencoImageCtrl.Length - 1
                ' Flag n is placed n*Dx pixels to the right of the first position, on the same
                ' row.
                myElencoImageCtrl(n).Location = New System.Drawing.Point(locPicLingue.X + (n * Dx), locPicLingue.Y)
            Next


        Catch ex As Exception
            MsgBox("GRAPHIC ERROR")
        End Try

        PictureBoxLogo.Image = FRONTLOGO

        TextBoxHeader.Text = "GRAPHIC USER INTERFACE v" & REL_SOFTWARE_PKG
        TextBoxMSG.Text = ""
        Me.Cursor = Cursors.Default

        ' IMG_EXIT is assigned only in the round-icon branch of Imposta_IMMAGINI.
        ButtonEXIT.Image = IMG_EXIT
        ButtonEXIT.FlatStyle = FlatStyle.Flat

        Me.BackColor = TRANSPARENCY_COLOR
        ' Because the background equals the TransparencyKey, bare form area is see-through and
        ' only the controls remain visible.
        Me.TransparencyKey = TRANSPARENCY_COLOR


        For Each ctrl In myControls

            Try

                ' Late-bound property set. A control that rejects it is left as it is, and the
                ' loop moves on.
                ctrl.backcolor = BACK_COLOR
                ctrl.forecolor = FORE_COLOR

            Catch ex As Exception

            End Try

        Next


        '---------------------------------------------
        ' FINE BLOCCO LEM JSON JSON JSON LEM
        '-----------------------------------------------


        'Setta a false dopo le 10 sec. dell' avvio la variabile per la 
        'partenza automatica della selezione dell' ingresso RF
        AutoSelectionSupport = False

        ' Setting Checked raises CheckedChanged, which writes the same value back into DEBUG.
        If DEBUG Then
            CheckBoxDEBUG.Checked = True
            CheckBoxDEBUG.Visible = True
        Else
            CheckBoxDEBUG.Checked = False
            CheckBoxDEBUG.Visible = False
        End If

        SemaforoDontExit = False

    End Sub
    ''' <summary>
    ''' The TONDA branch assigns 25 image variables, including IMG_EXIT. The QUADRATA branch assigns
    ''' only ten, so the others keep their previous values.
    ''' </summary>
    Private Sub Imposta_IMMAGINI()
        If FORMA_ICONE = TONDA Then
            IMG_LOAD = My.Resources.load_cerchio_85x85
            IMG_SAVE = My.Resources.save_cerchio_85x85
            IMG_READ = My.Resources.read_cerchio_85x85
            IMG_WRITE = My.Resources.write_cerchio_85x85
            IMG_RESET = My.Resources.delete_70x70
            IMG_PRINT = My.Resources.print_cerchio_85x85
            IMG_UPDATE = My.Resources.update_cerchio_85x85
            IMG_LOCK = My.Resources.lock_70x70
            IMG_ATLV = My.Resources.autolev_cerchio_85x85
            IMG_INFO = My.Resources.info_70x70
            IMG_BACK = My.Resources.back_70x70
            IMG_EXIT = My.Resources.exit_70x70
            IMG_OK = My.Resources.confirm_70x70
            IMG_HELP = My.Resources.help_70x70
            IMG_MAUDIO = My.Resources.multiaudio_cerchio_85x85
            IMG_PRIORITY = My.Resources.priority_cerchio_85x85
            IMG_OFFLINE = My.Resources.offline_cerchio_85x85
            IMG_CLEARSERV = My.Resources.delete_70x70
            IMG_LCN = My.Resources.lcn_cerchio_85x85
            IMG_TV = My.Resources.dipswitch_cerchio_85x85
            IMG_READ_G = My.Resources.read_generico_cerchio_85x85
            IMG_WRITE_G = My.Resources.write_generico_cerchio_85x85
            IMG_REMUX = My.Resources.remux_cerchio_85x85
            IMG_SCAN = My.Resources.scan_cerchio_85x85
            IMG_WIZARD = My.Resources.wizrd_cerchio_85x85


        ElseIf FORMA_ICONE = QUADRATA Then

            IMG_LOAD = My.Resources._70x70_load
            IMG_SAVE = My.Resources._70x70_save
            IMG_READ = My.Resources._70x70_read
            IMG_WRITE = My.Resources._70x70_write
            IMG_RESET = My.Resources._70x70_delete
            IMG_LOCK = My.Resources._70x70_lock
            IMG_INFO = My.Resources._70x70_info
            IMG_PRINT = My.Resources._70x70_print
            IMG_ATLV = My.Resources._70x70_autolev
            IMG_UPDATE = My.Resources._70x70_update
        End If
    End Sub
    ''' <summary>
    ''' Closes each listed form separately, so a failure on one does not stop the rest. Then it
    ''' closes the splash and ends the application.
    ''' </summary>
    Private Sub ButtonEXIT_Click(sender As Object, e As EventArgs) Handles ButtonEXIT.Click
        Dim obj As Object

        Try
            Dim myObjOnClosing() As Object = {FormAT50_Main, FormAT50SAW_Main, FormAT40_Main, FormDM200_Main, FormDM204_Main, FormDTS200_Main, FormDTS300_Main, FormIFIF_Main, FormProdottiV5}

            For Each obj In myObjOnClosing

                Try
                    ' Late-bound call, because the array is typed Object.
                    obj.close()
                Catch ex As Exception

                End Try

            Next

        Catch ex As Exception

        End Try

        Me.Close()
        Application.Exit()
    End Sub
    Private Sub ButtonEXIT_MouseEnter(sender As Object, e As EventArgs) Handles ButtonEXIT.MouseEnter
        Me.Cursor = Cursors.Hand
        ButtonEXIT.FlatStyle = FlatStyle.Popup

        ' `language` is set by the flag hover handlers. An empty or unmatched value falls through
        ' to the English text.
        Select Case language

            Case "ITA"
                TextBoxMSG.Text = "ESCI"

            Case "FRA"
                TextBoxMSG.Text = "SORTIE"

            Case "SPA"
                TextBoxMSG.Text = "SALIDA"

            ' The Finnish and Czech codes are "SUOMI" and "CESKY", not three-letter codes. These
            ' cases must match the strings set in the hover handlers.
            Case "SUOMI"
                TextBoxMSG.Text = "POISTU"

            Case "CESKY"
                TextBoxMSG.Text = "VÝSTUP"

            Case Else
                TextBoxMSG.Text = "EXIT"

        End Select

    End Sub
    Private Sub ButtonEXIT_MouseLeave(sender As Object, e As EventArgs) Handles ButtonEXIT.MouseLeave
        Me.Cursor = Cursors.Default
        TextBoxMSG.Text = ""
        ButtonEXIT.FlatStyle = FlatStyle.Flat
    End Sub
    ''' <summary>
    ''' Shared by all six flags. It reads `language` from the last MouseEnter rather than from
    ''' sender, relying on the hover happening before the click. It resolves the index, applies the
    ''' language, shows the product form and only then closes the splash.
    ''' </summary>
    Private Sub PictureBox_Click(sender As Object, e As EventArgs) Handles PictureBoxITA.Click, PictureBoxENG.Click, PictureBoxFRA.Click, PictureBoxSPA.Click, PictureBoxFIN.Click, PictureBoxCZE.Click
        myLingua = myElencoLingue.getLinguaIndex(language)
        SelezionaLingua(language)
        FormProdottiV5.Show()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Each hover handler clears the border on the other five flags, raises this one and stores its
    ''' language code.
    ''' </summary>
    Private Sub PictureBoxITA_MouseEnter(sender As Object, e As EventArgs) Handles PictureBoxITA.MouseEnter
        PictureBoxENG.BorderStyle = BorderStyle.None
        PictureBoxFRA.BorderStyle = BorderStyle.None
        PictureBoxSPA.BorderStyle = BorderStyle.None
        PictureBoxFIN.BorderStyle = BorderStyle.None
        PictureBoxCZE.BorderStyle = BorderStyle.None
        PictureBoxITA.BorderStyle = BorderStyle.Fixed3D
        language = "ITA"

        TextBoxHeader.Text = "SELEZIONA LINGUA"
        TextBoxMSG.Text = "ITALIANO"

        Me.Cursor = Cursors.Hand
    End Sub
    Private Sub PictureBoxENG_MouseEnter(sender As Object, e As EventArgs) Handles PictureBoxENG.MouseEnter
        PictureBoxITA.BorderStyle = BorderStyle.None
        PictureBoxFRA.BorderStyle = BorderStyle.None
        PictureBoxSPA.BorderStyle = BorderStyle.None
        PictureBoxFIN.BorderStyle = BorderStyle.None
        PictureBoxCZE.BorderStyle = BorderStyle.None
        PictureBoxENG.BorderStyle = BorderStyle.Fixed3D
        language = "ENG"

        TextBoxHeader.Text = "SELECT LANGUAGE"
        TextBoxMSG.Text = "ENGLISH"

        Me.Cursor = Cursors.Hand
    End Sub
    Private Sub PictureBoxFRA_MouseEnter(sender As Object, e As EventArgs) Handles PictureBoxFRA.MouseEnter
        PictureBoxITA.BorderStyle = BorderStyle.None
        PictureBoxENG.BorderStyle = BorderStyle.None
        PictureBoxSPA.BorderStyle = BorderStyle.None
        PictureBoxFIN.BorderStyle = BorderStyle.None
        PictureBoxCZE.BorderStyle = BorderStyle.None
        PictureBoxFRA.BorderStyle = BorderStyle.Fixed3D
        language = "FRA"

        TextBoxHeader.Text = "CHOISISSEZ LA LANGUE"
        TextBoxMSG.Text = "FRANÇAIS"

        Me.Cursor = Cursors.Hand
    End Sub
    Private Sub PictureBoxSPA_MouseEnter(sender As Object, e As EventArgs) Handles PictureBoxSPA.MouseEnter
        PictureBoxITA.BorderStyle = BorderStyle.None
        PictureBoxENG.BorderStyle = BorderStyle.None
        PictureBoxFRA.BorderStyle = BorderStyle.None
        PictureBoxFIN.BorderStyle = BorderStyle.None
        PictureBoxCZE.BorderStyle = BorderStyle.None
        PictureBoxSPA.BorderStyle = BorderStyle.Fixed3D
        language = "SPA"

        TextBoxHeader.Text = "SELECCIONA EL IDIOMA"
        TextBoxMSG.Text = "ESPAÑOL"

        Me.Cursor = Cursors.Hand
    End Sub
    Private Sub PictureBoxFIN_MouseEnter(sender As Object, e As EventArgs) Handles PictureBoxFIN.MouseEnter
        PictureBoxITA.BorderStyle = BorderStyle.None
        PictureBoxFRA.BorderStyle = BorderStyle.None
        PictureBoxSPA.BorderStyle = BorderStyle.None
        PictureBoxENG.BorderStyle = BorderStyle.None
        PictureBoxCZE.BorderStyle = BorderStyle.None
        PictureBoxFIN.BorderStyle = BorderStyle.Fixed3D
        ' This code is what the exit hint and getLinguaIndex receive for Finnish.
        language = "SUOMI"

        TextBoxHeader.Text = "VALITSE KIELI"
        TextBoxMSG.Text = "FINNISH"

        Me.Cursor = Cursors.Hand
    End Sub
    Private Sub PictureBoxCZE_MouseEnter(sender As Object, e As EventArgs) Handles PictureBoxCZE.MouseEnter
        PictureBoxITA.BorderStyle = BorderStyle.None
        PictureBoxFRA.BorderStyle = BorderStyle.None
        PictureBoxSPA.BorderStyle = BorderStyle.None
        PictureBoxENG.BorderStyle = BorderStyle.None
        PictureBoxCZE.BorderStyle = BorderStyle.Fixed3D
        PictureBoxFIN.BorderStyle = BorderStyle.None
        ' This code is what the exit hint and getLinguaIndex receive for Czech.
        language = "CESKY"

        TextBoxHeader.Text = "VYBERTE JAZYK"
        TextBoxMSG.Text = "CESKY"

        Me.Cursor = Cursors.Hand
    End Sub
    ''' <summary>
    ''' Only the cursor is reset on leave. The border and `language` stay from the last hover, and
    ''' the click handler uses them.
    ''' </summary>
    Private Sub PictureBoxENG_MouseLeave(sender As Object, e As EventArgs) Handles PictureBoxITA.MouseLeave, PictureBoxENG.MouseLeave, PictureBoxFRA.MouseLeave, PictureBoxSPA.MouseLeave, PictureBoxFIN.MouseLeave, PictureBoxCZE.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Mirrors the check box state into the DEBUG variable.
    ''' </summary>
    Private Sub CheckBoxDEBUG_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxDEBUG.CheckedChanged
        If CheckBoxDEBUG.Checked Then
            DEBUG = True
        Else
            DEBUG = False
        End If
    End Sub

End Class
