''' <summary>
''' Lets the user pick which product to configure. On load it reshapes the product buttons for the
''' edition in VERSIONE, changing their captions, fonts, positions and visibility. It then fills the
''' group titles and the bracketed descriptions for the chosen language. All product buttons share
''' one hover handler, which echoes the button caption into TextBoxMSG, and one leave handler, which
''' clears it. A product click stores a product code in My.Settings.PRODOTTO and opens the matching
''' editor form, in most cases also setting product and raising SemaforoMaschera around the Show
''' call, and then closes this form. BACK either returns to the splash form or simply closes.
''' </summary>
Public Class FormProdottiTabella


    ''' <summary>
    ''' Layout runs in a fixed order: edition-specific changes first, then the language texts, which
    ''' may overwrite captions or descriptions set earlier, and the logo image last.
    ''' </summary>
    Private Sub FormAT40_Selezione_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The designer positions are captured before any move, so the VELMENEX and ELROVIK offsets
        ' are measured from them. Those two branches never both run.
        Dim locPointAT40 As Point
        locPointAT40 = GroupBoxAT.Location

        Dim locPointPF As Point
        locPointPF = GroupBoxPF.Location

        Dim locPointT As Point
        locPointT = GroupBoxT.Location

        ButtonBACK.Image = IMG_BACK

        ' This must run before the VALDANEX block, which shows AF35510L again.
        If VERSIONE <> "LEM" Then
            ButtonAF35510L.Visible = False
            TextBoxAF35510L.Visible = False
        End If

        If VERSIONE = "BRITEREX" Or VERSIONE = "NEUTRO" Then
            PictureBoxLogo.Visible = False
        End If

        If VERSIONE = "NEL" Then
            PictureBoxLogo.SizeMode = PictureBoxSizeMode.Zoom
        End If

        ' Both editions halve the shared buttons' font size and make it bold. For example, a
        ' 16-point caption becomes 8-point bold so the longer edition captions fit. Each later
        ' sub-branch handles only the buttons that are specific to it.
        If VERSIONE = "VALDANEX" Or VERSIONE = "VELMENEX" Then

            ButtonAT50.Font = New Font(ButtonAT50.Font.FontFamily, ButtonAT50.Font.Size / 2, FontStyle.Bold)
            ButtonAF40510.Font = New Font(ButtonAF40510.Font.FontFamily, ButtonAF40510.Font.Size / 2, FontStyle.Bold)
            ButtonFT310.Font = New Font(ButtonFT310.Font.FontFamily, ButtonFT310.Font.Size / 2, FontStyle.Bold)

            ' Each button moves together with its description text box by the same 79 pixels, so
            ' every description stays level with its button.
            ButtonFT310.Location = New Point(ButtonFT310.Location.X, ButtonFT310.Location.Y - 79)
            TextBoxFT310.Location = New Point(TextBoxFT310.Location.X, TextBoxFT310.Location.Y - 79)

            ButtonFT207.Font = New Font(ButtonFT207.Font.FontFamily, ButtonFT207.Font.Size / 2, FontStyle.Bold)

            ButtonFT207.Location = New Point(ButtonFT207.Location.X, ButtonFT207.Location.Y - 79)
            TextBoxFT207.Location = New Point(TextBoxFT207.Location.X, TextBoxFT207.Location.Y - 79)
            ButtonDM200.Font = New Font(ButtonDM200.Font.FontFamily, ButtonDM200.Font.Size / 2, FontStyle.Bold)

            ButtonAP406.Font = New Font(ButtonAP406.Font.FontFamily, ButtonAP406.Font.Size / 2, FontStyle.Bold)


            ' FT410 is shifted 5 pixels right and down from its designer position. Both
            ' sub-branches below then hide it.
            ButtonFT410.Location = New Point(ButtonFT410.Location.X + 5, ButtonFT410.Location.Y + 5)
            ButtonFT410.Font = New Font(ButtonFT410.Font.FontFamily, ButtonFT410.Font.Size / 2, FontStyle.Bold)

            If VERSIONE = "VALDANEX" Then
                ButtonAT50.Text = "E ALB PROG"
                ButtonAF40510.Text = "E ALB PROG/10"
                ButtonFT410.Visible = False
                ButtonFT410.Text = "EFEMPROG xxx"
                ButtonFT310.Text = "E FEM PROG/10"
                ButtonFT207.Text = "E FEM PROG/7"
                TextBoxFT410.Visible = False

                ' VALDANEX has no DTS200 button, so DM200 and its description take over the DTS200
                ' slot and no gap is left in the modulation group.
                ButtonDTS200.Visible = False
                TextBoxDTS200.Visible = False
                ButtonDM200.Location = ButtonDTS200.Location
                TextBoxDM200.Location = TextBoxDTS200.Location
                ButtonDM200.Text = "ADM100"

                ButtonAF35510L.Text = "E ALB PROG/10E"
                ButtonAF35510L.Visible = True
                ' AF35510L is not in the shared font list above, so its font is halved here, at
                ' the point where it is made visible again.
                ButtonAF35510L.Font = New Font(ButtonAF35510L.Font.FontFamily, ButtonAF35510L.Font.Size / 2, FontStyle.Bold)
                TextBoxAF35510L.Visible = True
            End If
            If VERSIONE = "VELMENEX" Then

                ' The offsets are added to the positions captured before any move, so they stay
                ' the same however often this handler runs. The modulation group is hidden two
                ' lines below.
                GroupBoxAT.Location = New Point(locPointAT40.X + 105, locPointAT40.Y)
                GroupBoxPF.Location = New Point(locPointPF.X + 105, locPointPF.Y)

                ButtonAF40610.Font = New Font(ButtonAF40610.Font.FontFamily, ButtonAF40610.Font.Size / 2, FontStyle.Bold)

                GroupBoxT.Visible = False

                ButtonAP410.Font = New Font(ButtonAP410.Font.FontFamily, ButtonAP410.Font.Size / 2, FontStyle.Bold)

                ButtonAT50.Text = "AM650"
                ButtonAF40510.Text = "AM410"
                ButtonAF40610.Text = "AM406"
                ButtonAF40610.Visible = True
                ButtonFT310.Text = "FE210"
                ButtonFT207.Text = "FE206"
                ButtonAP406.Visible = True
                ButtonAP406.Text = "AP406"
                ButtonFT410.Visible = False
                ButtonAP410.Text = "AP410"
                ButtonAP410.Visible = True


                ' In VELMENEX only the captions show. The language block below still writes texts
                ' into these hidden boxes.
                TextBoxAP406.Visible = False
                TextBoxFT410.Visible = False
                TextBoxAF40610.Visible = False
                TextBoxAT50.Visible = False
                TextBoxAF35510L.Visible = False
                TextBoxAF40510.Visible = False
                TextBoxFT310.Visible = False
                TextBoxFT207.Visible = False

                ' Each button is placed 60 pixels below the one placed just before it, so these
                ' lines must run in this order. For example, if AT50 sits at Y=20, AF40510 lands
                ' at 80, AP410 at 140, AF40610 at 200 and AP406 at 260.
                Dim DELTAY As UInt32 = 60

                ' DISPONIBILI 3
                ButtonAF40510.Location = New Point(ButtonAT50.Location.X, ButtonAT50.Location.Y + DELTAY)
                ButtonAP410.Location = New Point(ButtonAF40510.Location.X, ButtonAF40510.Location.Y + DELTAY)
                ButtonAF40610.Location = New Point(ButtonAP410.Location.X, ButtonAP410.Location.Y + DELTAY)
                ButtonAP406.Location = New Point(ButtonAF40610.Location.X, ButtonAF40610.Location.Y + DELTAY)
                ' FT207 is placed relative to FT310's position after the 79-pixel lift above, so
                ' it ends up 60 pixels below FT310.
                ButtonFT207.Location = New Point(ButtonFT310.Location.X, ButtonFT310.Location.Y + DELTAY)
            End If
        End If

        ' This check sits outside the VALDANEX/VELMENEX block, so ELROVIK keeps its designer
        ' fonts. It changes only captions, the two group offsets and the visibility of the
        ' modulation group.
        If VERSIONE = "ELROVIK" Then
            ' ELROVIK moves AT from 15 to 95 and PF from 278 to 458, with the modulation group
            ' hidden.
            GroupBoxAT.Location = New Point(locPointAT40.X + 80, locPointAT40.Y)
            GroupBoxPF.Location = New Point(locPointPF.X + 180, locPointPF.Y)
            ButtonAT50.Text = "ELROVIK 8650"
            ButtonAF40510.Text = "ELROVIK 8630"
            ButtonFT410.Text = "ELROVIK 8747"
            ButtonFT310.Text = "ELROVIK 8737"
            ButtonFT207.Text = "ELROVIK 8727"
            GroupBoxT.Visible = False
        End If


        ' The hover message starts empty until a button is entered.
        TextBoxMSG.Text = ""
        ' ITA and FRA get their own texts, and any other language value falls through to English.
        ' The FRA branch sets no GroupBoxT or TextBoxDTS200 text, so in French those keep whatever
        ' they held before.
        Select Case language
            Case "ITA"
                GroupBoxAT.Text = "Amplificatori programmabili"
                GroupBoxPF.Text = "Equalizzatori programmabili"
                GroupBoxT.Text = "Modulazione"
                TextBoxAF40610.Text = "[ +40dB - 6 ingressi - 10 celle ]"
                TextBoxAF40510.Text = "[ +40dB - 5 ingressi - 10 celle ]"
                TextBoxFT410.Text = "[ +5dB - 4 ingressi - 10 celle ]"
                TextBoxFT310.Text = "[ +5dB - 3 ingressi - 10 celle ]"
                TextBoxAT50.Text = "[ +50dB - 6 ingressi - 10 celle ]"
                TextBoxFT207.Text = "[ +5dB - 2 ingressi -  7 celle ]"
                TextBoxDTS200.Text = "[PSK-CoFDM Transmod.]"
                TextBoxDM200.Text = "[Modulatore Digitale]"
                ' Only the gain in the AF35510L description depends on the edition: +40dB for
                ' VALDANEX and +35dB for all others.
                If VERSIONE <> "VALDANEX" Then
                    TextBoxAF35510L.Text = "[ +35dB - 5 ingressi - 10 celle ]"
                Else
                    TextBoxAF35510L.Text = "[ +40dB - 5 ingressi - 10 celle ]"
                End If

                ' In the ITA branch the VELMENEX values overwrite the general ones assigned just
                ' above. The FRA and English branches choose between the two sets with If/Else
                ' instead.
                If VERSIONE = "VELMENEX" Then
                    TextBoxAT50.Text = "[ +50dB - 6 ingressi - 10 celle ]"
                    TextBoxAF40610.Text = "[ +40dB - 4 ingressi - 6 celle ]"
                    TextBoxAP406.Text = "[ +40dB - 4 ingressi - 6 celle ]"
                    TextBoxAF40510.Text = "[ +40dB - 4 ingressi - 10 celle ]"
                    TextBoxFT310.Text = "[ +5dB - 2 ingressi - 10 celle ]"
                    TextBoxFT207.Text = "[ +5dB - 2 ingressi -  6 celle ]"
                End If

            ' For VELMENEX the French branch writes no DM200 or AF35510L description. Those boxes
            ' keep their earlier text.
            Case "FRA"
                GroupBoxAT.Text = "Amplificateurs"
                GroupBoxPF.Text = "Egaliseurs"

                If VERSIONE = "VELMENEX" Then
                    TextBoxAT50.Text = "[ +50dB - 6 entrées - 10 filtres ]"
                    TextBoxAF40610.Text = "[ +40dB - 4 entrées - 6 filtres ]"
                    TextBoxAP406.Text = "[ +40dB - 4 entrées - 6 filtres ]"
                    TextBoxAF40510.Text = "[ +40dB - 4 entrées - 10 filtres ]"
                    TextBoxFT310.Text = "[ +5dB - 2 entrées - 10 filtres ]"
                    TextBoxFT207.Text = "[ +5dB - 2 entrées -  6 filtres ]"
                Else
                    TextBoxAF40610.Text = "[ +40dB - 6 entrées - 10 filtres ]"
                    TextBoxAF40510.Text = "[ +40dB - 5 entrées - 10 filtres ]"
                    TextBoxFT410.Text = "[ +5dB - 4 entrées - 10 filtres ]"
                    TextBoxFT310.Text = "[ +5dB - 3 entrées - 10 filtres ]"
                    TextBoxAT50.Text = "[ +50dB - 6 entrées - 10 filtres ]"
                    TextBoxFT207.Text = "[ +5dB - 2 entrées -  7 filtres ]"
                    TextBoxDM200.Text = "[Modulateur numérique]"
                    If VERSIONE <> "VALDANEX" Then
                        TextBoxAF35510L.Text = "[ +35dB - 5 entrées - 10 filtres ]"
                    Else
                        TextBoxAF35510L.Text = "[ +40dB - 5 entrées - 10 filtres ]"
                    End If
                End If

            Case Else
                GroupBoxAT.Text = "Programmable amplifiers"
                GroupBoxPF.Text = "Programmable equalizers"
                GroupBoxT.Text = "Modulation"
                If VERSIONE <> "VALDANEX" Then
                    TextBoxAF35510L.Text = "[ +35dB - 5 inputs - 10 cells ]"
                Else
                    TextBoxAF35510L.Text = "[ +40dB - 5 inputs - 10 cells ]"
                End If

                ' As in the other languages, VELMENEX has its own input and cell counts. It also
                ' writes no FT410 text, because that button is hidden in that edition.
                If VERSIONE = "VELMENEX" Then
                    TextBoxAT50.Text = "[ +50dB - 6 inputs - 10 cells ]"
                    TextBoxAF40610.Text = "[ +40dB - 4 inputs - 6 cells ]"
                    TextBoxAP406.Text = "[ +40dB - 4 inputs - 6 cells ]"
                    TextBoxAF40510.Text = "[ +40dB - 2 inputs - 10 cells ]"
                    TextBoxFT310.Text = "[ +5dB - 2 inputs - 10 cells ]"
                    TextBoxFT207.Text = "[ +5dB - 2 inputs -  6 cells ]"
                Else
                    TextBoxAF40610.Text = "[ +40dB - 6 inputs - 10 cells ]"
                    TextBoxAF40510.Text = "[ +40dB - 5 inputs - 10 cells ]"
                    TextBoxFT410.Text = "[ +5dB - 4 inputs - 10 cells ]"
                    TextBoxFT310.Text = "[ +5dB - 3 inputs - 10 cells ]"
                    TextBoxAT50.Text = "[ +50dB - 6 inputs - 10 cells ]"
                    TextBoxFT207.Text = "[ +5dB - 2 inputs -  7 cells ]"
                End If


                ' These two descriptions are written after the If/Else, so every edition gets them
                ' when the language falls through to English.
                TextBoxDTS200.Text = "[PSK-CoFDM Transmod.]"
                TextBoxDM200.Text = "[Digital Modulator]"
        End Select

        ' The logo is assigned after its visibility and SizeMode are chosen above; for BRITEREX
        ' and NEUTRO it stays hidden.
        PictureBoxLogo.Image = FRONTLOGO
    End Sub

    Private Sub ButtonBACK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonBACK.Click
        ' For BRITEREX, BACK only closes this form; every other edition shows the splash form
        ' first.
        If VERSIONE = "BRITEREX" Then
        Else
            ' The splash form is shown before this form closes, so the user lands back on it.
            FormSplash.Show()
        End If

        Me.Close()
    End Sub

    ''' <summary>
    ''' Hovering BACK gives a hand cursor and a popup-style button, and shows the word for "back" in
    ''' the current language.
    ''' </summary>
    Private Sub ButtonBACK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonBACK.MouseEnter
        Me.Cursor = Windows.Forms.Cursors.Hand
        ButtonBACK.FlatStyle = FlatStyle.Popup
        Select Case language
            Case "ITA"
                TextBoxMSG.Text = ("INDIETRO")
            Case "FRA"
                TextBoxMSG.Text = ("RETOUR")
            Case Else
                TextBoxMSG.Text = ("BACK")
        End Select
    End Sub

    ''' <summary>
    ''' This single leave handler serves BACK and every product button. It restores the default
    ''' cursor, puts BACK back to its flat style and clears the message, whichever button was left.
    ''' </summary>
    Private Sub ButtonBACK_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonBACK.MouseLeave, ButtonAF40610.MouseLeave, ButtonFT410.MouseLeave, ButtonFT310.MouseLeave, ButtonAF40510.MouseLeave, ButtonAT50.MouseLeave, ButtonDTS200.MouseLeave, ButtonFT207.MouseLeave, ButtonDM200.MouseLeave, ButtonAF35510L.MouseLeave, ButtonAP406.MouseLeave, ButtonAP410.MouseLeave
        Me.Cursor = Windows.Forms.Cursors.Default
        ButtonBACK.FlatStyle = FlatStyle.Flat
        TextBoxMSG.Text = ("")
    End Sub

    ''' <summary>
    ''' sender is typed as Object, so .text is resolved at run time and gives the caption as it
    ''' stands after the edition renaming. For example, in VELMENEX, hovering the AF40510 button
    ''' shows "AM410".
    ''' </summary>
    Private Sub ButtonAT406_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAF40610.MouseEnter, ButtonFT410.MouseEnter, ButtonFT310.MouseEnter, ButtonAF40510.MouseEnter, ButtonAT50.MouseEnter, ButtonDTS200.MouseEnter, ButtonFT207.MouseEnter, ButtonDM200.MouseEnter, ButtonAF35510L.MouseEnter, ButtonAP406.MouseEnter, ButtonAP410.MouseEnter
        TextBoxMSG.Text = sender.text
        Me.Cursor = Windows.Forms.Cursors.Hand
    End Sub

    ''' <summary>
    ''' The AF40610 button is captioned AM406 in VELMENEX, and there it stores AF40406V01. All other
    ''' editions store AF40610V01.
    ''' </summary>
    Private Sub ButtonAT406_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonAF40610.MouseClick
        product = "AT40"
        If VERSIONE = "VELMENEX" Then
            My.Settings.PRODOTTO = "AF40406V01"
        Else
            My.Settings.PRODOTTO = "AF40610V01"
        End If
        ' SemaforoMaschera is True only for the duration of Show, so code that runs inside it,
        ' such as the editor's Load, sees True. It is back to False before this form closes.
        SemaforoMaschera = True
        FormAT40_Main.Show()
        SemaforoMaschera = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Traced per edition: VALDANEX stores AF40510V01, VELMENEX ends with AF40410V01, and every
    ''' other edition stores AF40510V02.
    ''' </summary>
    Private Sub ButtonAT40510_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAF40510.Click
        product = "AT40"
        If VERSIONE = "VALDANEX" Then
            My.Settings.PRODOTTO = "AF40510V01"
        Else
            My.Settings.PRODOTTO = "AF40510V02"
        End If

        ' This check comes after the VALDANEX/other choice, so for VELMENEX its value wins.
        If VERSIONE = "VELMENEX" Then
            My.Settings.PRODOTTO = "AF40410V01"
        End If

        SemaforoMaschera = True
        FormAT40_Main.Show()
        SemaforoMaschera = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' FT410 stores the same code in every edition that shows the button.
    ''' </summary>
    Private Sub ButtonFT104_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFT410.Click
        product = "AT40"
        My.Settings.PRODOTTO = "FT410V01"
        SemaforoMaschera = True
        FormAT40_Main.Show()
        SemaforoMaschera = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Traced per edition: VALDANEX stores FT310V01, VELMENEX ends with FT210V01 (its caption is
    ''' FE210), and every other edition stores FT310V02.
    ''' </summary>
    Private Sub ButtonFT310_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFT310.Click
        product = "AT40"
        If VERSIONE = "VALDANEX" Then
            My.Settings.PRODOTTO = "FT310V01"
        Else
            My.Settings.PRODOTTO = "FT310V02"
        End If

        ' As in the AF40510 handler, the VELMENEX code replaces the one chosen just above.
        If VERSIONE = "VELMENEX" Then
            My.Settings.PRODOTTO = "FT210V01"
        End If

        SemaforoMaschera = True
        FormAT40_Main.Show()
        SemaforoMaschera = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Unlike the AT40-family handlers, this one sets neither product nor SemaforoMaschera. An
    ''' exception from showing the editor is reported as a message box, and this form closes either
    ''' way.
    ''' </summary>
    Private Sub ButtonAT50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAT50.Click
        My.Settings.PRODOTTO = "AT50V01"

        Try
            FormAT50_Main.Show()
        Catch ex As Exception
            MsgBox("LAYOUT ERROR")
        End Try


        Me.Close()
    End Sub

    ''' <summary>
    ''' No product value, flag or error handling here. Only the stored code changes before the
    ''' DTS200 editor opens.
    ''' </summary>
    Private Sub ButtonDTS200_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDTS200.Click
        My.Settings.PRODOTTO = "DTS200V01"

        FormDTS200_Main.Show()


        Me.Close()
    End Sub

    ''' <summary>
    ''' VELMENEX replaces the default code with FT206V01, which matches its FE206 caption. Every
    ''' other edition stores FT207V01.
    ''' </summary>
    Private Sub ButtonFT207_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFT207.Click
        product = "AT40"
        My.Settings.PRODOTTO = "FT207V01"

        If VERSIONE = "VELMENEX" Then
            My.Settings.PRODOTTO = "FT206V01"
        End If


        SemaforoMaschera = True
        FormAT40_Main.Show()
        SemaforoMaschera = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' The only handler that sets product to DM200. VALDANEX relabels this button ADM100 but still
    ''' stores DM200V01.
    ''' </summary>
    Private Sub ButtonDM200_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDM200.Click
        product = "DM200"
        My.Settings.PRODOTTO = "DM200V01"
        SemaforoMaschera = True
        FormDM200_Main.Show()
        SemaforoMaschera = False
        Me.Close()
    End Sub
    ''' <summary>
    ''' The code is the same in every edition, even though the described gain differs for VALDANEX.
    ''' </summary>
    Private Sub ButtonAF35510L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAF35510L.Click
        product = "AT40"
        My.Settings.PRODOTTO = "AF35510LV01"
        SemaforoMaschera = True
        FormAT40_Main.Show()
        SemaforoMaschera = False
        Me.Close()
    End Sub
    ''' <summary>
    ''' AP406 is made visible only in VELMENEX, so this handler is reached from that edition's
    ''' layout.
    ''' </summary>
    Private Sub ButtonAP406_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAP406.Click
        product = "AT40"
        My.Settings.PRODOTTO = "AP406SAWV01"
        SemaforoMaschera = True
        FormAT40_Main.Show()
        SemaforoMaschera = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' The AP410 button stores AF35510SAWV01, a code that does not follow from its caption. The
    ''' AT40 editor receives this value through My.Settings.
    ''' </summary>
    Private Sub ButtonAP410_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAP410.Click
        product = "AT40"
        My.Settings.PRODOTTO = "AF35510SAWV01"
        SemaforoMaschera = True
        FormAT40_Main.Show()
        SemaforoMaschera = False
        Me.Close()
    End Sub


End Class
