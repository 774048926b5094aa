''' <summary>
''' Product-selection window: it shows one picture and one caption per product, grouped in rows, and
''' opens that product's main window when a picture is clicked. Load picks captions, the product
''' rows to place, the controls to hide and the colours from the global VERSIONE, language and DEBUG
''' values, then lays each row out on a fixed grid. Pictures double in size while the pointer is
''' over them, and a timer blinks the "NEW" labels. The click handler writes the chosen product into
''' product and My.Settings.PRODOTTO before showing the target form, then closes this one. The
''' borderless window is dragged by a second timer that reads the fields loca and curs.
''' </summary>
Public Class FormProdottiv4

    ''' <summary>
    ''' Drag baseline, set by Position: where the window was when the cursor sat at curs.
    ''' </summary>
    Private loca As Point
    Private curs As Point
    Private curspos As Point

    ''' <summary>
    ''' Records the current window location and cursor position as the baseline for the next drag
    ''' tick. Every drag step measures movement from here, so it must run after each move.
    ''' </summary>
    Private Sub Position()
        loca = Me.Location
        curs = System.Windows.Forms.Cursor.Position
    End Sub

    ''' <summary>
    ''' Enlarges a product picture while the pointer is over it. The new width is twice the old
    ''' height and the new height is twice the old width, and the picture shifts 25 left and 50 up.
    ''' Example: a 100x100 picture at (294, 57) becomes 200x200 at (269, 7).
    ''' </summary>
    Private Sub PictureBoxAT50_MouseEnter(sender As Object, e As EventArgs) Handles PictureBoxDM200.MouseEnter, PictureBoxDM202.MouseEnter, PictureBoxDM204.MouseEnter, PictureBoxAT50.MouseEnter, PictureBoxAT40SAW.MouseEnter, PictureBoxAT50SAW.MouseEnter, PictureBoxAF40510.MouseEnter, PictureBoxAF35510L.MouseEnter, PictureBoxATS50SAW.MouseEnter, PictureBoxATS40SAW.MouseEnter, PictureBoxFT410.MouseEnter, PictureBoxFT310.MouseEnter, PictureBoxFT207.MouseEnter, PictureBoxFTA310SAW.MouseEnter, PictureBoxFTA410SAW.MouseEnter, PictureBoxDTS200.MouseEnter, PictureBoxDTS300.MouseEnter, PictureBoxAT406SAW.MouseEnter
        Dim posnew As Point
        posnew = New Point(sender.location.X - 25, sender.location.y - 50)
        Dim dimnew As Point
        dimnew = New Point(sender.size.Height * 2, sender.size.width * 2)
        sender.Size = dimnew
        sender.Location = posnew
    End Sub

    ''' <summary>
    ''' Undoes the enter step: it moves the picture back 25 right and 50 down, and halves the
    ''' dimensions with the same width/height crossover. The enter step always gives even sizes, so
    ''' a matching enter/leave pair restores the original size and place exactly.
    ''' </summary>
    Private Sub PictureBoxAT50_MouseLeave(sender As Object, e As EventArgs) Handles PictureBoxDM200.MouseLeave, PictureBoxDM202.MouseLeave, PictureBoxDM204.MouseLeave, PictureBoxAT50.MouseLeave, PictureBoxAT40SAW.MouseLeave, PictureBoxAT50SAW.MouseLeave, PictureBoxAF40510.MouseLeave, PictureBoxAF35510L.MouseLeave, PictureBoxATS50SAW.MouseLeave, PictureBoxATS40SAW.MouseLeave, PictureBoxFT410.MouseLeave, PictureBoxFT310.MouseLeave, PictureBoxFT207.MouseLeave, PictureBoxFTA310SAW.MouseLeave, PictureBoxFTA410SAW.MouseLeave, PictureBoxDTS200.MouseLeave, PictureBoxDTS300.MouseLeave, PictureBoxAT406SAW.MouseLeave
        Dim posnew As Point
        posnew = New Point(sender.location.X + 25, sender.location.y + 50)
        Dim dimnew As Point
        ' Example: after entering, a 100x100 picture is 200x200, and halving gives back 100x100.
        dimnew = New Point(sender.size.Height / 2, sender.size.width / 2)
        sender.Size = dimnew
        sender.Location = posnew
    End Sub

    ''' <summary>
    ''' Returns to the splash window and closes this one.
    ''' </summary>
    Private Sub ButtonBACK_Click(sender As Object, e As EventArgs) Handles ButtonBACK.Click
        FormSplash.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shows the pointed-at button as raised and puts a localized "back" hint in the message box.
    ''' Any language not listed falls back to English.
    ''' </summary>
    Private Sub ButtonBACK_MouseEnter(sender As Object, e As EventArgs) Handles ButtonBACK.MouseEnter
        sender.flatstyle = FlatStyle.Popup
        If VERSIONE = "VALDANEX" AndAlso sender IsNot ButtonBACK Then
            sender.backcolor = Color.LightBlue
        End If
        Select Case language
            Case "ITA" : TextBoxMSG.Text = "INDIETRO"
            Case "FRA" : TextBoxMSG.Text = "RETOUR"
            Case "SPA" : TextBoxMSG.Text = "Atrás"
            Case "SUOMI" : TextBoxMSG.Text = "TAKAISIN"
            Case Else : TextBoxMSG.Text = "BACK"
        End Select


    End Sub

    ''' <summary>
    ''' Restores the button's flat look and clears the hint set on enter.
    ''' </summary>
    Private Sub ButtonBACK_MouseLeave(sender As Object, e As EventArgs) Handles ButtonBACK.MouseLeave
        If VERSIONE = "RENNEREX" Then
            sender.flatstyle = FlatStyle.Flat
        ElseIf sender IsNot ButtonBACK Then
            sender.flatstyle = FlatStyle.System
            sender.backcolor = Nothing
        Else
            sender.flatstyle = FlatStyle.Flat
        End If
        TextBoxMSG.Text = ""
    End Sub

    ''' <summary>
    ''' Builds the whole layout. Captions, rows and hidden controls are chosen per VERSIONE and
    ''' language, each row goes onto a grid, and the colours are applied. Any failure inside the big
    ''' Try shows one message and leaves the rest of Load to run.
    ''' </summary>
    Private Sub FormProdottiv4_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If DEBUG Then ButtonDCSS.Visible = True

        SelezionaLingua(language)
        PictureBoxLogo.Image = FRONTLOGO

        'sfondo trasparente
        Me.BackColor = TRANSPARENCY_COLOR
        ' Any pixel painted in TRANSPARENCY_COLOR becomes see-through, so only the drawn shape and
        ' the controls stay visible.
        Me.TransparencyKey = TRANSPARENCY_COLOR
        RectangleShape1.FillGradientColor = BACK_COLOR
        TextBoxHeadends.Text = T_HEAD
        TextBoxEqualizer.Text = T_EQU
        TextBoxModulators.Text = T_MODU
        TextBoxTrans.Text = T_TRANS
        ButtonBACK.Image = IMG_BACK
        TextBoxMSG.Text = ""
        PictureBoxDM202.BackgroundImage = My.Resources.DM202trasp_200x200
        PictureBoxDM204.BackgroundImage = My.Resources.DM204trasp_200x200
        PictureBoxAT50.BackgroundImage = My.Resources.AT50trasp_130x130
        PictureBoxAT50SAW.BackgroundImage = My.Resources.AT50SAWtrasp_200x200
        PictureBoxATS50SAW.BackgroundImage = My.Resources.AT50SAWtrasp_200x200
        PictureBoxATS40SAW.BackgroundImage = My.Resources.AT40SAWtrasp_200x200
        PictureBoxAT40SAW.BackgroundImage = My.Resources.AT40SAWtrasp_200x200
        PictureBoxFTA310SAW.BackgroundImage = My.Resources.AT40SAWtrasp_200x200
        PictureBoxFTA410SAW.BackgroundImage = My.Resources.delete_70x70
        PictureBoxDM200.BackgroundImage = My.Resources.DM200trasp_200x200
        PictureBoxAF40510.BackgroundImage = My.Resources.AT40trasp_200x200
        PictureBoxAF35510L.BackgroundImage = My.Resources.AT40trasp_200x200
        PictureBoxFT207.BackgroundImage = My.Resources.AT40trasp_200x200
        PictureBoxFT310.BackgroundImage = My.Resources.AT40trasp_200x200
        PictureBoxFT410.BackgroundImage = My.Resources.AT40trasp_200x200
        PictureBoxDTS300.BackgroundImage = My.Resources.DTS300trasp_200x200
        ' Every layout failure below is caught by the outer Catch, so a half-built layout still
        ' shows.
        Try
            ' Grid origins: pictures start at POS0 and captions at POS0SAW within their
            ' containers, with each column spaced increFT (90) apart.
            Dim POS0 As New Point(24, 57)
            Dim POS0SAW As New Point(5, 2)
            Dim increFT As UShort = 90
            Dim font1 As Font = New Font(TextBoxAT50SAW.Font.FontFamily, TextBoxAT50SAW.Font.Size - 5, FontStyle.Bold)
            ' vtext and the three caption arrays are index-aligned, 18 entries each. Entry n of
            ' the chosen caption array becomes the text of vtext(n), so adding a product means
            ' adding it at the same index in all four.
            Dim vtext() As TextBox = New TextBox() {TextBoxAF35510L, TextBoxAF40510, TextBoxAT406SAW, TextBoxAT40SAW, TextBoxAT50, TextBoxAT50SAW, TextBoxATS40SAW, TextBoxATS50SAW, TextBoxDM200, TextBoxDM202, TextBoxDM204, TextBoxDTS200, TextBoxDTS300, TextBoxFT207, TextBoxFT310, TextBoxFT410, TextBoxFTA310SAW, TextBoxFTA410SAW}
            ' Example: index 3 is TextBoxAT40SAW, which gets "AT40SAW", "E ALB PROG 10/A" or
            ' "DDBox-40" depending on the caption array chosen.
            Dim vStandardTxT() As String = New String() {"AF35510L", "AF40510", "AT406SAW", "AT40SAW", "AT50", "AT50SAW", "ATS40SAW", "ATS50SAW", "DM200", "DM202", "DM204", "DTS200", "DTS300", "FT207", "FT310", "FT410", "FTA310SAW", "FTA410SAW"}
            Dim vItalianTxT() As String = New String() {"E ALB PROG/10E", "E ALB PROG/10", "AT406SAW", "E ALB PROG 10/A", "E ALB PROG", "AT50SAW", "E ALB PROG/SAT", "ATS50SAW", "EDM100", "DM202", "DM204", "DTS200", "DTS300", "E FEM PROG/7", "E FEM PROG/10", "FT410", "FTA310SAW", "FTA410SAW"}
            Dim vtxt() As String = New String() {"AF35510L", "AF40510", "AT406SAW", "DDBox-40", "Agil-k50", "DDBox-50", "DDBox-40S", "DDBox-50S", "DM200", "DM202", "DM204", "DTS200", "DTS300", "FT207", "FT310", "FT410", "FTA310SAW", "FTA410SAW"}
            ' Each group of four row arrays (pictures) is paired with a matching set of caption
            ' rows in the same order. The layout loops place element n of a picture row and
            ' element n of its caption row in the same column.
            Dim Parent1AT40() As PictureBox = New PictureBox() {PictureBoxAT50, PictureBoxAT50SAW, PictureBoxATS50SAW, PictureBoxAT40SAW, PictureBoxATS40SAW, PictureBoxAT406SAW, PictureBoxAF40510, PictureBoxAF35510L}
            Dim Parent2AT40() As PictureBox = New PictureBox() {PictureBoxFT410, PictureBoxFT310, PictureBoxFT207, PictureBoxFTA310SAW, PictureBoxFTA410SAW}
            Dim Parent3AT40() As PictureBox = New PictureBox() {PictureBoxDM200, PictureBoxDM202, PictureBoxDM204}
            Dim Parent4AT40() As PictureBox = New PictureBox() {PictureBoxDTS200, PictureBoxDTS300}
            Dim vparent As Object() = New Object() {Parent1AT40, Parent2AT40, Parent3AT40, Parent4AT40}
            Dim Parent1txt() As TextBox = New TextBox() {TextBoxAT50, TextBoxAT50SAW, TextBoxATS50SAW, TextBoxAT40SAW, TextBoxATS40SAW, TextBoxAT406SAW, TextBoxAF40510, TextBoxAF35510L}
            Dim Parent2txt() As TextBox = New TextBox() {TextBoxFT410, TextBoxFT310, TextBoxFT207, TextBoxFTA310SAW, TextBoxFTA410SAW}
            Dim Parent3txt() As TextBox = New TextBox() {TextBoxDM200, TextBoxDM202, TextBoxDM204}
            Dim Parent4txt() As TextBox = New TextBox() {TextBoxDTS200, TextBoxDTS300}
            Dim vparentxt As Object() = New Object() {Parent1txt, Parent2txt, Parent3txt, Parent4txt}
            Dim KParent1() As PictureBox = New PictureBox() {PictureBoxAT50, PictureBoxAT50SAW, PictureBoxATS50SAW, PictureBoxAT40SAW, PictureBoxATS40SAW, PictureBoxAT406SAW, PictureBoxAF40510, PictureBoxAF35510L}
            Dim KParent2() As PictureBox = New PictureBox() {PictureBoxFT410, PictureBoxFT310, PictureBoxFT207, PictureBoxFTA310SAW, PictureBoxFTA410SAW}
            Dim KParent3() As PictureBox = New PictureBox() {PictureBoxDM200, PictureBoxDM202, PictureBoxDM204}
            Dim KParent4() As PictureBox = New PictureBox() {PictureBoxDTS200, PictureBoxDTS300}
            Dim vKParent As Object() = New Object() {KParent1, KParent2, KParent3, KParent4}
            Dim KParent1txt() As TextBox = New TextBox() {TextBoxAT50, TextBoxAT50SAW, TextBoxATS50SAW, TextBoxAT40SAW, TextBoxATS40SAW, TextBoxAT406SAW, TextBoxAF40510, TextBoxAF35510L}
            Dim KParent2txt() As TextBox = New TextBox() {TextBoxFT410, TextBoxFT310, TextBoxFT207, TextBoxFTA310SAW, TextBoxFTA410SAW}
            Dim KParent3txt() As TextBox = New TextBox() {TextBoxDM200, TextBoxDM202, TextBoxDM204}
            Dim KParent4txt() As TextBox = New TextBox() {TextBoxDTS200, TextBoxDTS300}
            Dim vKParentTxt As Object() = New Object() {KParent1txt, KParent2txt, KParent3txt, KParent4txt}
            ' Each obj… and objdebunk… array lists the controls hidden for one variant, outside
            ' DEBUG, through makeNewR.
            Dim oggetti() As Object = New Object() {TextBoxFT410, TextBoxFT310, TextBoxFT207, TextBoxFTA310SAW, TextBoxFTA410SAW, TextBoxDM202, TextBoxDM200, TextBoxDM204, TextBoxAF35510L, TextBoxAF40510, TextBoxDTS200, TextBoxDTS300, PictureBoxAF35510L, PictureBoxAF40510, PictureBoxDM204, PictureBoxDM200, PictureBoxDM202, PictureBoxDTS200, PictureBoxDTS300, PictureBoxFT207, PictureBoxFT310, PictureBoxFT410, PictureBoxFTA310SAW, PictureBoxFTA410SAW, TextBoxAT406SAW, PictureBoxAT406SAW, TextBoxEqualizer, TextBoxModulators, TextBoxTrans, PanelEqu, PanelMod, PanelTrans, Panel2ndTxt, Panel3thTxt, Panel4thTxt}
            Dim ParentDebunk() As PictureBox = New PictureBox() {PictureBoxAT50, PictureBoxAF40510, PictureBoxAF35510L, PictureBoxAT40SAW, PictureBoxATS40SAW}
            Dim ParentDebunkFT() As PictureBox = New PictureBox() {PictureBoxFT207, PictureBoxFT310}
            Dim ParentDebunkDM() As PictureBox = New PictureBox() {PictureBoxDM200, PictureBoxDM202, PictureBoxDM204}
            Dim ParentDebunkDTS() As PictureBox = New PictureBox() {PictureBoxDTS200, PictureBoxDTS300}
            Dim vParentDebunk() As Object = New Object() {ParentDebunk, ParentDebunkFT, ParentDebunkDM, ParentDebunkDTS}
            Dim ParentDebunkTxt() As TextBox = New TextBox() {TextBoxAT50, TextBoxAF40510, TextBoxAF35510L, TextBoxAT40SAW, TextBoxATS40SAW}
            Dim ParentTxtDebunkFT() As TextBox = New TextBox() {TextBoxFT207, TextBoxFT310}
            Dim ParentTxtDebunkDM() As TextBox = New TextBox() {TextBoxDM200, TextBoxDM202, TextBoxDM204}
            Dim ParentTxtDebunkDTS() As TextBox = New TextBox() {TextBoxDTS200, TextBoxDTS300}
            Dim vParentTxtDebunk() As Object = New Object() {ParentDebunkTxt, ParentTxtDebunkFT, ParentTxtDebunkDM, ParentTxtDebunkDTS}
            Dim objdebunk() As Object = New Object() {PictureBoxAT50SAW, TextBoxAT50SAW, PictureBoxATS50SAW, TextBoxATS50SAW, PictureBoxFT410, TextBoxFT410, PictureBoxFTA310SAW, TextBoxFTA310SAW, PictureBoxFTA410SAW, TextBoxFTA410SAW, PictureBoxDM202, TextBoxDM202, PictureBoxDM204, TextBoxDM204, PanelTrans, TextBoxDTS200, TextBoxDTS300, PictureBoxAT406SAW, TextBoxAT406SAW}
            Dim ParentNEW() As PictureBox = New PictureBox() {PictureBoxAT40SAW, PictureBoxAT406SAW}
            Dim ParentFTANEW() As PictureBox = New PictureBox() {PictureBoxFTA410SAW}
            Dim ParentDM204NEW() As PictureBox = New PictureBox() {PictureBoxDM204}
            Dim ParentDTS300NEW() As PictureBox = New PictureBox() {PictureBoxDTS300}
            Dim vParentNewDebunk() As Object = New Object() {ParentNEW, ParentFTANEW, ParentDM204NEW, ParentDTS300NEW}
            Dim ParentNEWTxt() As TextBox = New TextBox() {TextBoxAT40SAW, TextBoxAT406SAW}
            Dim ParentTxtFTANEW() As TextBox = New TextBox() {TextBoxFTA410SAW}
            Dim ParentTxtDM204NEW() As TextBox = New TextBox() {TextBoxDM204}
            Dim ParentTxtDTS300NEW() As TextBox = New TextBox() {TextBoxDTS300}
            Dim vParentTxtNewDebunk() As Object = New Object() {ParentNEWTxt, ParentTxtFTANEW, ParentTxtDM204NEW, ParentTxtDTS300NEW}
            Dim objdebunkNEW() As Object = New Object() {TextBoxFT410, TextBoxFT310, TextBoxFT207, TextBoxFTA310SAW, TextBoxFTA410SAW, TextBoxDM202, TextBoxDM200, TextBoxAT50, TextBoxAT50SAW, TextBoxAF35510L, TextBoxAF40510, TextBoxATS40SAW, TextBoxATS50SAW, TextBoxDTS200, TextBoxDTS300, PictureBoxAF35510L, PictureBoxAF40510, PictureBoxAT50, PictureBoxAT50SAW, PictureBoxATS40SAW, PictureBoxATS50SAW, PictureBoxDM200, PictureBoxDM202, PictureBoxDTS200, PictureBoxDTS300, PictureBoxFT207, PictureBoxFT310, PictureBoxFT410, PictureBoxFTA310SAW, PictureBoxFTA410SAW, PanelEqu, PanelTrans}
            ' Controls that get both the back and fore theme colours through collezione.
            Dim vvobj() As Object = New Object() {PanelHeadend, PanelEqu, PanelMod, PanelTrans, Panel1stTxt, Panel2ndTxt, Panel3thTxt, Panel4thTxt, ButtonBACK, TextBoxMSG, RectangleShape1, PictureBoxLogo}
            Dim NEWTexts() As Object = New Object() {TextBoxNEW1, TextBoxNEW2, TextBoxNEW3, TextBoxNEW4, TextBoxNEW5, TextBoxNEW6, TextBoxNEW7, TextBoxNEW8, TextBoxNEW9}
            Dim upper() As Object = New Object() {PanelHeadend, PanelEqu, PanelMod, PanelTrans}
            Dim collezione() As Object = New Object() {vvobj, Parent1txt, Parent2txt, Parent3txt, Parent4txt}
            Dim collezionetxt() As Object = New Object() {TextBoxHeadends, TextBoxEqualizer, TextBoxModulators, TextBoxTrans}
            Dim obj As Object
            Dim txt() As String
            Dim vTraV() As Object
            Dim vsetDbck() As Object
            Dim makeNewR() As Object
            ' All NEW labels start hidden; only the default non-SUOMI branch shows the first two
            ' again.
            For Each obj In NEWTexts
                obj.visible = False
            Next
            Select Case VERSIONE

                ' This variant narrows the logo by 50 and right-aligns it 10 pixels from the
                ' window edge. Outside DEBUG it also moves the headend panel and its captions down
                ' 150, and it uses brand captions, brand images and a green title colour.
                Case "NORNEMEX" 'grafica
                    PictureBoxLogo.Size = New Point(PictureBoxLogo.Size.Width - 50, PictureBoxLogo.Size.Height)
                    PictureBoxLogo.Location = New Point(Me.Size.Width - PictureBoxLogo.Size.Width - 10, PictureBoxLogo.Location.Y)
                    If Not DEBUG Then
                        PanelHeadend.Location = New Point(PanelHeadend.Location.X, PanelHeadend.Location.Y + 150)
                        Panel1stTxt.Location = New Point(Panel1stTxt.Location.X, Panel1stTxt.Location.Y + 150)
                    End If
                    txt = vtxt
                    vTraV = vKParent
                    vsetDbck = vKParentTxt
                    makeNewR = oggetti

                    PictureBoxAT50.BackgroundImage = My.Resources.DDBox_50_trasp
                    PictureBoxAT50SAW.BackgroundImage = My.Resources.DDBox_50_trasp
                    PictureBoxATS50SAW.BackgroundImage = My.Resources.DDBox_50S_trasp
                    PictureBoxATS40SAW.BackgroundImage = My.Resources.DDBox_40S_trasp
                    PictureBoxAT40SAW.BackgroundImage = My.Resources.DDBox_40_trasp

                    For Each obj In collezionetxt
                        obj.forecolor = Color.FromArgb(121, 185, 40)
                    Next
                    For Each obj In upper
                        obj.backgroundimage = Nothing
                    Next

                ' This variant uses Italian captions in a smaller bold font, fewer products per
                ' row, and hides the objdebunk controls.
                Case "VALDANEX" 'grafica
                    vTraV = vParentDebunk
                    vsetDbck = vParentTxtDebunk
                    txt = vItalianTxT
                    makeNewR = objdebunk

                Case Else 'grafica
                    txt = vStandardTxT
                    ' Every language except SUOMI gets all rows and two NEW labels and hides
                    ' nothing. SUOMI gets one product per row plus reduced rows and hides
                    ' objdebunkNEW.
                    If language <> "SUOMI" Then
                        vTraV = vparent
                        vsetDbck = vparentxt
                        TextBoxNEW1.Visible = True
                        TextBoxNEW2.Visible = True
                        makeNewR = Nothing
                    Else
                        vTraV = vParentNewDebunk
                        vsetDbck = vParentTxtNewDebunk
                        makeNewR = objdebunkNEW
                        ' THREEDeb(n) takes the location of TWODeb(n), so each listed picture or
                        ' caption moves into the slot of its partner at the same index. Both
                        ' arrays must stay the same length and in step.
                        Dim THREEDeb() As Object = {PictureBoxAT40SAW, TextBoxAT40SAW, PictureBoxAT406SAW, TextBoxAT406SAW, PictureBoxDM204, TextBoxDM204}
                        Dim TWODeb() As Object = {PictureBoxAT50, TextBoxAT50, PictureBoxAT50SAW, TextBoxAT50SAW, PictureBoxDM200, TextBoxDM200}
                        For n = 0 To TWODeb.Length - 1
                            THREEDeb(n).Location = TWODeb(n).location
                        Next
                    End If

            End Select

            'posizionamento parent inferiore TRAMITE definizione di vtraV
            Dim ogg As Object
            ' In the default non-SUOMI branch makeNewR is Nothing, so For Each throws. This inner
            ' Try swallows that and leaves everything visible. In DEBUG nothing is hidden either
            ' way.
            Try
                For Each ogg In makeNewR
                    If Not DEBUG Then ogg.visible = False
                Next
            Catch ex As Exception
            End Try
            ' txt needs at least as many entries as vtext; otherwise an index error ends the
            ' layout through the outer Catch.
            For n = 0 To vtext.Length - 1
                vtext(n).Text = txt(n)
                If VERSIONE = "VALDANEX" Then vtext(n).Font = font1
            Next

            ' Each ogg is one row of pictures. Element n goes to column n. Example: n = 3 gives
            ' (24 + 3*90, 57) = (294, 57).
            For Each ogg In vTraV
                For n = 0 To ogg.Length - 1
                    ogg(n).location = New Point(POS0.X + n * increFT, POS0.Y)
                Next
            Next

            ' Caption rows use the same spacing from (5, 2). Example: n = 3 gives (275, 2), so
            ' each caption sits in the same column as its picture.
            For Each ogg In vsetDbck
                For n = 0 To ogg.Length - 1
                    ogg(n).location = New Point(POS0SAW.X + n * increFT, POS0SAW.Y)
                Next
            Next
            ' A reference comparison that is true only in the default non-SUOMI branch. It puts
            ' the two visible NEW labels 15 below the ATS50SAW and AT406SAW captions after those
            ' captions have been placed.
            If vsetDbck Is vparentxt Then
                TextBoxNEW1.Location = New Point(TextBoxATS50SAW.Location.X, TextBoxATS50SAW.Location.Y + 15)
                TextBoxNEW2.Location = New Point(TextBoxAT406SAW.Location.X, TextBoxAT406SAW.Location.Y + 15)
            End If

            ' Theme colours are applied last, after all placement. Arrays go through Colora
            ' element by element.
            For Each ogg In collezione
                Colora(ogg, True, True)
            Next

            ' Section titles get only the back colour, so their foreground stays as set earlier,
            ' such as the NORNEMEX green.
            For Each ogg In collezionetxt
                Colora(ogg, True, False)
            Next
        Catch
            MsgBox("GRAPHIC ERROR")
        End Try

        ' Outside DEBUG the FTA410SAW product is always hidden, whatever the variant.
        If DEBUG = False Then
            PictureBoxFTA410SAW.Visible = False
            TextBoxFTA410SAW.Visible = False
        End If
        ' Starts the NEW blinking, which the click and debug handlers stop before closing.
        TimerNEW.Start()
    End Sub
    ''' <summary>
    ''' Applies BACK_COLOR and/or FORE_COLOR to every element when oggetto can be enumerated. A
    ''' single control makes For Each throw, and the Catch then colours the control itself. Example:
    ''' vvobj colours its twelve members one by one, while TextBoxHeadends is coloured directly.
    ''' </summary>
    Private Sub Colora(ByRef oggetto As Object, ByVal back As Boolean, ByVal fore As Boolean)
        Dim ob As Object
        Try
            For Each ob In oggetto
                ' One element without the property, or refusing it, is skipped without stopping
                ' the rest. A back colour already set stays if the fore assignment then fails.
                Try
                    If back Then ob.backcolor = BACK_COLOR
                    If fore Then ob.forecolor = FORE_COLOR
                Catch ex As Exception
                End Try
            Next
        Catch ex2 As Exception
            If back Then oggetto.backcolor = BACK_COLOR
            If fore Then oggetto.forecolor = FORE_COLOR
        End Try
    End Sub
    ''' <summary>
    ''' Maps the clicked picture to a product key (product) and a stored product id
    ''' (My.Settings.PRODOTTO), shows the matching main form, then always stops the blink timer and
    ''' closes this window. Several products share FormAT40_Main and differ only in the id.
    ''' </summary>
    Private Sub PictureBoxDTS200_MouseClick(sender As Object, e As MouseEventArgs) Handles PictureBoxDM200.MouseClick, PictureBoxDM202.MouseClick, PictureBoxDM204.MouseClick, PictureBoxAT50.MouseClick, PictureBoxAT40SAW.MouseClick, PictureBoxAT50SAW.MouseClick, PictureBoxAF40510.MouseClick, PictureBoxAF35510L.MouseClick, PictureBoxATS50SAW.MouseClick, PictureBoxATS40SAW.MouseClick, PictureBoxFT410.MouseClick, PictureBoxFT310.MouseClick, PictureBoxFT207.MouseClick, PictureBoxFTA310SAW.MouseClick, PictureBoxFTA410SAW.MouseClick, PictureBoxDTS200.MouseClick, PictureBoxDTS300.MouseClick, PictureBoxAT406SAW.MouseClick
        If sender Is PictureBoxFTA410SAW Then
            product = "AT40"
            My.Settings.PRODOTTO = "FTA510SAWV01"
            ' SemaforoMaschera is True only while Show runs, which on first show includes the
            ' target form's Load.
            SemaforoMaschera = True
            FormAT40_Main.Show()
            SemaforoMaschera = False
        ElseIf sender Is PictureBoxFTA310SAW Then
            product = "AT40"
            My.Settings.PRODOTTO = "FT410SAWV01"
            SemaforoMaschera = True
            FormAT40_Main.Show()
            SemaforoMaschera = False
        ElseIf sender Is PictureBoxFT410 Then
            product = "AT40"
            My.Settings.PRODOTTO = "FT410V01"
            SemaforoMaschera = True
            FormAT40_Main.Show()
            SemaforoMaschera = False
        ElseIf sender Is PictureBoxFT310 Then
            product = "AT40"
            My.Settings.PRODOTTO = "FT310V02"
            SemaforoMaschera = True
            FormAT40_Main.Show()
            SemaforoMaschera = False
        ElseIf sender Is PictureBoxFT207 Then
            product = "AT40"
            My.Settings.PRODOTTO = "FT207V01"
            SemaforoMaschera = True
            FormAT40_Main.Show()
            SemaforoMaschera = False
        ElseIf sender Is PictureBoxDTS300 Then
            product = "DTS300"
            My.Settings.PRODOTTO = "DTS300V01"
            Try
                ' loaded is reset before the show call, as for the DM forms below.
                loaded = False
                FormDTS300_Main.Show()
            Catch ex As Exception
                ' A failure while showing the DTS300 form only shows this message; this window
                ' still closes at the end.
                MsgBox("LAYOUT ERROR")
            End Try
        ElseIf sender Is PictureBoxDTS200 Then
            My.Settings.PRODOTTO = "DTS200V01"
            ' Unlike the other branches, this hides the selection window before the DTS200 form
            ' opens, and it sets no product.
            Me.Visible = False
            FormDTS200_Main.Show()
        ElseIf sender Is PictureBoxDM204 Then
            product = "DM204"
            My.Settings.PRODOTTO = "DM204V01"
            SemaforoMaschera = True
            loaded = False
            FormDM204_Main.Show()
            SemaforoMaschera = False
        ElseIf sender Is PictureBoxDM202 Then
            product = "DM202"
            My.Settings.PRODOTTO = "DM202V01"
            SemaforoMaschera = True
            loaded = False
            ' DM202 opens the same form as DM204 and is told apart only by product and PRODOTTO.
            FormDM204_Main.Show()
            SemaforoMaschera = False
        ElseIf sender Is PictureBoxDM200 Then
            product = "DM200"
            My.Settings.PRODOTTO = "DM200V01"
            SemaforoMaschera = True
            FormDM200_Main.Show()
            SemaforoMaschera = False
        ElseIf sender Is PictureBoxATS50SAW Then
            product = "ATS50SAW"
            My.Settings.PRODOTTO = "ATS50SAWV01"
            SemaforoMaschera = True
            FormAT50SAW_Main.Show()
            SemaforoMaschera = False
        ElseIf sender Is PictureBoxATS40SAW Then
            product = "AT40"
            My.Settings.PRODOTTO = "AS35510SAWV01"
            SemaforoMaschera = True
            FormAT40_Main.Show()
            SemaforoMaschera = False
        ElseIf sender Is PictureBoxAT50SAW Then
            product = "AT50SAW"
            My.Settings.PRODOTTO = "AT50SAWV01"
            SemaforoMaschera = True
            FormAT50SAW_Main.Show()
            SemaforoMaschera = False
        ElseIf sender Is PictureBoxAT40SAW Then
            product = "AT40"
            My.Settings.PRODOTTO = "AF35510SAWV01"
            SemaforoMaschera = True
            FormAT40_Main.Show()
            SemaforoMaschera = False
        ElseIf sender Is PictureBoxAF40510 Then
            product = "AT40"
            My.Settings.PRODOTTO = "AF40510V02"
            SemaforoMaschera = True
            FormAT40_Main.Show()
            SemaforoMaschera = False
        ElseIf sender Is PictureBoxAF35510L Then
            product = "AT40"
            My.Settings.PRODOTTO = "AF35510LV01"
            SemaforoMaschera = True
            FormAT40_Main.Show()
            SemaforoMaschera = False
        ElseIf sender Is PictureBoxAT50 Then
            ' The same picture opens a different product per variant: NORNEMEX sends it to the
            ' AT50SAW form with its own ids, the others to the AT50 form.
            If VERSIONE = "NORNEMEX" Then
                product = "AT50SPA"
                My.Settings.PRODOTTO = "AGILK50"
                SemaforoMaschera = True
                FormAT50SAW_Main.Show()
                SemaforoMaschera = False
            Else
                My.Settings.PRODOTTO = "AT50V01"
                Try
                    FormAT50_Main.Show()
                Catch ex As Exception
                    MsgBox("LAYOUT ERROR")
                End Try
            End If
        ElseIf sender Is PictureBoxAT406SAW Then
            product = "AT40"
            My.Settings.PRODOTTO = "AP406SAWV01"
            SemaforoMaschera = True
            FormAT40_Main.Show()
            SemaforoMaschera = False
        End If

        ' Runs for every click, including a failed show, so the window closes whatever the branch.
        TimerNEW.Stop()
        Me.Close()

    End Sub

    ''' <summary>
    ''' Toggles every NEW label between "NEW" and empty on each tick, making them blink. Only the
    ''' labels made visible in Load show it, and SUOMI never blinks.
    ''' </summary>
    Private Sub TimerNEW_Tick(sender As Object, e As EventArgs) Handles TimerNEW.Tick
        Dim makeNEW() As Object = New Object() {TextBoxNEW1, TextBoxNEW2, TextBoxNEW3, TextBoxNEW4, TextBoxNEW5, TextBoxNEW6, TextBoxNEW7, TextBoxNEW8, TextBoxNEW9}
        If language <> "SUOMI" Then
            Dim x As Object
            For Each x In makeNEW
                If x.text = "NEW" Then x.text = "" Else x.text = "NEW"
            Next
        End If
    End Sub

    ''' <summary>
    ''' Stores the cursor position on a click of the background shape.
    ''' </summary>
    Private Sub RectangleShape1_Click(sender As Object, e As EventArgs) Handles RectangleShape1.Click
        curspos = System.Windows.Forms.Cursor.Position
    End Sub

    ''' <summary>
    ''' Moves the window by how far the cursor has moved since the last baseline, then re-baselines.
    ''' Example: window (100, 100), baseline cursor (150, 120), cursor now (160, 125) gives a window
    ''' at (110, 105).
    ''' </summary>
    Private Sub TimerTrascinam_Tick(sender As Object, e As EventArgs) Handles TimerTrascinam.Tick
        Me.Location = loca - CType(curs, Size) + CType(System.Windows.Forms.Cursor.Position, Size)
        Me.Position()
    End Sub

    ''' <summary>
    ''' Dragging starts here. The baseline is taken right away, and the first tick runs after this
    ''' handler returns, so every tick has a baseline.
    ''' </summary>
    Private Sub ShapeContainer1_MouseDown(sender As Object, e As MouseEventArgs) Handles ShapeContainer1.MouseDown
        TimerTrascinam.Start()
        Me.Position()
    End Sub

    ''' <summary>
    ''' Stops dragging and leaves a fresh baseline for the next drag.
    ''' </summary>
    Private Sub ShapeContainer1_MouseUp(sender As Object, e As MouseEventArgs) Handles ShapeContainer1.MouseUp
        TimerTrascinam.Stop()
        Me.Position()
    End Sub

    ''' <summary>
    ''' Debug-only route, since the button is shown only in DEBUG. It stops the blink timer, opens
    ''' the other main form and closes this window.
    ''' </summary>
    Private Sub ButtonDCSS_Click(sender As Object, e As EventArgs) Handles ButtonDCSS.Click
        TimerNEW.Stop()
        FormIFIF_Main.Show()
        Me.Close()
    End Sub
End Class
