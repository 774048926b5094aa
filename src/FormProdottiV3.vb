''' <summary>
''' Lets the user pick a product and opens that product's main form. Load adapts the layout to
''' VarGlobali.VERSIONE, VarGlobali.DEBUG and VarGlobali.language, and the shared hover handlers
''' restyle the buttons. Each click handler writes product codes into My.Settings.PRODOTTO (and
''' mostly VarGlobali.product), shows the target form's default instance, then closes this form.
''' Where used, VarGlobali.SemaforoMaschera is True only while Show runs, so the target form's first
''' Load sees it set. Outside VALDANEX, Timer1 blinks the NEW labels until FormClosing stops it.
''' </summary>
Public Class FormProdottiV3

    '----------------------------------------------------------------
    'NOME:				FormProdottiV3_MouseEnter
    'INPUT:				N/A
    'OUTPUT:			N/A
    'COMMENTO:			gestione mouse sui button
    '----------------------------------------------------------------
    '----------------------------------------------------------------
    'NOME:				FormProdottiV3_Load
    'INPUT:				N/A
    'OUTPUT:			N/A
    'COMMENTO:			caricamento icone e logo
    '----------------------------------------------------------------

    Private Sub ButtonAT50_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAF35510L.MouseEnter, ButtonAT50.MouseEnter, ButtonAF40510.MouseEnter, ButtonFT410.MouseEnter, ButtonFT310.MouseEnter, ButtonFT207.MouseEnter, ButtonBACK.MouseEnter, ButtonAT40SAW.MouseEnter, ButtonDM204.MouseEnter, ButtonDM200.MouseEnter, ButtonDTS200.MouseEnter, ButtonDTS300.MouseEnter, ButtonDM202.MouseEnter, ButtonATS40SAW.MouseEnter, ButtonFTA310SAW.MouseEnter, ButtonATS50SAW.MouseEnter, ButtonAT50SAW.MouseEnter, ButtonFTA410SAW.MouseEnter
        ' sender is typed Object, so flatstyle and backcolor are resolved by late binding at run
        ' time; every control in the Handles list must expose those members. ButtonBACK also
        ' raises ButtonBACK_MouseEnter, so both handlers run for it.
        sender.flatstyle = FlatStyle.Popup
        Me.Cursor = Cursors.Hand
        ' Only the VALDANEX layout adds a light-blue highlight, and ButtonBACK is excluded so its
        ' image keeps its own look.
        If VarGlobali.VERSIONE = "VALDANEX" Then
            If sender IsNot Me.ButtonBACK Then
                sender.backcolor = Color.LightBlue
            End If
        End If
    End Sub

    Private Sub ButtonAT50_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAF35510L.MouseLeave, ButtonAT50.MouseLeave, ButtonAF40510.MouseLeave, ButtonFT410.MouseLeave, ButtonFT310.MouseLeave, ButtonFT207.MouseLeave, ButtonBACK.MouseLeave, ButtonAT40SAW.MouseLeave, ButtonDM204.MouseLeave, ButtonDM200.MouseLeave, ButtonDTS200.MouseLeave, ButtonDTS300.MouseLeave, ButtonDM202.MouseLeave, ButtonATS40SAW.MouseLeave, ButtonFTA310SAW.MouseLeave, ButtonATS50SAW.MouseLeave, ButtonAT50SAW.MouseLeave, ButtonFTA410SAW.MouseLeave
        Me.Cursor = Cursors.Default
        ' In LEM every button, ButtonBACK included, returns to Standard. Otherwise product buttons
        ' go back to System with their colour reset, while ButtonBACK returns to Flat.
        If VarGlobali.VERSIONE = "LEM" Then
            sender.flatstyle = FlatStyle.Standard
        ElseIf sender IsNot Me.ButtonBACK Then
            sender.flatstyle = FlatStyle.System
            sender.backcolor = Nothing
        Else
            sender.flatstyle = FlatStyle.Flat
        End If
        ' Clears the caption that ButtonBACK_MouseEnter writes; product buttons leave it empty
        ' anyway.
        Me.TextBoxMSG.Text = ""
    End Sub

    Private Sub FormProdottiV3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Object arrays let the VALDANEX loop set Font, text and location through late binding on
        ' buttons and text boxes alike.
        Dim bList As [Object](), tList As [Object](), hList As [Object](), tList1 As [Object](), tFont As Font, dPos As Point
        Me.PictureBoxLogo.Image = VarGlobali.FRONTLOGO
        Me.ButtonBACK.Image = IMG_BACK
        ' In non-debug runs the ATS50SAW and FTA410SAW entries are hidden together with their
        ' caption and NEW boxes.
        If Not VarGlobali.DEBUG Then
            Me.ButtonATS50SAW.Visible = False
            Me.TextBoxHATS50SAW.Visible = False
            Me.TextBoxNEWATS50SAW.Visible = False
            Me.ButtonFTA410SAW.Visible = False
            Me.TextBoxHFTA410SAW.Visible = False
            Me.TextBoxNEWFTA410SAW.Visible = False
        End If

        Me.TextBoxMSG.Text = ""


        ' Any language code other than ITA or FRA falls through to English. Pages 0 to 3 must
        ' exist at this point, because the VALDANEX branch removes page 3 only afterwards.
        Select Case VarGlobali.language
            Case "ITA"
                Me.TabControlMENU.TabPages.Item(0).Text = "CENTRALI DI TESTA"
                Me.TabControlMENU.TabPages.Item(1).Text = "FILTRI EQUALIZZATORI"
                Me.TabControlMENU.TabPages.Item(2).Text = "MODULATORI"
                Me.TabControlMENU.TabPages.Item(3).Text = "TRANSMODULATORI"
            Case "FRA"
                Me.TabControlMENU.TabPages.Item(0).Text = "AMPLIFICATEURS"
                Me.TabControlMENU.TabPages.Item(1).Text = "EGALISEURS"
                Me.TabControlMENU.TabPages.Item(2).Text = "MODULATEURS"
                Me.TabControlMENU.TabPages.Item(3).Text = "TRANSMODULATEURS"
            Case Else
                Me.TabControlMENU.TabPages.Item(0).Text = "HEADEND AMPLIFIERS"
                Me.TabControlMENU.TabPages.Item(1).Text = "EQUALIZER FILTERS"
                Me.TabControlMENU.TabPages.Item(2).Text = "MODULATORS"
                Me.TabControlMENU.TabPages.Item(3).Text = "TRANSMODULATORS"
        End Select


        ' VALDANEX drops the fourth tab, hides the controls in hList, moves the FT buttons into
        ' the freed slots and relabels the remaining buttons with text in place of images.
        If VarGlobali.VERSIONE = "VALDANEX" Then
            Me.TabControlMENU.TabPages.RemoveAt(3)
            Me.TabControlMENU.TabPages.Item(0).BackColor = Color.White
            hList = {Me.ButtonAT50SAW, Me.TextBoxHAT50SAW, Me.ButtonATS50SAW, Me.TextBoxHATS50SAW, Me.ButtonATS40SAW, Me.TextBoxHATS40SAW, Me.ButtonFT410, Me.TextBoxHFT410, Me.TextBoxHFTA310SAW, Me.ButtonFTA410SAW, Me.TextBoxHFTA410SAW, Me.ButtonDM202, Me.TextBoxHDM202, Me.ButtonDM204, Me.TextBoxHDM204}
            ' tList, bList and tList1 are parallel arrays of eight entries matched by index; for
            ' example index 0 gives ButtonAT50 and TextBoxHAT50 the text "E ALB PROG".
            tList = {Me.TextBoxHAT50, Me.TextBoxHAF40510, Me.TextBoxHAT40SAW, Me.TextBoxHAF35510L, Me.TextBoxHFT310, Me.TextBoxHFT207, Me.TextBoxHDM200, Me.TextBoxHFTA310SAW}
            bList = {Me.ButtonAT50, Me.ButtonAF40510, Me.ButtonAT40SAW, Me.ButtonAF35510L, Me.ButtonFT310, Me.ButtonFT207, Me.ButtonDM200, Me.ButtonFTA310SAW}
            tList1 = {"E ALB PROG", "E ALB PROG/10", "E ALB PROG/10A", "E ALB PROG/10E", "E FEM PROG/10", "E FEM PROG/7", "EDM100", "E FEM PROG/10A"}
            For Each s In hList
                s.visible = False
            Next
            ' All source positions are read before any control moves, so each move uses an
            ' original location. FT310 takes FT410's spot, FT207 takes FT310's spot and FTA310SAW
            ' takes FTA410SAW's spot. The caption boxes of FT310 and FT207 follow the same way.
            dPos = ButtonFT410.Location
            Dim dPos1 As Point = (ButtonFT310.Location)
            Dim dPos2 As Point = (ButtonFT207.Location)
            Dim dPos3 As Point = (ButtonFTA410SAW.Location)
            Dim tDim1 As Point = (TextBoxHFT410.Location)
            Dim tDim2 As Point = (TextBoxHFT310.Location)
            Dim tDim3 As Point = (TextBoxHFT207.Location)
            ButtonFT310.Location = dPos
            TextBoxHFT310.Location = tDim1
            ButtonFT207.Location = dPos1
            TextBoxHFT207.Location = tDim2
            ButtonFTA310SAW.Location = dPos3

            ' The label font is bold at half the size of ButtonAT50's font; a 12 pt button font
            ' gives 6 pt labels.
            tFont = New Font(TextBoxHAT50SAW.Font.FontFamily, ButtonAT50.Font.Size / 2, FontStyle.Bold)
            For n = 0 To tList.Length - 1
                tList(n).Font = tFont
                tList(n).text = tList1(n)
                ' Each caption box is shifted 10 pixels down before being hidden, so it sits lower
                ' if it is ever shown again.
                tList(n).location = New Point(tList(n).location.x, tList(n).location.y + 10)
                tList(n).visible = False
                bList(n).text = tList1(n)
                bList(n).Font = tFont
                ' The background image is removed so the new button text is not drawn over the
                ' product picture.
                bList(n).backgroundimage = Nothing
            Next
            ' Timer1 is not started in this branch, so the NEW boxes are cleared once and stay
            ' blank.
            TextBoxNEWAT40SAW.Text = ""
            TextBoxNEWDM204.Text = ""
            TextBoxNEWDM202.Text = ""
            TextBoxNEWATS40SAW.Text = ""
            TextBoxNEWFTA310SAW.Text = ""
            TextBoxNEWATS50SAW.Text = ""
            TextBoxNEWAT50SAW.Text = ""
            TextBoxNEWFTA410SAW.Text = ""
        Else
            ' Starts the NEW blinking handled by Timer1_Tick.
            Timer1.Start()
        End If

    End Sub

    ''' <summary>
    ''' ButtonBACK shows a localized hint in TextBoxMSG, using the same language fallback as Load;
    ''' the shared MouseLeave handler clears it.
    ''' </summary>
    Private Sub ButtonBACK_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBACK.MouseEnter
        Me.Cursor = Cursors.Hand
        Me.ButtonBACK.FlatStyle = FlatStyle.Popup
        Select Case VarGlobali.language
            Case "ITA"
                Me.TextBoxMSG.Text = "INDIETRO"
            Case "FRA"
                Me.TextBoxMSG.Text = "RETOUR"
            Case Else
                Me.TextBoxMSG.Text = "BACK"
        End Select
    End Sub

    Private Sub ButtonBACK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBACK.Click
        ' Shows the splash form before this form closes, returning the user to the previous
        ' screen.
        FormSplash.Show()
        Close()
    End Sub

    Private Sub ButtonAT50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAT50.Click
        ' AT50 sets only PRODOTTO. If showing the target form throws, a message box appears and
        ' this form still closes.
        My.Settings.PRODOTTO = "AT50V01"
        Try
            Call FormAT50_Main.Show()
        Catch ex As Exception
            MsgBox("LAYOUT ERROR")
        End Try

        Me.Close()
    End Sub

    Private Sub ButtonAF40510_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAF40510.Click
        ' This button and the AF35510L, FT410, FT310, FT207, AT40SAW, ATS40SAW, FTA310SAW and
        ' FTA410SAW buttons all open FormAT40_Main with product "AT40"; they differ only in the
        ' PRODOTTO code.
        VarGlobali.product = "AT40"
        My.Settings.PRODOTTO = "AF40510V02"
        ' Show raises the target form's Load on first display before it returns, so the flag is
        ' True during that Load and False afterwards.
        VarGlobali.SemaforoMaschera = True
        FormAT40_Main.Show()
        VarGlobali.SemaforoMaschera = False
        Me.Close()
    End Sub

    Private Sub ButtonAF35510L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAF35510L.Click
        VarGlobali.product = "AT40"
        My.Settings.PRODOTTO = "AF35510LV01"
        VarGlobali.SemaforoMaschera = True
        FormAT40_Main.Show()
        VarGlobali.SemaforoMaschera = False
        Me.Close()
    End Sub

    Private Sub ButtonFT410_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFT410.Click
        VarGlobali.product = "AT40"
        'modello e versione
        My.Settings.PRODOTTO = "FT410V01"
        VarGlobali.SemaforoMaschera = True
        FormAT40_Main.Show()
        VarGlobali.SemaforoMaschera = False
        Me.Close()
    End Sub

    Private Sub ButtonFT310_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFT310.Click
        VarGlobali.product = "AT40"
        My.Settings.PRODOTTO = "FT310V02"
        VarGlobali.SemaforoMaschera = True
        FormAT40_Main.Show()
        VarGlobali.SemaforoMaschera = False
        Me.Close()
    End Sub

    Private Sub ButtonFT207_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFT207.Click
        VarGlobali.product = "AT40"
        My.Settings.PRODOTTO = "FT207V01"
        VarGlobali.SemaforoMaschera = True
        FormAT40_Main.Show()
        VarGlobali.SemaforoMaschera = False
        Me.Close()
    End Sub

    Private Sub ButtonDTS200_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDTS200.Click
        ' DTS200 sets neither VarGlobali.product nor SemaforoMaschera before showing its form.
        My.Settings.PRODOTTO = "DTS200V01"
        FormDTS200_Main.Show()
        Me.Close()
    End Sub

    Private Sub ButtonDTS300_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDTS300.Click
        VarGlobali.product = "DTS300"
        My.Settings.PRODOTTO = "DTS300V01"
        Try
            ' loaded is reset before Show so the target form starts from a not-yet-loaded state. A
            ' failure is reported the same way as for AT50.
            VarGlobali.loaded = False

            FormDTS300_Main.Show()
        Catch ex As Exception
            MsgBox("LAYOUT ERROR")
        End Try

        Me.Close()
    End Sub

    Private Sub ButtonDM200_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDM200.Click
        VarGlobali.product = "DM200"
        My.Settings.PRODOTTO = "DM200V01"
        VarGlobali.SemaforoMaschera = True
        FormDM200_Main.Show()
        VarGlobali.SemaforoMaschera = False
        Me.Close()
    End Sub


    Private Sub FormProdottiV3_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Stopping the timer keeps ticks from changing the NEW boxes after the form closes.
        Me.Timer1.Stop()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' TextBoxNEWAT40SAW serves as the blink state, and all eight boxes flip together, so two
        ' ticks make one blink cycle.
        If TextBoxNEWAT40SAW.Text = "" Then
            TextBoxNEWAT40SAW.Text = "NEW"
            TextBoxNEWDM204.Text = "NEW"
            TextBoxNEWDM202.Text = "NEW"
            TextBoxNEWATS40SAW.Text = "NEW"
            TextBoxNEWFTA310SAW.Text = "NEW"
            TextBoxNEWATS50SAW.Text = "NEW"
            TextBoxNEWAT50SAW.Text = "NEW"
            TextBoxNEWFTA410SAW.Text = "NEW"
        Else
            TextBoxNEWAT40SAW.Text = ""
            TextBoxNEWDM204.Text = ""
            TextBoxNEWDM202.Text = ""
            TextBoxNEWATS40SAW.Text = ""
            TextBoxNEWFTA310SAW.Text = ""
            TextBoxNEWATS50SAW.Text = ""
            TextBoxNEWAT50SAW.Text = ""
            TextBoxNEWFTA410SAW.Text = ""
        End If
    End Sub

    Private Sub ButtonAT40SAW_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAT40SAW.Click
        VarGlobali.product = "AT40"
        My.Settings.PRODOTTO = "AF35510SAWV01"
        VarGlobali.SemaforoMaschera = True
        FormAT40_Main.Show()
        VarGlobali.SemaforoMaschera = False
        Me.Close()
    End Sub

    Private Sub ButtonDM204_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDM204.Click
        ' DM204 and DM202 share FormDM204_Main and are told apart by product and PRODOTTO; both
        ' reset loaded before Show.
        VarGlobali.product = "DM204"
        My.Settings.PRODOTTO = "DM204V01"
        VarGlobali.SemaforoMaschera = True
        VarGlobali.loaded = False
        FormDM204_Main.Show()
        VarGlobali.SemaforoMaschera = False
        Me.Close()
    End Sub

    Private Sub ButtonDM202_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDM202.Click
        VarGlobali.product = "DM202"
        My.Settings.PRODOTTO = "DM202V01"
        VarGlobali.SemaforoMaschera = True
        VarGlobali.loaded = False
        FormDM204_Main.Show()
        VarGlobali.SemaforoMaschera = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Handles ButtonATS40SAW and opens the AT40 form with PRODOTTO "AS35510SAWV01".
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonATS40SAW.Click
        VarGlobali.product = "AT40"
        My.Settings.PRODOTTO = "AS35510SAWV01"
        VarGlobali.SemaforoMaschera = True
        FormAT40_Main.Show()
        VarGlobali.SemaforoMaschera = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Handles ButtonFTA310SAW and opens the AT40 form with PRODOTTO "FT410SAWV01".
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFTA310SAW.Click
        VarGlobali.product = "AT40"
        My.Settings.PRODOTTO = "FT410SAWV01"
        VarGlobali.SemaforoMaschera = True
        FormAT40_Main.Show()
        VarGlobali.SemaforoMaschera = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Handles ButtonATS50SAW. ATS50SAW and AT50SAW share FormAT50SAW_Main and are told apart by
    ''' product and PRODOTTO.
    ''' </summary>
    Private Sub ButtonAT50SAW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonATS50SAW.Click
        VarGlobali.product = "ATS50SAW"
        My.Settings.PRODOTTO = "ATS50SAWV01"
        VarGlobali.SemaforoMaschera = True
        FormAT50SAW_Main.Show()
        VarGlobali.SemaforoMaschera = False
        Me.Close()
    End Sub

    Private Sub ButtonAT50SAW_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAT50SAW.Click
        VarGlobali.product = "AT50SAW"
        My.Settings.PRODOTTO = "AT50SAWV01"
        VarGlobali.SemaforoMaschera = True
        FormAT50SAW_Main.Show()
        VarGlobali.SemaforoMaschera = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the AT40 form for the FTA410SAW button, which is hidden outside debug runs and in
    ''' VALDANEX.
    ''' </summary>
    Private Sub ButtonFTA410SAW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFTA410SAW.Click
        VarGlobali.product = "AT40"
        My.Settings.PRODOTTO = "FTA510SAWV01"
        VarGlobali.SemaforoMaschera = True
        FormAT40_Main.Show()
        VarGlobali.SemaforoMaschera = False
        Me.Close()
    End Sub
End Class
